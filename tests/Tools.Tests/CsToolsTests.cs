/*
 * Starts csTools through its assembly entry point on an STA thread and checks that the first form
 * it opens is a Form1.
 */
using System;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Xunit;

namespace Tools.Tests
{
    public class CsToolsTests
    {
        [Fact]
        public void MainOpensForm1()
        {
            Form shown = null;
            var thread = new Thread(() =>
            {
                // On the first idle moment the form is recorded and closed, so the entry point
                // returns. The shown check keeps later idle calls from acting.
                Application.Idle += (s, e) =>
                {
                    if (shown != null) return;
                    shown = Application.OpenForms[0];
                    shown.Close();
                };
                typeof(csTools.Form1).Assembly.EntryPoint.Invoke(null, null);
            });
            thread.SetApartmentState(ApartmentState.STA);
            thread.Start();
            Assert.True(thread.Join(TimeSpan.FromSeconds(30)), "Form1 did not close");
            Assert.IsType<csTools.Form1>(shown);
        }
    }
}
