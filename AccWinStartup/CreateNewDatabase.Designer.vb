<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CreateNewDatabase
    Inherits AccWin.AccTools.BaseFormRad

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateNewDatabase))
        Me.pnlKeys = New Telerik.WinControls.UI.RadPanel()
        Me.btnOk = New Telerik.WinControls.UI.RadButton()
        Me.Label1 = New Telerik.WinControls.UI.RadLabel()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.Label4 = New Telerik.WinControls.UI.RadLabel()
        Me.Label5 = New Telerik.WinControls.UI.RadLabel()
        Me.txtCoName = New Telerik.WinControls.UI.RadTextBox()
        Me.numYear = New FenletorLib.azNumericUpDown()
        Me.txtDBName = New Telerik.WinControls.UI.RadTextBox()
        Me.txtDataLoc = New Telerik.WinControls.UI.RadTextBox()
        Me.btnBrowesDir = New Telerik.WinControls.UI.RadButton()
        Me.Label2 = New Telerik.WinControls.UI.RadLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        CType(Me.pnlKeys, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKeys.SuspendLayout()
        CType(Me.btnOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCoName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDBName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataLoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBrowesDir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlKeys
        '
        Me.pnlKeys.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pnlKeys.Controls.Add(Me.btnOk)
        Me.pnlKeys.Controls.Add(Me.Label1)
        Me.pnlKeys.Controls.Add(Me.btnCancel)
        Me.pnlKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKeys.Location = New System.Drawing.Point(0, 180)
        Me.pnlKeys.Margin = New System.Windows.Forms.Padding(13, 18, 13, 18)
        Me.pnlKeys.Name = "pnlKeys"
        Me.pnlKeys.Padding = New System.Windows.Forms.Padding(50, 5, 50, 5)
        Me.pnlKeys.Size = New System.Drawing.Size(770, 44)
        Me.pnlKeys.TabIndex = 2
        '
        'btnOk
        '
        Me.btnOk.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnOk.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnOk.Image = My.Resources.Resources.OkOver
        Me.btnOk.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOk.Location = New System.Drawing.Point(610, 5)
        Me.btnOk.Margin = New System.Windows.Forms.Padding(13, 18, 13, 18)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(110, 34)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "&تاييد (ايجاد)"
        Me.btnOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(381, 16)
        Me.Label1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(2, 2)
        Me.Label1.TabIndex = 1
        Me.Label1.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCancel.Image = My.Resources.Resources.CancelOver
        Me.btnCancel.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(50, 5)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(13, 18, 13, 18)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(110, 34)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "ا&نصراف"
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label4
        '
        Me.Label4.AutoSize = False
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("B Koodak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.Location = New System.Drawing.Point(623, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 40)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "محل ايجاد فايل اطلاعات:"
        Me.Label4.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.TextWrap = False
        '
        'Label5
        '
        Me.Label5.AutoSize = False
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("B Koodak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.Location = New System.Drawing.Point(623, 89)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 37)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "نام انگليسی:"
        Me.Label5.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.TextWrap = False
        '
        'txtCoName
        '
        Me.txtCoName.AutoSize = False
        Me.txtCoName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCoName.Font = New System.Drawing.Font("B Koodak", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtCoName.Location = New System.Drawing.Point(103, 3)
        Me.txtCoName.MaxLength = 100
        Me.txtCoName.Name = "txtCoName"
        Me.txtCoName.Size = New System.Drawing.Size(514, 37)
        Me.txtCoName.TabIndex = 7
        '
        'numYear
        '
        Me.numYear.Font = New System.Drawing.Font("B Koodak", 12.0!, System.Drawing.FontStyle.Bold)
        Me.numYear.Location = New System.Drawing.Point(543, 46)
        Me.numYear.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.numYear.Minimum = New Decimal(New Integer() {1300, 0, 0, 0})
        Me.numYear.Name = "numYear"
        Me.numYear.Size = New System.Drawing.Size(74, 35)
        Me.numYear.TabIndex = 8
        Me.numYear.Value = New Decimal(New Integer() {1380, 0, 0, 0})
        '
        'txtDBName
        '
        Me.txtDBName.AutoSize = False
        Me.txtDBName.Font = New System.Drawing.Font("B Koodak", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtDBName.Location = New System.Drawing.Point(381, 89)
        Me.txtDBName.MaxLength = 50
        Me.txtDBName.Name = "txtDBName"
        Me.txtDBName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDBName.Size = New System.Drawing.Size(236, 37)
        Me.txtDBName.TabIndex = 9
        Me.txtDBName.Text = "Accounting"
        '
        'txtDataLoc
        '
        Me.txtDataLoc.AutoSize = False
        Me.txtDataLoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDataLoc.Font = New System.Drawing.Font("B Koodak", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtDataLoc.Location = New System.Drawing.Point(103, 132)
        Me.txtDataLoc.MaxLength = 1000
        Me.txtDataLoc.Name = "txtDataLoc"
        Me.txtDataLoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDataLoc.Size = New System.Drawing.Size(514, 40)
        Me.txtDataLoc.TabIndex = 10
        '
        'btnBrowesDir
        '
        Me.btnBrowesDir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBrowesDir.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnBrowesDir.Location = New System.Drawing.Point(3, 132)
        Me.btnBrowesDir.Name = "btnBrowesDir"
        Me.btnBrowesDir.Size = New System.Drawing.Size(94, 40)
        Me.btnBrowesDir.TabIndex = 19
        Me.btnBrowesDir.Text = "انت&خاب..."
        '
        'Label2
        '
        Me.Label2.AutoSize = False
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("B Koodak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(623, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 37)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "نام شركت/ واحد:"
        Me.Label2.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.TextWrap = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.RadLabel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnBrowesDir, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCoName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDataLoc, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDBName, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.numYear, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("B Koodak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 5)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(770, 175)
        Me.TableLayoutPanel1.TabIndex = 20
        '
        'RadLabel1
        '
        Me.RadLabel1.AutoSize = False
        Me.RadLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadLabel1.Font = New System.Drawing.Font("B Koodak", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RadLabel1.Location = New System.Drawing.Point(623, 46)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(144, 37)
        Me.RadLabel1.TabIndex = 8
        Me.RadLabel1.Text = "سال مالی:"
        Me.RadLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.RadLabel1.TextWrap = False
        '
        'CreateNewDatabase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(770, 224)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.pnlKeys)
        Me.Font = New System.Drawing.Font("B Koodak", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(7)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CreateNewDatabase"
        Me.RootElement.ApplyShapeToControl = True
        Me.Text = "ايجاد شركت/واحد جديد حسابداری"
        CType(Me.pnlKeys, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKeys.ResumeLayout(False)
        Me.pnlKeys.PerformLayout()
        CType(Me.btnOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCoName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDBName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataLoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBrowesDir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlKeys As Telerik.WinControls.UI.RadPanel
    Friend WithEvents btnOk As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Label5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCoName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents numYear As FenletorLib.azNumericUpDown
    Friend WithEvents txtDBName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtDataLoc As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnBrowesDir As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
End Class
