/*
 * Lets the user write one message template with {Name}, {Value1} and {Value2} placeholders,
 * preview it against the current recipient row, and send it by SMS either to that row alone or,
 * filled per row, to every row whose Send column holds true. Recipient rows come from
 * dsTempBindingSource. Its CurrentChanged and ListChanged events and the template's TextChanged
 * keep the preview, the character counts and the ticked-recipient count in step through ShowSample
 * and CheckedRows. All sending and credit lookups go through the single sms field, with the API
 * key from Settings.Default, and the credit label is reread after each send action.
 * InitializeInputAndNavigatorButtonStyles sets a long run of Krypton palette button values to
 * Inherit.
 */
using AccWin.AccTools;
using ComponentFactory.Krypton.Toolkit;
using Newtonsoft.Json;

using System.Windows.Forms;
using Tools.settingTools;

namespace Tools
{
    public partial class FrmSendSMS : BaseFormKryp
    {
        /// <summary>
        /// One SMS client serves both the credit lookups and the sends for the whole life of the
        /// form. Being readonly, it is created once with the form and is the only route to the SMS
        /// service in this class.
        /// </summary>
        private readonly SMS sms = new SMS();

        /// <summary>
        /// The caller hands the recipients in through dsTemp.Recipients: Send, Name, Mobile,
        /// Value1 and Value2.
        /// </summary>
        public FrmSendSMS()
        {
            // Builds the designer-created controls. Every handler and helper below reads those
            // controls, so none of them may run before this call returns.
            InitializeComponent();
        }

        /// <summary>
        /// When the form loads, the saved line number is shown first and then the live credit is
        /// fetched, so the user sees both before sending anything.
        /// </summary>
        private void FrmSendSMS_Load(object sender, System.EventArgs e)
        {
            // The line number starts from the saved setting. SendTo later reads it back from
            // txtLineNumber, so a change the user makes here applies to this form's sends, and
            // nothing here writes it back to Settings.
            txtLineNumber.Value = Settings.Default.SmsLineNumber;
            // Credit is fetched from the service on load, so opening the form makes one remote
            // call before the user does anything.
            ShowCredit();
        }

        /// <summary>
        /// Shows the remaining credit as returned by the SMS client. It runs on load and again
        /// after each send action, so the label reflects the balance after the messages just sent.
        /// </summary>
        private void ShowCredit()
        {
            // Receives the client's extra result text, which this method ignores. Only the return
            // value reaches the screen.
            string result;
            // The API key is read from Settings.Default on every call rather than cached, so a
            // changed setting takes effect on the next lookup.
            lblRemSMS.Text = sms.GetUserCredit(Settings.Default.SmsApiKey, out result);
        }

        /// <summary>
        /// The template with {Name}, {Value1} and {Value2} replaced by the row's values.
        /// </summary>
        private string FillTemplate(System.Data.DataRowView row)
        {
            // If there is no current row, because the list is empty or the binding source has no
            // position, the preview is empty instead of the indexer throwing.
            if (row == null)
                return string.Empty;
            // Replacements run in the order Name, Value1, Value2 and are exact, case-sensitive
            // matches, so {name} stays as typed. A column holding DBNull becomes an empty string.
            // For example, the template "Dear {Name}, you owe {Value1} by {Value2}" with Name "A",
            // Value1 "250" and Value2 "Friday" gives "Dear A, you owe 250 by Friday". Because the
            // steps are chained, text brought in by an earlier replacement is scanned again by the
            // later ones.
            return txtTemplate.Text.Replace("{Name}", row["Name"].ToString())
                .Replace("{Value1}", row["Value1"].ToString())
                .Replace("{Value2}", row["Value2"].ToString());
        }

        /// <summary>
        /// Refreshes the preview of the current row and both length labels. Template edits, row
        /// moves and list changes all use it as the one refresh point.
        /// </summary>
        private void ShowSample()
        {
            // The preview always uses the current row, whether or not its Send box is ticked.
            txtSample.Text = FillTemplate(dsTempBindingSource.Current as System.Data.DataRowView);
            // The template length counts UTF-16 characters of the raw template, placeholders
            // included, so "Hi {Name}" counts 9.
            lblTempleteCount.Text = txtTemplate.Text.Length.ToString();
            // The sample length is the real size of one filled message. It differs from the
            // template length by however much each placeholder grows or shrinks: with Name "A",
            // "Hi {Name}" becomes "Hi A" and counts 4.
            lblSampleCount.Text = txtSample.Text.Length.ToString();
        }

        /// <summary>
        /// Collects the recipients by scanning every row the binding source exposes, in its current
        /// order. Any filter or sort on the source therefore also decides who receives a message
        /// and in what order.
        /// </summary>
        private System.Data.DataRowView[] CheckedRows()
        {
            var rows = new System.Collections.Generic.List<System.Data.DataRowView>();
            // The Send value must be a real bool that is true. DBNull, false or any non-bool value
            // leaves the row out rather than failing on the cast.
            foreach (System.Data.DataRowView row in dsTempBindingSource)
                if (row["Send"] is bool && (bool)row["Send"])
                    rows.Add(row);
            // An array snapshot is returned. An empty list gives a zero-length array, never null,
            // which btnOk_Click relies on for its count check.
            return rows.ToArray();
        }

        /// <summary>
        /// Each keystroke in the template refreshes the preview and both counts.
        /// </summary>
        private void txtTemplate_TextChanged(object sender, System.EventArgs e)
        {
            ShowSample();
        }

        /// <summary>
        /// Moving to another row refills the preview for that row.
        /// </summary>
        private void dsTempBindingSource_CurrentChanged(object sender, System.EventArgs e)
        {
            ShowSample();
        }

        /// <summary>
        /// Any change to the list triggers a full rescan, including a committed Send tick, an edit
        /// to a Name or Value field, or rows being added or removed.
        /// </summary>
        private void dsTempBindingSource_ListChanged(object sender, System.ComponentModel.ListChangedEventArgs e)
        {
            // The count is recomputed by walking every row, so each change costs time in
            // proportion to the list size. With 3 rows of which 2 have Send true, the label shows
            // 2.
            lblCount.Text = CheckedRows().Length.ToString();
            // Refreshing the preview here covers edits to the current row's own Name or Value
            // columns. Those edits leave the position unchanged and so raise no CurrentChanged.
            ShowSample();
        }

        /// <summary>A ticked check box is committed at once, so the count follows it.</summary>
        private void grdPersons_CurrentCellDirtyStateChanged(object sender, System.EventArgs e)
        {
            // A grid cell writes its value to the bound row only when the edit is committed,
            // normally when focus leaves the cell, so committing on the dirty notice pushes a tick
            // through at once. The check is not limited to the Send column: any cell of grdPersons
            // that becomes dirty is committed here.
            if (grdPersons.IsCurrentCellDirty)
                grdPersons.CommitEdit(DataGridViewDataErrorContexts.Commit);
        }

        /// <summary>
        /// Guards both send buttons. It returns true when the template has any non-blank character;
        /// otherwise it warns the user, moves focus to the template box and returns false.
        /// </summary>
        private bool TemplateGiven()
        {
            // Because of the Trim, a template of only spaces or line breaks counts as empty.
            if (txtTemplate.Text.Trim() != string.Empty)
                return true;
            // The warning goes through the AzimiLib message box helper. The calling handler then
            // stops because this method returns false.
            AzimiLib.AzMsgBox.Show("متن الگوی پیام را وارد کنید.", "توجه");
            // Focus goes back to the template so the user can type straight away.
            txtTemplate.Focus();
            return false;
        }

        /// <summary>Sends text to the row's mobile on the chosen line; returns the row's name and the result.</summary>
        private string SendTo(System.Data.DataRowView row, string text)
        {
            // Holds the service's result text for this one recipient. It becomes the part after
            // the name in the returned line.
            string result;
            // Each call sends to a single-element array holding this row's Mobile value, stamped
            // with the current local time, so a batch of N recipients makes N separate service
            // calls. The API key comes from Settings.Default, while the line number is taken from
            // txtLineNumber by an explicit cast to long.
            sms.SendMessage(Settings.Default.SmsApiKey, new[] { row["Mobile"].ToString() }, System.DateTime.Now,
                (long)txtLineNumber.Value, text, out result);
            // Each CRLF pair in the result becomes a space, so every recipient takes one line in
            // lblMsg; a lone LF is left as it is. For example, Name "A" and result "Sent\r\nId 55"
            // give "A: Sent Id 55". A DBNull Name concatenates as an empty string, giving ": Sent
            // Id 55".
            return row["Name"] + ": " + result.Replace("\r\n", " ");
        }

        /// <summary>
        /// Sends a single test message to the row under the cursor. It uses the preview text as it
        /// stands rather than filling the template again.
        /// </summary>
        private void btnSendSample_Click(object sender, System.EventArgs e)
        {
            // The current row is taken whatever its Send tick, so a sample can go to an unticked
            // recipient.
            var row = dsTempBindingSource.Current as System.Data.DataRowView;
            // Short-circuit evaluation runs TemplateGiven first, so an empty template triggers the
            // warning even when no row is current. With a template but no current row, the click
            // silently does nothing.
            if (!TemplateGiven() || row == null)
                return;
            // txtSample holds FillTemplate for this same row, kept current by ShowSample, so the
            // text sent is the text the user sees.
            lblMsg.Text = SendTo(row, txtSample.Text);
            // Credit is reread after the send so the label shows the balance the service now
            // reports.
            ShowCredit();
        }

        /// <summary>Sends each checked recipient its own filled text, and shows each result.</summary>
        private void btnOk_Click(object sender, System.EventArgs e)
        {
            // An empty template stops the batch before any row is scanned or any message goes out.
            if (!TemplateGiven())
                return;
            // Rows are taken once, in the binding source's order. That is the order in which
            // messages are sent and results are listed.
            var rows = CheckedRows();
            // With no ticked rows, the user is told and nothing is sent; lblMsg keeps its previous
            // text.
            if (rows.Length == 0)
            {
                AzimiLib.AzMsgBox.Show("هیچ گیرنده‌ای انتخاب نشده است.", "توجه");
                return;
            }
            // Results are gathered first and written to the label once, so lblMsg changes only
            // after every send has returned.
            var results = new System.Text.StringBuilder();
            // Sends run one after another on the UI thread, each waiting for the service, so the
            // form does not respond until the last recipient is done. If any call throws, the loop
            // ends there: later rows are not sent, and neither lblMsg nor the credit label is
            // updated.
            foreach (var row in rows)
                results.AppendLine(SendTo(row, FillTemplate(row)));
            // TrimEnd drops the line break AppendLine adds after the last entry. Two recipients
            // give "A: result1" and "B: result2" on two lines, with nothing after.
            lblMsg.Text = results.ToString().TrimEnd();
            // The credit is refreshed once for the whole batch, not after each message.
            ShowCredit();
        }

        private void btnCancel_Click(object sender, System.EventArgs e)
        {
            // Closes the form without sending. Nothing here writes the template or the line number
            // back to Settings.
            Close();
        }

        /// <summary>
        /// Sets every listed button style and state value to Inherit, so each uses the palette's
        /// inherited look.
        /// </summary>
        private void InitializeInputAndNavigatorButtonStyles()
        {
            // The two ButtonForm entries touch only the short text of the tracking (mouse-over)
            // state; every other ButtonForm value keeps what the palette already holds. Each
            // assignment in this method sets a distinct property, so their order has no effect.
            this.BasePalette.ButtonStyles.ButtonForm.StateTracking.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // With Trim at Inherit, the trimming rule for short text comes from the palette that
            // BasePalette inherits from, not from a value fixed here.
            this.BasePalette.ButtonStyles.ButtonForm.StateTracking.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // The ButtonInputControl block covers ten states with the same eight properties each,
            // 80 assignments in all. The eight are background image style, border drawing and
            // border image style, content image effect, and image style and trimming for both long
            // and short text.
            this.BasePalette.ButtonStyles.ButtonInputControl.OverrideDefault.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // With DrawBorders at Inherit, the inherited palette decides which edges get a border.
            this.BasePalette.ButtonStyles.ButtonInputControl.OverrideDefault.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.OverrideDefault.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.OverrideDefault.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.OverrideDefault.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.OverrideDefault.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.OverrideDefault.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.OverrideDefault.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // OverrideFocus values are applied on top of the normal state values while the button
            // has focus, just as OverrideDefault above applies to the default button.
            this.BasePalette.ButtonStyles.ButtonInputControl.OverrideFocus.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.OverrideFocus.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.OverrideFocus.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.OverrideFocus.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.OverrideFocus.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.OverrideFocus.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.OverrideFocus.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.OverrideFocus.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // The three Checked states cover a button shown as checked: at rest, pressed, and
            // under the mouse.
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedNormal.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedNormal.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedNormal.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedNormal.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedNormal.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedNormal.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedNormal.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedNormal.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // Checked and pressed: the same eight properties, again set to Inherit.
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedPressed.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedPressed.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedPressed.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedPressed.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedPressed.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedPressed.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedPressed.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedPressed.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // Checked and under the mouse: the same eight properties.
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedTracking.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedTracking.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedTracking.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedTracking.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedTracking.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedTracking.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedTracking.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCheckedTracking.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // StateCommon is the level the other Krypton states fall back to, so setting it to
            // Inherit passes the lookup on to the inherited palette for every state that does not
            // set its own value.
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCommon.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCommon.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCommon.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCommon.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCommon.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCommon.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCommon.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateCommon.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // The disabled state is the look of a button that cannot be clicked.
            this.BasePalette.ButtonStyles.ButtonInputControl.StateDisabled.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateDisabled.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateDisabled.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateDisabled.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateDisabled.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateDisabled.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateDisabled.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateDisabled.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // The plain, unchecked state at rest.
            this.BasePalette.ButtonStyles.ButtonInputControl.StateNormal.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateNormal.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateNormal.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateNormal.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateNormal.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateNormal.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateNormal.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateNormal.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // The unchecked state while the button is held down.
            this.BasePalette.ButtonStyles.ButtonInputControl.StatePressed.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StatePressed.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StatePressed.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StatePressed.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StatePressed.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StatePressed.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StatePressed.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StatePressed.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // The unchecked state under the mouse, the last of the ten ButtonInputControl states.
            this.BasePalette.ButtonStyles.ButtonInputControl.StateTracking.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateTracking.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateTracking.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateTracking.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateTracking.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateTracking.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonInputControl.StateTracking.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            // This is the last ButtonInputControl value. ButtonLowProfile, ButtonNavigatorMini and
            // ButtonNavigatorStack repeat the same ten-state, eight-property pattern.
            this.BasePalette.ButtonStyles.ButtonInputControl.StateTracking.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // The ButtonLowProfile block has 80 assignments in the same state and property order
            // as ButtonInputControl. Each line here matches the ButtonInputControl line for the
            // same state and property exactly 80 lines above.
            this.BasePalette.ButtonStyles.ButtonLowProfile.OverrideDefault.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.OverrideDefault.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.OverrideDefault.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.OverrideDefault.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.OverrideDefault.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.OverrideDefault.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.OverrideDefault.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.OverrideDefault.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.OverrideFocus.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.OverrideFocus.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.OverrideFocus.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.OverrideFocus.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.OverrideFocus.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.OverrideFocus.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.OverrideFocus.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.OverrideFocus.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedNormal.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedNormal.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedNormal.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedNormal.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedNormal.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedNormal.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedNormal.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedNormal.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedPressed.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedPressed.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedPressed.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedPressed.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedPressed.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedPressed.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedPressed.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedPressed.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedTracking.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedTracking.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedTracking.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedTracking.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedTracking.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedTracking.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedTracking.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCheckedTracking.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // ButtonLowProfile StateCommon is the fallback for this style's other states.
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCommon.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCommon.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCommon.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCommon.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCommon.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCommon.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCommon.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateCommon.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateDisabled.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateDisabled.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateDisabled.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateDisabled.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateDisabled.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateDisabled.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateDisabled.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateDisabled.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateNormal.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateNormal.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateNormal.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateNormal.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateNormal.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateNormal.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateNormal.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateNormal.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StatePressed.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StatePressed.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StatePressed.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StatePressed.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StatePressed.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StatePressed.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StatePressed.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StatePressed.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateTracking.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateTracking.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateTracking.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateTracking.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateTracking.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateTracking.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateTracking.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonLowProfile.StateTracking.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // The ButtonNavigatorMini block again has 80 assignments in the same order, each 80
            // lines after the ButtonLowProfile line for the same state and property.
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.OverrideDefault.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.OverrideDefault.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.OverrideDefault.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.OverrideDefault.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.OverrideDefault.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.OverrideDefault.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.OverrideDefault.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.OverrideDefault.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.OverrideFocus.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.OverrideFocus.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.OverrideFocus.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.OverrideFocus.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.OverrideFocus.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.OverrideFocus.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.OverrideFocus.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.OverrideFocus.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedNormal.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedNormal.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedNormal.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedNormal.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedNormal.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedNormal.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedNormal.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedNormal.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedPressed.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedPressed.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedPressed.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedPressed.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedPressed.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedPressed.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedPressed.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedPressed.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedTracking.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedTracking.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedTracking.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedTracking.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedTracking.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedTracking.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedTracking.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCheckedTracking.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // ButtonNavigatorMini StateCommon is the fallback for this style's other states.
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCommon.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCommon.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCommon.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCommon.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCommon.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCommon.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCommon.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateCommon.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateDisabled.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateDisabled.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateDisabled.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateDisabled.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateDisabled.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateDisabled.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateDisabled.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateDisabled.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateNormal.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateNormal.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateNormal.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateNormal.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateNormal.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateNormal.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateNormal.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateNormal.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StatePressed.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StatePressed.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StatePressed.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StatePressed.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StatePressed.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StatePressed.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StatePressed.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StatePressed.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateTracking.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateTracking.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateTracking.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateTracking.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateTracking.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateTracking.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateTracking.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorMini.StateTracking.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.OverrideDefault.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.OverrideDefault.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.OverrideDefault.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.OverrideDefault.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.OverrideDefault.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.OverrideDefault.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.OverrideDefault.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.OverrideDefault.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.OverrideFocus.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.OverrideFocus.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.OverrideFocus.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.OverrideFocus.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.OverrideFocus.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.OverrideFocus.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.OverrideFocus.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.OverrideFocus.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedNormal.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedNormal.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedNormal.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedNormal.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedNormal.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedNormal.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedNormal.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedNormal.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedPressed.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedPressed.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedPressed.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedPressed.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedPressed.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedPressed.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedPressed.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedPressed.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedTracking.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedTracking.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedTracking.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedTracking.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedTracking.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedTracking.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedTracking.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCheckedTracking.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // ButtonNavigatorStack StateCommon is the fallback for this style's other states.
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCommon.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCommon.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCommon.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCommon.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCommon.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCommon.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCommon.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateCommon.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateDisabled.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateDisabled.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateDisabled.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateDisabled.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateDisabled.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateDisabled.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateDisabled.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateDisabled.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateNormal.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateNormal.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateNormal.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateNormal.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateNormal.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateNormal.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateNormal.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateNormal.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StatePressed.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StatePressed.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StatePressed.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StatePressed.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StatePressed.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StatePressed.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StatePressed.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StatePressed.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateTracking.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateTracking.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateTracking.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateTracking.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateTracking.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateTracking.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateTracking.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonNavigatorStack.StateTracking.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // ButtonStandalone values follow, starting with the default-button override, in the
            // same property order as the blocks above.
            this.BasePalette.ButtonStyles.ButtonStandalone.OverrideDefault.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.OverrideDefault.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.OverrideDefault.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.OverrideDefault.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.OverrideDefault.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.OverrideDefault.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.OverrideDefault.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.OverrideDefault.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // Focus overrides for standalone buttons, with the same eight properties as
            // OverrideDefault.
            this.BasePalette.ButtonStyles.ButtonStandalone.OverrideFocus.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.OverrideFocus.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.OverrideFocus.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.OverrideFocus.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.OverrideFocus.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.OverrideFocus.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.OverrideFocus.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.OverrideFocus.Content.ShortText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // The checked-normal state of standalone buttons: shown as checked, neither pressed
            // nor under the mouse.
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedNormal.Back.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedNormal.Border.DrawBorders = global::ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedNormal.Border.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedNormal.Content.Image.Effect = global::ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedNormal.Content.LongText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedNormal.Content.LongText.Trim = global::ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            // Short-text image style for checked-normal standalone buttons, set to Inherit like
            // every other value in this method.
            this.BasePalette.ButtonStyles.ButtonStandalone.StateCheckedNormal.Content.ShortText.ImageStyle = global::ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
        }
    }
}
