namespace LabClient.LabService {
    using System.Runtime.Serialization;
    using System;
    
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="Beton", Namespace="http://schemas.datacontract.org/2004/07/Entity")]
    [System.SerializableAttribute()]
    public partial class Beton : BaseEntity {
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Collections.Generic.List<BetonNumune> BetonNumunelerField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string BetonSinifiField;
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Collections.Generic.List<BetonNumune> BetonNumuneler {
            get {
                return this.BetonNumunelerField;
            }
            set {
                if ((object.ReferenceEquals(this.BetonNumunelerField, value) != true)) {
                    this.BetonNumunelerField = value;
                    this.RaisePropertyChanged("BetonNumuneler");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string BetonSinifi {
            get {
                return this.BetonSinifiField;
            }
            set {
                if ((object.ReferenceEquals(this.BetonSinifiField, value) != true)) {
                    this.BetonSinifiField = value;
                    this.RaisePropertyChanged("BetonSinifi");
                }
            }
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="BetonNumune", Namespace="http://schemas.datacontract.org/2004/07/Entity")]
    [System.SerializableAttribute()]
    public partial class BetonNumune : BaseEntity {
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Nullable<double> DayanimField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Nullable<int> YasField;
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<double> Dayanim {
            get {
                return this.DayanimField;
            }
            set {
                if ((this.DayanimField.Equals(value) != true)) {
                    this.DayanimField = value;
                    this.RaisePropertyChanged("Dayanim");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<int> Yas {
            get {
                return this.YasField;
            }
            set {
                if ((this.YasField.Equals(value) != true)) {
                    this.YasField = value;
                    this.RaisePropertyChanged("Yas");
                }
            }
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="Celik", Namespace="http://schemas.datacontract.org/2004/07/Entity")]
    [System.SerializableAttribute()]
    public partial class Celik : BaseEntity {
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Collections.Generic.List<CelikNumune> CelikNumunelerField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string CelikSinifiField;
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Collections.Generic.List<CelikNumune> CelikNumuneler {
            get {
                return this.CelikNumunelerField;
            }
            set {
                if ((object.ReferenceEquals(this.CelikNumunelerField, value) != true)) {
                    this.CelikNumunelerField = value;
                    this.RaisePropertyChanged("CelikNumuneler");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string CelikSinifi {
            get {
                return this.CelikSinifiField;
            }
            set {
                if ((object.ReferenceEquals(this.CelikSinifiField, value) != true)) {
                    this.CelikSinifiField = value;
                    this.RaisePropertyChanged("CelikSinifi");
                }
            }
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="CelikNumune", Namespace="http://schemas.datacontract.org/2004/07/Entity")]
    [System.SerializableAttribute()]
    public partial class CelikNumune : BaseEntity {
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Nullable<int> CapField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Nullable<double> CekmeDayanimiField;
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<int> Cap {
            get {
                return this.CapField;
            }
            set {
                if ((this.CapField.Equals(value) != true)) {
                    this.CapField = value;
                    this.RaisePropertyChanged("Cap");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<double> CekmeDayanimi {
            get {
                return this.CekmeDayanimiField;
            }
            set {
                if ((this.CekmeDayanimiField.Equals(value) != true)) {
                    this.CekmeDayanimiField = value;
                    this.RaisePropertyChanged("CekmeDayanimi");
                }
            }
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="Karot", Namespace="http://schemas.datacontract.org/2004/07/Entity")]
    [System.SerializableAttribute()]
    public partial class Karot : BaseEntity {
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Collections.Generic.List<KarotNumune> KarotNumunelerField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string KarotYeriField;
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Collections.Generic.List<KarotNumune> KarotNumuneler {
            get {
                return this.KarotNumunelerField;
            }
            set {
                if ((object.ReferenceEquals(this.KarotNumunelerField, value) != true)) {
                    this.KarotNumunelerField = value;
                    this.RaisePropertyChanged("KarotNumuneler");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string KarotYeri {
            get {
                return this.KarotYeriField;
            }
            set {
                if ((object.ReferenceEquals(this.KarotYeriField, value) != true)) {
                    this.KarotYeriField = value;
                    this.RaisePropertyChanged("KarotYeri");
                }
            }
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="KarotNumune", Namespace="http://schemas.datacontract.org/2004/07/Entity")]
    [System.SerializableAttribute()]
    public partial class KarotNumune : BaseEntity {
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Nullable<double> BoyField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Nullable<double> DayanimField;
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<double> Boy {
            get {
                return this.BoyField;
            }
            set {
                if ((this.BoyField.Equals(value) != true)) {
                    this.BoyField = value;
                    this.RaisePropertyChanged("Boy");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<double> Dayanim {
            get {
                return this.DayanimField;
            }
            set {
                if ((this.DayanimField.Equals(value) != true)) {
                    this.DayanimField = value;
                    this.RaisePropertyChanged("Dayanim");
                }
            }
        }
    }
}
