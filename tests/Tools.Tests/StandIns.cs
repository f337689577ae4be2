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

        public static void Use()
        {
            var settings = (ApplicationSettingsBase)typeof(SMS).Assembly.GetType("Tools.settingTools.Settings").GetProperty("Default").GetValue(null);
            settings["SmsApiAddress"] = "http://127.0.0.1:8091";
            settings["BandarAddress"] = "http://127.0.0.1:8092";
        }
    }
}
