/*
 * Talks to an SMS web API over HTTP. Each public method sends a request to the configured base
 * address with the key in an X-API-KEY header and waits synchronously for the reply. It then
 * passes the raw JSON text to the private Extract helpers. Those helpers find fields by plain
 * string search, not a JSON parser, so they rely on the reply's key order and punctuation. Each
 * public method also returns status text through its out parameter. On any exception it shows an
 * error dialog and falls back to the exception message, 0 or an empty string.
 */
using System;
using System.Globalization;
using System.Net.Http;
using System.Net.Http.Headers;
using FenletorLib;
using System.Windows.Forms;
using Newtonsoft.Json;

namespace Tools
{
    public class SMS
    {
        /// <summary>
        /// Returns the text between "data":[ and the next ], which is the array contents without
        /// brackets. For example, {"status":1,"data":[{"id":5}]} gives {"id":5}. A nested array
        /// ends the cut at its own ]. If the marker is missing or sits at position 0, or no ]
        /// follows it, the result is empty.
        /// </summary>
        private string ExtractData(string Json) // استخراج قسمت داده از جواب 
        {
            string StartString = "\"data\":[";
            int i = Json.IndexOf(StartString);
            if (i > 0)
            {
                int j = Json.IndexOf(']', i + StartString.Length);
                if (j <= 0)
                    return string.Empty;
                return Json.Substring(i + StartString.Length, j - i - StartString.Length);
            }
            return string.Empty;
        }

        /// <summary>
        /// Reads the status value up to the next comma and the message value up to the next comma,
        /// or up to } when no comma follows. One leading and one trailing quote are stripped from
        /// each. For example, {"status":1,"message":"ok",...} yields status 1 and message ok,
        /// joined by CRLF after the prefix. A missing key leaves its part empty. A status with no
        /// comma after it returns the fixed unknown text at once.
        /// </summary>
        private string ExtractStatus(string Json)
        {
            string StatusLine = string.Empty;
            string MesssageStr = string.Empty;
            string StartString = "\"status\":";
            int i = Json.IndexOf(StartString);
            if (i > 0)
            {
                int j = Json.IndexOf(',', i + StartString.Length);
                if (j <= 0)
                    return "وضعیت ناشناخته";
                StatusLine = Json.Substring(i + StartString.Length, j - i - StartString.Length);
                if (StatusLine.StartsWith(@""""))
                    StatusLine = StatusLine.Substring(1);
                if (StatusLine.EndsWith(@""""))
                    StatusLine = StatusLine.Substring(0, StatusLine.Length - 1);
            }
            StartString = "\"message\":";
            i = Json.IndexOf(StartString);
            if (i > 0)
            {
                int j = Json.IndexOf(',', i + StartString.Length);
                if (j <= 0)
                    j = Json.IndexOf('}', i + StartString.Length);
                if (j <= 0)
                    return "وضعیت ناشناخته";
                MesssageStr = Json.Substring(i + StartString.Length, j - i - StartString.Length);
                if (MesssageStr.StartsWith(@""""))
                    MesssageStr = MesssageStr.Substring(1);
                if (MesssageStr.EndsWith(@""""))
                    MesssageStr = MesssageStr.Substring(0, MesssageStr.Length - 1);
            }
            return "وضعیت:" + StatusLine + "\r\n" + MesssageStr;
        }

        /// <summary>
        /// Parses the text after "cost": up to the next } with the invariant culture, so
        /// "cost":2.5} gives 2.5. It returns 0 when the key or brace is missing or the text does
        /// not parse.
        /// </summary>
        private double ExtractCost(string Json) // استخراج قسمت هزینه از جواب 
        {
            string StartString = "\"cost\":";
            int i = Json.IndexOf(StartString);
            if (i > 0)
            {
                int j = Json.IndexOf('}', i + StartString.Length);
                if (j <= 0)
                    return 0;
                Json = Json.Substring(i + StartString.Length, j - i - StartString.Length);
                double D;
                if (!double.TryParse(Json, NumberStyles.Float, CultureInfo.InvariantCulture, out D))
                    D = 0;
                return D;
            }
            else
                return 0;
        }
        /// <summary>
        /// Cuts the data object at its first }, leaving the opening { in place. For
        /// "data":{"credit":12.5,"smsCount":40}, the amount is 12.5, truncated to 12, and the count
        /// is 40. When there is no comma, as in "data":40}, the whole cut is parsed as a count. A
        /// reply without "data": gives an empty string.
        /// </summary>
        private string ExtractCredit(string Json) // استخراج اعتبار از جواب 
        {
            double amount, smsCount;
            string LastStr = string.Empty;
            string StartString = "\"data\":";
            int i = Json.IndexOf(StartString);
            if (i > 0)
            {
                int j = Json.IndexOf('}', i + StartString.Length);
                if (j <= 0)
                    return string.Empty;
                Json = Json.Substring(i + StartString.Length, j - i - StartString.Length);
                i = Json.IndexOf(",");
                if (i > 0)
                {
                    // جدایی اعتبار از بقیه رشته 
                    j = Json.IndexOf(":");
                    // The amount is the first field, read between its colon and the first comma,
                    // as in {"credit":12.5,...
                    if (!double.TryParse(Json.Substring(j + 1, i - j - 1), NumberStyles.Float, CultureInfo.InvariantCulture, out amount))
                        LastStr = "اعتبار: نامشخص";
                    else
                        LastStr = "اعتبار باقیمانده(پیامک):" + ((int)amount).ToString();
                    // جدایی تعداد از بقیه رشته 
                    i = Json.IndexOf("\"smsCount\":") + "\"smsCount\":".Length;
                    // The index computed just above is only used inside this check, so a reply
                    // without smsCount skips the count line.
                    if (Json.IndexOf("smsCount") > 0)
                    {
                        // The closing brace was cut off above, so the count runs to the end.
                        if (double.TryParse(Json.Substring(i), NumberStyles.Float, CultureInfo.InvariantCulture, out smsCount) == false)
                            LastStr = LastStr + "\n" + "تعداد: نامشخص";
                        else
                            LastStr = LastStr + "\n" + "تعداد(پیامک):" + smsCount.ToString("N0");
                    }
                }
                else if (double.TryParse(Json, NumberStyles.Float, CultureInfo.InvariantCulture, out smsCount))
                    LastStr = LastStr + "تعداد(پیامک):" + smsCount.ToString("N0");
                else
                    LastStr = "وضعیت پیش بینی نشده";
            }
            else
                LastStr = string.Empty;
            return LastStr;
        }
        /// <summary>
        /// Sends a GET to /v1/line. It returns the raw contents of the data array and passes the
        /// status text out through Result.
        /// </summary>
        public string GetSMSLines(string APIKey, out string Result)
        {
            try
            {
                var client = new HttpClient();
                var request = new HttpRequestMessage(HttpMethod.Get, settingTools.Settings.Default.SmsApiAddress + "/v1/line");
                request.Headers.Add("X-API-KEY", APIKey);
                // Blocks the calling thread until the reply arrives. An HTTP error status does not
                // throw here, so its body is still parsed like a normal reply.
                var response = client.SendAsync(request).GetAwaiter().GetResult();
                string Res = response.Content.ReadAsStringAsync().GetAwaiter().GetResult();
                Result = ExtractStatus(Res); // وضعیت از جواب 
                return ExtractData(Res); // داده از جواب 
            }
            catch(Exception ex)
            {
                // After the dialog, both the out value and the return value carry the exception
                // message.
                azExceptionShow.Show(ref ex, "به نظر میرسد اینترنت ندارید.", "اشکال در ارتباط به پنل SMS.ir");
                Result = ex.Message; 
                return ex.Message; 
            }
        }

        // متد ارسال پیام 
        public double SendMessage(string APIKey, string[] Mobiles, DateTime SendDateTime, long LineNumberID, string Message, out string Result)
        {
            // Sends a POST to /v1/send/bulk with a JSON body built by string concatenation. The
            // reply's status text goes out through Result, and its cost is returned.
            try
            {
                var client = new HttpClient();
                var request = new HttpRequestMessage(HttpMethod.Post, settingTools.Settings.Default.SmsApiAddress + "/v1/send/bulk");
                request.Headers.Add("X-API-KEY", APIKey);
                // ساخت رشته شماره های تلفن به فرمت خواستنی 
                string MobileStr = string.Empty;
                // For {"0912","0935"}, this builds CRLF"0912",CRLF"0935",. The next step drops the
                // final comma and appends CRLF, so the list fits inside the brackets.
                foreach (string s in Mobiles)
                    MobileStr = MobileStr + "\r\n\"" + s + "\",";
                // حذف کاما اضافی از پشت شماره ها
                MobileStr = MobileStr.Substring(0, MobileStr.Length - 1) + "\r\n";
                // Backslashes are escaped before quotes. In the reverse order, the backslash added
                // for each quote would be doubled again. For example, a"b becomes a\"b. After
                // this, each CRLF is turned into the two-character JSON escapes.
                Message = Message.Replace("\\", "\\\\").Replace("\"", "\\\"");
                // جانشین کردن فرمت خواستنی به جای \r\n در متن پیام 
                Message = Message.Replace("\r\n", @"\r\n");

                // ساخت رشته نهایی 
                MobileStr = "{\r\n" +
"\"lineNumber\": " + LineNumberID.ToString() + ",\r\n" +
"\"messageText\": \"" + Message + "\",\r\n" +
"\"mobiles\": [" + MobileStr + "]\r\n" +
"}\r\n";
                // A null encoding makes StringContent use UTF-8, and the body is sent as
                // application/json.
                var content = new StringContent(MobileStr, null, "application/json");
                request.Content = content;
                var response = client.SendAsync(request).GetAwaiter().GetResult();
                string Res = response.Content.ReadAsStringAsync().GetAwaiter().GetResult();
                Result = ExtractStatus(Res); // بدست آوردن وضعیت از جواب 
                // A missing or unparsable cost also gives 0, so callers must read Result to tell
                // success from failure.
                return ExtractCost(Res); // هزینه فعالیت حال 
            }
            catch (Exception ex)
            {
                azExceptionShow.Show(ref ex, "به نظر میرسد اینترنت ندارید.", "اشکال در ارتباط به پنل SMS.ir");
                Result = ex.Message; 
                // Zero is the same value an unparsed cost gives, so only Result shows that an
                // exception occurred.
                return 0; 
            }
        }

        /// <summary>
        /// Sends a GET to /v1/credit and returns the credit and count text built by ExtractCredit.
        /// It returns an empty string on an exception.
        /// </summary>
        public string GetUserCredit(string APIKey, out string Result)
        {
            try
            {
                var client = new HttpClient();
                var request = new HttpRequestMessage(HttpMethod.Get, settingTools.Settings.Default.SmsApiAddress + "/v1/credit");
                request.Headers.Add("X-API-KEY", APIKey);
                var response = client.SendAsync(request).GetAwaiter().GetResult();
                string Res = response.Content.ReadAsStringAsync().GetAwaiter().GetResult();
                Result = ExtractStatus(Res); // بدست آوردن وضعیت از جواب 
                return ExtractCredit(Res); // بدست آوردن اعتبار از جواب 
            }
            catch (Exception ex)
            {
                azExceptionShow.Show(ref ex, "به نظر میرسد اینترنت ندارید.", "اشکال در ارتباط به پنل SMS.ir");
                Result = ex.Message;
                return string.Empty;
            }
        }
    }
}
