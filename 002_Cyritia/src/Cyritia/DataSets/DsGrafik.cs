/*
 * Describes a typed DataSet whose nested table exposes its columns through cached DataColumn
 * fields rather than repeated name lookups. The table's InitVars reads each column out of the
 * inherited Columns collection by its string name and stores the reference in a matching private
 * field. The forty fields are the state InitVars and the table's other members share. They stay
 * valid only while the Columns collection holds the same column objects, so any code that
 * rebuilds, adds or renames columns needs InitVars to run afterward.
 */
namespace Cyritia.DataSets {
    
    
    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    [global::System.Serializable()]
    [global::System.ComponentModel.DesignerCategoryAttribute("code")]
    [global::System.ComponentModel.ToolboxItem(true)]
    [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema")]
    [global::System.Xml.Serialization.XmlRootAttribute("DsGrafik")]
    [global::System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")]
    public partial class DsGrafik : global::System.Data.DataSet {
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        [global::System.Serializable()]
        [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
        public partial class vwGrafikKarotDataTable : global::System.Data.TypedTableBase<vwGrafikKarotRow> {
            
            /// <summary>
            /// Holds the column named LabNo, set only by InitVars; it stays null until InitVars has
            /// run on a table that contains that column.
            /// </summary>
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
            
            private global::System.Data.DataColumn columnBetonSinifi;
            
            private global::System.Data.DataColumn columnNumuneCapi;
            
            private global::System.Data.DataColumn columnBlokKat;
            
            private global::System.Data.DataColumn columnAks;
            
            private global::System.Data.DataColumn columnBlokKatAks;
            
            /// <summary>
            /// The name contains non-ASCII letters, so the lookup string in InitVars must match the
            /// column name exactly, including the umlaut.
            /// </summary>
            private global::System.Data.DataColumn columnKirilmaYükü;
            
            private global::System.Data.DataColumn columnBasincMukavemeti;
            
            private global::System.Data.DataColumn columnOrtalama;
            
            private global::System.Data.DataColumn columnDosya;
            
            private global::System.Data.DataColumn columnDosyaSira;
            
            private global::System.Data.DataColumn columnDosyaProgram;
            
            private global::System.Data.DataColumn columnBaslik1;
            
            private global::System.Data.DataColumn columnDokumTarihi;
            
            private global::System.Data.DataColumn columnBetonFirma;
            
            private global::System.Data.DataColumn columnKarotNo;
            
            private global::System.Data.DataColumn columnBelediye;
            
            private global::System.Data.DataColumn columnNumuneAdet;
            
            private global::System.Data.DataColumn columnKontrolFirma;
            
            private global::System.Data.DataColumn columnKarotKatOrtalama;
            
            private global::System.Data.DataColumn columnKarotEleman;

            /// <summary>
            /// These four fields differ from columnOnaylayan, columnAks, columnDosya and
            /// columnKarotNo only by letter case, and they are filled by separate lookups in
            /// InitVars.
            /// </summary>
            private global::System.Data.DataColumn columnonaylayan;

            private global::System.Data.DataColumn columnaks;

            private global::System.Data.DataColumn columndosya;

            private global::System.Data.DataColumn columnkarotno;

            /// <summary>
            /// Last of the forty cached columns, and the last one InitVars assigns; a new column
            /// needs both a field here and a matching lookup in InitVars.
            /// </summary>
            private global::System.Data.DataColumn columnKirimTarih;

            /// <summary>
            /// Rebinds every cached column field from the base Columns collection, one indexer
            /// lookup per field and in field order. It creates no columns and checks nothing. When
            /// a name is not found, the DataColumnCollection string indexer returns null, so that
            /// field becomes null. The error then surfaces only where the field is later used, not
            /// here. Because each call overwrites all forty fields, running it again after the
            /// collection changes is enough to resynchronise them.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            internal void InitVars() {
                // Each lookup is by name, so renaming a column in the schema without changing this
                // string leaves the field null rather than failing at this point.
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
                this.columnBetonSinifi = base.Columns["BetonSinifi"];
                this.columnNumuneCapi = base.Columns["NumuneCapi"];
                this.columnBlokKat = base.Columns["BlokKat"];
                this.columnAks = base.Columns["Aks"];
                this.columnBlokKatAks = base.Columns["BlokKatAks"];
                // The key must keep the exact characters of the schema name, since a column stored
                // as Kirilma with plain ASCII letters would not be found here.
                this.columnKirilmaYükü = base.Columns["KirilmaYükü"];
                this.columnBasincMukavemeti = base.Columns["BasincMukavemeti"];
                this.columnOrtalama = base.Columns["Ortalama"];
                this.columnDosya = base.Columns["Dosya"];
                this.columnDosyaSira = base.Columns["DosyaSira"];
                this.columnDosyaProgram = base.Columns["DosyaProgram"];
                this.columnBaslik1 = base.Columns["Baslik1"];
                this.columnDokumTarihi = base.Columns["DokumTarihi"];
                this.columnBetonFirma = base.Columns["BetonFirma"];
                this.columnKarotNo = base.Columns["KarotNo"];
                this.columnBelediye = base.Columns["Belediye"];
                this.columnNumuneAdet = base.Columns["NumuneAdet"];
                this.columnKontrolFirma = base.Columns["KontrolFirma"];
                this.columnKarotKatOrtalama = base.Columns["KarotKatOrtalama"];
                this.columnKarotEleman = base.Columns["KarotEleman"];
                // The string indexer tries an exact-case match first. When columns named both
                // onaylayan and Onaylayan exist, this line and the Onaylayan lookup above
                // therefore resolve to different columns. The same holds for aks, dosya and
                // karotno below.
                this.columnonaylayan = base.Columns["onaylayan"];
                this.columnaks = base.Columns["aks"];
                this.columndosya = base.Columns["dosya"];
                this.columnkarotno = base.Columns["karotno"];
                // Once this line runs, every field declared in the table has been assigned from
                // the current Columns collection, whether to a column or to null.
                this.columnKirimTarih = base.Columns["KirimTarih"];
            }
        }
    }
}
