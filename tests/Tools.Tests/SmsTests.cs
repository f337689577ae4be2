using System;
using System.Reflection;
using System.Text.RegularExpressions;
using Xunit;

namespace Tools.Tests
{
    /// <summary>SMS against the SMS.ir stand-in that test.sh starts with the key below.</summary>
    public class SmsTests
    {
        const string Key = StandIns.SmsKey;
        const long Line = 30004505000001;
        readonly SMS sms = new SMS();

        public SmsTests()
        {
            StandIns.Use();
        }

        /// <summary>
        /// Takes the trailing number, commas allowed, from the credit text; a text ending in 1,250
        /// gives 1250.
        /// </summary>
        int Credit()
        {
            string result;
            return int.Parse(Regex.Match(sms.GetUserCredit(Key, out result), @"[\d,]+$").Value, System.Globalization.NumberStyles.AllowThousands);
        }

        [Fact]
        public void GetSMSLinesListsThePanelsLinesAndRefusesAWrongKey()
        {
            string result;
            Assert.Equal("30004505000001,30004505000002", sms.GetSMSLines(Key, out result));
            Assert.Equal("وضعیت:1\r\nموفق", result);
            Assert.Equal("", sms.GetSMSLines("WRONG", out result));
            Assert.Equal("وضعیت:0\r\nکلید وب سرویس نامعتبر است", result);
        }

        [Fact]
        public void SendMessageSendsTheTextToEveryMobileAndReturnsTheCost()
        {
            string result;
            var text = "سلام \"علی\"\r\nمانده: C:\\x";
            var mobiles = new[] { "0912" + Guid.NewGuid().ToString("N").Substring(0, 7), "09350000000" };
            // The return is the cost, 2 for two mobiles here.
            Assert.Equal(2, sms.SendMessage(Key, mobiles, DateTime.Now, Line, text, out result));
            Assert.Equal("وضعیت:1\r\nموفق", result);
            Assert.Contains("\"mobile\":\"" + mobiles[0] + "\",\"text\":" + Newtonsoft.Json.JsonConvert.ToString(text), StandIns.SentMessages());
        }

        [Fact]
        public void GetUserCreditFallsByTheCostOfASend()
        {
            int before = Credit();
            string result;
            Assert.Equal(1, sms.SendMessage(Key, new[] { "09120000000" }, DateTime.Now, Line, "یک", out result));
            Assert.Equal(before - 1, Credit());
            // A wrong key gives a fixed status text in place of a number.
            Assert.Equal("وضعیت پیش بینی نشده", sms.GetUserCredit("WRONG", out result));
            Assert.StartsWith("وضعیت:0", result);
        }

        /// <summary>
        /// The cases cover each branch. Status 5 gives the unknown-status text, and a missing
        /// status leaves it empty. Null data gives "". A plain number is read as the count, while a
        /// non-number gives the fixed text. An object gives its credit cut to a whole number (12.5
        /// to 12) plus its smsCount. Missing data gives "".
        /// </summary>
        [Theory]
        [InlineData("ExtractStatus", "{\"status\":1,\"message\":\"موفق\",\"data\":[]}", "وضعیت:1\r\nموفق")]
        [InlineData("ExtractStatus", "{\"status\":0,\"message\":\"خطا\"}", "وضعیت:0\r\nخطا")]
        [InlineData("ExtractStatus", "{\"message\":\"x\",\"status\":5}", "وضعیت ناشناخته")]
        [InlineData("ExtractStatus", "{\"data\":1}", "وضعیت:\r\n")]
        [InlineData("ExtractData", "{\"status\":1,\"data\":[12,34]}", "12,34")]
        [InlineData("ExtractData", "{\"status\":1,\"data\":null}", "")]
        [InlineData("ExtractCredit", "{\"status\":1,\"data\":250}", "تعداد(پیامک):250")]
        [InlineData("ExtractCredit", "{\"status\":1,\"data\":\"x\"}", "وضعیت پیش بینی نشده")]
        [InlineData("ExtractCredit", "{\"status\":1,\"data\":{\"credit\":12.5,\"smsCount\":100}}", "اعتبار باقیمانده(پیامک):12\nتعداد(پیامک):100")]
        [InlineData("ExtractCredit", "{\"status\":1}", "")]
        public void ExtractMethodsReadTheirFields(string method, string json, string expected)
        {
            Assert.Equal(expected, typeof(SMS).GetMethod(method, BindingFlags.NonPublic | BindingFlags.Instance).Invoke(sms, new object[] { json }));
        }

        /// <summary>
        /// cost is read as a number. A text value or a missing cost gives 0.
        /// </summary>
        [Theory]
        [InlineData("{\"data\":{\"packId\":\"p\",\"cost\":3}}", 3.0)]
        [InlineData("{\"data\":{\"cost\":\"x\"}}", 0.0)]
        [InlineData("{\"data\":{\"packId\":\"p\"}}", 0.0)]
        public void ExtractCostReadsTheLastFieldOfItsObject(string json, double expected)
        {
            Assert.Equal(expected, typeof(SMS).GetMethod("ExtractCost", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(sms, new object[] { json }));
        }
    }
}
