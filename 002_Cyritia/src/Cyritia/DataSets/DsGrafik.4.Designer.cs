namespace Cyritia.DataSets {
    
    
    [global::System.Serializable()]
    [global::System.ComponentModel.DesignerCategoryAttribute("code")]
    [global::System.ComponentModel.ToolboxItem(true)]
    [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema")]
    [global::System.Xml.Serialization.XmlRootAttribute("DsGrafik")]
    [global::System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")]
    public partial class DsGrafik : global::System.Data.DataSet {
        [global::System.Serializable()]
        [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
        public partial class vwGrafikCelikDataTable : global::System.Data.TypedTableBase<vwGrafikCelikRow> {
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
                this.columnNumuneyiAlan = new global::System.Data.DataColumn("NumuneyiAlan", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNumuneyiAlan);
                this.columnAlinmaTarihi = new global::System.Data.DataColumn("AlinmaTarihi", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAlinmaTarihi);
                this.columnIrsaliye = new global::System.Data.DataColumn("Irsaliye", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnIrsaliye);
                this.columnKullanildigiYer = new global::System.Data.DataColumn("KullanildigiYer", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnKullanildigiYer);
                this.columnTeminYeri = new global::System.Data.DataColumn("TeminYeri", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTeminYeri);
                this.columnIhzarat = new global::System.Data.DataColumn("Ihzarat", typeof(double), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnIhzarat);
                this.columnAnmaCap = new global::System.Data.DataColumn("AnmaCap", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAnmaCap);
                this.columnTipi = new global::System.Data.DataColumn("Tipi", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTipi);
                this.columnAkma = new global::System.Data.DataColumn("Akma", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAkma);
                this.columnCekme = new global::System.Data.DataColumn("Cekme", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCekme);
                this.columnCekmeAkmaOrani = new global::System.Data.DataColumn("CekmeAkmaOrani", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCekmeAkmaOrani);
                this.columnRact = new global::System.Data.DataColumn("Ract", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRact);
                this.columnKopuz = new global::System.Data.DataColumn("Kopuz", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnKopuz);
                this.columnKutle = new global::System.Data.DataColumn("Kutle", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnKutle);
                this.columnAkmaMin = new global::System.Data.DataColumn("AkmaMin", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAkmaMin);
                this.columnCekmeMin = new global::System.Data.DataColumn("CekmeMin", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCekmeMin);
                this.columnCekmeAkmaMin = new global::System.Data.DataColumn("CekmeAkmaMin", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCekmeAkmaMin);
                this.columnRactMax = new global::System.Data.DataColumn("RactMax", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRactMax);
                this.columnKopuzMin = new global::System.Data.DataColumn("KopuzMin", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnKopuzMin);
                this.columnAnkutMin = new global::System.Data.DataColumn("AnkutMin", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAnkutMin);
                this.columnAnkutMax = new global::System.Data.DataColumn("AnkutMax", typeof(float), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAnkutMax);
                this.columnDosya = new global::System.Data.DataColumn("Dosya", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDosya);
                this.columnDosyaSira = new global::System.Data.DataColumn("DosyaSira", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDosyaSira);
                this.columnDosyaProgram = new global::System.Data.DataColumn("DosyaProgram", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDosyaProgram);
                this.columnBaslik1 = new global::System.Data.DataColumn("Baslik1", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBaslik1);
                this.columnnumune_notu = new global::System.Data.DataColumn("numune_notu", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnnumune_notu);
                this.columnUzamaMiktari = new global::System.Data.DataColumn("UzamaMiktari", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnUzamaMiktari);
                this.columnHesapCap = new global::System.Data.DataColumn("HesapCap", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnHesapCap);
                this.columnBelediye = new global::System.Data.DataColumn("Belediye", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBelediye);
                this.columnNumuneAdet = new global::System.Data.DataColumn("NumuneAdet", typeof(int), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNumuneAdet);
                this.columnKontrolFirma = new global::System.Data.DataColumn("KontrolFirma", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnKontrolFirma);
                this.columnToplamIhzarat = new global::System.Data.DataColumn("ToplamIhzarat", typeof(double), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnToplamIhzarat);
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
                this.columnNumuneyiAlan.MaxLength = 100;
                this.columnIrsaliye.MaxLength = 255;
                this.columnKullanildigiYer.MaxLength = 255;
                this.columnTeminYeri.MaxLength = 50;
                this.columnTipi.ReadOnly = true;
                this.columnTipi.MaxLength = 5;
                this.columnCekmeAkmaOrani.ReadOnly = true;
                this.columnRact.ReadOnly = true;
                this.columnDosya.ReadOnly = true;
                this.columnDosya.MaxLength = 527;
                this.columnDosyaSira.MaxLength = 2;
                this.columnDosyaProgram.MaxLength = 2;
                this.columnBaslik1.ReadOnly = true;
                this.columnBaslik1.MaxLength = 20;
                this.columnnumune_notu.MaxLength = 100;
                this.columnHesapCap.ReadOnly = true;
                this.columnBelediye.ReadOnly = true;
                this.columnBelediye.MaxLength = 100;
                this.columnNumuneAdet.ReadOnly = true;
                this.columnKontrolFirma.MaxLength = 255;
            }
        }
    }
}
