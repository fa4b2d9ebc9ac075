namespace LabClient.LabService {
    using System.Runtime.Serialization;
    using System;
    
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="GenelSil", Namespace="http://schemas.datacontract.org/2004/07/Entity")]
    [System.SerializableAttribute()]
    public partial class GenelSil : BaseEntity {
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string RaporNoField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string RaporNoAlanAdiField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string tableNameField;
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string RaporNo {
            get {
                return this.RaporNoField;
            }
            set {
                if ((object.ReferenceEquals(this.RaporNoField, value) != true)) {
                    this.RaporNoField = value;
                    this.RaisePropertyChanged("RaporNo");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string RaporNoAlanAdi {
            get {
                return this.RaporNoAlanAdiField;
            }
            set {
                if ((object.ReferenceEquals(this.RaporNoAlanAdiField, value) != true)) {
                    this.RaporNoAlanAdiField = value;
                    this.RaisePropertyChanged("RaporNoAlanAdi");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string tableName {
            get {
                return this.tableNameField;
            }
            set {
                if ((object.ReferenceEquals(this.tableNameField, value) != true)) {
                    this.tableNameField = value;
                    this.RaisePropertyChanged("tableName");
                }
            }
        }
    }
}
