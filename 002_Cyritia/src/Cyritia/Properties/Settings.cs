namespace Cyritia.Properties {
    
    
    /// <summary>
    /// The library's settings. LabConnectionString is the lab database the TableAdapters fill from (SQLite, e.g.
    /// "Data Source=/path/lab.db"); the calling program sets it before it builds a report.
    /// </summary>
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    public sealed partial class Settings : global::System.Configuration.ApplicationSettingsBase {
        
        private static Settings defaultInstance = ((Settings)(global::System.Configuration.ApplicationSettingsBase.Synchronized(new Settings())));
        
        public static Settings Default {
            get {
                return defaultInstance;
            }
        }
        
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("")]
        public string LabConnectionString {
            get {
                return ((string)(this["LabConnectionString"]));
            }
            set {
                this["LabConnectionString"] = value;
            }
        }
    }
}
