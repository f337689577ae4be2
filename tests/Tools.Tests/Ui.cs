using System;
using System.Threading;
using System.Windows.Forms;
using Xunit;

[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]

namespace Tools.Tests
{
    /// <summary>
    /// Runs window code on its own STA thread and answers the windows it opens from that thread's
    /// message loop, so that no test waits on a window.
    /// </summary>
    static class Ui
    {
        public static T RunSta<T>(Func<T> body)
        {
            T result = default(T);
            Exception failure = null;
            var thread = new Thread(() =>
            {
                try { result = body(); }
                catch (Exception ex) { failure = ex; }
            });
            thread.SetApartmentState(ApartmentState.STA);
            thread.Start();
            Assert.True(thread.Join(60000), "the window code did not finish");
            if (failure != null)
                throw new Exception(failure.ToString());
            return result;
        }

        /// <summary>Once a window other than owner is visible, hands it to answer, which closes it.</summary>
        public static void AnswerNextWindow(Form owner, Action<Form> answer)
        {
            EventHandler handler = null;
            handler = (sender, e) =>
            {
                foreach (Form window in Application.OpenForms)
                {
                    if (window != owner && window.Visible && window.Modal)
                    {
                        Application.Idle -= handler;
                        answer(window);
                        return;
                    }
                }
            };
            Application.Idle += handler;
        }

        /// <summary>The text of a message box: Mono's MessageBoxForm keeps it in a field, not a control.</summary>
        public static string MessageText(Form box)
        {
            return (string)box.GetType().GetField("msgbox_text", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).GetValue(box);
        }
    }
}
