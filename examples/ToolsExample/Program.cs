using System;
using System.Data;
using System.Linq;
using AccWinData;
using Tools;

namespace ToolsExample
{
    /// <summary>
    /// Calls SMS and Bandar against the services that ToolsExample.exe.config names, and prints
    /// what came back:
    ///   sms lines KEY | sms credit KEY | sms send KEY LINE TEXT MOBILE...
    ///   bandar check GOID USER AUTH | bandar list GOID USER AUTH FROM TO
    ///   bandar send GOID USER AUTH COCODE HAMLCODE HAVCODE NAME ADDRESS WEIGHT
    ///   bandar send-factor GOID USER AUTH COCODE HAMLCODE YEAR ID NAME ADDRESS WEIGHT
    ///   bandar delete GOID USER AUTH COCODE HAMLCODE HAVCODE
    ///   bandar report WEBUSER WEBPASS USER AUTH COCODE REPORT FROM TO
    ///   form NAME:MOBILE:VALUE1:VALUE2...   (FrmSendSMS with these recipients, all checked;
    ///                                        the key and line are the settings SmsApiKey and SmsLineNumber)
    /// </summary>
    static class Program
    {
        [STAThread]
        static void Main(string[] args)
        {
            string result;
            if (args[0] == "form")
            {
                var form = new FrmSendSMS();
                foreach (var recipient in args.Skip(1))
                    form.dsTemp.Recipients.Rows.Add(new object[] { true }.Concat(recipient.Split(':')).ToArray());
                form.ShowDialog();
                return;
            }
            var sms = new SMS();
            switch (args[0] + " " + args[1])
            {
                case "sms lines":
                    Console.WriteLine("lines: " + sms.GetSMSLines(args[2], out result));
                    break;
                case "sms credit":
                    Console.WriteLine("credit: " + sms.GetUserCredit(args[2], out result));
                    break;
                case "sms send":
                    Console.WriteLine("cost: " + sms.SendMessage(args[2], args.Skip(5).ToArray(), DateTime.Now, long.Parse(args[3]), args[4], out result));
                    break;
                default:
                    Bandar(args);
                    return;
            }
            Console.WriteLine(result);
        }

        static void Bandar(string[] args)
        {
            if (args[1] == "report")
            {
                Print(new Bandar(args[2], args[3], args[4], args[5], args[6]).GetReport(args[7], args[8], args[9]).Result);
                return;
            }
            var bandar = new Bandar(args[2], args[3], args[4], args.Length > 5 ? args[5] : "");
            switch (args[1])
            {
                case "check":
                    Console.WriteLine("connected: " + bandar.CheckConnection().Result);
                    break;
                case "list":
                    Print(bandar.ListByDate(args[5], args[6]).Result);
                    break;
                case "send":
                    var orders = new dsExchange().Order;
                    var order = orders.NewOrderRow();
                    order.HAMLcode = args[6];
                    order.CompanyCode = 0;
                    order.BuyerRef = args[7];
                    order.Destination = args[8];
                    order.AddressBandar = args[9];
                    order.Request = decimal.Parse(args[10]);
                    order.RequestText = order.PostalCode = order.Tel = order.Meli = order.DestCode = order.BKharidId = order.BTakhsis = order.Cottage = "";
                    order.Trailer = false;
                    orders.Rows.Add(order);
                    Print(bandar.SendAddress(orders, false).Result);
                    break;
                case "send-factor":
                    var factors = new dsDoc().AccSellFactor;
                    var factor = factors.NewAccSellFactorRow();
                    factor.HamlCode = 0;
                    factor.CompanyCode = 0;
                    factor.ID = long.Parse(args[8]);
                    factor.Destination = args[9];
                    factor.Address = args[10];
                    factor.Request = decimal.Parse(args[11]);
                    factor.PostalCode = factor.Tel = factor.MelliCode = factor.DestCode = "";
                    factor.Trailer = false;
                    factors.Rows.Add(factor);
                    Print(bandar.SendAddress(args[6], int.Parse(args[7]), new[] { factor }).Result);
                    break;
                case "delete":
                    Print(bandar.Delete(args[2], args[6], args[5], args[7]).Result);
                    break;
            }
        }

        static void Print(DataTable table)
        {
            if (table == null)
            {
                Console.WriteLine("(nothing: the call failed)");
                return;
            }
            foreach (DataRow row in table.Rows)
                Console.WriteLine(string.Join(", ", table.Columns.Cast<DataColumn>().Select(c => c.ColumnName + "=" + row[c])));
            Console.WriteLine(table.Rows.Count + " row(s)");
        }
    }
}
