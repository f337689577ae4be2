/*
 * Wraps an HTTP service whose base address comes from settingTools.Settings.Default.BandarAddress,
 * for reading, adding and deleting address records and for fetching a named report. A Bandar is
 * built with either a GoodID (for the address calls) or a web user name and password (for
 * GetReport), plus the auth user, authentication token and company code. Every call adds the same
 * AuthUser and AuthenticationX365 headers and writes JSON bodies by hand, passing each string
 * value through JsonText. Each public method shows WaitMessage first and hides it on both the
 * success and the exception path, and reports failures through azExceptionShow instead of
 * throwing.
 */
using System;
using System.Data;
using System.Net.Http;
using System.Text;
using AccWin;
using static AccWin.AccTools.SharedData;
using AccWinData;
using Newtonsoft.Json;
using System.Net.Http.Headers;
using AzimiLib;
using System.Threading.Tasks;
using Azimi = AzimiLib.Language;

namespace Tools
{
    public class Bandar
    {
        /// <summary>
        /// Backing fields default to empty strings, so whichever constructor is used, the members
        /// it does not set stay empty rather than null.
        /// </summary>
        private string goodID = string.Empty;
        private string authUser = string.Empty;
        private string authentication = string.Empty;
        /// <summary>
        /// Has no initializer, but both constructors assign it.
        /// </summary>
        private string companyCode;
        private string webUserName = string.Empty;
        private string webUserPass = string.Empty;

        /// <summary>
        /// Used for GetReport. GoodID stays empty here, so the address calls would send an empty
        /// goId.
        /// </summary>
        public Bandar(string WebUser, string WebPass,
            string User, string TheAuthentication, string coCode)
        {
            this.AuthUser = User;
            this.Authentication = TheAuthentication;
            this.WebUserName = WebUser;
            this.WebUserPass = WebPass;
            this.CompanyCode = coCode;

        }

        /// <summary>
        /// Used for the address calls. The web user fields stay empty, so WebUserPass returns an
        /// empty Base64 string.
        /// </summary>
        public Bandar(string GID,
            string User, string TheAuthentication, string coCode)
        {
            this.GoodID = GID;
            this.AuthUser = User;
            this.Authentication = TheAuthentication;
            this.CompanyCode = coCode;
        }

        public string GoodID
        {
            get { return goodID; }
            set { goodID = value; }
        }

        public string AuthUser
        {
            get { return authUser; }
            // The value is passed through Azimi.ReversNumFromStandardText before it is stored, so
            // the getter returns the converted text and not the raw input.
            set { authUser = Azimi.ReversNumFromStandardText(value); }
        }

        public string Authentication
        {
            get { return authentication; }
            set { authentication = value; }
        }

        public string CompanyCode
        {
            get { return companyCode; }
            set { companyCode = value; }
        }

        public string WebUserName
        {
            get { return webUserName; }
            // Converted the same way as AuthUser before it is stored.
            set { webUserName = Azimi.ReversNumFromStandardText(value); }
        }

        public string WebUserPass
        {
            get
            {
                // The password is stored as given and Base64-encoded from its UTF-8 bytes on every
                // read. For example, "ab" is read back as "YWI=".
                return Convert.ToBase64String(
                            System.Text.Encoding.UTF8.GetBytes(webUserPass));
            }
            set { webUserPass = value; }
        }

        /// <summary>
        /// Returns the JSON-escaped text of a value without its surrounding quotes, because callers
        /// write their own quotes. For example, a"b becomes "a\"b" from JsonConvert.ToString, and
        /// dropping the first and last characters leaves a\"b. A null value becomes an empty
        /// string.
        /// </summary>
        private static string JsonText(object value)
        {
            var quoted = JsonConvert.ToString(Convert.ToString(value) ?? string.Empty);
            return quoted.Substring(1, quoted.Length - 2);
        }

        /// <summary>
        /// Calls the read endpoint for GoodID with a one-day date range and returns true only when
        /// the body is exactly "[]". Any other body, such as a non-empty list or an error text,
        /// gives false. So does any exception.
        /// </summary>
        public async Task<bool> CheckConnection()
        {
            WaitMessage.Show("در حال ارتباط با بندر...");
            try
            {
                HttpClient ht = new HttpClient();
                var req = new HttpRequestMessage(HttpMethod.Get, settingTools.Settings.Default.BandarAddress + "/services/AddressService/api/Address/read/" + GoodID + "?fromDate=1400/01/01&toDate=1400/01/01");
                req.Headers.Add("accept", "text/plain");
                req.Headers.Add("AuthUser", AuthUser);
                req.Headers.Add("AuthenticationX365", Authentication);
                // Nothing is awaited. Each HTTP step is waited on with GetAwaiter().GetResult(),
                // so the work is finished before the task is returned.
                var t = ht.SendAsync(req).GetAwaiter().GetResult().Content.ReadAsStringAsync().GetAwaiter().GetResult();
                WaitMessage.Hide();
                return t == "[]";
            }
            catch (Exception exp)
            {
                WaitMessage.Hide();
                azExceptionShow.Show(ref exp, "بندر", exp.Message);
                return false;
            }

        }

        /// <summary>
        /// Returns the records for GoodID between the two dates, which are appended to the query
        /// string as given. The body must be a JSON array of flat objects for the DataTable
        /// conversion to succeed. On any failure the method returns null.
        /// </summary>
        public async Task<DataTable> ListByDate(string fromDate, string toDate)
        {
            WaitMessage.Show("در حال ارتباط با بندر...");
            try
            {
                HttpClient ht = new HttpClient();
                var req = new HttpRequestMessage(HttpMethod.Get, settingTools.Settings.Default.BandarAddress + "/services/AddressService/api/Address/read/" + GoodID + "?fromDate=" + fromDate + "&toDate=" + toDate);
                req.Headers.Add("accept", "text/plain");
                req.Headers.Add("AuthUser", AuthUser);
                req.Headers.Add("AuthenticationX365", Authentication);

                var t = JsonConvert.DeserializeObject<DataTable>(ht.SendAsync(req).GetAwaiter().GetResult().Content.ReadAsStringAsync().GetAwaiter().GetResult());
                WaitMessage.Hide();
                return t;
            }
            catch (Exception exp)
            {
                WaitMessage.Hide();
                azExceptionShow.Show(ref exp, "بندر", exp.Message);
                return null;
            }
        }

        /// <summary>
        /// Posts one JSON object per live order row to the add endpoint and returns the response
        /// parsed as a DataTable, or null on failure. The rows are changed in place while the body
        /// is built, so the caller's table keeps the cleaned text.
        /// </summary>
        public async Task<DataTable> SendAddress(dsExchange.OrderDataTable dtRows, bool Debug)
        {
            WaitMessage.Show("در حال ارتباط با بندر...");
            try
            {
                var body = new StringBuilder(1000);
                body.Append("[\r\n");
                // Counts the objects already written, so a comma goes before every object except
                // the first. If no row is written, an empty array is sent.
                int acc = 0;
                foreach (dsExchange.OrderRow adr in dtRows)
                {
                    // Rows that are deleted or detached are skipped, because their current values
                    // cannot be read.
                    if (adr.RowState != DataRowState.Deleted &&
                        adr.RowState != DataRowState.Detached)
                    {
                        if (acc > 0) body.Append(", \r\n ");
                        body.Append("{ \r\n \"goId\": \"" + JsonText(GoodID)) ;
                            body.Append("\", \r\n \"hamlCode\": \"" + JsonText(adr.HAMLcode));
                        body.Append("\", \r\n \"companyCode\": \"");
                        {
                            // A positive company code on the row is written as a number without
                            // escaping. Otherwise the instance CompanyCode is used.
                            if (adr.CompanyCode > 0)
                                body.Append(adr.CompanyCode.ToString("#"));
                            else
                                body.Append(JsonText(CompanyCode));
                        }
                        // Line breaks are stripped from these fields before they are sent, and
                        // RequestText also has its backslashes turned into forward slashes.
                        adr.AddressBandar = adr.AddressBandar.Replace("\r", "");
                        adr.AddressBandar = adr.AddressBandar.Replace("\n", "");
                        adr.AddressBandar = adr.AddressBandar.Replace("\r\n", "");
                        adr.RequestText = adr.RequestText.Replace("\r", "");
                        adr.RequestText = adr.RequestText.Replace("\n", "");
                        adr.RequestText = adr.RequestText.Replace("\r\n", "");
                        adr.RequestText = adr.RequestText.Replace("\\", "/");
                        adr.Destination = adr.Destination.Replace("\r", "");
                        adr.Destination = adr.Destination.Replace("\n", "");
                        adr.Destination = adr.Destination.Replace("\r\n", "");
                        body.Append("\",\r\n \"havCode\": \"" + JsonText(adr.BuyerRef));
                        body.Append("\",\r\n \"receiverName\": \"" + JsonText(adr.Destination.Trim()));
                        body.Append("\", \r\n \"receiverAddress\": \"" + JsonText(adr.AddressBandar.Trim()));
                        body.Append("\", \r\n \"receiverPostalCode\": \"" + JsonText(adr.PostalCode.Trim()));
                        body.Append("\",\r\n \"receiverTel\": \"" + JsonText(adr.Tel.Trim()));
                        body.Append("\",\r\n \"receiverNationalCode\": \"" + JsonText(adr.Meli.Trim()));
                        body.Append("\",\r\n \"receiverJahadYektaCode\": \"" + JsonText(adr.DestCode.Trim()));
                        body.Append("\",\r\n \"shenaseKharid\": \"" + JsonText(adr.BKharidId.Trim()));
                        body.Append("\",\r\n \"shenaseTakhsis\": \"" + JsonText(adr.BTakhsis.Trim()));
                        body.Append("\",\r\n \"explanations\": \"");
                        // The explanation is cut to its first 70 characters and then trimmed. For
                        // example, a 100-character text is sent as characters 0 to 69, and that
                        // cut text is also stored back in the row.
                        if (adr.RequestText.Length > 70)
                            adr.RequestText = adr.RequestText.Substring(0, 70);
                        body.Append(JsonText(adr.RequestText.Trim()));
                        body.Append("\",\r\n \"groupCode\": \"" + "1");
                        // Weight is formatted with no decimals, so a request of 12.6 is sent as
                        // 13.
                        body.Append("\",\r\n \"weight\": " + adr.Request.ToString("0"));
                        // Trailer's bool text "True" or "False" is lowercased into a bare JSON
                        // literal, with no quotes.
                        body.Append(",\r\n \"sendTraili\": " + adr.Trailer.ToString().ToLower());
                        // The kotaj number is the configured prefix followed by the trimmed
                        // Cottage value. For example, prefix K and cottage 123 give "K123".
                        body.Append(",\r\n \"kotajNumber\": \"" + JsonText(AppConfig.Company.SellFactor.bandarKotajNumberPref));
                        body.Append(JsonText(adr.Cottage.Trim()) + "\"");
                        body.Append("\r\n }");
                        acc++;
                    }

                }

                body.Append("\r\n]");
                HttpClient ht = new HttpClient();
                var req = new HttpRequestMessage(HttpMethod.Post, settingTools.Settings.Default.BandarAddress + "/services/AddressService/api/Address/add");
                req.Headers.Add("accept", "text/plain");
                req.Headers.Add("AuthUser", AuthUser);
                req.Headers.Add("AuthenticationX365", Authentication);
                var content = new StringContent(body.ToString(), null, "application/json");
                req.Content = content;
                var s = ht.SendAsync(req).GetAwaiter().GetResult().Content.ReadAsStringAsync().GetAwaiter().GetResult();
                // When Debug is set, the raw response is shown before it is parsed.
                if (Debug)
                {
                    AzMsgBox.Show(s);
                }
                var t = JsonConvert.DeserializeObject<DataTable>(s);
                WaitMessage.Hide();
                return t;
                   
            }
            catch (Exception exp)
            {
                WaitMessage.Hide();
                azExceptionShow.Show(ref exp, "بندر", exp.Message);
                return null;
            }

        }

        /// <summary>
        /// Sends sell-factor rows to the same add endpoint. The body has fewer fields than the
        /// order overload: no explanations, purchase or allocation ids, or kotaj number. The rows
        /// themselves are not modified.
        /// </summary>
        public async Task<DataTable> SendAddress(
            string hamlCode, int curYear, dsDoc.AccSellFactorRow[] Rows)
        {
            WaitMessage.Show("در حال ارتباط با بندر...");
            try
            {
                var body = new StringBuilder(1000);
                body.Append("[\r\n");
                int acc = 0;
                foreach (var adr in Rows)
                {
                    if (adr.RowState != DataRowState.Deleted &&
                    adr.RowState != DataRowState.Detached)
                    {
                        // The hamlCode argument is the default, and a positive HamlCode on the row
                        // replaces it. Company code falls back to CompanyCode in the same way.
                        // Because a value is only taken when it is above zero, "#" formatting
                        // never gets a zero to turn into an empty string.
                        var m_hamlCode = hamlCode;
                        if (adr.HamlCode > 0)
                            m_hamlCode = adr.HamlCode.ToString("#");
                        var m_coCode = this.CompanyCode;
                        if (adr.CompanyCode > 0)
                            m_coCode = adr.CompanyCode.ToString("#");

                        if (acc > 0) body.Append(", \r\n ");
                        body.Append("{ \r\n \"goId\": \"" + JsonText(GoodID));
                        body.Append("\", \r\n \"hamlCode\": \"" + JsonText(m_hamlCode));
                        body.Append("\", \r\n \"companyCode\": \"" + JsonText(m_coCode));
                        // havCode is curYear plus 100 times the row ID. For example, curYear 3 and
                        // ID 57 give 5703.
                        body.Append("\",\r\n \"havCode\": \"" + (curYear + 100L * adr.ID).ToString("#"));
                        body.Append("\",\r\n \"receiverName\": \"" + JsonText(adr.Destination.Trim()));
                        body.Append("\", \r\n \"receiverAddress\": \"" + JsonText(adr.Address.Trim()));
                        body.Append("\", \r\n \"receiverPostalCode\": \"" + JsonText(adr.PostalCode.Trim()));
                        body.Append("\",\r\n \"receiverTel\": \"" + JsonText(adr.Tel.Trim()));
                        body.Append("\",\r\n \"receiverNationalCode\": \"" + JsonText(adr.MelliCode.Trim()));
                        body.Append("\",\r\n \"receiverJahadYektaCode\": \"" + JsonText(adr.DestCode.Trim()));
                        body.Append("\",\r\n \"groupCode\": \"" + "1");
                        body.Append("\",\r\n \"weight\": " + adr.Request.ToString("0"));
                        body.Append(",\r\n \"sendTraili\": " + adr.Trailer.ToString().ToLower());
                        body.Append("\r\n }");
                        acc++;
                    }

                }

                body.Append("\r\n]");
                HttpClient ht = new HttpClient();
                var req = new HttpRequestMessage(HttpMethod.Post, settingTools.Settings.Default.BandarAddress + "/services/AddressService/api/Address/add");
                req.Headers.Add("accept", "text/plain");
                req.Headers.Add("AuthUser", AuthUser);
                req.Headers.Add("AuthenticationX365", Authentication);
                var content = new StringContent(body.ToString(), null, "application/json");
                req.Content = content;
                var t = JsonConvert.DeserializeObject<DataTable>(ht.SendAsync(req).GetAwaiter().GetResult().Content.ReadAsStringAsync().GetAwaiter().GetResult());
                WaitMessage.Hide();
                return t;
            }
            catch (Exception exp)
            {
                WaitMessage.Hide();
                azExceptionShow.Show(ref exp, "بندر", exp.Message);
                return null;
            }

        }

        /// <summary>
        /// Posts one object to the delete endpoint, identified by goId, hamlCode, company code and
        /// havCode. Only hamlCode and coCode are trimmed. A null argument throws inside the try, so
        /// the method returns null.
        /// </summary>
        public async Task<DataTable> Delete(string goId, 
            string hamlCode, string coCode, string havCode)
        {
            WaitMessage.Show("در حال ارتباط با بندر...");
            try
            {
                var body = new StringBuilder(1000);
                body.Append("[\r\n");
                {
                         body.Append("{ \r\n \"goId\": \"" + JsonText(goId.ToString()));
                            body.Append("\", \r\n \"hamlCode\": \"" + JsonText(hamlCode.Trim()));
                        body.Append("\", \r\n \"companyCode\": \"" + JsonText(coCode.Trim()));
                        body.Append("\",\r\n \"havCode\": \"" + JsonText(havCode));
                        body.Append("\"\r\n }");
                    }
                body.Append("\r\n]");

                HttpClient ht = new HttpClient();
                var req = new HttpRequestMessage(HttpMethod.Post, settingTools.Settings.Default.BandarAddress + "/services/AddressService/api/Address/delete");
                req.Headers.Add("accept", "text/plain");
                req.Headers.Add("AuthUser", AuthUser);
                req.Headers.Add("AuthenticationX365", Authentication);
                var content = new StringContent(body.ToString(), null, "application/json");
                req.Content = content;
                var t = JsonConvert.DeserializeObject<DataTable>(ht.SendAsync(req).GetAwaiter().GetResult().Content.ReadAsStringAsync().GetAwaiter().GetResult());
                WaitMessage.Hide();
                return t;
            }
            catch (Exception exp)
            {
                WaitMessage.Hide();
                azExceptionShow.Show(ref exp, "بندر", exp.Message);
                return null;
            }
        }

        /// <summary>
        /// Posts a report request with the company code, date range and report name. Besides the
        /// usual headers, it sends the converted web user name and the Base64 password.
        /// </summary>
        public async Task<DataTable> GetReport(
            string reportName, string fromDate, string toDate)
        {
            WaitMessage.Show("در حال ارتباط با بندر...");
            try
            {
                HttpClient ht = new HttpClient();

                var req = new HttpRequestMessage(HttpMethod.Post, settingTools.Settings.Default.BandarAddress + "/" + "WorknetWebSite/service/api/Report/thirdparty");

                req.Headers.Add("accept", "text/plain");
                req.Headers.Add("AuthUser", AuthUser);
                req.Headers.Add("AuthenticationX365", Authentication);
                req.Headers.Add("webUserName", WebUserName);
                req.Headers.Add("webUserPass", WebUserPass);
                var content = new StringContent(
                    "{ \r\n" +
                    "\"companyCode\": \"" + JsonText(CompanyCode) + "\"," +
                    "\r\n\"date1\":\"" + JsonText(fromDate) + "\"," +
                    "\r\n\"date2\":\"" + JsonText(toDate) + "\"," +
                    "\r\n\"reportName\": \"" + JsonText(reportName) + "\"\r\n}",
                    null, "application/json");
                req.Content = content;
                HttpResponseMessage res = ht.SendAsync(req).GetAwaiter().GetResult();
                // A non-success status throws here and is handled by the catch block, so the
                // method returns null.
                res.EnsureSuccessStatusCode();
                var t = res.Content.ReadAsStringAsync().GetAwaiter().GetResult();
                // Cuts the row array out of the response wrapper. Adding 7, the length of value":,
                // starts the text at the opening bracket, and the second cut keeps the closing
                // bracket. For example, {"value":[{"a":1}],"formatters":{}} becomes [{"a":1}]. If
                // a marker is missing, or found only at index 0, that cut is skipped.
                var pos = t.IndexOf("value\":[");
                if (pos > 0)
                    t = t.Substring(pos + 7);
                pos = t.IndexOf("],\"formatters");
                if (pos > 0)
                    t = t.Substring(0, pos + 1);
                var x = JsonConvert.DeserializeObject<DataTable>(t);
                WaitMessage.Hide();
                return x;
            }
            catch (Exception exp)
            {
                WaitMessage.Hide();
                azExceptionShow.Show(ref exp, "بندر", exp.Message);
                return null;
            }
        }
    }
}
