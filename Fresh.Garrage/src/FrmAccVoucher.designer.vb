<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAccVoucher
    Inherits Fresh.Windows.Controls.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.PnlVoucher = New System.Windows.Forms.TabPage
        Me.LblSource = New Fresh.Windows.Controls.FreshLabel(Me.components)
        Me.TxtCrTot = New Fresh.Windows.Controls.ModiText
        Me.TxtDrTot = New Fresh.Windows.Controls.ModiText
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxtNarration = New Fresh.Windows.Controls.ModiText
        Me.BtnRemove = New System.Windows.Forms.Button
        Me.btnInsert = New System.Windows.Forms.Button
        Me.BtnBrowse = New System.Windows.Forms.Button
        Me.BtnPrint = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnDelete = New System.Windows.Forms.Button
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.DtpVoucherDate = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.CmbVoucherType = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtVoucherNo = New Fresh.Windows.Controls.ModiText
        Me.DgVoucher = New System.Windows.Forms.DataGridView
        Me.colCrDr = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colLedger = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colDrAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCrAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colBalance = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PnlDayBook = New System.Windows.Forms.TabPage
        Me.DgSearch = New System.Windows.Forms.DataGridView
        Me.srclVoucherNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.srcVoucherType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.srcNarration = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.srcAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LblMode = New System.Windows.Forms.Label
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.PnlVoucher.SuspendLayout()
        CType(Me.DgVoucher, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDayBook.SuspendLayout()
        CType(Me.DgSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.PnlVoucher)
        Me.TabControl1.Controls.Add(Me.PnlDayBook)
        Me.TabControl1.Location = New System.Drawing.Point(3, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(645, 518)
        Me.TabControl1.TabIndex = 0
        '
        'PnlVoucher
        '
        Me.PnlVoucher.Controls.Add(Me.LblSource)
        Me.PnlVoucher.Controls.Add(Me.TxtCrTot)
        Me.PnlVoucher.Controls.Add(Me.TxtDrTot)
        Me.PnlVoucher.Controls.Add(Me.Label4)
        Me.PnlVoucher.Controls.Add(Me.Label8)
        Me.PnlVoucher.Controls.Add(Me.TxtNarration)
        Me.PnlVoucher.Controls.Add(Me.BtnRemove)
        Me.PnlVoucher.Controls.Add(Me.btnInsert)
        Me.PnlVoucher.Controls.Add(Me.BtnBrowse)
        Me.PnlVoucher.Controls.Add(Me.BtnPrint)
        Me.PnlVoucher.Controls.Add(Me.BtnExit)
        Me.PnlVoucher.Controls.Add(Me.BtnDelete)
        Me.PnlVoucher.Controls.Add(Me.BtnNew)
        Me.PnlVoucher.Controls.Add(Me.BtnSave)
        Me.PnlVoucher.Controls.Add(Me.DtpVoucherDate)
        Me.PnlVoucher.Controls.Add(Me.CmbVoucherType)
        Me.PnlVoucher.Controls.Add(Me.Label2)
        Me.PnlVoucher.Controls.Add(Me.Label1)
        Me.PnlVoucher.Controls.Add(Me.Label3)
        Me.PnlVoucher.Controls.Add(Me.TxtVoucherNo)
        Me.PnlVoucher.Controls.Add(Me.DgVoucher)
        Me.PnlVoucher.Location = New System.Drawing.Point(4, 25)
        Me.PnlVoucher.Name = "PnlVoucher"
        Me.PnlVoucher.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlVoucher.Size = New System.Drawing.Size(637, 489)
        Me.PnlVoucher.TabIndex = 0
        Me.PnlVoucher.Text = "Voucher Entry"
        Me.PnlVoucher.UseVisualStyleBackColor = True
        '
        'LblSource
        '
        Me.LblSource.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSource.AutoSize = True
        Me.LblSource.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LblSource.ClearOnFormMode = True
        Me.LblSource.DataField = "SourceType"
        Me.LblSource.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSource.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LblSource.Location = New System.Drawing.Point(502, 42)
        Me.LblSource.Name = "LblSource"
        Me.LblSource.Size = New System.Drawing.Size(0, 16)
        Me.LblSource.TabIndex = 48
        Me.LblSource.Tag = " "
        '
        'TxtCrTot
        '
        Me.TxtCrTot.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCrTot.ButtonRequered = False
        Me.TxtCrTot.ClearOnFormMode = True
        Me.TxtCrTot.DataField = "TotalAmount"
        Me.TxtCrTot.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtCrTot.DisableOnFormMode = True
        Me.TxtCrTot.EnterKeyBehaviour = False
        Me.TxtCrTot.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCrTot.IsCompulsory = True
        Me.TxtCrTot.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtCrTot.Location = New System.Drawing.Point(390, 384)
        Me.TxtCrTot.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtCrTot.MaxLength = 0
        Me.TxtCrTot.MultiLine = False
        Me.TxtCrTot.Name = "TxtCrTot"
        Me.TxtCrTot.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtCrTot.Precesion = 2
        Me.TxtCrTot.Size = New System.Drawing.Size(100, 24)
        Me.TxtCrTot.SpaceAllowed = False
        Me.TxtCrTot.TabIndex = 47
        Me.TxtCrTot.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtCrTot.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtCrTot.TextReadOnly = True
        Me.TxtCrTot.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCrTot.ValueField = ""
        Me.TxtCrTot.ValueText = Nothing
        '
        'TxtDrTot
        '
        Me.TxtDrTot.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDrTot.ButtonRequered = False
        Me.TxtDrTot.ClearOnFormMode = True
        Me.TxtDrTot.DataField = "TotalAmount"
        Me.TxtDrTot.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtDrTot.DisableOnFormMode = True
        Me.TxtDrTot.EnterKeyBehaviour = False
        Me.TxtDrTot.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDrTot.IsCompulsory = True
        Me.TxtDrTot.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtDrTot.Location = New System.Drawing.Point(286, 384)
        Me.TxtDrTot.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtDrTot.MaxLength = 0
        Me.TxtDrTot.MultiLine = False
        Me.TxtDrTot.Name = "TxtDrTot"
        Me.TxtDrTot.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtDrTot.Precesion = 2
        Me.TxtDrTot.Size = New System.Drawing.Size(103, 24)
        Me.TxtDrTot.SpaceAllowed = False
        Me.TxtDrTot.TabIndex = 46
        Me.TxtDrTot.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtDrTot.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtDrTot.TextReadOnly = True
        Me.TxtDrTot.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDrTot.ValueField = ""
        Me.TxtDrTot.ValueText = Nothing
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label4.Location = New System.Drawing.Point(244, 386)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 16)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "Total"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(30, 423)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 16)
        Me.Label8.TabIndex = 45
        Me.Label8.Text = "Narration"
        '
        'TxtNarration
        '
        Me.TxtNarration.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNarration.ButtonRequered = False
        Me.TxtNarration.ClearOnFormMode = True
        Me.TxtNarration.DataField = "Narration"
        Me.TxtNarration.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtNarration.DisableOnFormMode = True
        Me.TxtNarration.EnterKeyBehaviour = False
        Me.TxtNarration.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNarration.IsCompulsory = False
        Me.TxtNarration.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtNarration.Location = New System.Drawing.Point(97, 419)
        Me.TxtNarration.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtNarration.MaxLength = 0
        Me.TxtNarration.MultiLine = False
        Me.TxtNarration.Name = "TxtNarration"
        Me.TxtNarration.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtNarration.Precesion = 0
        Me.TxtNarration.Size = New System.Drawing.Size(515, 23)
        Me.TxtNarration.SpaceAllowed = True
        Me.TxtNarration.TabIndex = 5
        Me.TxtNarration.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtNarration.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtNarration.TextReadOnly = False
        Me.TxtNarration.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNarration.ValueField = ""
        Me.TxtNarration.ValueText = Nothing
        '
        'BtnRemove
        '
        Me.BtnRemove.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRemove.Location = New System.Drawing.Point(86, 384)
        Me.BtnRemove.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnRemove.Name = "BtnRemove"
        Me.BtnRemove.Size = New System.Drawing.Size(71, 21)
        Me.BtnRemove.TabIndex = 43
        Me.BtnRemove.Text = "- &Remove"
        Me.BtnRemove.UseVisualStyleBackColor = True
        '
        'btnInsert
        '
        Me.btnInsert.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsert.Location = New System.Drawing.Point(11, 384)
        Me.btnInsert.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(71, 21)
        Me.btnInsert.TabIndex = 42
        Me.btnInsert.Text = "+ &Insert"
        Me.btnInsert.UseVisualStyleBackColor = True
        '
        'BtnBrowse
        '
        Me.BtnBrowse.Location = New System.Drawing.Point(302, 453)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(68, 27)
        Me.BtnBrowse.TabIndex = 8
        Me.BtnBrowse.Text = "&Browse"
        Me.BtnBrowse.UseVisualStyleBackColor = True
        '
        'BtnPrint
        '
        Me.BtnPrint.Location = New System.Drawing.Point(544, 384)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(68, 24)
        Me.BtnPrint.TabIndex = 11
        Me.BtnPrint.Text = "Print"
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(466, 453)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(68, 27)
        Me.BtnExit.TabIndex = 10
        Me.BtnExit.Text = "E&xit"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        Me.BtnDelete.Enabled = False
        Me.BtnDelete.Location = New System.Drawing.Point(384, 453)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(68, 27)
        Me.BtnDelete.TabIndex = 9
        Me.BtnDelete.TabStop = False
        Me.BtnDelete.Text = "&Delete"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(220, 453)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(68, 27)
        Me.BtnNew.TabIndex = 7
        Me.BtnNew.Text = "&New"
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(138, 452)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(68, 27)
        Me.BtnSave.TabIndex = 6
        Me.BtnSave.Text = "&Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'DtpVoucherDate
        '
        Me.DtpVoucherDate.ClearOnFormMode = False
        Me.DtpVoucherDate.CustomFormat = "dd-MM-yyy"
        Me.DtpVoucherDate.DataField = "VoucherDate"
        Me.DtpVoucherDate.DisableOnFormMode = True
        Me.DtpVoucherDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpVoucherDate.IsCompulsory = True
        Me.DtpVoucherDate.Location = New System.Drawing.Point(501, 8)
        Me.DtpVoucherDate.Name = "DtpVoucherDate"
        Me.DtpVoucherDate.Size = New System.Drawing.Size(115, 23)
        Me.DtpVoucherDate.TabIndex = 2
        Me.DtpVoucherDate.Value = New Date(2010, 12, 31, 11, 0, 0, 0)
        '
        'CmbVoucherType
        '
        Me.CmbVoucherType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbVoucherType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbVoucherType.BackColor = System.Drawing.SystemColors.Window
        Me.CmbVoucherType.ClearOnFormMode = True
        Me.CmbVoucherType.DataField = "VoucherType"
        Me.CmbVoucherType.DisableOnFormMode = True
        Me.CmbVoucherType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbVoucherType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbVoucherType.IsCompulsory = True
        Me.CmbVoucherType.Items.AddRange(New Object() {"Receipt", "Payment", "Journal", "Contra/Bank"})
        Me.CmbVoucherType.Location = New System.Drawing.Point(123, 8)
        Me.CmbVoucherType.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.CmbVoucherType.Name = "CmbVoucherType"
        Me.CmbVoucherType.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboText
        Me.CmbVoucherType.Size = New System.Drawing.Size(149, 24)
        Me.CmbVoucherType.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(386, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 16)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "* Voucher Date"
        Me.Label2.UseMnemonic = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 16)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "* Voucher Type"
        Me.Label1.UseMnemonic = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 16)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "* Voucher No."
        Me.Label3.UseMnemonic = False
        '
        'TxtVoucherNo
        '
        Me.TxtVoucherNo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtVoucherNo.ButtonRequered = False
        Me.TxtVoucherNo.ClearOnFormMode = True
        Me.TxtVoucherNo.DataField = "VoucherNo"
        Me.TxtVoucherNo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtVoucherNo.DisableOnFormMode = True
        Me.TxtVoucherNo.EnterKeyBehaviour = False
        Me.TxtVoucherNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVoucherNo.IsCompulsory = True
        Me.TxtVoucherNo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtVoucherNo.Location = New System.Drawing.Point(123, 42)
        Me.TxtVoucherNo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtVoucherNo.MaxLength = 0
        Me.TxtVoucherNo.MultiLine = False
        Me.TxtVoucherNo.Name = "TxtVoucherNo"
        Me.TxtVoucherNo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtVoucherNo.Precesion = 2
        Me.TxtVoucherNo.Size = New System.Drawing.Size(152, 24)
        Me.TxtVoucherNo.SpaceAllowed = True
        Me.TxtVoucherNo.TabIndex = 3
        Me.TxtVoucherNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtVoucherNo.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtVoucherNo.TextReadOnly = True
        Me.TxtVoucherNo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVoucherNo.ValueField = "VoucherID"
        Me.TxtVoucherNo.ValueText = Nothing
        '
        'DgVoucher
        '
        Me.DgVoucher.AllowUserToAddRows = False
        Me.DgVoucher.AllowUserToDeleteRows = False
        Me.DgVoucher.AllowUserToResizeRows = False
        Me.DgVoucher.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgVoucher.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCrDr, Me.colLedger, Me.colDrAmount, Me.colCrAmount, Me.colBalance})
        Me.DgVoucher.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DgVoucher.Location = New System.Drawing.Point(8, 74)
        Me.DgVoucher.Name = "DgVoucher"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgVoucher.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DgVoucher.RowHeadersVisible = False
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DgVoucher.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DgVoucher.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgVoucher.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgVoucher.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DgVoucher.Size = New System.Drawing.Size(608, 306)
        Me.DgVoucher.TabIndex = 4
        Me.DgVoucher.TabStop = False
        '
        'colCrDr
        '
        Me.colCrDr.DataPropertyName = "CrDr"
        Me.colCrDr.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colCrDr.HeaderText = "Cr/Dr"
        Me.colCrDr.Items.AddRange(New Object() {"Dr", "Cr"})
        Me.colCrDr.Name = "colCrDr"
        Me.colCrDr.Width = 80
        '
        'colLedger
        '
        Me.colLedger.DataPropertyName = "LedgerID"
        Me.colLedger.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colLedger.HeaderText = "Account"
        Me.colLedger.Name = "colLedger"
        Me.colLedger.ToolTipText = "Select Ledger"
        Me.colLedger.Width = 200
        '
        'colDrAmount
        '
        Me.colDrAmount.DataPropertyName = "DrAmount"
        Me.colDrAmount.HeaderText = "Debit"
        Me.colDrAmount.Name = "colDrAmount"
        Me.colDrAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colCrAmount
        '
        Me.colCrAmount.DataPropertyName = "CrAmount"
        Me.colCrAmount.HeaderText = "Credit"
        Me.colCrAmount.Name = "colCrAmount"
        Me.colCrAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colBalance
        '
        Me.colBalance.DataPropertyName = "AvbBal"
        Me.colBalance.HeaderText = "Curr.Bal"
        Me.colBalance.Name = "colBalance"
        Me.colBalance.ReadOnly = True
        Me.colBalance.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colBalance.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colBalance.ToolTipText = "Current Balance of selected Ledger"
        '
        'PnlDayBook
        '
        Me.PnlDayBook.Controls.Add(Me.DgSearch)
        Me.PnlDayBook.Location = New System.Drawing.Point(4, 25)
        Me.PnlDayBook.Name = "PnlDayBook"
        Me.PnlDayBook.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlDayBook.Size = New System.Drawing.Size(637, 489)
        Me.PnlDayBook.TabIndex = 1
        Me.PnlDayBook.Text = "Day Book"
        Me.PnlDayBook.UseVisualStyleBackColor = True
        '
        'DgSearch
        '
        Me.DgSearch.AllowUserToAddRows = False
        Me.DgSearch.AllowUserToDeleteRows = False
        Me.DgSearch.AllowUserToResizeRows = False
        Me.DgSearch.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgSearch.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.srclVoucherNo, Me.srcVoucherType, Me.srcNarration, Me.srcAmount})
        Me.DgSearch.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgSearch.Location = New System.Drawing.Point(37, 39)
        Me.DgSearch.Name = "DgSearch"
        Me.DgSearch.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgSearch.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DgSearch.RowHeadersVisible = False
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.ButtonHighlight
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DgSearch.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DgSearch.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgSearch.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgSearch.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DgSearch.Size = New System.Drawing.Size(566, 423)
        Me.DgSearch.TabIndex = 5
        Me.DgSearch.TabStop = False
        '
        'srclVoucherNo
        '
        Me.srclVoucherNo.HeaderText = "Voucher No"
        Me.srclVoucherNo.Name = "srclVoucherNo"
        Me.srclVoucherNo.ReadOnly = True
        '
        'srcVoucherType
        '
        Me.srcVoucherType.HeaderText = "Voucher Type"
        Me.srcVoucherType.Name = "srcVoucherType"
        Me.srcVoucherType.ReadOnly = True
        Me.srcVoucherType.Width = 80
        '
        'srcNarration
        '
        Me.srcNarration.HeaderText = "Narration"
        Me.srcNarration.Name = "srcNarration"
        Me.srcNarration.ReadOnly = True
        Me.srcNarration.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.srcNarration.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.srcNarration.Width = 250
        '
        'srcAmount
        '
        Me.srcAmount.HeaderText = "Amount"
        Me.srcAmount.Name = "srcAmount"
        Me.srcAmount.ReadOnly = True
        Me.srcAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'LblMode
        '
        Me.LblMode.AutoSize = True
        Me.LblMode.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblMode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMode.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LblMode.Location = New System.Drawing.Point(608, 5)
        Me.LblMode.Name = "LblMode"
        Me.LblMode.Size = New System.Drawing.Size(36, 16)
        Me.LblMode.TabIndex = 28
        Me.LblMode.Text = "ADD"
        '
        'FrmAccVoucher
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 527)
        Me.Controls.Add(Me.LblMode)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "FrmAccVoucher"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Voucher Entry"
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.PnlVoucher.ResumeLayout(False)
        Me.PnlVoucher.PerformLayout()
        CType(Me.DgVoucher, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDayBook.ResumeLayout(False)
        CType(Me.DgSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents PnlVoucher As System.Windows.Forms.TabPage
    Friend WithEvents DtpVoucherDate As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents CmbVoucherType As Fresh.Windows.Controls.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtVoucherNo As Fresh.Windows.Controls.ModiText
    Friend WithEvents DgVoucher As System.Windows.Forms.DataGridView
    Friend WithEvents PnlDayBook As System.Windows.Forms.TabPage
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnRemove As System.Windows.Forms.Button
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents TxtNarration As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DgSearch As System.Windows.Forms.DataGridView
    Friend WithEvents srclVoucherNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents srcVoucherType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents srcNarration As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents srcAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents TxtCrTot As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtDrTot As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents colCrDr As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colLedger As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colDrAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCrAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LblMode As System.Windows.Forms.Label
    Friend WithEvents LblSource As Fresh.Windows.Controls.FreshLabel
End Class
