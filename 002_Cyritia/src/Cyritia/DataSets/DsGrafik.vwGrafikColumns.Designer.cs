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
            private void InitClass() {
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
                this.columnUreticiFirma = new global::System.Data.DataColumn("UreticiFirma", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnUreticiFirma);
                this.columnSinifi = new global::System.Data.DataColumn("Sinifi", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSinifi);
                this.columnAlinisTarihi = new global::System.Data.DataColumn("AlinisTarihi", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAlinisTarihi);
                this.columnSekliVeBoyutu = new global::System.Data.DataColumn("SekliVeBoyutu", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSekliVeBoyutu);
                this.columnAlindigiYer = new global::System.Data.DataColumn("AlindigiYer", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAlindigiYer);
                this.columnAlinisSaati = new global::System.Data.DataColumn("AlinisSaati", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAlinisSaati);
                this.columnOrtamSicaklik = new global::System.Data.DataColumn("OrtamSicaklik", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnOrtamSicaklik);
                this.columnBetonSicaklik = new global::System.Data.DataColumn("BetonSicaklik", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBetonSicaklik);
                this.columnBetonYasi = new global::System.Data.DataColumn("BetonYasi", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBetonYasi);
                this.columnDeneyTarihi = new global::System.Data.DataColumn("DeneyTarihi", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDeneyTarihi);
                this.columnKirilmaYuku = new global::System.Data.DataColumn("KirilmaYuku", typeof(double), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnKirilmaYuku);
                this.columnBasincDayanimi = new global::System.Data.DataColumn("BasincDayanimi", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBasincDayanimi);
                this.columnFck = new global::System.Data.DataColumn("Fck", typeof(double), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFck);
                this.columnFck_1 = new global::System.Data.DataColumn("Fck-1", typeof(double), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFck_1);
                this.columnFck_3 = new global::System.Data.DataColumn("Fck-3", typeof(double), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFck_3);
                this.columnDeneyiYapan = new global::System.Data.DataColumn("DeneyiYapan", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDeneyiYapan);
                this.columnAciklamaId = new global::System.Data.DataColumn("AciklamaId", typeof(double), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAciklamaId);
                this.columnAciklama = new global::System.Data.DataColumn("Aciklama", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAciklama);
                this.columnDosyaSira = new global::System.Data.DataColumn("DosyaSira", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDosyaSira);
                this.columnDosyaProgram = new global::System.Data.DataColumn("DosyaProgram", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDosyaProgram);
                this.columnNumuneyiAlan = new global::System.Data.DataColumn("NumuneyiAlan", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNumuneyiAlan);
                this.columnBaslik1 = new global::System.Data.DataColumn("Baslik1", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBaslik1);
                this.columnSlamp = new global::System.Data.DataColumn("Slamp", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSlamp);
                this.columnirsaliye = new global::System.Data.DataColumn("irsaliye", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnirsaliye);
                this.columnAgirlik = new global::System.Data.DataColumn("Agirlik", typeof(double), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAgirlik);
                this.columnCokmeSinifi = new global::System.Data.DataColumn("CokmeSinifi", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCokmeSinifi);
                this.columnMikserOrtalama = new global::System.Data.DataColumn("MikserOrtalama", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMikserOrtalama);
                this.columnBelediye = new global::System.Data.DataColumn("Belediye", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBelediye);
                this.columnNumuneAdet = new global::System.Data.DataColumn("NumuneAdet", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNumuneAdet);
                this.columnKontrolFirma = new global::System.Data.DataColumn("KontrolFirma", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnKontrolFirma);
                this.columnBirimAgirlik = new global::System.Data.DataColumn("BirimAgirlik", typeof(double), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBirimAgirlik);
                this.columnMikserPlaka = new global::System.Data.DataColumn("MikserPlaka", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMikserPlaka);
                this.columnMikserCikisSaati = new global::System.Data.DataColumn("MikserCikisSaati", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMikserCikisSaati);
                this.columnMikserSantral = new global::System.Data.DataColumn("MikserSantral", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMikserSantral);
                this.columnMiktar = new global::System.Data.DataColumn("Miktar", typeof(double), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMiktar);
                this.columnOnaylayan = new global::System.Data.DataColumn("Onaylayan", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnOnaylayan);
                this.columnDosya = new global::System.Data.DataColumn("Dosya", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDosya);
                this.columnLabNo.MaxLength = 100;
                this.columnRaporNo.DefaultValue = ((string)(""));
                this.columnRaporNo.MaxLength = 50;
                this.columnBakRNo.DefaultValue = ((string)(""));
                this.columnBakRNo.MaxLength = 255;
                this.columnAdaPaftaParsel.MaxLength = 255;
                this.columnSantiyeAdresi.MaxLength = 255;
                this.columnMuteahhitFirma.MaxLength = 200;
                this.columnYapiSahibi.MaxLength = 255;
                this.columnDeneyIsteyenFirma.MaxLength = 255;
                this.columnUreticiFirma.MaxLength = 100;
                this.columnSinifi.MaxLength = 50;
                this.columnSekliVeBoyutu.MaxLength = 50;
                this.columnAlindigiYer.MaxLength = 500;
                this.columnAlinisSaati.MaxLength = 10;
                this.columnDeneyiYapan.MaxLength = 255;
                this.columnAciklama.MaxLength = 50;
                this.columnDosyaSira.MaxLength = 2;
                this.columnDosyaProgram.MaxLength = 5;
                this.columnNumuneyiAlan.MaxLength = 100;
                this.columnBaslik1.AllowDBNull = false;
                this.columnBaslik1.ReadOnly = true;
                this.columnBaslik1.MaxLength = 20;
                this.columnSlamp.AllowDBNull = false;
                this.columnSlamp.ReadOnly = true;
                this.columnirsaliye.MaxLength = 50;
                this.columnCokmeSinifi.MaxLength = 10;
                this.columnBelediye.MaxLength = 100;
                this.columnKontrolFirma.MaxLength = 255;
                this.columnMikserPlaka.MaxLength = 12;
                this.columnMikserCikisSaati.MaxLength = 5;
                this.columnMikserSantral.MaxLength = 50;
                this.columnOnaylayan.MaxLength = 255;
                this.columnDosya.MaxLength = 255;
            }
        }
    }
}
