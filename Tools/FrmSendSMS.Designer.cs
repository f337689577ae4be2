using FenletorLib;

namespace Tools
{
    public partial class FrmSendSMS : AccWin.AccTools.BaseFormKryp
    {
        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            panel1 = new System.Windows.Forms.Panel();
            btnOk = new Telerik.WinControls.UI.RadButton();
            btnCancel = new Telerik.WinControls.UI.RadButton();
            grbReciver = new System.Windows.Forms.GroupBox();
            grdPersons = new AccWin.AccTools.azDataGridViw();
            sendDataGridViewCheckBoxColumn = new System.Windows.Forms.DataGridViewCheckBoxColumn();
            nameDataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            mobileDataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            value1DataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            value2DataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            dsTempBindingSource = new System.Windows.Forms.BindingSource(components);
            dsTemp = new FenletorLib.dsTemp();
            SelectedDataGridViewCheckBoxColumn = new System.Windows.Forms.DataGridViewCheckBoxColumn();
            TypeDataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            CommittteeCodeDataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            dgcCode2 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            CodeDataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            TitleDataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            RemDebitDataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            RemCreditDataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            DebitDataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            CreditDataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            dataGridViewCheckBoxColumn1 = new System.Windows.Forms.DataGridViewCheckBoxColumn();
            dataGridViewTextBoxColumn1 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            dataGridViewTextBoxColumn2 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            dataGridViewTextBoxColumn3 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            dataGridViewTextBoxColumn4 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            dataGridViewTextBoxColumn5 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            dataGridViewTextBoxColumn6 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            dataGridViewTextBoxColumn7 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            dataGridViewTextBoxColumn8 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            dataGridViewTextBoxColumn9 = new System.Windows.Forms.DataGridViewTextBoxColumn();
            groupBox1 = new System.Windows.Forms.GroupBox();
            txtTemplate = new System.Windows.Forms.TextBox();
            groupBox2 = new System.Windows.Forms.GroupBox();
            txtSample = new System.Windows.Forms.TextBox();
            lblSampleCount = new System.Windows.Forms.Label();
            lblTempleteCount = new System.Windows.Forms.Label();
            lblCount = new System.Windows.Forms.Label();
            lblMsg = new System.Windows.Forms.Label();
            panel2 = new System.Windows.Forms.Panel();
            txtLineNumber = new azNumericUpDown();
            btnSendSample = new Telerik.WinControls.UI.RadButton();
            lblRemSMS = new System.Windows.Forms.Label();
            lblTitle = new Telerik.WinControls.UI.RadLabel();
            panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)btnOk).BeginInit();
            ((System.ComponentModel.ISupportInitialize)btnCancel).BeginInit();
            grbReciver.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)grdPersons).BeginInit();
            ((System.ComponentModel.ISupportInitialize)dsTempBindingSource).BeginInit();
            ((System.ComponentModel.ISupportInitialize)dsTemp).BeginInit();
            groupBox1.SuspendLayout();
            groupBox2.SuspendLayout();
            panel2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)txtLineNumber).BeginInit();
            ((System.ComponentModel.ISupportInitialize)btnSendSample).BeginInit();
            ((System.ComponentModel.ISupportInitialize)lblTitle).BeginInit();
            SuspendLayout();
            base.BasePalette.AllowFormChrome = ComponentFactory.Krypton.Toolkit.InheritBool.Inherit;
            base.BasePalette.ButtonSpecs.ArrowDown.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.ArrowDown.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonSpecs.ArrowLeft.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.ArrowLeft.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonSpecs.ArrowRight.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.ArrowRight.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonSpecs.ArrowUp.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.ArrowUp.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonSpecs.Close.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.Close.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonSpecs.Common.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.Common.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonSpecs.Context.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.Context.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonSpecs.DropDown.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.DropDown.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonSpecs.FormClose.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.FormClose.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonSpecs.FormMax.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.FormMax.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonSpecs.FormMin.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.FormMin.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonSpecs.FormRestore.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.FormRestore.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonSpecs.Generic.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.Generic.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonSpecs.Next.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.Next.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonSpecs.PendantClose.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.PendantClose.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonSpecs.PendantMin.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.PendantMin.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonSpecs.PendantRestore.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.PendantRestore.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonSpecs.Previous.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit;
            base.BasePalette.ButtonSpecs.Previous.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.OverrideDefault.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.OverrideDefault.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.OverrideDefault.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.OverrideDefault.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.OverrideDefault.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.OverrideDefault.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.OverrideDefault.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.OverrideDefault.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.OverrideFocus.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.OverrideFocus.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.OverrideFocus.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.OverrideFocus.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.OverrideFocus.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.OverrideFocus.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.OverrideFocus.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.OverrideFocus.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedNormal.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedNormal.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedNormal.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedNormal.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedNormal.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedNormal.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedPressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedPressed.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedPressed.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedPressed.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedPressed.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedPressed.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedPressed.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedPressed.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedTracking.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedTracking.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedTracking.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedTracking.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedTracking.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCheckedTracking.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCommon.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCommon.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCommon.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCommon.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCommon.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateCommon.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateDisabled.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateDisabled.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateDisabled.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateDisabled.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateDisabled.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateDisabled.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateDisabled.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateNormal.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateNormal.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateNormal.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateNormal.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateNormal.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateNormal.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StatePressed.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StatePressed.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StatePressed.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StatePressed.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StatePressed.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StatePressed.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StatePressed.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateTracking.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateTracking.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateTracking.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateTracking.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateTracking.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonAlternate.StateTracking.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.OverrideDefault.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.OverrideDefault.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.OverrideDefault.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.OverrideDefault.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.OverrideDefault.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.OverrideDefault.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.OverrideDefault.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.OverrideDefault.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.OverrideFocus.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.OverrideFocus.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.OverrideFocus.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.OverrideFocus.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.OverrideFocus.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.OverrideFocus.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.OverrideFocus.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.OverrideFocus.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedNormal.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedNormal.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedNormal.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedNormal.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedNormal.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedNormal.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedPressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedPressed.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedPressed.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedPressed.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedPressed.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedPressed.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedPressed.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedPressed.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedTracking.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedTracking.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedTracking.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedTracking.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedTracking.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCheckedTracking.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCommon.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCommon.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCommon.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCommon.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCommon.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateCommon.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateDisabled.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateDisabled.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateDisabled.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateDisabled.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateDisabled.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateDisabled.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateDisabled.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateNormal.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateNormal.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateNormal.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateNormal.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateNormal.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateNormal.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StatePressed.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StatePressed.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StatePressed.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StatePressed.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StatePressed.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StatePressed.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StatePressed.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateTracking.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateTracking.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateTracking.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateTracking.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateTracking.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonButtonSpec.StateTracking.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.OverrideDefault.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.OverrideDefault.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.OverrideDefault.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.OverrideDefault.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.OverrideDefault.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.OverrideDefault.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.OverrideDefault.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.OverrideDefault.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.OverrideFocus.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.OverrideFocus.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.OverrideFocus.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.OverrideFocus.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.OverrideFocus.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.OverrideFocus.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.OverrideFocus.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.OverrideFocus.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedNormal.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedNormal.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedNormal.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedNormal.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedNormal.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedNormal.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedPressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedPressed.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedPressed.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedPressed.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedPressed.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedPressed.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedPressed.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedPressed.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedTracking.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedTracking.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedTracking.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedTracking.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedTracking.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCheckedTracking.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCommon.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCommon.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCommon.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCommon.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCommon.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateCommon.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateDisabled.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateDisabled.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateDisabled.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateDisabled.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateDisabled.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateDisabled.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateDisabled.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateDisabled.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateNormal.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateNormal.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateNormal.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateNormal.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateNormal.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateNormal.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StatePressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StatePressed.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StatePressed.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StatePressed.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StatePressed.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StatePressed.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StatePressed.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StatePressed.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateTracking.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateTracking.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateTracking.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateTracking.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateTracking.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCluster.StateTracking.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.OverrideDefault.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.OverrideDefault.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.OverrideDefault.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.OverrideDefault.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.OverrideDefault.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.OverrideDefault.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.OverrideDefault.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.OverrideDefault.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.OverrideFocus.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.OverrideFocus.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.OverrideFocus.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.OverrideFocus.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.OverrideFocus.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.OverrideFocus.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.OverrideFocus.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.OverrideFocus.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedNormal.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedNormal.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedNormal.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedNormal.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedNormal.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedNormal.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedNormal.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedNormal.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedPressed.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedPressed.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedPressed.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedPressed.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedPressed.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedPressed.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedPressed.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedPressed.Content.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedTracking.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedTracking.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedTracking.Border.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedTracking.Content.Image.Effect = ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedTracking.Content.LongText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedTracking.Content.LongText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit;
            base.BasePalette.ButtonStyles.ButtonCommon.StateCheckedTracking.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit;
            InitializeButtonStyles();
            InitializeInputAndNavigatorButtonStyles();
            InitializeContextMenuAndControlStyles();
            InitializeGridStyles();
            InitializeHeaderAndInputStyles();
            InitializeLabelStyles();
            InitializeRibbonStyles();
            InitializeTabStyles();
            InitializeControls();
        }

        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// The controls' properties and layout, the grid's binding and the event hookups.
        /// </summary>
        private void InitializeControls()
        {
            // 
            // panel1
            // 
            panel1.Controls.Add(lblMsg);
            panel1.Controls.Add(lblCount);
            panel1.Controls.Add(btnOk);
            panel1.Controls.Add(btnCancel);
            panel1.Dock = System.Windows.Forms.DockStyle.Bottom;
            panel1.Name = "panel1";
            panel1.Padding = new System.Windows.Forms.Padding(10, 5, 10, 5);
            panel1.Size = new System.Drawing.Size(760, 60);
            panel1.TabIndex = 5;
            // 
            // btnOk
            // 
            btnOk.Dock = System.Windows.Forms.DockStyle.Right;
            btnOk.Name = "btnOk";
            btnOk.Size = new System.Drawing.Size(110, 50);
            btnOk.TabIndex = 0;
            btnOk.Text = "ارسال";
            btnOk.Click += new System.EventHandler(btnOk_Click);
            // 
            // btnCancel
            // 
            btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            btnCancel.Dock = System.Windows.Forms.DockStyle.Left;
            btnCancel.Name = "btnCancel";
            btnCancel.Size = new System.Drawing.Size(110, 50);
            btnCancel.TabIndex = 1;
            btnCancel.Text = "انصراف";
            btnCancel.Click += new System.EventHandler(btnCancel_Click);
            // 
            // lblCount
            // 
            lblCount.Dock = System.Windows.Forms.DockStyle.Top;
            lblCount.Name = "lblCount";
            lblCount.Size = new System.Drawing.Size(520, 22);
            lblCount.TabIndex = 2;
            lblCount.Text = "0";
            lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblMsg
            // 
            lblMsg.Dock = System.Windows.Forms.DockStyle.Fill;
            lblMsg.ForeColor = System.Drawing.Color.Maroon;
            lblMsg.Name = "lblMsg";
            lblMsg.Size = new System.Drawing.Size(520, 28);
            lblMsg.TabIndex = 3;
            lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // grbReciver
            // 
            grbReciver.Controls.Add(grdPersons);
            grbReciver.Dock = System.Windows.Forms.DockStyle.Fill;
            grbReciver.Name = "grbReciver";
            grbReciver.Size = new System.Drawing.Size(760, 200);
            grbReciver.TabIndex = 2;
            grbReciver.TabStop = false;
            grbReciver.Text = "گیرندگان";
            // 
            // grdPersons
            // 
            grdPersons.AllowUserToAddRows = false;
            grdPersons.AutoGenerateColumns = false;
            grdPersons.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill;
            grdPersons.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            sendDataGridViewCheckBoxColumn,
            nameDataGridViewTextBoxColumn,
            mobileDataGridViewTextBoxColumn,
            value1DataGridViewTextBoxColumn,
            value2DataGridViewTextBoxColumn});
            grdPersons.DataSource = dsTempBindingSource;
            grdPersons.Dock = System.Windows.Forms.DockStyle.Fill;
            grdPersons.Name = "grdPersons";
            grdPersons.TabIndex = 0;
            grdPersons.CurrentCellDirtyStateChanged += new System.EventHandler(grdPersons_CurrentCellDirtyStateChanged);
            // 
            // sendDataGridViewCheckBoxColumn
            // 
            sendDataGridViewCheckBoxColumn.DataPropertyName = "Send";
            sendDataGridViewCheckBoxColumn.FillWeight = 30F;
            sendDataGridViewCheckBoxColumn.HeaderText = "ارسال";
            sendDataGridViewCheckBoxColumn.Name = "sendDataGridViewCheckBoxColumn";
            // 
            // nameDataGridViewTextBoxColumn
            // 
            nameDataGridViewTextBoxColumn.DataPropertyName = "Name";
            nameDataGridViewTextBoxColumn.HeaderText = "نام";
            nameDataGridViewTextBoxColumn.Name = "nameDataGridViewTextBoxColumn";
            // 
            // mobileDataGridViewTextBoxColumn
            // 
            mobileDataGridViewTextBoxColumn.DataPropertyName = "Mobile";
            mobileDataGridViewTextBoxColumn.HeaderText = "موبایل";
            mobileDataGridViewTextBoxColumn.Name = "mobileDataGridViewTextBoxColumn";
            // 
            // value1DataGridViewTextBoxColumn
            // 
            value1DataGridViewTextBoxColumn.DataPropertyName = "Value1";
            value1DataGridViewTextBoxColumn.HeaderText = "مقدار ۱";
            value1DataGridViewTextBoxColumn.Name = "value1DataGridViewTextBoxColumn";
            // 
            // value2DataGridViewTextBoxColumn
            // 
            value2DataGridViewTextBoxColumn.DataPropertyName = "Value2";
            value2DataGridViewTextBoxColumn.HeaderText = "مقدار ۲";
            value2DataGridViewTextBoxColumn.Name = "value2DataGridViewTextBoxColumn";
            // 
            // dsTempBindingSource
            // 
            dsTempBindingSource.DataMember = "Recipients";
            dsTempBindingSource.DataSource = dsTemp;
            dsTempBindingSource.CurrentChanged += new System.EventHandler(dsTempBindingSource_CurrentChanged);
            dsTempBindingSource.ListChanged += new System.ComponentModel.ListChangedEventHandler(dsTempBindingSource_ListChanged);
            // 
            // dsTemp
            // 
            dsTemp.DataSetName = "dsTemp";
            // 
            // groupBox1
            // 
            groupBox1.Controls.Add(txtTemplate);
            groupBox1.Controls.Add(lblTempleteCount);
            groupBox1.Dock = System.Windows.Forms.DockStyle.Bottom;
            groupBox1.Name = "groupBox1";
            groupBox1.Size = new System.Drawing.Size(760, 110);
            groupBox1.TabIndex = 3;
            groupBox1.TabStop = false;
            groupBox1.Text = "متن الگو: {Name}، {Value1} و {Value2} جای مقادیر هر گیرنده";
            // 
            // txtTemplate
            // 
            txtTemplate.Dock = System.Windows.Forms.DockStyle.Fill;
            txtTemplate.Multiline = true;
            txtTemplate.Size = new System.Drawing.Size(754, 66);
            txtTemplate.Name = "txtTemplate";
            txtTemplate.TabIndex = 0;
            txtTemplate.TextChanged += new System.EventHandler(txtTemplate_TextChanged);
            // 
            // lblTempleteCount
            // 
            lblTempleteCount.Dock = System.Windows.Forms.DockStyle.Bottom;
            lblTempleteCount.Name = "lblTempleteCount";
            lblTempleteCount.Size = new System.Drawing.Size(754, 20);
            lblTempleteCount.TabIndex = 1;
            lblTempleteCount.Text = "0";
            // 
            // groupBox2
            // 
            groupBox2.Controls.Add(txtSample);
            groupBox2.Controls.Add(lblSampleCount);
            groupBox2.Dock = System.Windows.Forms.DockStyle.Bottom;
            groupBox2.Name = "groupBox2";
            groupBox2.Size = new System.Drawing.Size(760, 110);
            groupBox2.TabIndex = 4;
            groupBox2.TabStop = false;
            groupBox2.Text = "نمونه پیام گیرنده جاری";
            // 
            // txtSample
            // 
            txtSample.Dock = System.Windows.Forms.DockStyle.Fill;
            txtSample.Multiline = true;
            txtSample.Size = new System.Drawing.Size(754, 66);
            txtSample.Name = "txtSample";
            txtSample.ReadOnly = true;
            txtSample.TabIndex = 0;
            // 
            // lblSampleCount
            // 
            lblSampleCount.Dock = System.Windows.Forms.DockStyle.Bottom;
            lblSampleCount.Name = "lblSampleCount";
            lblSampleCount.Size = new System.Drawing.Size(754, 20);
            lblSampleCount.TabIndex = 1;
            lblSampleCount.Text = "0";
            // 
            // panel2
            // 
            panel2.Controls.Add(lblRemSMS);
            panel2.Controls.Add(btnSendSample);
            panel2.Controls.Add(txtLineNumber);
            panel2.Dock = System.Windows.Forms.DockStyle.Top;
            panel2.Name = "panel2";
            panel2.Padding = new System.Windows.Forms.Padding(5);
            panel2.Size = new System.Drawing.Size(760, 40);
            panel2.TabIndex = 1;
            // 
            // txtLineNumber
            // 
            txtLineNumber.Dock = System.Windows.Forms.DockStyle.Right;
            txtLineNumber.Maximum = new decimal(new int[] { -1, -1, 0, 0 });
            txtLineNumber.Name = "txtLineNumber";
            txtLineNumber.RightToLeft = System.Windows.Forms.RightToLeft.No;
            txtLineNumber.Size = new System.Drawing.Size(180, 26);
            txtLineNumber.TabIndex = 0;
            // 
            // btnSendSample
            // 
            btnSendSample.Dock = System.Windows.Forms.DockStyle.Left;
            btnSendSample.Name = "btnSendSample";
            btnSendSample.Size = new System.Drawing.Size(130, 30);
            btnSendSample.TabIndex = 2;
            btnSendSample.Text = "ارسال نمونه";
            btnSendSample.Click += new System.EventHandler(btnSendSample_Click);
            // 
            // lblRemSMS
            // 
            lblRemSMS.Dock = System.Windows.Forms.DockStyle.Fill;
            lblRemSMS.ForeColor = System.Drawing.Color.Navy;
            lblRemSMS.Name = "lblRemSMS";
            lblRemSMS.TabIndex = 1;
            lblRemSMS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblTitle
            // 
            lblTitle.AutoSize = false;
            lblTitle.Dock = System.Windows.Forms.DockStyle.Top;
            lblTitle.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Bold);
            lblTitle.Name = "lblTitle";
            lblTitle.Size = new System.Drawing.Size(760, 32);
            lblTitle.TabIndex = 0;
            lblTitle.Text = "ارسال پیامک";
            lblTitle.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // FrmSendSMS
            // 
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            CancelButton = btnCancel;
            ClientSize = new System.Drawing.Size(760, 560);
            Controls.Add(grbReciver);
            Controls.Add(groupBox1);
            Controls.Add(groupBox2);
            Controls.Add(panel2);
            Controls.Add(lblTitle);
            Controls.Add(panel1);
            Name = "FrmSendSMS";
            RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            Text = "ارسال پیامک";
            Load += new System.EventHandler(FrmSendSMS_Load);
            panel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)btnOk).EndInit();
            ((System.ComponentModel.ISupportInitialize)btnCancel).EndInit();
            grbReciver.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)grdPersons).EndInit();
            ((System.ComponentModel.ISupportInitialize)dsTempBindingSource).EndInit();
            ((System.ComponentModel.ISupportInitialize)dsTemp).EndInit();
            groupBox1.ResumeLayout(false);
            groupBox1.PerformLayout();
            groupBox2.ResumeLayout(false);
            groupBox2.PerformLayout();
            panel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)txtLineNumber).EndInit();
            ((System.ComponentModel.ISupportInitialize)btnSendSample).EndInit();
            ((System.ComponentModel.ISupportInitialize)lblTitle).EndInit();
            ResumeLayout(false);
        }

        private System.Windows.Forms.Panel panel1;
        private Telerik.WinControls.UI.RadButton btnOk;
        private Telerik.WinControls.UI.RadButton btnCancel;
        private System.Windows.Forms.GroupBox grbReciver;
        private AccWin.AccTools.azDataGridViw grdPersons;
        private System.Windows.Forms.DataGridViewCheckBoxColumn sendDataGridViewCheckBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn nameDataGridViewTextBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn mobileDataGridViewTextBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn value1DataGridViewTextBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn value2DataGridViewTextBoxColumn;
        private System.Windows.Forms.BindingSource dsTempBindingSource;
        public FenletorLib.dsTemp dsTemp;
        private System.Windows.Forms.DataGridViewCheckBoxColumn SelectedDataGridViewCheckBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn TypeDataGridViewTextBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn CommittteeCodeDataGridViewTextBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn dgcCode2;
        private System.Windows.Forms.DataGridViewTextBoxColumn CodeDataGridViewTextBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn TitleDataGridViewTextBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn RemDebitDataGridViewTextBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn RemCreditDataGridViewTextBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn DebitDataGridViewTextBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn CreditDataGridViewTextBoxColumn;
        private System.Windows.Forms.DataGridViewCheckBoxColumn dataGridViewCheckBoxColumn1;
        private System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn1;
        private System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn2;
        private System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn3;
        private System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn4;
        private System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn5;
        private System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn6;
        private System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn7;
        private System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn8;
        private System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn9;
        private System.Windows.Forms.GroupBox groupBox1;
        private System.Windows.Forms.TextBox txtTemplate;
        private System.Windows.Forms.GroupBox groupBox2;
        private System.Windows.Forms.TextBox txtSample;
        private System.Windows.Forms.Label lblSampleCount;
        private System.Windows.Forms.Label lblTempleteCount;
        private System.Windows.Forms.Label lblCount;
        private System.Windows.Forms.Label lblMsg;
        private System.Windows.Forms.Panel panel2;
        private azNumericUpDown txtLineNumber;
        private Telerik.WinControls.UI.RadButton btnSendSample;
        private System.Windows.Forms.Label lblRemSMS;
        private Telerik.WinControls.UI.RadLabel lblTitle;
    }
}
