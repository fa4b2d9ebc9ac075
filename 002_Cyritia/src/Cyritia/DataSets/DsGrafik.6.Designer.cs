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
                this.columnAdaPaftaParsel = base.Columns["Ada Parsel"];
                this.columnSantiyeAdresi = base.Columns["Santiye Adresi"];
                this.columnYibfNo = base.Columns["Yibf No"];
                this.columnMuteahhitFirma = base.Columns["Müteahhit Firma"];
                this.columnYapiSahibi = base.Columns["Yapı Sahibi"];
                this.columnDeneyIsteyenFirma = base.Columns["Deney İsteyen Firma"];
                this.columnDeneyiYapan = base.Columns["Deneyi Yapan"];
                this.columnOnaylayan = base.Columns["Onaylayan"];
                this.columnIlgiliIdare = base.Columns["İlgili İdare"];
                this.columnNumuneyiAlan = base.Columns["Numuneyi Alan"];
                this.columnAlinmaTarihi = base.Columns["Alınma Tarihi"];
                this.columnDeneyTarihi = base.Columns["Deney Tarihi"];
                this.columnBetonYasi = base.Columns["Beton Yaşı"];
                this.columnBlokKat = base.Columns["Blok Kat"];
                this.columnAks = base.Columns["Aks"];
                this.columnBlokKatAks = base.Columns["Blok Kat Aks"];
                this.columnVurusAcisi = base.Columns["Vuruş Açısı"];
                this.columnROrtalama = base.Columns["R Ortalama"];
                this.columnOrtalamaBasincDayanimi = base.Columns["Ortalama Basınç Dayanımı"];
                this.columnBaslik1 = base.Columns["Baslik 1"];
                this.columndeneyno = base.Columns["deneyno"];
                this.columnKontrolFirma = base.Columns["Kontrol Firma"];
                this.columnMinimumBasincDayanimi = base.Columns["Minimum Basınç Dayanımı"];
            }
        }
    }
}

#pragma warning restore 1591
