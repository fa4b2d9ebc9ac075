namespace Cyritia.DataSets {
    using System;

    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    public partial class DsGrafik : global::System.Data.DataSet {

        [global::System.Serializable()]
        [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
        public partial class vwGrafikCelikDataTable : global::System.Data.TypedTableBase<vwGrafikCelikRow> {

            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public event vwGrafikCelikRowChangeEventHandler vwGrafikCelikRowChanged {
                add {
                    this.steelRowChangedHandler += value;
                }
                remove {
                    this.steelRowChangedHandler -= value;
                }
            }

            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public event vwGrafikCelikRowChangeEventHandler vwGrafikCelikRowDeleting {
                add {
                    this.steelRowDeletingHandler += value;
                }
                remove {
                    this.steelRowDeletingHandler -= value;
                }
            }

            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public event vwGrafikCelikRowChangeEventHandler vwGrafikCelikRowDeleted {
                add {
                    this.steelRowDeletedHandler += value;
                }
                remove {
                    this.steelRowDeletedHandler -= value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public void AddvwGrafikCelikRow(vwGrafikCelikRow row) {
                this.Rows.Add(row);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwGrafikCelikRow AddvwGrafikCelikRow(string LabNo, string RaporNo, string BakRNo, System.DateTime RaporTarihi, string AdaPaftaParsel, string SantiyeAdresi, int YibfNo, string MuteahhitFirma, string YapiSahibi, string DeneyIsteyenFirma, string DeneyiYapan, string Onaylayan, string NumuneyiAlan, System.DateTime AlinmaTarihi, string Irsaliye, string KullanildigiYer, string TeminYeri, double Ihzarat, float AnmaCap, string Tipi, float Akma, float Cekme, decimal CekmeAkmaOrani, decimal Ract, float Kopuz, float Kutle, float AkmaMin, float CekmeMin, float CekmeAkmaMin, float RactMax, float KopuzMin, float AnkutMin, float AnkutMax, string Dosya, string DosyaSira, string DosyaProgram, string Baslik1, string numune_notu, decimal UzamaMiktari, decimal HesapCap, string Belediye, int NumuneAdet, string KontrolFirma, double ToplamIhzarat) {
                vwGrafikCelikRow rowvwGrafikCelikRow = ((vwGrafikCelikRow)(this.NewRow()));
                object[] columnValuesArray = new object[] {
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
                        NumuneyiAlan,
                        AlinmaTarihi,
                        Irsaliye,
                        KullanildigiYer,
                        TeminYeri,
                        Ihzarat,
                        AnmaCap,
                        Tipi,
                        Akma,
                        Cekme,
                        CekmeAkmaOrani,
                        Ract,
                        Kopuz,
                        Kutle,
                        AkmaMin,
                        CekmeMin,
                        CekmeAkmaMin,
                        RactMax,
                        KopuzMin,
                        AnkutMin,
                        AnkutMax,
                        Dosya,
                        DosyaSira,
                        DosyaProgram,
                        Baslik1,
                        numune_notu,
                        UzamaMiktari,
                        HesapCap,
                        Belediye,
                        NumuneAdet,
                        KontrolFirma,
                        ToplamIhzarat};
                rowvwGrafikCelikRow.ItemArray = columnValuesArray;
                this.Rows.Add(rowvwGrafikCelikRow);
                return rowvwGrafikCelikRow;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public override global::System.Data.DataTable Clone() {
                vwGrafikCelikDataTable cln = ((vwGrafikCelikDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            protected override global::System.Data.DataTable CreateInstance() {
                return new vwGrafikCelikDataTable();
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            internal void InitVars() {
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
                this.columnNumuneyiAlan = base.Columns["NumuneyiAlan"];
                this.columnAlinmaTarihi = base.Columns["AlinmaTarihi"];
                this.columnIrsaliye = base.Columns["Irsaliye"];
                this.columnKullanildigiYer = base.Columns["KullanildigiYer"];
                this.columnTeminYeri = base.Columns["TeminYeri"];
                this.columnIhzarat = base.Columns["Ihzarat"];
                this.columnAnmaCap = base.Columns["AnmaCap"];
                this.columnTipi = base.Columns["Tipi"];
                this.columnAkma = base.Columns["Akma"];
                this.columnCekme = base.Columns["Cekme"];
                this.columnCekmeAkmaOrani = base.Columns["CekmeAkmaOrani"];
                this.columnRact = base.Columns["Ract"];
                this.columnKopuz = base.Columns["Kopuz"];
                this.columnKutle = base.Columns["Kutle"];
                this.columnAkmaMin = base.Columns["AkmaMin"];
                this.columnCekmeMin = base.Columns["CekmeMin"];
                this.columnCekmeAkmaMin = base.Columns["CekmeAkmaMin"];
                this.columnRactMax = base.Columns["RactMax"];
                this.columnKopuzMin = base.Columns["KopuzMin"];
                this.columnAnkutMin = base.Columns["AnkutMin"];
                this.columnAnkutMax = base.Columns["AnkutMax"];
                this.columnDosya = base.Columns["Dosya"];
                this.columnDosyaSira = base.Columns["DosyaSira"];
                this.columnDosyaProgram = base.Columns["DosyaProgram"];
                this.columnBaslik1 = base.Columns["Baslik1"];
                this.columnnumune_notu = base.Columns["numune_notu"];
                this.columnUzamaMiktari = base.Columns["UzamaMiktari"];
                this.columnHesapCap = base.Columns["HesapCap"];
                this.columnBelediye = base.Columns["Belediye"];
                this.columnNumuneAdet = base.Columns["NumuneAdet"];
                this.columnKontrolFirma = base.Columns["KontrolFirma"];
                this.columnToplamIhzarat = base.Columns["ToplamIhzarat"];
            }
        }
    }
}
