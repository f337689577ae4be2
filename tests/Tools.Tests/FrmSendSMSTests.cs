using System;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace Tools.Tests
{
    /// <summary>FrmSendSMS through its own controls, against the SMS.ir stand-in.</summary>
    public class FrmSendSMSTests
    {
        public FrmSendSMSTests()
        {
            StandIns.Use();
        }

        /// <summary>
        /// Searches child controls at any depth and takes the first match. A name that isn't found
        /// throws.
        /// </summary>
        static T Find<T>(Form form, string name) where T : Control
        {
            return (T)form.Controls.Find(name, true)[0];
        }

        /// <summary>Shows the form with these recipients (checked, name, mobile, value1, value2) and runs test on it.</summary>
        static void WithForm(object[][] recipients, Action<FrmSendSMS> test)
        {
            Ui.RunSta(() =>
            {
                using (var form = new FrmSendSMS())
                {
                    // Each array fills the table's columns in order: checked, name, mobile,
                    // value1, value2.
                    foreach (var recipient in recipients)
                        form.dsTemp.Recipients.Rows.Add(recipient);
                    form.Show();
                    test(form);
                }
                // RunSta needs a result, so this returns 0.
                return 0;
            });
        }

        static string Mobile()
        {
            return "0913" + new Random().Next(1000000, 9999999);
        }

        [Fact]
        public void TemplateIsFilledForTheCurrentRowAndCounted()
        {
            WithForm(new[] { new object[] { true, "علی", Mobile(), "1200", "اسفند" }, new object[] { false, "رضا", Mobile(), "800", "بهمن" } }, form =>
            {
                // The line number comes from the SmsLineNumber setting that StandIns.Use sets.
                Assert.Equal(30004505000002m, Find<NumericUpDown>(form, "txtLineNumber").Value);
                Assert.Matches(@"^تعداد\(پیامک\):[\d,]+$", Find<Label>(form, "lblRemSMS").Text);
                Find<TextBox>(form, "txtTemplate").Text = "{Name} عزیز، مانده {Value1} تا {Value2}";
                Assert.Equal("علی عزیز، مانده 1200 تا اسفند", Find<TextBox>(form, "txtSample").Text);
                // The counts are character lengths: 39 for the template, 29 for the filled sample.
                // lblCount is the number of checked recipients, 1 here.
                Assert.Equal(new[] { "39", "29", "1" }, new[] { "lblTempleteCount", "lblSampleCount", "lblCount" }.Select(n => Find<Label>(form, n).Text));

                // Moving to row 1 refills the sample from that row's values.
                Find<DataGridView>(form, "grdPersons").CurrentCell = Find<DataGridView>(form, "grdPersons").Rows[1].Cells[1];
                Assert.Equal("رضا عزیز، مانده 800 تا بهمن", Find<TextBox>(form, "txtSample").Text);
                form.dsTemp.Recipients.Rows[1]["Send"] = true;
                Assert.Equal("2", Find<Label>(form, "lblCount").Text);
            });
        }

        [Fact]
        public void OkSendsEachCheckedRecipientItsOwnTextAndSampleGoesToTheCurrentRow()
        {
            string[] mobiles = { Mobile(), Mobile(), Mobile() };
            WithForm(new[] { new object[] { true, "علی", mobiles[0], "1", "" }, new object[] { false, "رضا", mobiles[1], "2", "" }, new object[] { true, "مینا", mobiles[2], "3", "" } }, form =>
            {
                // The credit after the colon may hold thousands separators.
                int credit = int.Parse(Find<Label>(form, "lblRemSMS").Text.Split(':')[1], System.Globalization.NumberStyles.AllowThousands);
                Find<TextBox>(form, "txtTemplate").Text = "سلام {Name} {Value1}";
                Find<Button>(form, "btnOk").PerformClick();
                // Only checked rows are sent, each with its own filled text, and each adds one
                // status line.
                Assert.Equal("علی: وضعیت:1 موفق" + Environment.NewLine + "مینا: وضعیت:1 موفق", Find<Label>(form, "lblMsg").Text);
                // Two messages take two off the credit.
                Assert.Equal("تعداد(پیامک):" + (credit - 2).ToString("N0"), Find<Label>(form, "lblRemSMS").Text);

                Find<Button>(form, "btnSendSample").PerformClick();
            });
            var sent = StandIns.SentMessages();
            Assert.Contains("\"mobile\":\"" + mobiles[0] + "\",\"text\":\"سلام علی 1\"", sent);
            Assert.Contains("\"mobile\":\"" + mobiles[2] + "\",\"text\":\"سلام مینا 3\"", sent);
            Assert.DoesNotContain(mobiles[1], sent);
            // The sample went to the current row, the first one, so its mobile appears twice: once
            // from OK and once from the sample.
            Assert.Equal(2, sent.Split(new[] { mobiles[0] }, StringSplitOptions.None).Length - 1);
        }

        [Fact]
        public void EmptyTemplateOrNoCheckedRecipientShowsAMessageAndSendsNothing()
        {
            string mobile = Mobile();
            var shown = new System.Collections.Generic.List<string>();
            WithForm(new[] { new object[] { false, "علی", mobile, "1", "" } }, form =>
            {
                // A blank template is refused first. Then a real template with nobody checked is
                // refused.
                foreach (var template in new[] { " ", "سلام" })
                {
                    Find<TextBox>(form, "txtTemplate").Text = template;
                    // The handler removes itself after one box, so a new one is set before every
                    // click.
                    Ui.AnswerNextWindow(form, box => { shown.Add(Ui.MessageText(box)); box.Close(); });
                    Find<Button>(form, "btnOk").PerformClick();
                }
                Ui.AnswerNextWindow(form, box => { shown.Add(Ui.MessageText(box)); box.Close(); });
                Find<TextBox>(form, "txtTemplate").Text = "";
                Find<Button>(form, "btnSendSample").PerformClick();
            });
            Assert.Equal(new[] { "متن الگوی پیام را وارد کنید.", "هیچ گیرنده‌ای انتخاب نشده است.", "متن الگوی پیام را وارد کنید." }, shown);
            Assert.DoesNotContain(mobile, StandIns.SentMessages());
        }
    }
}
