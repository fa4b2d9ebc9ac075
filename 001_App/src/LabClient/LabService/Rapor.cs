namespace LabClient.LabService {
    using System.Runtime.Serialization;
    using System;
    
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="Rapor", Namespace="http://schemas.datacontract.org/2004/07/Entity")]
    [System.SerializableAttribute()]
    public class Rapor : BaseEntity {
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string AciklamaField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string AdaField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string AnaNumuneNoField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string AnaRaporNoField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string BrNoField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Nullable<int> CinsField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Guid IdxField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string MusteriNoField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private Numuneno NumuneNoField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string OnaylayanField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Nullable<int> RaporGunField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Nullable<System.DateTime> RaporTarihField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string YapanField;
        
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
        public string AnaRaporNo {
            get {
                return this.AnaRaporNoField;
            }
            set {
                if ((object.ReferenceEquals(this.AnaRaporNoField, value) != true)) {
                    this.AnaRaporNoField = value;
                    this.RaisePropertyChanged("AnaRaporNo");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string BrNo {
            get {
                return this.BrNoField;
            }
            set {
                if ((object.ReferenceEquals(this.BrNoField, value) != true)) {
                    this.BrNoField = value;
                    this.RaisePropertyChanged("BrNo");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<int> Cins {
            get {
                return this.CinsField;
            }
            set {
                if ((this.CinsField.Equals(value) != true)) {
                    this.CinsField = value;
                    this.RaisePropertyChanged("Cins");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public System.Guid Idx {
            get {
                return this.IdxField;
            }
            set {
                if ((this.IdxField.Equals(value) != true)) {
                    this.IdxField = value;
                    this.RaisePropertyChanged("Idx");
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
        public Numuneno NumuneNo {
            get {
                return this.NumuneNoField;
            }
            set {
                if ((object.ReferenceEquals(this.NumuneNoField, value) != true)) {
                    this.NumuneNoField = value;
                    this.RaisePropertyChanged("NumuneNo");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Onaylayan {
            get {
                return this.OnaylayanField;
            }
            set {
                if ((object.ReferenceEquals(this.OnaylayanField, value) != true)) {
                    this.OnaylayanField = value;
                    this.RaisePropertyChanged("Onaylayan");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<int> RaporGun {
            get {
                return this.RaporGunField;
            }
            set {
                if ((this.RaporGunField.Equals(value) != true)) {
                    this.RaporGunField = value;
                    this.RaisePropertyChanged("RaporGun");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<System.DateTime> RaporTarih {
            get {
                return this.RaporTarihField;
            }
            set {
                if ((this.RaporTarihField.Equals(value) != true)) {
                    this.RaporTarihField = value;
                    this.RaisePropertyChanged("RaporTarih");
                }
            }
        }
        
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Yapan {
            get {
                return this.YapanField;
            }
            set {
                if ((object.ReferenceEquals(this.YapanField, value) != true)) {
                    this.YapanField = value;
                    this.RaisePropertyChanged("Yapan");
                }
            }
        }
    }
}
