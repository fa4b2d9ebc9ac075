// The typed DataSet of a test machine's own data file (table BetonGrafik: the raw data of each series) and its
// TableAdapter. The file is read through the same provider as the lab database (SQLite through Mono.Data.Sqlite);
// Fill takes the connection text of the file it reads.
#pragma warning disable 1591

namespace Cyritia.DataSets {
    
    
    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    [global::System.Serializable()]
    [global::System.ComponentModel.DesignerCategoryAttribute("code")]
    [global::System.ComponentModel.ToolboxItem(true)]
    public partial class DsAccess : global::System.Data.DataSet {
        
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        [global::System.Serializable()]
        public partial class BetonGrafikDataTable : global::System.Data.TypedTableBase<BetonGrafikRow> {
            
            private global::System.Data.DataColumn columnf1t32;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public BetonGrafikDataTable() {
                this.TableName = "BetonGrafik";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn f1t32Column {
                get {
                    return this.columnf1t32;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnf1t32 = new global::System.Data.DataColumn("f1t32", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnf1t32);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new BetonGrafikRow(builder);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(BetonGrafikRow);
            }
        }
        
        /// <summary>
        ///Represents strongly named DataRow class.
        ///</summary>
        public partial class BetonGrafikRow : global::System.Data.DataRow {
            
            private BetonGrafikDataTable tableBetonGrafik;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal BetonGrafikRow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                this.tableBetonGrafik = ((BetonGrafikDataTable)(this.Table));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string f1t32 {
                get {
                    try {
                        return ((string)(this[this.tableBetonGrafik.f1t32Column]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("\'BetonGrafik\' tablosundaki \'f1t32\' sütunu DBNull değeri içeriyor.", e);
                    }
                }
                set {
                    this[this.tableBetonGrafik.f1t32Column] = value;
                }
            }
        }
    }
}

namespace Cyritia.DataSets.DsAccessTableAdapters {
    
    
    /// <summary>
    ///Represents the connection and commands used to retrieve and save data.
    ///</summary>
    [global::System.ComponentModel.DesignerCategoryAttribute("code")]
    [global::System.ComponentModel.ToolboxItem(true)]
    public partial class BetonGrafikTableAdapter : global::System.ComponentModel.Component {
        
        private global::Mono.Data.Sqlite.SqliteDataAdapter _adapter;
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected internal global::Mono.Data.Sqlite.SqliteDataAdapter Adapter {
            get {
                if ((this._adapter == null)) {
                    this._adapter = new global::Mono.Data.Sqlite.SqliteDataAdapter();
                }
                return this._adapter;
            }
        }
        
        /// <summary>
        /// Fills the table with every row of the file's BetonGrafik table; connectionText is the file's connection text.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public virtual int Fill(DsAccess.BetonGrafikDataTable dataTable, string connectionText) {
            using (global::Mono.Data.Sqlite.SqliteConnection connection = new global::Mono.Data.Sqlite.SqliteConnection(connectionText)) {
                this.Adapter.SelectCommand = new global::Mono.Data.Sqlite.SqliteCommand("SELECT * FROM BetonGrafik", connection);
                dataTable.Clear();
                return this.Adapter.Fill(dataTable);
            }
        }
    }
}

#pragma warning restore 1591
