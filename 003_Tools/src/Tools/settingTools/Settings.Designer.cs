namespace Tools.settingTools {
    
    
    /// <summary>
    /// The addresses of the web services that Tools calls; a program's .config may point them elsewhere.
    /// </summary>
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    internal sealed partial class Settings : global::System.Configuration.ApplicationSettingsBase {
        
        private static Settings defaultInstance = ((Settings)(global::System.Configuration.ApplicationSettingsBase.Synchronized(new Settings())));
        
        public static Settings Default {
            get {
                return defaultInstance;
            }
        }
        
        [global::System.Configuration.ApplicationScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("https://api.sms.ir")]
        public string SmsApiAddress {
            get {
                return ((string)(this["SmsApiAddress"]));
            }
        }
        
        [global::System.Configuration.ApplicationScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("https://pishrodarya.ir")]
        public string BandarAddress {
            get {
                return ((string)(this["BandarAddress"]));
            }
        }
    }
}
