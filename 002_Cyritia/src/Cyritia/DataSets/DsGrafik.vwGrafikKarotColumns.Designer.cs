#pragma warning disable 1591

namespace Cyritia.DataSets {
    
    
    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    public partial class DsGrafik : global::System.Data.DataSet {
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        public partial class vwGrafikKarotDataTable : global::System.Data.TypedTableBase<vwGrafikKarotRow> {
            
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
                this.columnBetonSinifi = new global::System.Data.DataColumn("BetonSinifi", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBetonSinifi);
                this.columnNumuneCapi = new global::System.Data.DataColumn("NumuneCapi", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNumuneCapi);
                this.columnBlokKat = new global::System.Data.DataColumn("BlokKat", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBlokKat);
                this.columnAks = new global::System.Data.DataColumn("Aks", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAks);
                this.columnBlokKatAks = new global::System.Data.DataColumn("BlokKatAks", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBlokKatAks);
                this.columnKirilmaYükü = new global::System.Data.DataColumn("KirilmaYükü", typeof(double), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnKirilmaYükü);
                this.columnBasincMukavemeti = new global::System.Data.DataColumn("BasincMukavemeti", typeof(double), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBasincMukavemeti);
                this.columnOrtalama = new global::System.Data.DataColumn("Ortalama", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnOrtalama);
                this.columnDosya = new global::System.Data.DataColumn("Dosya", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDosya);
                this.columnDosyaSira = new global::System.Data.DataColumn("DosyaSira", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDosyaSira);
                this.columnDosyaProgram = new global::System.Data.DataColumn("DosyaProgram", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDosyaProgram);
                this.columnBaslik1 = new global::System.Data.DataColumn("Baslik1", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBaslik1);
                this.columnDokumTarihi = new global::System.Data.DataColumn("DokumTarihi", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDokumTarihi);
                this.columnBetonFirma = new global::System.Data.DataColumn("BetonFirma", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBetonFirma);
                this.columnKarotNo = new global::System.Data.DataColumn("KarotNo", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnKarotNo);
                this.columnBelediye = new global::System.Data.DataColumn("Belediye", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBelediye);
                this.columnNumuneAdet = new global::System.Data.DataColumn("NumuneAdet", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNumuneAdet);
                this.columnKontrolFirma = new global::System.Data.DataColumn("KontrolFirma", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnKontrolFirma);
                this.columnKarotKatOrtalama = new global::System.Data.DataColumn("KarotKatOrtalama", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnKarotKatOrtalama);
                this.columnKarotEleman = new global::System.Data.DataColumn("KarotEleman", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnKarotEleman);
                this.columnonaylayan = new global::System.Data.DataColumn("onaylayan", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnonaylayan);
                this.columnaks = new global::System.Data.DataColumn("aks", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnaks);
                this.columndosya = new global::System.Data.DataColumn("dosya", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columndosya);
                this.columnkarotno = new global::System.Data.DataColumn("karotno", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnkarotno);
                this.columnKirimTarih = new global::System.Data.DataColumn("KirimTarih", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnKirimTarih);
                this.columnLabNo.MaxLength = 100;
                this.columnRaporNo.MaxLength = 50;
                this.columnBakRNo.MaxLength = 255;
                this.columnAdaPaftaParsel.MaxLength = 255;
                this.columnSantiyeAdresi.MaxLength = 255;
                this.columnMuteahhitFirma.MaxLength = 200;
                this.columnYapiSahibi.MaxLength = 255;
                this.columnDeneyIsteyenFirma.MaxLength = 255;
                this.columnDeneyiYapan.MaxLength = 255;
                this.columnOnaylayan.MaxLength = 255;
                this.columnIlgiliIdare.MaxLength = 56;
                this.columnNumuneyiAlan.MaxLength = 100;
                this.columnBetonSinifi.MaxLength = 50;
                this.columnBlokKat.MaxLength = 255;
                this.columnAks.MaxLength = 255;
                this.columnBlokKatAks.ReadOnly = true;
                this.columnBlokKatAks.MaxLength = 513;
                this.columnOrtalama.ReadOnly = true;
                this.columnDosya.MaxLength = 255;
                this.columnDosyaSira.MaxLength = 2;
                this.columnDosyaProgram.MaxLength = 2;
                this.columnBaslik1.ReadOnly = true;
                this.columnBaslik1.MaxLength = 20;
                this.columnBetonFirma.MaxLength = 50;
                this.columnBelediye.ReadOnly = true;
                this.columnBelediye.MaxLength = 100;
                this.columnNumuneAdet.ReadOnly = true;
                this.columnKontrolFirma.MaxLength = 255;
                this.columnKarotKatOrtalama.ReadOnly = true;
                this.columnKarotEleman.MaxLength = 10;
                this.columnonaylayan.MaxLength = 255;
                this.columnaks.MaxLength = 255;
                this.columndosya.MaxLength = 255;
            }
        }
    }
}
