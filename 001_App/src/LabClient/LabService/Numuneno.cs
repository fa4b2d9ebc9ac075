namespace LabClient.LabService {
    using System.Runtime.Serialization;
    using System;
    
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="Numuneno", Namespace="http://schemas.datacontract.org/2004/07/Entity")]
    [System.SerializableAttribute()]
    public class Numuneno : BaseEntity {
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string AciklamaField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string AdaField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Nullable<System.DateTime> AlimTarihiField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string AnaNumuneNoField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private Beton BetonField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private Celik CelikField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Nullable<int> CesitField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private Karot KarotField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string MusteriNoField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string PersonelField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Nullable<System.DateTime> TarihAlimField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string YerField;
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Aciklama {
            get {
                return this.AciklamaField;
            }
            set {
                if ((object.ReferenceEquals(this.AciklamaField, value) != true)) {
                    this.AciklamaField = value;
                    this.RaisePropertyChanged("Aciklama");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Ada {
            get {
                return this.AdaField;
            }
            set {
                if ((object.ReferenceEquals(this.AdaField, value) != true)) {
                    this.AdaField = value;
                    this.RaisePropertyChanged("Ada");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<System.DateTime> AlimTarihi {
            get {
                return this.AlimTarihiField;
            }
            set {
                if ((this.AlimTarihiField.Equals(value) != true)) {
                    this.AlimTarihiField = value;
                    this.RaisePropertyChanged("AlimTarihi");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string AnaNumuneNo {
            get {
                return this.AnaNumuneNoField;
            }
            set {
                if ((object.ReferenceEquals(this.AnaNumuneNoField, value) != true)) {
                    this.AnaNumuneNoField = value;
                    this.RaisePropertyChanged("AnaNumuneNo");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Beton Beton {
            get {
                return this.BetonField;
            }
            set {
                if ((object.ReferenceEquals(this.BetonField, value) != true)) {
                    this.BetonField = value;
                    this.RaisePropertyChanged("Beton");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Celik Celik {
            get {
                return this.CelikField;
            }
            set {
                if ((object.ReferenceEquals(this.CelikField, value) != true)) {
                    this.CelikField = value;
                    this.RaisePropertyChanged("Celik");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<int> Cesit {
            get {
                return this.CesitField;
            }
            set {
                if ((this.CesitField.Equals(value) != true)) {
                    this.CesitField = value;
                    this.RaisePropertyChanged("Cesit");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Karot Karot {
            get {
                return this.KarotField;
            }
            set {
                if ((object.ReferenceEquals(this.KarotField, value) != true)) {
                    this.KarotField = value;
                    this.RaisePropertyChanged("Karot");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string MusteriNo {
            get {
                return this.MusteriNoField;
            }
            set {
                if ((object.ReferenceEquals(this.MusteriNoField, value) != true)) {
                    this.MusteriNoField = value;
                    this.RaisePropertyChanged("MusteriNo");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Personel {
            get {
                return this.PersonelField;
            }
            set {
                if ((object.ReferenceEquals(this.PersonelField, value) != true)) {
                    this.PersonelField = value;
                    this.RaisePropertyChanged("Personel");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<System.DateTime> TarihAlim {
            get {
                return this.TarihAlimField;
            }
            set {
                if ((this.TarihAlimField.Equals(value) != true)) {
                    this.TarihAlimField = value;
                    this.RaisePropertyChanged("TarihAlim");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Yer {
            get {
                return this.YerField;
            }
            set {
                if ((object.ReferenceEquals(this.YerField, value) != true)) {
                    this.YerField = value;
                    this.RaisePropertyChanged("Yer");
                }
            }
        }
    }
}
