// The typed DataSet DsGrafik: the DataSet body, the tables' column fields and properties, the row classes and events,
// and the vwRaporDipNot table. The other DsGrafik files hold the rest of each table and the vwGrafikTestCekici row's columns.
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
            public global::System.Data.DataColumn NumuneAdetColumn {
                get {
                    return this.columnNumuneAdet;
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
            public global::System.Data.DataColumn AnmaCapColumn {
                get {
                    return this.columnAnmaCap;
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
            public global::System.Data.DataColumn KopuzColumn {
                get {
                    return this.columnKopuz;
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
            public global::System.Data.DataColumn UzamaMiktariColumn {
                get {
                    return this.columnUzamaMiktari;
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
            public global::System.Data.DataColumn RaporNoColumn {
                get {
                    return this.columnRaporNo;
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
