namespace LabClient.LabService {
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="Musteri", Namespace="http://schemas.datacontract.org/2004/07/Entity")]
    [System.SerializableAttribute()]
    public class Musteri : BaseEntity {
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string AdresField;

        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string KullaniciAdiField;

        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string MusteriNoField;

        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string Tel1Field;

        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string UnvanField;

        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Nullable<int> YdkNoField;

        [System.Runtime.Serialization.DataMemberAttribute()]
        public string Adres {
            get {
                return this.AdresField;
            }
            set {
                if ((object.ReferenceEquals(this.AdresField, value) != true)) {
                    this.AdresField = value;
                    this.RaisePropertyChanged("Adres");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string KullaniciAdi {
            get {
                return this.KullaniciAdiField;
            }
            set {
                if ((object.ReferenceEquals(this.KullaniciAdiField, value) != true)) {
                    this.KullaniciAdiField = value;
                    this.RaisePropertyChanged("KullaniciAdi");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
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
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string Tel1 {
            get {
                return this.Tel1Field;
            }
            set {
                if ((object.ReferenceEquals(this.Tel1Field, value) != true)) {
                    this.Tel1Field = value;
                    this.RaisePropertyChanged("Tel1");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string Unvan {
            get {
                return this.UnvanField;
            }
            set {
                if ((object.ReferenceEquals(this.UnvanField, value) != true)) {
                    this.UnvanField = value;
                    this.RaisePropertyChanged("Unvan");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<int> YdkNo {
            get {
                return this.YdkNoField;
            }
            set {
                if ((this.YdkNoField.Equals(value) != true)) {
                    this.YdkNoField = value;
                    this.RaisePropertyChanged("YdkNo");
                }
            }
        }
    }

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.Runtime.Serialization.DataContractAttribute(Name="Yapi", Namespace="http://schemas.datacontract.org/2004/07/Entity")]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.SerializableAttribute()]
    public class Structure : BaseEntity {
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string AdaField;

        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string AdresField;

        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string BelediyeField;

        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string DurumField;

        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string IdareField;

        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string MalSahibiField;

        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string MusteriNoField;

        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string MuteahhitField;

        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string SehirField;

        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Nullable<int> YibfField;

        [System.Runtime.Serialization.DataMemberAttribute()]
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
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string Adres {
            get {
                return this.AdresField;
            }
            set {
                if ((object.ReferenceEquals(this.AdresField, value) != true)) {
                    this.AdresField = value;
                    this.RaisePropertyChanged("Adres");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string Belediye {
            get {
                return this.BelediyeField;
            }
            set {
                if ((object.ReferenceEquals(this.BelediyeField, value) != true)) {
                    this.BelediyeField = value;
                    this.RaisePropertyChanged("Belediye");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string Durum {
            get {
                return this.DurumField;
            }
            set {
                if ((object.ReferenceEquals(this.DurumField, value) != true)) {
                    this.DurumField = value;
                    this.RaisePropertyChanged("Durum");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string Idare {
            get {
                return this.IdareField;
            }
            set {
                if ((object.ReferenceEquals(this.IdareField, value) != true)) {
                    this.IdareField = value;
                    this.RaisePropertyChanged("Idare");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string MalSahibi {
            get {
                return this.MalSahibiField;
            }
            set {
                if ((object.ReferenceEquals(this.MalSahibiField, value) != true)) {
                    this.MalSahibiField = value;
                    this.RaisePropertyChanged("MalSahibi");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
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
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string Muteahhit {
            get {
                return this.MuteahhitField;
            }
            set {
                if ((object.ReferenceEquals(this.MuteahhitField, value) != true)) {
                    this.MuteahhitField = value;
                    this.RaisePropertyChanged("Muteahhit");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string Sehir {
            get {
                return this.SehirField;
            }
            set {
                if ((object.ReferenceEquals(this.SehirField, value) != true)) {
                    this.SehirField = value;
                    this.RaisePropertyChanged("Sehir");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<int> Yibf {
            get {
                return this.YibfField;
            }
            set {
                if ((this.YibfField.Equals(value) != true)) {
                    this.YibfField = value;
                    this.RaisePropertyChanged("Yibf");
                }
            }
        }
    }

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.Runtime.Serialization.DataContractAttribute(Name="LabsUsersAda", Namespace="http://schemas.datacontract.org/2004/07/Entity")]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.SerializableAttribute()]
    public class LabsUsersAda : BaseEntity {
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string AdaField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string KullaniciAdiField;
        
        [System.Runtime.Serialization.DataMemberAttribute()]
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
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string KullaniciAdi {
            get {
                return this.KullaniciAdiField;
            }
            set {
                if ((object.ReferenceEquals(this.KullaniciAdiField, value) != true)) {
                    this.KullaniciAdiField = value;
                    this.RaisePropertyChanged("KullaniciAdi");
                }
            }
        }
    }

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.Runtime.Serialization.DataContractAttribute(Name="Kullanici", Namespace="http://schemas.datacontract.org/2004/07/Entity")]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.SerializableAttribute()]
    public class Kullanici : BaseEntity {
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string KullaniciAdiField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string SifreField;
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string KullaniciAdi {
            get {
                return this.KullaniciAdiField;
            }
            set {
                if ((object.ReferenceEquals(this.KullaniciAdiField, value) != true)) {
                    this.KullaniciAdiField = value;
                    this.RaisePropertyChanged("KullaniciAdi");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string Sifre {
            get {
                return this.SifreField;
            }
            set {
                if ((object.ReferenceEquals(this.SifreField, value) != true)) {
                    this.SifreField = value;
                    this.RaisePropertyChanged("Sifre");
                }
            }
        }
    }
}
