using System;
using System.Data;
using System.Linq;
using AccWinData;
using Xunit;

namespace Tools.Tests
{
    /// <summary>Bandar against the port stand-in that test.sh starts with the headers below.</summary>
    public class BandarTests
    {
        const string User = "1234", Auth = "TEST-AUTH";
        /// <summary>
        /// xUnit builds a new instance for each test, so each test gets its own goId. The
        /// ListByDate assertions expect only the rows sent under that goId, for example exactly one
        /// row after one send.
        /// </summary>
        readonly string goId = Guid.NewGuid().ToString("N");

        public BandarTests()
        {
            // The settings are static and shared, so every test sets them again before it builds
            // any Bandar.
            StandIns.Use();
        }

        /// <summary>
        /// Gives today's date in the Persian calendar as yyyy/MM/dd, the form that ListByDate and
        /// GetReport take for their range.
        /// </summary>
        static string Today()
        {
            var calendar = new System.Globalization.PersianCalendar();
            return string.Format("{0:0000}/{1:00}/{2:00}", calendar.GetYear(DateTime.Now), calendar.GetMonth(DateTime.Now), calendar.GetDayOfMonth(DateTime.Now));
        }

        /// <summary>
        /// Adds one order whose fields test the cleaning. Destination ends in CR LF, AddressBandar
        /// holds a CR LF and a backslash, and RequestText is 76 characters ending in a backslash.
        /// The other text fields get a single space.
        /// </summary>
        static dsExchange.OrderRow Order(dsExchange.OrderDataTable orders, string hamlCode, long companyCode)
        {
            var order = orders.NewOrderRow();
            order.HAMLcode = hamlCode;
            order.CompanyCode = companyCode;
            order.BuyerRef = "900";
            order.Destination = "گیرنده \"الف\"\r\n";
            order.AddressBandar = "تهران،\r\nخیابان\\۱";
            order.RequestText = new string('ت', 75) + "\\";
            order.PostalCode = order.Tel = order.Meli = order.DestCode = order.BKharidId = order.BTakhsis = " ";
            order.Cottage = "C12";
            order.Request = 25000;
            order.Trailer = true;
            orders.Rows.Add(order);
            return order;
        }

        /// <summary>
        /// Builds a Bandar with the user in Persian digits and company code 77, runs call on an STA
        /// thread and blocks on its task.
        /// </summary>
        DataTable Run(Func<Bandar, System.Threading.Tasks.Task<DataTable>> call, string auth = Auth)
        {
            return Ui.RunSta(() => call(new Bandar(goId, "۱۲۳۴", auth, "77")).Result);
        }

        [Fact]
        public void CheckConnectionIsTrueOnlyWithTheRightHeaders()
        {
            // The two calls differ in Auth: only the first carries the accepted header, and only
            // it should return true.
            Assert.True(Ui.RunSta(() => new Bandar(goId, "۱۲۳۴", Auth, "77").CheckConnection().Result));
            Assert.False(Ui.RunSta(() => new Bandar(goId, User, "WRONG", "77").CheckConnection().Result));
        }

        [Fact]
        public void ListByDateReadsTheAddressesSentInTheRangeAndShowsAnError()
        {
            // Sends one order with hamlCode 500 and lists it for today. A range in a past year
            // must come back empty.
            Run(b => b.SendAddress(new[] { Order(new dsExchange().Order, "500", 0) }.First().Table as dsExchange.OrderDataTable, false));
            Assert.Equal(new[] { "500" }, Run(b => b.ListByDate(Today(), Today())).Rows.Cast<DataRow>().Select(r => (string)r["hamlCode"]));
            Assert.Empty(Run(b => b.ListByDate("1400/01/01", "1400/12/29")).Rows.Cast<DataRow>());

            string shown = null;
            Assert.Null(Ui.RunSta(() =>
            {
                // This is set before the call so that the thread's Idle handler catches the error
                // box, stores its text and closes it. The failing ListByDate then returns null.
                Ui.AnswerNextWindow(null, box => { shown = Ui.MessageText(box); box.Close(); });
                return new Bandar(goId, User, "WRONG", "77").ListByDate(Today(), Today()).Result;
            }));
            Assert.StartsWith("بندر", shown);
        }

        [Fact]
        public void SendAddressOfOrdersSendsCleanedEscapedRowsWithTheCompanyCodeThatWins()
        {
            var orders = new dsExchange().Order;
            var withOwnCode = Order(orders, "501", 55);
            // A zero Request still goes out, as weight 0. The deleted row 503 is not sent, which
            // is why two answers come back.
            Order(orders, "502", 0).Request = 0;
            Order(orders, "503", 0).Delete();
            AccWin.AccTools.SharedData.AppConfig.Company.SellFactor.bandarKotajNumberPref = "K-";
            var answer = Run(b => b.SendAddress(orders, false));
            Assert.Equal(new[] { "ثبت شد", "ثبت شد" }, answer.Rows.Cast<DataRow>().Select(r => (string)r["result"]));

            // SendAddress writes the cleaned values back into the row. The 75 letters plus a
            // backslash are cut to 70, and the CR LF inside the address is dropped while the
            // backslash stays.
            Assert.Equal(70, withOwnCode.RequestText.Length);
            Assert.Equal("تهران،خیابان\\۱", withOwnCode.AddressBandar);
            var listed = Run(b => b.ListByDate(Today(), Today())).Rows.Cast<DataRow>().OrderBy(r => (string)r["hamlCode"]).ToArray();
            // Order 501 keeps its own code 55. Order 502 had 0, so it takes the 77 passed to the
            // Bandar.
            Assert.Equal(new[] { "55", "77" }, listed.Select(r => (string)r["companyCode"]));
            Assert.Equal("گیرنده \"الف\"", listed[0]["receiverName"]);
            Assert.Equal(new string('ت', 70), listed[0]["explanations"]);
            // kotajNumber is the bandarKotajNumberPref setting followed by Cottage: "K-" + "C12".
            Assert.Equal("K-C12", listed[0]["kotajNumber"]);
            Assert.Equal(25000L, listed[0]["weight"]);
            Assert.Equal(0L, listed[1]["weight"]);
            Assert.Equal(true, listed[0]["sendTraili"]);
        }

        [Fact]
        public void SendAddressOfSellInvoicesMakesTheHavCodeFromIdAndYear()
        {
            var factors = new dsDoc().AccSellFactor;
            var factor = factors.NewAccSellFactorRow();
            factor.ID = 57;
            factor.HamlCode = 0;
            factor.CompanyCode = 0;
            factor.Destination = factor.Address = factor.PostalCode = factor.Tel = factor.MelliCode = factor.DestCode = "x";
            factor.Request = 12000;
            factor.Trailer = false;
            factors.Rows.Add(factor);
            // With HamlCode 0 on the row, the first argument 600 becomes the hamlCode. ID 57 and
            // year 3 give havCode 5703, with the year in two digits.
            var answer = Run(b => b.SendAddress("600", 3, new[] { factor })).Rows[0];
            Assert.Equal(new object[] { "600", "77", "5703", "ثبت شد" }, new[] { answer["hamlCode"], answer["companyCode"], answer["havCode"], answer["result"] });

            // A nonzero HamlCode on the row wins over the argument.
            factor.HamlCode = 601;
            factor.Request = 0;
            Assert.Equal("601", Run(b => b.SendAddress("600", 3, new[] { factor })).Rows[0]["hamlCode"]);
        }

        [Fact]
        public void DeleteRemovesTheAddressByItsKeys()
        {
            Run(b => b.SendAddress(Order(new dsExchange().Order, "700", 0).Table as dsExchange.OrderDataTable, false));
            // The padded key " 700 " still finds the row. The second delete then finds nothing.
            Assert.Equal("حذف شد", Run(b => b.Delete(goId, " 700 ", "77", "900")).Rows[0]["result"]);
            Assert.Equal("یافت نشد", Run(b => b.Delete(goId, "700", "77", "900")).Rows[0]["result"]);
            Assert.Empty(Run(b => b.ListByDate(Today(), Today())).Rows.Cast<DataRow>());
        }

        [Fact]
        public void GetReportReadsTheRowsOfTheValueArrayAndFailsOnAWrongPassword()
        {
            // A random company code keeps this report down to the one row sent here.
            var companyCode = new Random().Next(100000, 999999).ToString();
            Ui.RunSta(() => new Bandar(goId, User, Auth, companyCode).SendAddress(Order(new dsExchange().Order, "800", 0).Table as dsExchange.OrderDataTable, false).Result);
            // Uses the five-argument Bandar with a web user and password. The havCode comes back
            // equal to the order's BuyerRef, 900.
            var report = Ui.RunSta(() => new Bandar("web", "secret", User, Auth, companyCode).GetReport("addresses", Today(), Today()).Result);
            Assert.Equal(new object[] { "800", "900" }, new[] { report.Rows[0]["hamlCode"], report.Rows[0]["havCode"] });
            Assert.Single(report.Rows.Cast<DataRow>());

            string shown = null;
            Assert.Null(Ui.RunSta(() =>
            {
                Ui.AnswerNextWindow(null, box => { shown = Ui.MessageText(box); box.Close(); });
                return new Bandar("web", "wrong", User, Auth, companyCode).GetReport("addresses", Today(), Today()).Result;
            }));
            // A wrong password shows up as a box whose text holds the HTTP status 401.
            Assert.Contains("401", shown);
        }
    }
}
