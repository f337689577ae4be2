using System.Configuration;

namespace Tools.Tests
{
    /// <summary>
    /// Points Tools' settings at the stand-ins that test.sh starts on this machine. Under Mono a
    /// test assembly's own .config is not read for settings, so the tests set them here.
    /// </summary>
    static class StandIns
    {
        public const string SmsKey = "TEST-KEY";

        /// <summary>The messages that the SMS.ir stand-in has sent, as its JSON.</summary>
        public static string SentMessages()
        {
            return new System.Net.WebClient { Encoding = System.Text.Encoding.UTF8 }.DownloadString("http://127.0.0.1:8091/v1/sent");
        }

        public static void Use()
        {
            var settings = (ApplicationSettingsBase)typeof(SMS).Assembly.GetType("Tools.settingTools.Settings").GetProperty("Default").GetValue(null);
            settings["SmsApiAddress"] = "http://127.0.0.1:8091";
            settings["BandarAddress"] = "http://127.0.0.1:8092";
            settings["SmsApiKey"] = SmsKey;
            settings["SmsLineNumber"] = 30004505000002L;
        }
    }
}
