namespace Tools.settingTools {
    
    
    /// <summary>
    /// The web services that Tools calls and the SMS panel's key and line; a program's .config may set them.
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
        
        [global::System.Configuration.ApplicationScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("")]
        public string SmsApiKey {
            get {
                return ((string)(this["SmsApiKey"]));
            }
        }
        
        [global::System.Configuration.ApplicationScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("0")]
        public long SmsLineNumber {
            get {
                return ((long)(this["SmsLineNumber"]));
            }
        }
    }
}
