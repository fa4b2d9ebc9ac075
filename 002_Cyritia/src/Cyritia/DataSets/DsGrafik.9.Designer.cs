// The parts of the typed DataSet DsGrafik that its generated pieces (DsGrafik.cs, DsGrafik.N.Designer.cs) use but do not hold:
// the DataSet body, the tables' column fields and properties, the row classes and events, and the vwRaporDipNot table.
#pragma warning disable 1591

namespace Cyritia.DataSets {
    
    
    public partial class DsGrafik : global::System.Data.DataSet {
        
        private vwGrafikDataTable tablevwGrafik;
        
        private vwGrafikCelikDataTable tablevwGrafikCelik;
        
        private vwGrafikKarotDataTable tablevwGrafikKarot;
        
        private vwGrafikTestCekiciDataTable tablevwGrafikTestCekici;
        
        private vwRaporDipNotDataTable tablevwRaporDipNot;
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        public DsGrafik() {
            this.BeginInit();
            this.InitClass();
            this.EndInit();
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public vwGrafikDataTable vwGrafik {
            get {
                return this.tablevwGrafik;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public vwGrafikCelikDataTable vwGrafikCelik {
            get {
                return this.tablevwGrafikCelik;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public vwGrafikKarotDataTable vwGrafikKarot {
            get {
                return this.tablevwGrafikKarot;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public vwGrafikTestCekiciDataTable vwGrafikTestCekici {
            get {
                return this.tablevwGrafikTestCekici;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public vwRaporDipNotDataTable vwRaporDipNot {
            get {
                return this.tablevwRaporDipNot;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        public override global::System.Data.DataSet Clone() {
            DsGrafik cln = ((DsGrafik)(base.Clone()));
            cln.InitVars();
            cln.SchemaSerializationMode = this.SchemaSerializationMode;
            return cln;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        internal void InitVars() {
            this.tablevwGrafik = ((vwGrafikDataTable)(base.Tables["vwGrafik"]));
            if ((this.tablevwGrafik != null)) {
                this.tablevwGrafik.InitVars();
            }
            this.tablevwGrafikCelik = ((vwGrafikCelikDataTable)(base.Tables["vwGrafikCelik"]));
            if ((this.tablevwGrafikCelik != null)) {
                this.tablevwGrafikCelik.InitVars();
            }
            this.tablevwGrafikKarot = ((vwGrafikKarotDataTable)(base.Tables["vwGrafikKarot"]));
            if ((this.tablevwGrafikKarot != null)) {
                this.tablevwGrafikKarot.InitVars();
            }
            this.tablevwGrafikTestCekici = ((vwGrafikTestCekiciDataTable)(base.Tables["vwGrafikTestCekici"]));
            if ((this.tablevwGrafikTestCekici != null)) {
                this.tablevwGrafikTestCekici.InitVars();
            }
            this.tablevwRaporDipNot = ((vwRaporDipNotDataTable)(base.Tables["vwRaporDipNot"]));
            if ((this.tablevwRaporDipNot != null)) {
                this.tablevwRaporDipNot.InitVars();
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        private void InitClass() {
            this.DataSetName = "DsGrafik";
            this.Prefix = "";
            this.Namespace = "http://tempuri.org/DsGrafik.xsd";
            this.EnforceConstraints = true;
            this.SchemaSerializationMode = global::System.Data.SchemaSerializationMode.IncludeSchema;
            this.tablevwGrafik = new vwGrafikDataTable();
            base.Tables.Add(this.tablevwGrafik);
            this.tablevwGrafikCelik = new vwGrafikCelikDataTable();
            base.Tables.Add(this.tablevwGrafikCelik);
            this.tablevwGrafikKarot = new vwGrafikKarotDataTable();
            base.Tables.Add(this.tablevwGrafikKarot);
            this.tablevwGrafikTestCekici = new vwGrafikTestCekiciDataTable();
            base.Tables.Add(this.tablevwGrafikTestCekici);
            this.tablevwRaporDipNot = new vwRaporDipNotDataTable();
            base.Tables.Add(this.tablevwRaporDipNot);
        }
        
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        public delegate void vwGrafikCelikRowChangeEventHandler(object sender, vwGrafikCelikRowChangeEvent e);
        
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        public delegate void vwGrafikTestCekiciRowChangeEventHandler(object sender, vwGrafikTestCekiciRowChangeEvent e);
        
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        [global::System.Serializable()]
        [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
        public partial class vwGrafikDataTable : global::System.Data.TypedTableBase<vwGrafikRow> {
            
            private global::System.Data.DataColumn columnLabNo;
            
            private global::System.Data.DataColumn columnRaporNo;
            
            private global::System.Data.DataColumn columnBakRNo;
            
            private global::System.Data.DataColumn columnRaporTarihi;
            
            private global::System.Data.DataColumn columnAdaPaftaParsel;
            
            private global::System.Data.DataColumn columnSantiyeAdresi;
            
            private global::System.Data.DataColumn columnYibfNo;
            
            private global::System.Data.DataColumn columnMuteahhitFirma;
            
            private global::System.Data.DataColumn columnYapiSahibi;
            
            private global::System.Data.DataColumn columnDeneyIsteyenFirma;
            
            private global::System.Data.DataColumn columnUreticiFirma;
            
            private global::System.Data.DataColumn columnSinifi;
            
            private global::System.Data.DataColumn columnAlinisTarihi;
            
            private global::System.Data.DataColumn columnSekliVeBoyutu;
            
            private global::System.Data.DataColumn columnAlindigiYer;
            
            private global::System.Data.DataColumn columnAlinisSaati;
            
            private global::System.Data.DataColumn columnOrtamSicaklik;
            
            private global::System.Data.DataColumn columnBetonSicaklik;
            
            private global::System.Data.DataColumn columnBetonYasi;
            
            private global::System.Data.DataColumn columnDeneyTarihi;
            
            private global::System.Data.DataColumn columnKirilmaYuku;
            
            private global::System.Data.DataColumn columnBasincDayanimi;
            
            private global::System.Data.DataColumn columnFck;
            
            private global::System.Data.DataColumn columnFck_1;
            
            private global::System.Data.DataColumn columnFck_3;
            
            private global::System.Data.DataColumn columnDeneyiYapan;
            
            private global::System.Data.DataColumn columnAciklamaId;
            
            private global::System.Data.DataColumn columnAciklama;
            
            private global::System.Data.DataColumn columnDosyaSira;
            
            private global::System.Data.DataColumn columnDosyaProgram;
            
            private global::System.Data.DataColumn columnNumuneyiAlan;
            
            private global::System.Data.DataColumn columnBaslik1;
            
            private global::System.Data.DataColumn columnSlamp;
            
            private global::System.Data.DataColumn columnirsaliye;
            
            private global::System.Data.DataColumn columnAgirlik;
            
            private global::System.Data.DataColumn columnCokmeSinifi;
            
            private global::System.Data.DataColumn columnMikserOrtalama;
            
            private global::System.Data.DataColumn columnBelediye;
            
            private global::System.Data.DataColumn columnNumuneAdet;
            
            private global::System.Data.DataColumn columnKontrolFirma;
            
            private global::System.Data.DataColumn columnBirimAgirlik;
            
            private global::System.Data.DataColumn columnMikserPlaka;
            
            private global::System.Data.DataColumn columnMikserCikisSaati;
            
            private global::System.Data.DataColumn columnMikserSantral;
            
            private global::System.Data.DataColumn columnMiktar;
            
            private global::System.Data.DataColumn columnOnaylayan;
            
            private global::System.Data.DataColumn columnDosya;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwGrafikDataTable() {
                this.TableName = "vwGrafik";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn LabNoColumn {
                get {
                    return this.columnLabNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn RaporNoColumn {
                get {
                    return this.columnRaporNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BakRNoColumn {
                get {
                    return this.columnBakRNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn RaporTarihiColumn {
                get {
                    return this.columnRaporTarihi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AdaPaftaParselColumn {
                get {
                    return this.columnAdaPaftaParsel;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn SantiyeAdresiColumn {
                get {
                    return this.columnSantiyeAdresi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn YibfNoColumn {
                get {
                    return this.columnYibfNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn MuteahhitFirmaColumn {
                get {
                    return this.columnMuteahhitFirma;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn YapiSahibiColumn {
                get {
                    return this.columnYapiSahibi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DeneyIsteyenFirmaColumn {
                get {
                    return this.columnDeneyIsteyenFirma;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn UreticiFirmaColumn {
                get {
                    return this.columnUreticiFirma;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn SinifiColumn {
                get {
                    return this.columnSinifi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AlinisTarihiColumn {
                get {
                    return this.columnAlinisTarihi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn SekliVeBoyutuColumn {
                get {
                    return this.columnSekliVeBoyutu;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AlindigiYerColumn {
                get {
                    return this.columnAlindigiYer;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AlinisSaatiColumn {
                get {
                    return this.columnAlinisSaati;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn OrtamSicaklikColumn {
                get {
                    return this.columnOrtamSicaklik;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BetonSicaklikColumn {
                get {
                    return this.columnBetonSicaklik;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BetonYasiColumn {
                get {
                    return this.columnBetonYasi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DeneyTarihiColumn {
                get {
                    return this.columnDeneyTarihi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn KirilmaYukuColumn {
                get {
                    return this.columnKirilmaYuku;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BasincDayanimiColumn {
                get {
                    return this.columnBasincDayanimi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn FckColumn {
                get {
                    return this.columnFck;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn Fck_1Column {
                get {
                    return this.columnFck_1;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn Fck_3Column {
                get {
                    return this.columnFck_3;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DeneyiYapanColumn {
                get {
                    return this.columnDeneyiYapan;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AciklamaIdColumn {
                get {
                    return this.columnAciklamaId;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AciklamaColumn {
                get {
                    return this.columnAciklama;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DosyaSiraColumn {
                get {
                    return this.columnDosyaSira;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DosyaProgramColumn {
                get {
                    return this.columnDosyaProgram;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn NumuneyiAlanColumn {
                get {
                    return this.columnNumuneyiAlan;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn Baslik1Column {
                get {
                    return this.columnBaslik1;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn SlampColumn {
                get {
                    return this.columnSlamp;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn irsaliyeColumn {
                get {
                    return this.columnirsaliye;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AgirlikColumn {
                get {
                    return this.columnAgirlik;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn CokmeSinifiColumn {
                get {
                    return this.columnCokmeSinifi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn MikserOrtalamaColumn {
                get {
                    return this.columnMikserOrtalama;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BelediyeColumn {
                get {
                    return this.columnBelediye;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn NumuneAdetColumn {
                get {
                    return this.columnNumuneAdet;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn KontrolFirmaColumn {
                get {
                    return this.columnKontrolFirma;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BirimAgirlikColumn {
                get {
                    return this.columnBirimAgirlik;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn MikserPlakaColumn {
                get {
                    return this.columnMikserPlaka;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn MikserCikisSaatiColumn {
                get {
                    return this.columnMikserCikisSaati;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn MikserSantralColumn {
                get {
                    return this.columnMikserSantral;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn MiktarColumn {
                get {
                    return this.columnMiktar;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn OnaylayanColumn {
                get {
                    return this.columnOnaylayan;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DosyaColumn {
                get {
                    return this.columnDosya;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwGrafikRow this[int index] {
                get {
                    return ((vwGrafikRow)(this.Rows[index]));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public override global::System.Data.DataTable Clone() {
                vwGrafikDataTable cln = ((vwGrafikDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            protected override global::System.Data.DataTable CreateInstance() {
                return new vwGrafikDataTable();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new vwGrafikRow(builder);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            protected override global::System.Type GetRowType() {
                return typeof(vwGrafikRow);
            }
        }
        
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        public partial class vwGrafikCelikDataTable : global::System.Data.TypedTableBase<vwGrafikCelikRow> {
            
            private global::System.Data.DataColumn columnLabNo;
            
            private global::System.Data.DataColumn columnRaporNo;
            
            private global::System.Data.DataColumn columnBakRNo;
            
            private global::System.Data.DataColumn columnRaporTarihi;
            
            private global::System.Data.DataColumn columnAdaPaftaParsel;
            
            private global::System.Data.DataColumn columnSantiyeAdresi;
            
            private global::System.Data.DataColumn columnYibfNo;
            
            private global::System.Data.DataColumn columnMuteahhitFirma;
            
            private global::System.Data.DataColumn columnYapiSahibi;
            
            private global::System.Data.DataColumn columnDeneyIsteyenFirma;
            
            private global::System.Data.DataColumn columnDeneyiYapan;
            
            private global::System.Data.DataColumn columnOnaylayan;
            
            private global::System.Data.DataColumn columnNumuneyiAlan;
            
            private global::System.Data.DataColumn columnAlinmaTarihi;
            
            private global::System.Data.DataColumn columnIrsaliye;
            
            private global::System.Data.DataColumn columnKullanildigiYer;
            
            private global::System.Data.DataColumn columnTeminYeri;
            
            private global::System.Data.DataColumn columnIhzarat;
            
            private global::System.Data.DataColumn columnAnmaCap;
            
            private global::System.Data.DataColumn columnTipi;
            
            private global::System.Data.DataColumn columnAkma;
            
            private global::System.Data.DataColumn columnCekme;
            
            private global::System.Data.DataColumn columnCekmeAkmaOrani;
            
            private global::System.Data.DataColumn columnRact;
            
            private global::System.Data.DataColumn columnKopuz;
            
            private global::System.Data.DataColumn columnKutle;
            
            private global::System.Data.DataColumn columnAkmaMin;
            
            private global::System.Data.DataColumn columnCekmeMin;
            
            private global::System.Data.DataColumn columnCekmeAkmaMin;
            
            private global::System.Data.DataColumn columnRactMax;
            
            private global::System.Data.DataColumn columnKopuzMin;
            
            private global::System.Data.DataColumn columnAnkutMin;
            
            private global::System.Data.DataColumn columnAnkutMax;
            
            private global::System.Data.DataColumn columnDosya;
            
            private global::System.Data.DataColumn columnDosyaSira;
            
            private global::System.Data.DataColumn columnDosyaProgram;
            
            private global::System.Data.DataColumn columnBaslik1;
            
            private global::System.Data.DataColumn columnnumune_notu;
            
            private global::System.Data.DataColumn columnUzamaMiktari;
            
            private global::System.Data.DataColumn columnHesapCap;
            
            private global::System.Data.DataColumn columnBelediye;
            
            private global::System.Data.DataColumn columnNumuneAdet;
            
            private global::System.Data.DataColumn columnKontrolFirma;
            
            private global::System.Data.DataColumn columnToplamIhzarat;
            
            private vwGrafikCelikRowChangeEventHandler steelRowChangedHandler;
            
            private vwGrafikCelikRowChangeEventHandler steelRowDeletingHandler;
            
            private vwGrafikCelikRowChangeEventHandler steelRowDeletedHandler;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwGrafikCelikDataTable() {
                this.TableName = "vwGrafikCelik";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn LabNoColumn {
                get {
                    return this.columnLabNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn RaporNoColumn {
                get {
                    return this.columnRaporNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BakRNoColumn {
                get {
                    return this.columnBakRNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn RaporTarihiColumn {
                get {
                    return this.columnRaporTarihi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AdaPaftaParselColumn {
                get {
                    return this.columnAdaPaftaParsel;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn SantiyeAdresiColumn {
                get {
                    return this.columnSantiyeAdresi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn YibfNoColumn {
                get {
                    return this.columnYibfNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn MuteahhitFirmaColumn {
                get {
                    return this.columnMuteahhitFirma;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn YapiSahibiColumn {
                get {
                    return this.columnYapiSahibi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DeneyIsteyenFirmaColumn {
                get {
                    return this.columnDeneyIsteyenFirma;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DeneyiYapanColumn {
                get {
                    return this.columnDeneyiYapan;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn OnaylayanColumn {
                get {
                    return this.columnOnaylayan;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn NumuneyiAlanColumn {
                get {
                    return this.columnNumuneyiAlan;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AlinmaTarihiColumn {
                get {
                    return this.columnAlinmaTarihi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn IrsaliyeColumn {
                get {
                    return this.columnIrsaliye;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn KullanildigiYerColumn {
                get {
                    return this.columnKullanildigiYer;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn TeminYeriColumn {
                get {
                    return this.columnTeminYeri;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn IhzaratColumn {
                get {
                    return this.columnIhzarat;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AnmaCapColumn {
                get {
                    return this.columnAnmaCap;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn TipiColumn {
                get {
                    return this.columnTipi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AkmaColumn {
                get {
                    return this.columnAkma;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn CekmeColumn {
                get {
                    return this.columnCekme;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn CekmeAkmaOraniColumn {
                get {
                    return this.columnCekmeAkmaOrani;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn RactColumn {
                get {
                    return this.columnRact;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn KopuzColumn {
                get {
                    return this.columnKopuz;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn KutleColumn {
                get {
                    return this.columnKutle;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AkmaMinColumn {
                get {
                    return this.columnAkmaMin;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn CekmeMinColumn {
                get {
                    return this.columnCekmeMin;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn CekmeAkmaMinColumn {
                get {
                    return this.columnCekmeAkmaMin;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn RactMaxColumn {
                get {
                    return this.columnRactMax;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn KopuzMinColumn {
                get {
                    return this.columnKopuzMin;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AnkutMinColumn {
                get {
                    return this.columnAnkutMin;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AnkutMaxColumn {
                get {
                    return this.columnAnkutMax;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DosyaColumn {
                get {
                    return this.columnDosya;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DosyaSiraColumn {
                get {
                    return this.columnDosyaSira;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DosyaProgramColumn {
                get {
                    return this.columnDosyaProgram;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn Baslik1Column {
                get {
                    return this.columnBaslik1;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn numune_notuColumn {
                get {
                    return this.columnnumune_notu;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn UzamaMiktariColumn {
                get {
                    return this.columnUzamaMiktari;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn HesapCapColumn {
                get {
                    return this.columnHesapCap;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BelediyeColumn {
                get {
                    return this.columnBelediye;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn NumuneAdetColumn {
                get {
                    return this.columnNumuneAdet;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn KontrolFirmaColumn {
                get {
                    return this.columnKontrolFirma;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn ToplamIhzaratColumn {
                get {
                    return this.columnToplamIhzarat;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwGrafikCelikRow this[int index] {
                get {
                    return ((vwGrafikCelikRow)(this.Rows[index]));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new vwGrafikCelikRow(builder);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            protected override global::System.Type GetRowType() {
                return typeof(vwGrafikCelikRow);
            }
        }
        
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        public partial class vwGrafikKarotDataTable : global::System.Data.TypedTableBase<vwGrafikKarotRow> {
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwGrafikKarotDataTable() {
                this.TableName = "vwGrafikKarot";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn LabNoColumn {
                get {
                    return this.columnLabNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn RaporNoColumn {
                get {
                    return this.columnRaporNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BakRNoColumn {
                get {
                    return this.columnBakRNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn RaporTarihiColumn {
                get {
                    return this.columnRaporTarihi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AdaPaftaParselColumn {
                get {
                    return this.columnAdaPaftaParsel;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn SantiyeAdresiColumn {
                get {
                    return this.columnSantiyeAdresi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn YibfNoColumn {
                get {
                    return this.columnYibfNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn MuteahhitFirmaColumn {
                get {
                    return this.columnMuteahhitFirma;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn YapiSahibiColumn {
                get {
                    return this.columnYapiSahibi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DeneyIsteyenFirmaColumn {
                get {
                    return this.columnDeneyIsteyenFirma;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DeneyiYapanColumn {
                get {
                    return this.columnDeneyiYapan;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn OnaylayanColumn {
                get {
                    return this.columnOnaylayan;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn IlgiliIdareColumn {
                get {
                    return this.columnIlgiliIdare;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn NumuneyiAlanColumn {
                get {
                    return this.columnNumuneyiAlan;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AlinmaTarihiColumn {
                get {
                    return this.columnAlinmaTarihi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BetonSinifiColumn {
                get {
                    return this.columnBetonSinifi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn NumuneCapiColumn {
                get {
                    return this.columnNumuneCapi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BlokKatColumn {
                get {
                    return this.columnBlokKat;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AksColumn {
                get {
                    return this.columnAks;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BlokKatAksColumn {
                get {
                    return this.columnBlokKatAks;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn KirilmaYüküColumn {
                get {
                    return this.columnKirilmaYükü;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BasincMukavemetiColumn {
                get {
                    return this.columnBasincMukavemeti;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn OrtalamaColumn {
                get {
                    return this.columnOrtalama;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DosyaColumn {
                get {
                    return this.columnDosya;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DosyaSiraColumn {
                get {
                    return this.columnDosyaSira;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DosyaProgramColumn {
                get {
                    return this.columnDosyaProgram;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn Baslik1Column {
                get {
                    return this.columnBaslik1;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DokumTarihiColumn {
                get {
                    return this.columnDokumTarihi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BetonFirmaColumn {
                get {
                    return this.columnBetonFirma;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn KarotNoColumn {
                get {
                    return this.columnKarotNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BelediyeColumn {
                get {
                    return this.columnBelediye;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn NumuneAdetColumn {
                get {
                    return this.columnNumuneAdet;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn KontrolFirmaColumn {
                get {
                    return this.columnKontrolFirma;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn KarotKatOrtalamaColumn {
                get {
                    return this.columnKarotKatOrtalama;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn KarotElemanColumn {
                get {
                    return this.columnKarotEleman;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn onaylayanColumn {
                get {
                    return this.columnonaylayan;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn aksColumn {
                get {
                    return this.columnaks;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn dosyaColumn {
                get {
                    return this.columndosya;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn karotnoColumn {
                get {
                    return this.columnkarotno;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn KirimTarihColumn {
                get {
                    return this.columnKirimTarih;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwGrafikKarotRow this[int index] {
                get {
                    return ((vwGrafikKarotRow)(this.Rows[index]));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public override global::System.Data.DataTable Clone() {
                vwGrafikKarotDataTable cln = ((vwGrafikKarotDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            protected override global::System.Data.DataTable CreateInstance() {
                return new vwGrafikKarotDataTable();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new vwGrafikKarotRow(builder);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            protected override global::System.Type GetRowType() {
                return typeof(vwGrafikKarotRow);
            }
        }
        
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        [global::System.Serializable()]
        [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
        public partial class vwGrafikTestCekiciDataTable : global::System.Data.TypedTableBase<vwGrafikTestCekiciRow> {
            
            private global::System.Data.DataColumn columnTNSayi;
            
            private global::System.Data.DataColumn columnBelediye;
            
            private global::System.Data.DataColumn columnLabNo;
            
            private global::System.Data.DataColumn columnRaporNo;
            
            private global::System.Data.DataColumn columnBakRNo;
            
            private global::System.Data.DataColumn columnRaporTarihi;
            
            private global::System.Data.DataColumn columnAdaPaftaParsel;
            
            private global::System.Data.DataColumn columnSantiyeAdresi;
            
            private global::System.Data.DataColumn columnYibfNo;
            
            private global::System.Data.DataColumn columnMuteahhitFirma;
            
            private global::System.Data.DataColumn columnYapiSahibi;
            
            private global::System.Data.DataColumn columnDeneyIsteyenFirma;
            
            private global::System.Data.DataColumn columnDeneyiYapan;
            
            private global::System.Data.DataColumn columnOnaylayan;
            
            private global::System.Data.DataColumn columnIlgiliIdare;
            
            private global::System.Data.DataColumn columnNumuneyiAlan;
            
            private global::System.Data.DataColumn columnAlinmaTarihi;
            
            private global::System.Data.DataColumn columnDeneyTarihi;
            
            private global::System.Data.DataColumn columnBetonYasi;
            
            private global::System.Data.DataColumn columnBlokKat;
            
            private global::System.Data.DataColumn columnAks;
            
            private global::System.Data.DataColumn columnBlokKatAks;
            
            private global::System.Data.DataColumn columnVurusAcisi;
            
            private global::System.Data.DataColumn columnROrtalama;
            
            private global::System.Data.DataColumn columnOrtalamaBasincDayanimi;
            
            private global::System.Data.DataColumn columnBaslik1;
            
            private global::System.Data.DataColumn columndeneyno;
            
            private global::System.Data.DataColumn columnKontrolFirma;
            
            private global::System.Data.DataColumn columnMinimumBasincDayanimi;
            
            private vwGrafikTestCekiciRowChangeEventHandler rowChangeHandler;
            
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public event vwGrafikTestCekiciRowChangeEventHandler vwGrafikTestCekiciRowChanged {
                add {
                    this.rowChangeHandler += value;
                }
                remove {
                    this.rowChangeHandler -= value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwGrafikTestCekiciDataTable() {
                this.TableName = "vwGrafikTestCekici";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn TNSayiColumn {
                get {
                    return this.columnTNSayi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BelediyeColumn {
                get {
                    return this.columnBelediye;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn LabNoColumn {
                get {
                    return this.columnLabNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn RaporNoColumn {
                get {
                    return this.columnRaporNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BakRNoColumn {
                get {
                    return this.columnBakRNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn RaporTarihiColumn {
                get {
                    return this.columnRaporTarihi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AdaPaftaParselColumn {
                get {
                    return this.columnAdaPaftaParsel;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn SantiyeAdresiColumn {
                get {
                    return this.columnSantiyeAdresi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn YibfNoColumn {
                get {
                    return this.columnYibfNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn MuteahhitFirmaColumn {
                get {
                    return this.columnMuteahhitFirma;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn YapiSahibiColumn {
                get {
                    return this.columnYapiSahibi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DeneyIsteyenFirmaColumn {
                get {
                    return this.columnDeneyIsteyenFirma;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DeneyiYapanColumn {
                get {
                    return this.columnDeneyiYapan;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn OnaylayanColumn {
                get {
                    return this.columnOnaylayan;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn IlgiliIdareColumn {
                get {
                    return this.columnIlgiliIdare;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn NumuneyiAlanColumn {
                get {
                    return this.columnNumuneyiAlan;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AlinmaTarihiColumn {
                get {
                    return this.columnAlinmaTarihi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DeneyTarihiColumn {
                get {
                    return this.columnDeneyTarihi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BetonYasiColumn {
                get {
                    return this.columnBetonYasi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BlokKatColumn {
                get {
                    return this.columnBlokKat;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn AksColumn {
                get {
                    return this.columnAks;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn BlokKatAksColumn {
                get {
                    return this.columnBlokKatAks;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn VurusAcisiColumn {
                get {
                    return this.columnVurusAcisi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn ROrtalamaColumn {
                get {
                    return this.columnROrtalama;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn OrtalamaBasincDayanimiColumn {
                get {
                    return this.columnOrtalamaBasincDayanimi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn Baslik1Column {
                get {
                    return this.columnBaslik1;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn deneynoColumn {
                get {
                    return this.columndeneyno;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn KontrolFirmaColumn {
                get {
                    return this.columnKontrolFirma;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn MinimumBasincDayanimiColumn {
                get {
                    return this.columnMinimumBasincDayanimi;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwGrafikTestCekiciRow this[int index] {
                get {
                    return ((vwGrafikTestCekiciRow)(this.Rows[index]));
                }
            }
        }
        
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        [global::System.Serializable()]
        [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
        public partial class vwRaporDipNotDataTable : global::System.Data.TypedTableBase<vwRaporDipNotRow> {
            
            private global::System.Data.DataColumn columnId;
            
            private global::System.Data.DataColumn columnRaporNo;
            
            private global::System.Data.DataColumn columnTip;
            
            private global::System.Data.DataColumn columnGrafikNo;
            
            private global::System.Data.DataColumn columnFirmaId;
            
            private global::System.Data.DataColumn columnDipNot;
            
            private global::System.Data.DataColumn columnfile_type;
            
            private global::System.Data.DataColumn columnfile_content;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwRaporDipNotDataTable() {
                this.TableName = "vwRaporDipNot";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn IdColumn {
                get {
                    return this.columnId;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn RaporNoColumn {
                get {
                    return this.columnRaporNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn TipColumn {
                get {
                    return this.columnTip;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn GrafikNoColumn {
                get {
                    return this.columnGrafikNo;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn FirmaIdColumn {
                get {
                    return this.columnFirmaId;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn DipNotColumn {
                get {
                    return this.columnDipNot;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn file_typeColumn {
                get {
                    return this.columnfile_type;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataColumn file_contentColumn {
                get {
                    return this.columnfile_content;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwRaporDipNotRow this[int index] {
                get {
                    return ((vwRaporDipNotRow)(this.Rows[index]));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public override global::System.Data.DataTable Clone() {
                vwRaporDipNotDataTable cln = ((vwRaporDipNotDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            protected override global::System.Data.DataTable CreateInstance() {
                return new vwRaporDipNotDataTable();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new vwRaporDipNotRow(builder);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            protected override global::System.Type GetRowType() {
                return typeof(vwRaporDipNotRow);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            internal void InitVars() {
                this.columnId = base.Columns["Id"];
                this.columnRaporNo = base.Columns["RaporNo"];
                this.columnTip = base.Columns["Tip"];
                this.columnGrafikNo = base.Columns["GrafikNo"];
                this.columnFirmaId = base.Columns["FirmaId"];
                this.columnDipNot = base.Columns["DipNot"];
                this.columnfile_type = base.Columns["file_type"];
                this.columnfile_content = base.Columns["file_content"];
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            private void InitClass() {
                this.columnId = new global::System.Data.DataColumn("Id", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnId);
                this.columnRaporNo = new global::System.Data.DataColumn("RaporNo", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRaporNo);
                this.columnTip = new global::System.Data.DataColumn("Tip", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTip);
                this.columnGrafikNo = new global::System.Data.DataColumn("GrafikNo", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnGrafikNo);
                this.columnFirmaId = new global::System.Data.DataColumn("FirmaId", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFirmaId);
                this.columnDipNot = new global::System.Data.DataColumn("DipNot", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDipNot);
                this.columnfile_type = new global::System.Data.DataColumn("file_type", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfile_type);
                this.columnfile_content = new global::System.Data.DataColumn("file_content", typeof(byte[]), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnfile_content);
            }
        }
        
        /// <summary>
        ///Represents strongly named DataRow class.
        ///</summary>
        public partial class vwGrafikRow : global::System.Data.DataRow {
            
            private vwGrafikDataTable tablevwGrafik;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            internal vwGrafikRow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                this.tablevwGrafik = ((vwGrafikDataTable)(this.Table));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string LabNo {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.LabNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'LabNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.LabNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string RaporNo {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.RaporNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'RaporNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.RaporNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string BakRNo {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.BakRNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'BakRNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.BakRNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public System.DateTime RaporTarihi {
                get {
                    try {
                        return ((System.DateTime)(this[this.tablevwGrafik.RaporTarihiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'RaporTarihi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.RaporTarihiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string AdaPaftaParsel {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.AdaPaftaParselColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'AdaPaftaParsel\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.AdaPaftaParselColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string SantiyeAdresi {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.SantiyeAdresiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'SantiyeAdresi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.SantiyeAdresiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public int YibfNo {
                get {
                    try {
                        return ((int)(this[this.tablevwGrafik.YibfNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'YibfNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.YibfNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string MuteahhitFirma {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.MuteahhitFirmaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'MuteahhitFirma\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.MuteahhitFirmaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string YapiSahibi {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.YapiSahibiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'YapiSahibi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.YapiSahibiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string DeneyIsteyenFirma {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.DeneyIsteyenFirmaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'DeneyIsteyenFirma\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.DeneyIsteyenFirmaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string UreticiFirma {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.UreticiFirmaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'UreticiFirma\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.UreticiFirmaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Sinifi {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.SinifiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'Sinifi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.SinifiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public System.DateTime AlinisTarihi {
                get {
                    try {
                        return ((System.DateTime)(this[this.tablevwGrafik.AlinisTarihiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'AlinisTarihi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.AlinisTarihiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string SekliVeBoyutu {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.SekliVeBoyutuColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'SekliVeBoyutu\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.SekliVeBoyutuColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string AlindigiYer {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.AlindigiYerColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'AlindigiYer\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.AlindigiYerColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string AlinisSaati {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.AlinisSaatiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'AlinisSaati\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.AlinisSaatiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float OrtamSicaklik {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafik.OrtamSicaklikColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'OrtamSicaklik\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.OrtamSicaklikColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float BetonSicaklik {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafik.BetonSicaklikColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'BetonSicaklik\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.BetonSicaklikColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float BetonYasi {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafik.BetonYasiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'BetonYasi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.BetonYasiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public System.DateTime DeneyTarihi {
                get {
                    try {
                        return ((System.DateTime)(this[this.tablevwGrafik.DeneyTarihiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'DeneyTarihi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.DeneyTarihiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public double KirilmaYuku {
                get {
                    try {
                        return ((double)(this[this.tablevwGrafik.KirilmaYukuColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'KirilmaYuku\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.KirilmaYukuColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float BasincDayanimi {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafik.BasincDayanimiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'BasincDayanimi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.BasincDayanimiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public double Fck {
                get {
                    try {
                        return ((double)(this[this.tablevwGrafik.FckColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'Fck\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.FckColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public double Fck_1 {
                get {
                    try {
                        return ((double)(this[this.tablevwGrafik.Fck_1Column]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'Fck-1\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.Fck_1Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public double Fck_3 {
                get {
                    try {
                        return ((double)(this[this.tablevwGrafik.Fck_3Column]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'Fck-3\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.Fck_3Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string DeneyiYapan {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.DeneyiYapanColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'DeneyiYapan\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.DeneyiYapanColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public double AciklamaId {
                get {
                    try {
                        return ((double)(this[this.tablevwGrafik.AciklamaIdColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'AciklamaId\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.AciklamaIdColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Aciklama {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.AciklamaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'Aciklama\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.AciklamaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string DosyaSira {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.DosyaSiraColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'DosyaSira\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.DosyaSiraColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string DosyaProgram {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.DosyaProgramColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'DosyaProgram\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.DosyaProgramColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string NumuneyiAlan {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.NumuneyiAlanColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'NumuneyiAlan\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.NumuneyiAlanColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Baslik1 {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.Baslik1Column]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'Baslik1\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.Baslik1Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float Slamp {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafik.SlampColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'Slamp\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.SlampColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string irsaliye {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.irsaliyeColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'irsaliye\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.irsaliyeColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public double Agirlik {
                get {
                    try {
                        return ((double)(this[this.tablevwGrafik.AgirlikColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'Agirlik\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.AgirlikColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string CokmeSinifi {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.CokmeSinifiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'CokmeSinifi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.CokmeSinifiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public decimal MikserOrtalama {
                get {
                    try {
                        return ((decimal)(this[this.tablevwGrafik.MikserOrtalamaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'MikserOrtalama\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.MikserOrtalamaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Belediye {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.BelediyeColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'Belediye\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.BelediyeColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public int NumuneAdet {
                get {
                    try {
                        return ((int)(this[this.tablevwGrafik.NumuneAdetColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'NumuneAdet\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.NumuneAdetColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string KontrolFirma {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.KontrolFirmaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'KontrolFirma\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.KontrolFirmaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public double BirimAgirlik {
                get {
                    try {
                        return ((double)(this[this.tablevwGrafik.BirimAgirlikColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'BirimAgirlik\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.BirimAgirlikColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string MikserPlaka {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.MikserPlakaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'MikserPlaka\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.MikserPlakaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string MikserCikisSaati {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.MikserCikisSaatiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'MikserCikisSaati\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.MikserCikisSaatiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string MikserSantral {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.MikserSantralColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'MikserSantral\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.MikserSantralColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public double Miktar {
                get {
                    try {
                        return ((double)(this[this.tablevwGrafik.MiktarColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'Miktar\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.MiktarColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Onaylayan {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.OnaylayanColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'Onaylayan\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.OnaylayanColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Dosya {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafik.DosyaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafik\' tablosundaki \'Dosya\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafik.DosyaColumn] = value;
                }
            }
        }
        
        /// <summary>
        ///Represents strongly named DataRow class.
        ///</summary>
        public partial class vwGrafikCelikRow : global::System.Data.DataRow {
            
            private vwGrafikCelikDataTable tablevwGrafikCelik;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            internal vwGrafikCelikRow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                this.tablevwGrafikCelik = ((vwGrafikCelikDataTable)(this.Table));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string LabNo {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.LabNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'LabNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.LabNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string RaporNo {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.RaporNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'RaporNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.RaporNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string BakRNo {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.BakRNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'BakRNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.BakRNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public System.DateTime RaporTarihi {
                get {
                    try {
                        return ((System.DateTime)(this[this.tablevwGrafikCelik.RaporTarihiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'RaporTarihi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.RaporTarihiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string AdaPaftaParsel {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.AdaPaftaParselColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'AdaPaftaParsel\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.AdaPaftaParselColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string SantiyeAdresi {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.SantiyeAdresiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'SantiyeAdresi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.SantiyeAdresiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public int YibfNo {
                get {
                    try {
                        return ((int)(this[this.tablevwGrafikCelik.YibfNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'YibfNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.YibfNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string MuteahhitFirma {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.MuteahhitFirmaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'MuteahhitFirma\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.MuteahhitFirmaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string YapiSahibi {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.YapiSahibiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'YapiSahibi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.YapiSahibiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string DeneyIsteyenFirma {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.DeneyIsteyenFirmaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'DeneyIsteyenFirma\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.DeneyIsteyenFirmaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string DeneyiYapan {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.DeneyiYapanColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'DeneyiYapan\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.DeneyiYapanColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Onaylayan {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.OnaylayanColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'Onaylayan\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.OnaylayanColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string NumuneyiAlan {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.NumuneyiAlanColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'NumuneyiAlan\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.NumuneyiAlanColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public System.DateTime AlinmaTarihi {
                get {
                    try {
                        return ((System.DateTime)(this[this.tablevwGrafikCelik.AlinmaTarihiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'AlinmaTarihi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.AlinmaTarihiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Irsaliye {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.IrsaliyeColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'Irsaliye\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.IrsaliyeColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string KullanildigiYer {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.KullanildigiYerColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'KullanildigiYer\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.KullanildigiYerColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string TeminYeri {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.TeminYeriColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'TeminYeri\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.TeminYeriColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public double Ihzarat {
                get {
                    try {
                        return ((double)(this[this.tablevwGrafikCelik.IhzaratColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'Ihzarat\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.IhzaratColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float AnmaCap {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikCelik.AnmaCapColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'AnmaCap\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.AnmaCapColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Tipi {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.TipiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'Tipi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.TipiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float Akma {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikCelik.AkmaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'Akma\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.AkmaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float Cekme {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikCelik.CekmeColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'Cekme\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.CekmeColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public decimal CekmeAkmaOrani {
                get {
                    try {
                        return ((decimal)(this[this.tablevwGrafikCelik.CekmeAkmaOraniColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'CekmeAkmaOrani\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.CekmeAkmaOraniColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public decimal Ract {
                get {
                    try {
                        return ((decimal)(this[this.tablevwGrafikCelik.RactColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'Ract\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.RactColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float Kopuz {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikCelik.KopuzColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'Kopuz\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.KopuzColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float Kutle {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikCelik.KutleColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'Kutle\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.KutleColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float AkmaMin {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikCelik.AkmaMinColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'AkmaMin\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.AkmaMinColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float CekmeMin {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikCelik.CekmeMinColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'CekmeMin\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.CekmeMinColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float CekmeAkmaMin {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikCelik.CekmeAkmaMinColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'CekmeAkmaMin\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.CekmeAkmaMinColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float RactMax {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikCelik.RactMaxColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'RactMax\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.RactMaxColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float KopuzMin {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikCelik.KopuzMinColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'KopuzMin\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.KopuzMinColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float AnkutMin {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikCelik.AnkutMinColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'AnkutMin\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.AnkutMinColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float AnkutMax {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikCelik.AnkutMaxColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'AnkutMax\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.AnkutMaxColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Dosya {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.DosyaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'Dosya\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.DosyaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string DosyaSira {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.DosyaSiraColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'DosyaSira\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.DosyaSiraColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string DosyaProgram {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.DosyaProgramColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'DosyaProgram\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.DosyaProgramColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Baslik1 {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.Baslik1Column]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'Baslik1\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.Baslik1Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string numune_notu {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.numune_notuColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'numune_notu\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.numune_notuColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public decimal UzamaMiktari {
                get {
                    try {
                        return ((decimal)(this[this.tablevwGrafikCelik.UzamaMiktariColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'UzamaMiktari\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.UzamaMiktariColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public decimal HesapCap {
                get {
                    try {
                        return ((decimal)(this[this.tablevwGrafikCelik.HesapCapColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'HesapCap\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.HesapCapColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Belediye {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.BelediyeColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'Belediye\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.BelediyeColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public int NumuneAdet {
                get {
                    try {
                        return ((int)(this[this.tablevwGrafikCelik.NumuneAdetColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'NumuneAdet\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.NumuneAdetColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string KontrolFirma {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikCelik.KontrolFirmaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'KontrolFirma\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.KontrolFirmaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public double ToplamIhzarat {
                get {
                    try {
                        return ((double)(this[this.tablevwGrafikCelik.ToplamIhzaratColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikCelik\' tablosundaki \'ToplamIhzarat\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikCelik.ToplamIhzaratColumn] = value;
                }
            }
        }
        
        /// <summary>
        ///Represents strongly named DataRow class.
        ///</summary>
        public partial class vwGrafikKarotRow : global::System.Data.DataRow {
            
            private vwGrafikKarotDataTable tablevwGrafikKarot;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            internal vwGrafikKarotRow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                this.tablevwGrafikKarot = ((vwGrafikKarotDataTable)(this.Table));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string LabNo {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.LabNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'LabNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.LabNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string RaporNo {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.RaporNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'RaporNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.RaporNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string BakRNo {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.BakRNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'BakRNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.BakRNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public System.DateTime RaporTarihi {
                get {
                    try {
                        return ((System.DateTime)(this[this.tablevwGrafikKarot.RaporTarihiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'RaporTarihi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.RaporTarihiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string AdaPaftaParsel {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.AdaPaftaParselColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'AdaPaftaParsel\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.AdaPaftaParselColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string SantiyeAdresi {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.SantiyeAdresiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'SantiyeAdresi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.SantiyeAdresiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public int YibfNo {
                get {
                    try {
                        return ((int)(this[this.tablevwGrafikKarot.YibfNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'YibfNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.YibfNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string MuteahhitFirma {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.MuteahhitFirmaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'MuteahhitFirma\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.MuteahhitFirmaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string YapiSahibi {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.YapiSahibiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'YapiSahibi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.YapiSahibiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string DeneyIsteyenFirma {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.DeneyIsteyenFirmaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'DeneyIsteyenFirma\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.DeneyIsteyenFirmaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string DeneyiYapan {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.DeneyiYapanColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'DeneyiYapan\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.DeneyiYapanColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Onaylayan {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.OnaylayanColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'Onaylayan\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.OnaylayanColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string IlgiliIdare {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.IlgiliIdareColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'IlgiliIdare\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.IlgiliIdareColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string NumuneyiAlan {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.NumuneyiAlanColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'NumuneyiAlan\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.NumuneyiAlanColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public System.DateTime AlinmaTarihi {
                get {
                    try {
                        return ((System.DateTime)(this[this.tablevwGrafikKarot.AlinmaTarihiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'AlinmaTarihi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.AlinmaTarihiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string BetonSinifi {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.BetonSinifiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'BetonSinifi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.BetonSinifiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float NumuneCapi {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikKarot.NumuneCapiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'NumuneCapi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.NumuneCapiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string BlokKat {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.BlokKatColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'BlokKat\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.BlokKatColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Aks {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.AksColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'Aks\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.AksColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string BlokKatAks {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.BlokKatAksColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'BlokKatAks\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.BlokKatAksColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public double KirilmaYükü {
                get {
                    try {
                        return ((double)(this[this.tablevwGrafikKarot.KirilmaYüküColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'KirilmaYükü\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.KirilmaYüküColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public double BasincMukavemeti {
                get {
                    try {
                        return ((double)(this[this.tablevwGrafikKarot.BasincMukavemetiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'BasincMukavemeti\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.BasincMukavemetiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public decimal Ortalama {
                get {
                    try {
                        return ((decimal)(this[this.tablevwGrafikKarot.OrtalamaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'Ortalama\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.OrtalamaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Dosya {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.DosyaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'Dosya\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.DosyaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string DosyaSira {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.DosyaSiraColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'DosyaSira\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.DosyaSiraColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string DosyaProgram {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.DosyaProgramColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'DosyaProgram\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.DosyaProgramColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Baslik1 {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.Baslik1Column]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'Baslik1\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.Baslik1Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public System.DateTime DokumTarihi {
                get {
                    try {
                        return ((System.DateTime)(this[this.tablevwGrafikKarot.DokumTarihiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'DokumTarihi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.DokumTarihiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string BetonFirma {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.BetonFirmaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'BetonFirma\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.BetonFirmaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public int KarotNo {
                get {
                    try {
                        return ((int)(this[this.tablevwGrafikKarot.KarotNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'KarotNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.KarotNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Belediye {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.BelediyeColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'Belediye\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.BelediyeColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public int NumuneAdet {
                get {
                    try {
                        return ((int)(this[this.tablevwGrafikKarot.NumuneAdetColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'NumuneAdet\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.NumuneAdetColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string KontrolFirma {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.KontrolFirmaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'KontrolFirma\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.KontrolFirmaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public decimal KarotKatOrtalama {
                get {
                    try {
                        return ((decimal)(this[this.tablevwGrafikKarot.KarotKatOrtalamaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'KarotKatOrtalama\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.KarotKatOrtalamaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string KarotEleman {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.KarotElemanColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'KarotEleman\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.KarotElemanColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string onaylayan {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.onaylayanColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'onaylayan\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.onaylayanColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string aks {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.aksColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'aks\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.aksColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string dosya {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikKarot.dosyaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'dosya\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.dosyaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public int karotno {
                get {
                    try {
                        return ((int)(this[this.tablevwGrafikKarot.karotnoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'karotno\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.karotnoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public System.DateTime KirimTarih {
                get {
                    try {
                        return ((System.DateTime)(this[this.tablevwGrafikKarot.KirimTarihColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikKarot\' tablosundaki \'KirimTarih\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikKarot.KirimTarihColumn] = value;
                }
            }
        }
        
        /// <summary>
        ///Represents strongly named DataRow class.
        ///</summary>
        public partial class vwGrafikTestCekiciRow : global::System.Data.DataRow {
            
            private vwGrafikTestCekiciDataTable tablevwGrafikTestCekici;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            internal vwGrafikTestCekiciRow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                this.tablevwGrafikTestCekici = ((vwGrafikTestCekiciDataTable)(this.Table));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public int TNSayi {
                get {
                    try {
                        return ((int)(this[this.tablevwGrafikTestCekici.TNSayiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'TNSayi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.TNSayiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Belediye {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.BelediyeColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'Belediye\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.BelediyeColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string LabNo {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.LabNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'LabNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.LabNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string RaporNo {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.RaporNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'RaporNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.RaporNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string BakRNo {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.BakRNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'BakRNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.BakRNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float ROrtalama {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikTestCekici.ROrtalamaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'ROrtalama\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.ROrtalamaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float OrtalamaBasincDayanimi {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikTestCekici.OrtalamaBasincDayanimiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'OrtalamaBasincDayanimi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.OrtalamaBasincDayanimiColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string Baslik1 {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.Baslik1Column]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'Baslik1\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.Baslik1Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float deneyno {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikTestCekici.deneynoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'deneyno\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.deneynoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string KontrolFirma {
                get {
                    try {
                        return ((string)(this[this.tablevwGrafikTestCekici.KontrolFirmaColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'KontrolFirma\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.KontrolFirmaColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public float MinimumBasincDayanimi {
                get {
                    try {
                        return ((float)(this[this.tablevwGrafikTestCekici.MinimumBasincDayanimiColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwGrafikTestCekici\' tablosundaki \'MinimumBasincDayanimi\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwGrafikTestCekici.MinimumBasincDayanimiColumn] = value;
                }
            }
        }
        
        /// <summary>
        ///Represents strongly named DataRow class.
        ///</summary>
        public partial class vwRaporDipNotRow : global::System.Data.DataRow {
            
            private vwRaporDipNotDataTable tablevwRaporDipNot;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            internal vwRaporDipNotRow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                this.tablevwRaporDipNot = ((vwRaporDipNotDataTable)(this.Table));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public int Id {
                get {
                    try {
                        return ((int)(this[this.tablevwRaporDipNot.IdColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwRaporDipNot\' tablosundaki \'Id\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwRaporDipNot.IdColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string RaporNo {
                get {
                    try {
                        return ((string)(this[this.tablevwRaporDipNot.RaporNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwRaporDipNot\' tablosundaki \'RaporNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwRaporDipNot.RaporNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public int Tip {
                get {
                    try {
                        return ((int)(this[this.tablevwRaporDipNot.TipColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwRaporDipNot\' tablosundaki \'Tip\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwRaporDipNot.TipColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public int GrafikNo {
                get {
                    try {
                        return ((int)(this[this.tablevwRaporDipNot.GrafikNoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwRaporDipNot\' tablosundaki \'GrafikNo\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwRaporDipNot.GrafikNoColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string FirmaId {
                get {
                    try {
                        return ((string)(this[this.tablevwRaporDipNot.FirmaIdColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwRaporDipNot\' tablosundaki \'FirmaId\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwRaporDipNot.FirmaIdColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public string DipNot {
                get {
                    try {
                        return ((string)(this[this.tablevwRaporDipNot.DipNotColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwRaporDipNot\' tablosundaki \'DipNot\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwRaporDipNot.DipNotColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public int file_type {
                get {
                    try {
                        return ((int)(this[this.tablevwRaporDipNot.file_typeColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwRaporDipNot\' tablosundaki \'file_type\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwRaporDipNot.file_typeColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public byte[] file_content {
                get {
                    try {
                        return ((byte[])(this[this.tablevwRaporDipNot.file_contentColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'vwRaporDipNot\' tablosundaki \'file_content\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tablevwRaporDipNot.file_contentColumn] = value;
                }
            }
        }
        
        /// <summary>
        ///Row event argument class
        ///</summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        public class vwGrafikCelikRowChangeEvent : global::System.EventArgs {
            
            private vwGrafikCelikRow eventRow;
            
            private global::System.Data.DataRowAction eventAction;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwGrafikCelikRowChangeEvent(vwGrafikCelikRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwGrafikCelikRow Row {
                get {
                    return this.eventRow;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }
        
        /// <summary>
        ///Row event argument class
        ///</summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        public class vwGrafikTestCekiciRowChangeEvent : global::System.EventArgs {
            
            private vwGrafikTestCekiciRow eventRow;
            
            private global::System.Data.DataRowAction eventAction;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwGrafikTestCekiciRowChangeEvent(vwGrafikTestCekiciRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public vwGrafikTestCekiciRow Row {
                get {
                    return this.eventRow;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }
    }
}

#pragma warning restore 1591
