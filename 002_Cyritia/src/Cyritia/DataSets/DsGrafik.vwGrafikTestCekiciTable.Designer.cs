#pragma warning disable 1591

namespace Cyritia.DataSets {
    
    
    public partial class DsGrafik : global::System.Data.DataSet {
        
        public partial class vwGrafikTestCekiciDataTable : global::System.Data.TypedTableBase<vwGrafikTestCekiciRow> {
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwGrafikTestCekiciRow AddvwGrafikTestCekiciRow(int TNSayi, string Belediye, string LabNo, string RaporNo, string BakRNo, System.DateTime RaporTarihi, string AdaPaftaParsel, string SantiyeAdresi, int YibfNo, string MuteahhitFirma, string YapiSahibi, string DeneyIsteyenFirma, string DeneyiYapan, string Onaylayan, string IlgiliIdare, string NumuneyiAlan, System.DateTime AlinmaTarihi, System.DateTime DeneyTarihi, float BetonYasi, string BlokKat, string Aks, string BlokKatAks, string VurusAcisi, float ROrtalama, float OrtalamaBasincDayanimi, string Baslik1, float deneyno, string KontrolFirma, float MinimumBasincDayanimi) {
                vwGrafikTestCekiciRow rowvwGrafikTestCekiciRow = ((vwGrafikTestCekiciRow)(this.NewRow()));
                object[] columnValuesArray = new object[] {
                        TNSayi,
                        Belediye,
                        LabNo,
                        RaporNo,
                        BakRNo,
                        RaporTarihi,
                        AdaPaftaParsel,
                        SantiyeAdresi,
                        YibfNo,
                        MuteahhitFirma,
                        YapiSahibi,
                        DeneyIsteyenFirma,
                        DeneyiYapan,
                        Onaylayan,
                        IlgiliIdare,
                        NumuneyiAlan,
                        AlinmaTarihi,
                        DeneyTarihi,
                        BetonYasi,
                        BlokKat,
                        Aks,
                        BlokKatAks,
                        VurusAcisi,
                        ROrtalama,
                        OrtalamaBasincDayanimi,
                        Baslik1,
                        deneyno,
                        KontrolFirma,
                        MinimumBasincDayanimi};
                rowvwGrafikTestCekiciRow.ItemArray = columnValuesArray;
                this.Rows.Add(rowvwGrafikTestCekiciRow);
                return rowvwGrafikTestCekiciRow;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwGrafikTestCekiciRow FindByTNSayi(int TNSayi) {
                return ((vwGrafikTestCekiciRow)(this.Rows.Find(new object[] {
                            TNSayi})));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public override global::System.Data.DataTable Clone() {
                vwGrafikTestCekiciDataTable cln = ((vwGrafikTestCekiciDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            protected override global::System.Data.DataTable CreateInstance() {
                return new vwGrafikTestCekiciDataTable();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            internal void InitVars() {
                this.columnTNSayi = base.Columns["TNSayi"];
                this.columnBelediye = base.Columns["Belediye"];
                this.columnLabNo = base.Columns["LabNo"];
                this.columnRaporNo = base.Columns["RaporNo"];
                this.columnBakRNo = base.Columns["BakRNo"];
                this.columnRaporTarihi = base.Columns["RaporTarihi"];
                this.columnAdaPaftaParsel = base.Columns["AdaPaftaParsel"];
                this.columnSantiyeAdresi = base.Columns["SantiyeAdresi"];
                this.columnYibfNo = base.Columns["YibfNo"];
                this.columnMuteahhitFirma = base.Columns["MuteahhitFirma"];
                this.columnYapiSahibi = base.Columns["YapiSahibi"];
                this.columnDeneyIsteyenFirma = base.Columns["DeneyIsteyenFirma"];
                this.columnDeneyiYapan = base.Columns["DeneyiYapan"];
                this.columnOnaylayan = base.Columns["Onaylayan"];
                this.columnIlgiliIdare = base.Columns["IlgiliIdare"];
                this.columnNumuneyiAlan = base.Columns["NumuneyiAlan"];
                this.columnAlinmaTarihi = base.Columns["AlinmaTarihi"];
                this.columnDeneyTarihi = base.Columns["DeneyTarihi"];
                this.columnBetonYasi = base.Columns["BetonYasi"];
                this.columnBlokKat = base.Columns["BlokKat"];
                this.columnAks = base.Columns["Aks"];
                this.columnBlokKatAks = base.Columns["BlokKatAks"];
                this.columnVurusAcisi = base.Columns["VurusAcisi"];
                this.columnROrtalama = base.Columns["ROrtalama"];
                this.columnOrtalamaBasincDayanimi = base.Columns["OrtalamaBasincDayanimi"];
                this.columnBaslik1 = base.Columns["Baslik1"];
                this.columndeneyno = base.Columns["deneyno"];
                this.columnKontrolFirma = base.Columns["KontrolFirma"];
                this.columnMinimumBasincDayanimi = base.Columns["MinimumBasincDayanimi"];
            }
        }
    }
}

#pragma warning restore 1591
