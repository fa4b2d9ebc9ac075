#pragma warning disable 1591

namespace Cyritia.DataSets {
    
    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    public partial class DsGrafik : global::System.Data.DataSet {
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        public partial class vwGrafikTestCekiciDataTable : global::System.Data.TypedTableBase<vwGrafikTestCekiciRow> {

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            private void InitClass() {
                this.columnTNSayi = new global::System.Data.DataColumn("TNSayi", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTNSayi);
                this.columnBelediye = new global::System.Data.DataColumn("Belediye", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBelediye);
                this.columnLabNo = new global::System.Data.DataColumn("LabNo", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLabNo);
                this.columnRaporNo = new global::System.Data.DataColumn("RaporNo", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRaporNo);
                this.columnBakRNo = new global::System.Data.DataColumn("BakRNo", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBakRNo);
                this.columnRaporTarihi = new global::System.Data.DataColumn("RaporTarihi", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRaporTarihi);
                this.columnAdaPaftaParsel = new global::System.Data.DataColumn("AdaPaftaParsel", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAdaPaftaParsel);
                this.columnSantiyeAdresi = new global::System.Data.DataColumn("SantiyeAdresi", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSantiyeAdresi);
                this.columnYibfNo = new global::System.Data.DataColumn("YibfNo", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnYibfNo);
                this.columnMuteahhitFirma = new global::System.Data.DataColumn("MuteahhitFirma", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMuteahhitFirma);
                this.columnYapiSahibi = new global::System.Data.DataColumn("YapiSahibi", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnYapiSahibi);
                this.columnDeneyIsteyenFirma = new global::System.Data.DataColumn("DeneyIsteyenFirma", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDeneyIsteyenFirma);
                this.columnDeneyiYapan = new global::System.Data.DataColumn("DeneyiYapan", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDeneyiYapan);
                this.columnOnaylayan = new global::System.Data.DataColumn("Onaylayan", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnOnaylayan);
                this.columnIlgiliIdare = new global::System.Data.DataColumn("IlgiliIdare", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnIlgiliIdare);
                this.columnNumuneyiAlan = new global::System.Data.DataColumn("NumuneyiAlan", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNumuneyiAlan);
                this.columnAlinmaTarihi = new global::System.Data.DataColumn("AlinmaTarihi", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAlinmaTarihi);
                this.columnDeneyTarihi = new global::System.Data.DataColumn("DeneyTarihi", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDeneyTarihi);
                this.columnBetonYasi = new global::System.Data.DataColumn("BetonYasi", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBetonYasi);
                this.columnBlokKat = new global::System.Data.DataColumn("BlokKat", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBlokKat);
                this.columnAks = new global::System.Data.DataColumn("Aks", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAks);
                this.columnBlokKatAks = new global::System.Data.DataColumn("BlokKatAks", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBlokKatAks);
                this.columnVurusAcisi = new global::System.Data.DataColumn("VurusAcisi", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVurusAcisi);
                this.columnROrtalama = new global::System.Data.DataColumn("ROrtalama", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnROrtalama);
                this.columnOrtalamaBasincDayanimi = new global::System.Data.DataColumn("OrtalamaBasincDayanimi", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnOrtalamaBasincDayanimi);
                this.columnBaslik1 = new global::System.Data.DataColumn("Baslik1", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBaslik1);
                this.columndeneyno = new global::System.Data.DataColumn("deneyno", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columndeneyno);
                this.columnKontrolFirma = new global::System.Data.DataColumn("KontrolFirma", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnKontrolFirma);
                this.columnMinimumBasincDayanimi = new global::System.Data.DataColumn("MinimumBasincDayanimi", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMinimumBasincDayanimi);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("Constraint1", new global::System.Data.DataColumn[] {
                                this.columnTNSayi}, true));
                this.columnTNSayi.AllowDBNull = false;
                this.columnTNSayi.Unique = true;
                this.columnBelediye.ReadOnly = true;
                this.columnBelediye.MaxLength = 100;
                this.columnLabNo.MaxLength = 100;
                this.columnRaporNo.MaxLength = 50;
                this.columnBakRNo.MaxLength = 255;
                this.columnAdaPaftaParsel.MaxLength = 255;
                this.columnSantiyeAdresi.MaxLength = 255;
                this.columnMuteahhitFirma.MaxLength = 200;
                this.columnYapiSahibi.MaxLength = 255;
                this.columnDeneyIsteyenFirma.MaxLength = 255;
                this.columnDeneyiYapan.MaxLength = 100;
                this.columnOnaylayan.MaxLength = 255;
                this.columnIlgiliIdare.MaxLength = 56;
                this.columnNumuneyiAlan.MaxLength = 100;
                this.columnBlokKat.MaxLength = 100;
                this.columnAks.MaxLength = 100;
                this.columnBlokKatAks.ReadOnly = true;
                this.columnBlokKatAks.MaxLength = 203;
                this.columnVurusAcisi.MaxLength = 5;
                this.columnBaslik1.ReadOnly = true;
                this.columnBaslik1.MaxLength = 20;
                this.columnKontrolFirma.MaxLength = 255;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwGrafikTestCekiciRow NewvwGrafikTestCekiciRow() {
                return ((vwGrafikTestCekiciRow)(this.NewRow()));
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new vwGrafikTestCekiciRow(builder);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            protected override global::System.Type GetRowType() {
                return typeof(vwGrafikTestCekiciRow);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.rowChangeHandler != null)) {
                    this.rowChangeHandler(this, new vwGrafikTestCekiciRowChangeEvent(((vwGrafikTestCekiciRow)(e.Row)), e.Action));
                }
            }
        }
    }
}

#pragma warning restore 1591
