namespace Cyritia.DataSets {
    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    public partial class DsGrafik : global::System.Data.DataSet {
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        public partial class vwGrafikDataTable : global::System.Data.TypedTableBase<vwGrafikRow> {
            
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
                this.columnUreticiFirma = base.Columns["UreticiFirma"];
                this.columnSinifi = base.Columns["Sinifi"];
                this.columnAlinisTarihi = base.Columns["AlinisTarihi"];
                this.columnSekliVeBoyutu = base.Columns["SekliVeBoyutu"];
                this.columnAlindigiYer = base.Columns["AlindigiYer"];
                this.columnAlinisSaati = base.Columns["AlinisSaati"];
                this.columnOrtamSicaklik = base.Columns["OrtamSicaklik"];
                this.columnBetonSicaklik = base.Columns["BetonSicaklik"];
                this.columnBetonYasi = base.Columns["BetonYasi"];
                this.columnDeneyTarihi = base.Columns["DeneyTarihi"];
                this.columnKirilmaYuku = base.Columns["KirilmaYuku"];
                this.columnBasincDayanimi = base.Columns["BasincDayanimi"];
                this.columnFck = base.Columns["Fck"];
                this.columnFck_1 = base.Columns["Fck-1"];
                this.columnFck_3 = base.Columns["Fck-3"];
                this.columnDeneyiYapan = base.Columns["DeneyiYapan"];
                this.columnAciklamaId = base.Columns["AciklamaId"];
                this.columnAciklama = base.Columns["Aciklama"];
                this.columnDosyaSira = base.Columns["DosyaSira"];
                this.columnDosyaProgram = base.Columns["DosyaProgram"];
                this.columnNumuneyiAlan = base.Columns["NumuneyiAlan"];
                this.columnBaslik1 = base.Columns["Baslik1"];
                this.columnSlamp = base.Columns["Slamp"];
                this.columnirsaliye = base.Columns["irsaliye"];
                this.columnAgirlik = base.Columns["Agirlik"];
                this.columnCokmeSinifi = base.Columns["CokmeSinifi"];
                this.columnMikserOrtalama = base.Columns["MikserOrtalama"];
                this.columnBelediye = base.Columns["Belediye"];
                this.columnNumuneAdet = base.Columns["NumuneAdet"];
                this.columnKontrolFirma = base.Columns["KontrolFirma"];
                this.columnBirimAgirlik = base.Columns["BirimAgirlik"];
                this.columnMikserPlaka = base.Columns["MikserPlaka"];
                this.columnMikserCikisSaati = base.Columns["MikserCikisSaati"];
                this.columnMikserSantral = base.Columns["MikserSantral"];
                this.columnMiktar = base.Columns["Miktar"];
                this.columnOnaylayan = base.Columns["Onaylayan"];
                this.columnDosya = base.Columns["Dosya"];
            }
        }
    }
}
#pragma warning restore 1591
