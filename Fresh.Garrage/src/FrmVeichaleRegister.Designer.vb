<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVeichaleRegister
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
        Me.components = New System.ComponentModel.Container()
        Me.TabPartMaster = New System.Windows.Forms.TabControl()
        Me.TabEntry = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DtpInsuranceTo = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.DtpInsuranceFrom = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtCoAddress = New Fresh.Windows.Controls.ModiText()
        Me.TxtInsuranceCo = New Fresh.Windows.Controls.ModiText()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtInsuranceNo = New Fresh.Windows.Controls.ModiText()
        Me.Pnl2 = New System.Windows.Forms.Panel()
        Me.dtpPucVailedTo = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.TxtFitnessCertNo = New Fresh.Windows.Controls.ModiText()
        Me.DtpPucVailedFrom = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.DtpTaxUpto = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.DtpFitnessVdate = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BtnBrowse = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblMode = New System.Windows.Forms.Label()
        Me.Pnl1 = New System.Windows.Forms.Panel()
        Me.CmbLedger = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.DtpPudchaseDate = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.DtpMfgDate = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.DtpRegistationDate = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.CmbClass = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.CmbFuleUse = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.CmbModel = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.TxChassisNo = New Fresh.Windows.Controls.ModiText()
        Me.TxtRemark = New Fresh.Windows.Controls.ModiText()
        Me.TxtAddress = New Fresh.Windows.Controls.ModiText()
        Me.TxtRegNo = New Fresh.Windows.Controls.ModiText()
        Me.TxtEngineNo = New Fresh.Windows.Controls.ModiText()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TabSearch = New System.Windows.Forms.TabPage()
        Me.CmbSearch = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.TxtSearch = New Fresh.Windows.Controls.ModiText()
        Me.DgPartList = New System.Windows.Forms.DataGridView()
        Me.colRegNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colModelName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLedgerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.City = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Phone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mobile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPartMaster.SuspendLayout()
        Me.TabEntry.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Pnl2.SuspendLayout()
        Me.Pnl1.SuspendLayout()
        Me.TabSearch.SuspendLayout()
        CType(Me.DgPartList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HelpProvider
        '
        Me.HelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio 9.0\Common7\IDE\Help\GaragePlus.chm"
        '
        'TabPartMaster
        '
        Me.TabPartMaster.Controls.Add(Me.TabEntry)
        Me.TabPartMaster.Controls.Add(Me.TabSearch)
        Me.TabPartMaster.Location = New System.Drawing.Point(-1, 3)
        Me.TabPartMaster.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPartMaster.Name = "TabPartMaster"
        Me.TabPartMaster.SelectedIndex = 0
        Me.TabPartMaster.Size = New System.Drawing.Size(1012, 602)
        Me.TabPartMaster.TabIndex = 14
        '
        'TabEntry
        '
        Me.TabEntry.Controls.Add(Me.Label1)
        Me.TabEntry.Controls.Add(Me.GroupBox1)
        Me.TabEntry.Controls.Add(Me.Pnl2)
        Me.TabEntry.Controls.Add(Me.Label7)
        Me.TabEntry.Controls.Add(Me.BtnBrowse)
        Me.TabEntry.Controls.Add(Me.BtnExit)
        Me.TabEntry.Controls.Add(Me.BtnDelete)
        Me.TabEntry.Controls.Add(Me.BtnNew)
        Me.TabEntry.Controls.Add(Me.BtnSave)
        Me.TabEntry.Controls.Add(Me.Label12)
        Me.TabEntry.Controls.Add(Me.Label5)
        Me.TabEntry.Controls.Add(Me.Label13)
        Me.TabEntry.Controls.Add(Me.Label10)
        Me.TabEntry.Controls.Add(Me.Label9)
        Me.TabEntry.Controls.Add(Me.Label17)
        Me.TabEntry.Controls.Add(Me.Label18)
        Me.TabEntry.Controls.Add(Me.Label20)
        Me.TabEntry.Controls.Add(Me.Label6)
        Me.TabEntry.Controls.Add(Me.Label8)
        Me.TabEntry.Controls.Add(Me.Label16)
        Me.TabEntry.Controls.Add(Me.Label2)
        Me.TabEntry.Controls.Add(Me.LblMode)
        Me.TabEntry.Controls.Add(Me.Pnl1)
        Me.TabEntry.Controls.Add(Me.Label14)
        Me.TabEntry.Controls.Add(Me.Label15)
        Me.TabEntry.Location = New System.Drawing.Point(4, 25)
        Me.TabEntry.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabEntry.Name = "TabEntry"
        Me.TabEntry.Padding = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabEntry.Size = New System.Drawing.Size(1004, 573)
        Me.TabEntry.TabIndex = 0
        Me.TabEntry.Text = "Vehicle Registration         "
        Me.TabEntry.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 150)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "* Vehicle No"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.DtpInsuranceTo)
        Me.GroupBox1.Controls.Add(Me.DtpInsuranceFrom)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.TxtCoAddress)
        Me.GroupBox1.Controls.Add(Me.TxtInsuranceCo)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.TxtInsuranceNo)
        Me.GroupBox1.Location = New System.Drawing.Point(497, 154)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(498, 158)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Insurance Details"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(292, 123)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(23, 16)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "To"
        '
        'DtpInsuranceTo
        '
        Me.DtpInsuranceTo.ClearOnFormMode = True
        Me.DtpInsuranceTo.CustomFormat = "dd-MM-yyy"
        Me.DtpInsuranceTo.DataField = "InsuranceTo"
        Me.DtpInsuranceTo.DisableOnFormMode = True
        Me.DtpInsuranceTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpInsuranceTo.IsCompulsory = False
        Me.DtpInsuranceTo.Location = New System.Drawing.Point(315, 120)
        Me.DtpInsuranceTo.Name = "DtpInsuranceTo"
        Me.DtpInsuranceTo.ShowCheckBox = True
        Me.DtpInsuranceTo.Size = New System.Drawing.Size(168, 23)
        Me.DtpInsuranceTo.TabIndex = 18
        '
        'DtpInsuranceFrom
        '
        Me.DtpInsuranceFrom.ClearOnFormMode = True
        Me.DtpInsuranceFrom.CustomFormat = "dd-MM-yyy"
        Me.DtpInsuranceFrom.DataField = "InsuranceFrom"
        Me.DtpInsuranceFrom.DisableOnFormMode = True
        Me.DtpInsuranceFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpInsuranceFrom.IsCompulsory = False
        Me.DtpInsuranceFrom.Location = New System.Drawing.Point(123, 120)
        Me.DtpInsuranceFrom.Name = "DtpInsuranceFrom"
        Me.DtpInsuranceFrom.ShowCheckBox = True
        Me.DtpInsuranceFrom.Size = New System.Drawing.Size(168, 23)
        Me.DtpInsuranceFrom.TabIndex = 19
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(10, 126)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 16)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = "Period"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(10, 88)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(54, 16)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "Address"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(10, 53)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(87, 16)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "Insurance Co."
        '
        'TxtCoAddress
        '
        Me.TxtCoAddress.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCoAddress.ButtonRequered = False
        Me.TxtCoAddress.ClearOnFormMode = True
        Me.TxtCoAddress.DataField = "CoAddress"
        Me.TxtCoAddress.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtCoAddress.DisableOnFormMode = True
        Me.TxtCoAddress.EnterKeyBehaviour = False
        Me.TxtCoAddress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCoAddress.IsCompulsory = False
        Me.TxtCoAddress.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtCoAddress.Location = New System.Drawing.Point(123, 88)
        Me.TxtCoAddress.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtCoAddress.MaxLength = 0
        Me.TxtCoAddress.MultiLine = False
        Me.TxtCoAddress.Name = "TxtCoAddress"
        Me.TxtCoAddress.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtCoAddress.Precesion = 2
        Me.TxtCoAddress.Size = New System.Drawing.Size(360, 24)
        Me.TxtCoAddress.SpaceAllowed = True
        Me.TxtCoAddress.TabIndex = 18
        Me.TxtCoAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtCoAddress.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtCoAddress.TextReadOnly = False
        Me.TxtCoAddress.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCoAddress.ValueField = ""
        Me.TxtCoAddress.ValueText = Nothing
        '
        'TxtInsuranceCo
        '
        Me.TxtInsuranceCo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInsuranceCo.ButtonRequered = False
        Me.TxtInsuranceCo.ClearOnFormMode = True
        Me.TxtInsuranceCo.DataField = "InsuranceCompany"
        Me.TxtInsuranceCo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtInsuranceCo.DisableOnFormMode = True
        Me.TxtInsuranceCo.EnterKeyBehaviour = False
        Me.TxtInsuranceCo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInsuranceCo.IsCompulsory = False
        Me.TxtInsuranceCo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtInsuranceCo.Location = New System.Drawing.Point(123, 54)
        Me.TxtInsuranceCo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtInsuranceCo.MaxLength = 0
        Me.TxtInsuranceCo.MultiLine = False
        Me.TxtInsuranceCo.Name = "TxtInsuranceCo"
        Me.TxtInsuranceCo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtInsuranceCo.Precesion = 2
        Me.TxtInsuranceCo.Size = New System.Drawing.Size(360, 24)
        Me.TxtInsuranceCo.SpaceAllowed = True
        Me.TxtInsuranceCo.TabIndex = 17
        Me.TxtInsuranceCo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtInsuranceCo.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtInsuranceCo.TextReadOnly = False
        Me.TxtInsuranceCo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInsuranceCo.ValueField = ""
        Me.TxtInsuranceCo.ValueText = Nothing
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 19)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(63, 16)
        Me.Label21.TabIndex = 17
        Me.Label21.Text = "Policy No."
        '
        'TxtInsuranceNo
        '
        Me.TxtInsuranceNo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInsuranceNo.ButtonRequered = False
        Me.TxtInsuranceNo.ClearOnFormMode = True
        Me.TxtInsuranceNo.DataField = "InsuranceNo"
        Me.TxtInsuranceNo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtInsuranceNo.DisableOnFormMode = True
        Me.TxtInsuranceNo.EnterKeyBehaviour = False
        Me.TxtInsuranceNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInsuranceNo.IsCompulsory = False
        Me.TxtInsuranceNo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtInsuranceNo.Location = New System.Drawing.Point(123, 19)
        Me.TxtInsuranceNo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtInsuranceNo.MaxLength = 0
        Me.TxtInsuranceNo.MultiLine = False
        Me.TxtInsuranceNo.Name = "TxtInsuranceNo"
        Me.TxtInsuranceNo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtInsuranceNo.Precesion = 2
        Me.TxtInsuranceNo.Size = New System.Drawing.Size(168, 24)
        Me.TxtInsuranceNo.SpaceAllowed = True
        Me.TxtInsuranceNo.TabIndex = 16
        Me.TxtInsuranceNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtInsuranceNo.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtInsuranceNo.TextReadOnly = False
        Me.TxtInsuranceNo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInsuranceNo.ValueField = ""
        Me.TxtInsuranceNo.ValueText = Nothing
        '
        'Pnl2
        '
        Me.Pnl2.Controls.Add(Me.dtpPucVailedTo)
        Me.Pnl2.Controls.Add(Me.TxtFitnessCertNo)
        Me.Pnl2.Controls.Add(Me.DtpPucVailedFrom)
        Me.Pnl2.Controls.Add(Me.DtpTaxUpto)
        Me.Pnl2.Controls.Add(Me.DtpFitnessVdate)
        Me.Pnl2.Controls.Add(Me.Label19)
        Me.Pnl2.Location = New System.Drawing.Point(603, 21)
        Me.Pnl2.Name = "Pnl2"
        Me.Pnl2.Size = New System.Drawing.Size(398, 127)
        Me.Pnl2.TabIndex = 35
        '
        'dtpPucVailedTo
        '
        Me.dtpPucVailedTo.Checked = False
        Me.dtpPucVailedTo.ClearOnFormMode = True
        Me.dtpPucVailedTo.CustomFormat = "dd-MM-yyy"
        Me.dtpPucVailedTo.DataField = "PucVailedTo"
        Me.dtpPucVailedTo.DisableOnFormMode = True
        Me.dtpPucVailedTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPucVailedTo.IsCompulsory = False
        Me.dtpPucVailedTo.Location = New System.Drawing.Point(213, 65)
        Me.dtpPucVailedTo.Name = "dtpPucVailedTo"
        Me.dtpPucVailedTo.ShowCheckBox = True
        Me.dtpPucVailedTo.Size = New System.Drawing.Size(168, 23)
        Me.dtpPucVailedTo.TabIndex = 16
        '
        'TxtFitnessCertNo
        '
        Me.TxtFitnessCertNo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtFitnessCertNo.ButtonRequered = False
        Me.TxtFitnessCertNo.ClearOnFormMode = True
        Me.TxtFitnessCertNo.DataField = "FitnessCertNo"
        Me.TxtFitnessCertNo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtFitnessCertNo.DisableOnFormMode = True
        Me.TxtFitnessCertNo.EnterKeyBehaviour = False
        Me.TxtFitnessCertNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFitnessCertNo.IsCompulsory = False
        Me.TxtFitnessCertNo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtFitnessCertNo.Location = New System.Drawing.Point(15, 33)
        Me.TxtFitnessCertNo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtFitnessCertNo.MaxLength = 0
        Me.TxtFitnessCertNo.MultiLine = False
        Me.TxtFitnessCertNo.Name = "TxtFitnessCertNo"
        Me.TxtFitnessCertNo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtFitnessCertNo.Precesion = 2
        Me.TxtFitnessCertNo.Size = New System.Drawing.Size(168, 24)
        Me.TxtFitnessCertNo.SpaceAllowed = True
        Me.TxtFitnessCertNo.TabIndex = 13
        Me.TxtFitnessCertNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtFitnessCertNo.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtFitnessCertNo.TextReadOnly = False
        Me.TxtFitnessCertNo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFitnessCertNo.ValueField = ""
        Me.TxtFitnessCertNo.ValueText = Nothing
        '
        'DtpPucVailedFrom
        '
        Me.DtpPucVailedFrom.Checked = False
        Me.DtpPucVailedFrom.ClearOnFormMode = True
        Me.DtpPucVailedFrom.CustomFormat = "dd-MM-yyy"
        Me.DtpPucVailedFrom.DataField = "PucVailedFrom"
        Me.DtpPucVailedFrom.DisableOnFormMode = True
        Me.DtpPucVailedFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpPucVailedFrom.IsCompulsory = False
        Me.DtpPucVailedFrom.Location = New System.Drawing.Point(15, 65)
        Me.DtpPucVailedFrom.Name = "DtpPucVailedFrom"
        Me.DtpPucVailedFrom.ShowCheckBox = True
        Me.DtpPucVailedFrom.Size = New System.Drawing.Size(168, 23)
        Me.DtpPucVailedFrom.TabIndex = 14
        '
        'DtpTaxUpto
        '
        Me.DtpTaxUpto.Checked = False
        Me.DtpTaxUpto.ClearOnFormMode = True
        Me.DtpTaxUpto.CustomFormat = "dd-MM-yyy"
        Me.DtpTaxUpto.DataField = "TaxUpto"
        Me.DtpTaxUpto.DisableOnFormMode = True
        Me.DtpTaxUpto.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpTaxUpto.IsCompulsory = False
        Me.DtpTaxUpto.Location = New System.Drawing.Point(15, 94)
        Me.DtpTaxUpto.Name = "DtpTaxUpto"
        Me.DtpTaxUpto.ShowCheckBox = True
        Me.DtpTaxUpto.Size = New System.Drawing.Size(168, 23)
        Me.DtpTaxUpto.TabIndex = 15
        '
        'DtpFitnessVdate
        '
        Me.DtpFitnessVdate.Checked = False
        Me.DtpFitnessVdate.ClearOnFormMode = True
        Me.DtpFitnessVdate.CustomFormat = "dd-MM-yyy"
        Me.DtpFitnessVdate.DataField = "FitnessVdate"
        Me.DtpFitnessVdate.DisableOnFormMode = True
        Me.DtpFitnessVdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpFitnessVdate.IsCompulsory = False
        Me.DtpFitnessVdate.Location = New System.Drawing.Point(15, 2)
        Me.DtpFitnessVdate.Name = "DtpFitnessVdate"
        Me.DtpFitnessVdate.ShowCheckBox = True
        Me.DtpFitnessVdate.Size = New System.Drawing.Size(168, 23)
        Me.DtpFitnessVdate.TabIndex = 12
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(184, 68)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 16)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "To"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(2, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "* Customer"
        '
        'BtnBrowse
        '
        Me.BtnBrowse.Location = New System.Drawing.Point(295, 508)
        Me.BtnBrowse.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(71, 33)
        Me.BtnBrowse.TabIndex = 22
        Me.BtnBrowse.Text = "&Browse"
        Me.BtnBrowse.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(497, 508)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(71, 33)
        Me.BtnExit.TabIndex = 23
        Me.BtnExit.Text = "E&xit"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        Me.BtnDelete.Enabled = False
        Me.BtnDelete.Location = New System.Drawing.Point(397, 508)
        Me.BtnDelete.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(71, 33)
        Me.BtnDelete.TabIndex = 24
        Me.BtnDelete.TabStop = False
        Me.BtnDelete.Text = "&Delete"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(195, 508)
        Me.BtnNew.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(71, 33)
        Me.BtnNew.TabIndex = 21
        Me.BtnNew.Text = "&New"
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(94, 506)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(71, 33)
        Me.BtnSave.TabIndex = 20
        Me.BtnSave.Text = "&Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(14, 349)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 16)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Purchase Date"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 406)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 38)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "History / Remark"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(14, 320)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 16)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Mfg. Date"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(14, 378)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Reg. Date"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(14, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 16)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Address"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(505, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 34)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Fitness Certificate No"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(505, 89)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 16)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "PUC Validity"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(505, 118)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(91, 16)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "Tax Valid Upto"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(505, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 16)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Fitness Validity"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 252)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 16)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Engine No."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(14, 221)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 16)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "Class"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 286)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Chassis No."
        '
        'LblMode
        '
        Me.LblMode.AutoSize = True
        Me.LblMode.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblMode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMode.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LblMode.Location = New System.Drawing.Point(105, 0)
        Me.LblMode.Name = "LblMode"
        Me.LblMode.Size = New System.Drawing.Size(36, 16)
        Me.LblMode.TabIndex = 10
        Me.LblMode.Text = "ADD"
        '
        'Pnl1
        '
        Me.Pnl1.Controls.Add(Me.CmbLedger)
        Me.Pnl1.Controls.Add(Me.DtpPudchaseDate)
        Me.Pnl1.Controls.Add(Me.DtpMfgDate)
        Me.Pnl1.Controls.Add(Me.DtpRegistationDate)
        Me.Pnl1.Controls.Add(Me.CmbClass)
        Me.Pnl1.Controls.Add(Me.CmbFuleUse)
        Me.Pnl1.Controls.Add(Me.CmbModel)
        Me.Pnl1.Controls.Add(Me.TxChassisNo)
        Me.Pnl1.Controls.Add(Me.TxtRemark)
        Me.Pnl1.Controls.Add(Me.TxtAddress)
        Me.Pnl1.Controls.Add(Me.TxtRegNo)
        Me.Pnl1.Controls.Add(Me.TxtEngineNo)
        Me.Pnl1.Location = New System.Drawing.Point(94, 21)
        Me.Pnl1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Pnl1.Name = "Pnl1"
        Me.Pnl1.Size = New System.Drawing.Size(365, 451)
        Me.Pnl1.TabIndex = 9
        '
        'CmbLedger
        '
        Me.CmbLedger.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbLedger.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbLedger.ClearOnFormMode = True
        Me.CmbLedger.DataField = "LedgerID"
        Me.CmbLedger.DisableOnFormMode = True
        Me.CmbLedger.DisplayMember = "PartyName"
        Me.CmbLedger.IsCompulsory = True
        Me.CmbLedger.Location = New System.Drawing.Point(10, 5)
        Me.CmbLedger.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbLedger.Name = "CmbLedger"
        Me.CmbLedger.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbLedger.Size = New System.Drawing.Size(333, 24)
        Me.CmbLedger.TabIndex = 12
        Me.CmbLedger.ValueMember = "LedgerID"
        '
        'DtpPudchaseDate
        '
        Me.DtpPudchaseDate.Checked = False
        Me.DtpPudchaseDate.ClearOnFormMode = True
        Me.DtpPudchaseDate.CustomFormat = "dd-MM-yyy"
        Me.DtpPudchaseDate.DataField = "PudchaseDate"
        Me.DtpPudchaseDate.DisableOnFormMode = True
        Me.DtpPudchaseDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpPudchaseDate.IsCompulsory = False
        Me.DtpPudchaseDate.Location = New System.Drawing.Point(10, 325)
        Me.DtpPudchaseDate.Name = "DtpPudchaseDate"
        Me.DtpPudchaseDate.ShowCheckBox = True
        Me.DtpPudchaseDate.Size = New System.Drawing.Size(168, 23)
        Me.DtpPudchaseDate.TabIndex = 9
        '
        'DtpMfgDate
        '
        Me.DtpMfgDate.Checked = False
        Me.DtpMfgDate.ClearOnFormMode = True
        Me.DtpMfgDate.CustomFormat = "dd-MM-yyy"
        Me.DtpMfgDate.DataField = "MfgDate"
        Me.DtpMfgDate.DisableOnFormMode = True
        Me.DtpMfgDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpMfgDate.IsCompulsory = False
        Me.DtpMfgDate.Location = New System.Drawing.Point(10, 296)
        Me.DtpMfgDate.Name = "DtpMfgDate"
        Me.DtpMfgDate.ShowCheckBox = True
        Me.DtpMfgDate.Size = New System.Drawing.Size(168, 23)
        Me.DtpMfgDate.TabIndex = 8
        '
        'DtpRegistationDate
        '
        Me.DtpRegistationDate.Checked = False
        Me.DtpRegistationDate.ClearOnFormMode = True
        Me.DtpRegistationDate.CustomFormat = "dd-MM-yyy"
        Me.DtpRegistationDate.DataField = "RegistationDate"
        Me.DtpRegistationDate.DisableOnFormMode = True
        Me.DtpRegistationDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpRegistationDate.IsCompulsory = False
        Me.DtpRegistationDate.Location = New System.Drawing.Point(10, 354)
        Me.DtpRegistationDate.Name = "DtpRegistationDate"
        Me.DtpRegistationDate.ShowCheckBox = True
        Me.DtpRegistationDate.Size = New System.Drawing.Size(168, 23)
        Me.DtpRegistationDate.TabIndex = 10
        '
        'CmbClass
        '
        Me.CmbClass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbClass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbClass.ClearOnFormMode = True
        Me.CmbClass.DataField = "Class"
        Me.CmbClass.DisableOnFormMode = True
        Me.CmbClass.DisplayMember = "Class"
        Me.CmbClass.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbClass.IsCompulsory = False
        Me.CmbClass.Location = New System.Drawing.Point(10, 197)
        Me.CmbClass.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.CmbClass.Name = "CmbClass"
        Me.CmbClass.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboText
        Me.CmbClass.Size = New System.Drawing.Size(168, 24)
        Me.CmbClass.TabIndex = 5
        Me.CmbClass.ValueMember = "Class"
        '
        'CmbFuleUse
        '
        Me.CmbFuleUse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbFuleUse.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFuleUse.ClearOnFormMode = True
        Me.CmbFuleUse.DataField = "FuleUse"
        Me.CmbFuleUse.DisableOnFormMode = True
        Me.CmbFuleUse.DisplayMember = "FuleUse"
        Me.CmbFuleUse.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFuleUse.IsCompulsory = True
        Me.CmbFuleUse.Location = New System.Drawing.Point(10, 163)
        Me.CmbFuleUse.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.CmbFuleUse.Name = "CmbFuleUse"
        Me.CmbFuleUse.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboText
        Me.CmbFuleUse.Size = New System.Drawing.Size(168, 24)
        Me.CmbFuleUse.TabIndex = 4
        Me.CmbFuleUse.ValueMember = "FuleUse"
        '
        'CmbModel
        '
        Me.CmbModel.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbModel.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbModel.ClearOnFormMode = True
        Me.CmbModel.DataField = "ModelID"
        Me.CmbModel.DisableOnFormMode = True
        Me.CmbModel.DisplayMember = "MakeModel"
        Me.CmbModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbModel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbModel.IsCompulsory = True
        Me.CmbModel.Location = New System.Drawing.Point(10, 96)
        Me.CmbModel.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.CmbModel.Name = "CmbModel"
        Me.CmbModel.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbModel.Size = New System.Drawing.Size(168, 24)
        Me.CmbModel.TabIndex = 2
        Me.CmbModel.ValueMember = "ModelID"
        '
        'TxChassisNo
        '
        Me.TxChassisNo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxChassisNo.ButtonRequered = False
        Me.TxChassisNo.ClearOnFormMode = True
        Me.TxChassisNo.DataField = "ChassisNo"
        Me.TxChassisNo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxChassisNo.DisableOnFormMode = True
        Me.TxChassisNo.EnterKeyBehaviour = False
        Me.TxChassisNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxChassisNo.IsCompulsory = False
        Me.TxChassisNo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxChassisNo.Location = New System.Drawing.Point(10, 265)
        Me.TxChassisNo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxChassisNo.MaxLength = 15
        Me.TxChassisNo.MultiLine = False
        Me.TxChassisNo.Name = "TxChassisNo"
        Me.TxChassisNo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxChassisNo.Precesion = 0
        Me.TxChassisNo.Size = New System.Drawing.Size(168, 23)
        Me.TxChassisNo.SpaceAllowed = False
        Me.TxChassisNo.TabIndex = 7
        Me.TxChassisNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxChassisNo.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxChassisNo.TextReadOnly = False
        Me.TxChassisNo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxChassisNo.ValueField = ""
        Me.TxChassisNo.ValueText = Nothing
        '
        'TxtRemark
        '
        Me.TxtRemark.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRemark.ButtonRequered = False
        Me.TxtRemark.ClearOnFormMode = True
        Me.TxtRemark.DataField = "Remark"
        Me.TxtRemark.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtRemark.DisableOnFormMode = True
        Me.TxtRemark.EnterKeyBehaviour = False
        Me.TxtRemark.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRemark.IsCompulsory = False
        Me.TxtRemark.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtRemark.Location = New System.Drawing.Point(10, 385)
        Me.TxtRemark.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtRemark.MaxLength = 0
        Me.TxtRemark.MultiLine = True
        Me.TxtRemark.Name = "TxtRemark"
        Me.TxtRemark.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtRemark.Precesion = 2
        Me.TxtRemark.Size = New System.Drawing.Size(333, 49)
        Me.TxtRemark.SpaceAllowed = True
        Me.TxtRemark.TabIndex = 11
        Me.TxtRemark.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtRemark.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtRemark.TextReadOnly = False
        Me.TxtRemark.txtFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRemark.ValueField = ""
        Me.TxtRemark.ValueText = Nothing
        '
        'TxtAddress
        '
        Me.TxtAddress.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAddress.ButtonRequered = False
        Me.TxtAddress.ClearOnFormMode = True
        Me.TxtAddress.DataField = ""
        Me.TxtAddress.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtAddress.DisableOnFormMode = True
        Me.TxtAddress.Enabled = False
        Me.TxtAddress.EnterKeyBehaviour = False
        Me.TxtAddress.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddress.IsCompulsory = False
        Me.TxtAddress.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtAddress.Location = New System.Drawing.Point(10, 37)
        Me.TxtAddress.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtAddress.MaxLength = 0
        Me.TxtAddress.MultiLine = True
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtAddress.Precesion = 2
        Me.TxtAddress.Size = New System.Drawing.Size(333, 49)
        Me.TxtAddress.SpaceAllowed = True
        Me.TxtAddress.TabIndex = 1
        Me.TxtAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtAddress.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtAddress.TextReadOnly = True
        Me.TxtAddress.txtFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddress.ValueField = ""
        Me.TxtAddress.ValueText = Nothing
        '
        'TxtRegNo
        '
        Me.TxtRegNo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRegNo.ButtonRequered = False
        Me.TxtRegNo.ClearOnFormMode = True
        Me.TxtRegNo.DataField = "RegNo"
        Me.TxtRegNo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtRegNo.DisableOnFormMode = True
        Me.TxtRegNo.EnterKeyBehaviour = False
        Me.TxtRegNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRegNo.IsCompulsory = True
        Me.TxtRegNo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtRegNo.Location = New System.Drawing.Point(10, 129)
        Me.TxtRegNo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtRegNo.MaxLength = 0
        Me.TxtRegNo.MultiLine = False
        Me.TxtRegNo.Name = "TxtRegNo"
        Me.TxtRegNo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtRegNo.Precesion = 2
        Me.TxtRegNo.Size = New System.Drawing.Size(168, 24)
        Me.TxtRegNo.SpaceAllowed = True
        Me.TxtRegNo.TabIndex = 3
        Me.TxtRegNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtRegNo.TextCase = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRegNo.TextReadOnly = False
        Me.TxtRegNo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRegNo.ValueField = "VeichaleID"
        Me.TxtRegNo.ValueText = Nothing
        '
        'TxtEngineNo
        '
        Me.TxtEngineNo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEngineNo.ButtonRequered = False
        Me.TxtEngineNo.ClearOnFormMode = True
        Me.TxtEngineNo.DataField = "EngineNo"
        Me.TxtEngineNo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtEngineNo.DisableOnFormMode = True
        Me.TxtEngineNo.EnterKeyBehaviour = False
        Me.TxtEngineNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEngineNo.IsCompulsory = False
        Me.TxtEngineNo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtEngineNo.Location = New System.Drawing.Point(10, 231)
        Me.TxtEngineNo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtEngineNo.MaxLength = 0
        Me.TxtEngineNo.MultiLine = False
        Me.TxtEngineNo.Name = "TxtEngineNo"
        Me.TxtEngineNo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtEngineNo.Precesion = 3
        Me.TxtEngineNo.Size = New System.Drawing.Size(168, 24)
        Me.TxtEngineNo.SpaceAllowed = True
        Me.TxtEngineNo.TabIndex = 6
        Me.TxtEngineNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtEngineNo.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtEngineNo.TextReadOnly = False
        Me.TxtEngineNo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEngineNo.ValueField = ""
        Me.TxtEngineNo.ValueText = Nothing
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(2, 118)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 16)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "* Model"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(2, 187)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 16)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "* Fuel Used"
        '
        'TabSearch
        '
        Me.TabSearch.Controls.Add(Me.CmbSearch)
        Me.TabSearch.Controls.Add(Me.TxtSearch)
        Me.TabSearch.Controls.Add(Me.DgPartList)
        Me.TabSearch.Controls.Add(Me.Label3)
        Me.TabSearch.Controls.Add(Me.Label4)
        Me.TabSearch.Location = New System.Drawing.Point(4, 25)
        Me.TabSearch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabSearch.Name = "TabSearch"
        Me.TabSearch.Padding = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabSearch.Size = New System.Drawing.Size(1004, 573)
        Me.TabSearch.TabIndex = 1
        Me.TabSearch.Text = "Search Vehicle Register           "
        Me.TabSearch.UseVisualStyleBackColor = True
        '
        'CmbSearch
        '
        Me.CmbSearch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbSearch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbSearch.ClearOnFormMode = False
        Me.CmbSearch.DataField = ""
        Me.CmbSearch.DisableOnFormMode = True
        Me.CmbSearch.DisplayMember = "MakeName"
        Me.CmbSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSearch.IsCompulsory = False
        Me.CmbSearch.Items.AddRange(New Object() {"RegNo", "Make Model", "Owner Name", "City", "Phone", "Mobile"})
        Me.CmbSearch.Location = New System.Drawing.Point(114, 25)
        Me.CmbSearch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.CmbSearch.Name = "CmbSearch"
        Me.CmbSearch.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbSearch.Size = New System.Drawing.Size(245, 24)
        Me.CmbSearch.TabIndex = 14
        '
        'TxtSearch
        '
        Me.TxtSearch.Appearance = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtSearch.ButtonRequered = False
        Me.TxtSearch.ClearOnFormMode = True
        Me.TxtSearch.DataField = "ModelName"
        Me.TxtSearch.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtSearch.DisableOnFormMode = True
        Me.TxtSearch.EnterKeyBehaviour = False
        Me.TxtSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSearch.IsCompulsory = True
        Me.TxtSearch.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtSearch.Location = New System.Drawing.Point(114, 59)
        Me.TxtSearch.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtSearch.MaxLength = 0
        Me.TxtSearch.MultiLine = False
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtSearch.Precesion = 0
        Me.TxtSearch.Size = New System.Drawing.Size(503, 23)
        Me.TxtSearch.SpaceAllowed = True
        Me.TxtSearch.TabIndex = 15
        Me.TxtSearch.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtSearch.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtSearch.TextReadOnly = False
        Me.TxtSearch.txtFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSearch.ValueField = "ModelID"
        Me.TxtSearch.ValueText = Nothing
        '
        'DgPartList
        '
        Me.DgPartList.AllowUserToAddRows = False
        Me.DgPartList.AllowUserToOrderColumns = True
        Me.DgPartList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgPartList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colRegNo, Me.colModelName, Me.colLedgerName, Me.City, Me.Phone, Me.Mobile})
        Me.DgPartList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgPartList.ReadOnly = True
        Me.DgPartList.Location = New System.Drawing.Point(28, 103)
        Me.DgPartList.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.DgPartList.Name = "DgPartList"
        Me.DgPartList.RowHeadersVisible = False
        Me.DgPartList.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgPartList.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgPartList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgPartList.Size = New System.Drawing.Size(940, 443)
        Me.DgPartList.TabIndex = 16
        '
        'colRegNo
        '
        Me.colRegNo.DataPropertyName = "RegNo"
        Me.colRegNo.HeaderText = "Vehicle No."
        Me.colRegNo.Name = "colRegNo"
        Me.colRegNo.Width = 120
        '
        'colModelName
        '
        Me.colModelName.DataPropertyName = "Make Model"
        Me.colModelName.HeaderText = "Model"
        Me.colModelName.Name = "colModelName"
        Me.colModelName.Width = 150
        '
        'colLedgerName
        '
        Me.colLedgerName.DataPropertyName = "Owner Name"
        Me.colLedgerName.HeaderText = "Owner Name"
        Me.colLedgerName.Name = "colLedgerName"
        Me.colLedgerName.Width = 250
        '
        'City
        '
        Me.City.DataPropertyName = "City"
        Me.City.HeaderText = "City"
        Me.City.Name = "City"
        Me.City.Width = 120
        '
        'Phone
        '
        Me.Phone.DataPropertyName = "Phone"
        Me.Phone.HeaderText = "Phone"
        Me.Phone.Name = "Phone"
        '
        'Mobile
        '
        Me.Mobile.DataPropertyName = "Mobile"
        Me.Mobile.HeaderText = "Mobile"
        Me.Mobile.Name = "Mobile"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Search in"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Search Key"
        '
        'FrmVeichaleRegister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 605)
        Me.Controls.Add(Me.TabPartMaster)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FrmVeichaleRegister"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vehicle Register"
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPartMaster.ResumeLayout(False)
        Me.TabEntry.ResumeLayout(False)
        Me.TabEntry.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Pnl2.ResumeLayout(False)
        Me.Pnl2.PerformLayout()
        Me.Pnl1.ResumeLayout(False)
        Me.TabSearch.ResumeLayout(False)
        Me.TabSearch.PerformLayout()
        CType(Me.DgPartList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPartMaster As System.Windows.Forms.TabControl
    Friend WithEvents TabEntry As System.Windows.Forms.TabPage
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblMode As System.Windows.Forms.Label
    Friend WithEvents Pnl1 As System.Windows.Forms.Panel
    Friend WithEvents TxChassisNo As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtAddress As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtRegNo As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabSearch As System.Windows.Forms.TabPage
    Friend WithEvents CmbSearch As Fresh.Windows.Controls.ComboBox
    Friend WithEvents TxtSearch As Fresh.Windows.Controls.ModiText
    Friend WithEvents DgPartList As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DtpPudchaseDate As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DtpMfgDate As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents DtpRegistationDate As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents CmbFuleUse As Fresh.Windows.Controls.ComboBox
    Friend WithEvents CmbModel As Fresh.Windows.Controls.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CmbClass As Fresh.Windows.Controls.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Pnl2 As System.Windows.Forms.Panel
    Friend WithEvents TxtFitnessCertNo As Fresh.Windows.Controls.ModiText
    Friend WithEvents DtpFitnessVdate As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DtpPucVailedFrom As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DtpTaxUpto As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TxtInsuranceNo As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TxtInsuranceCo As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents DtpInsuranceTo As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents DtpInsuranceFrom As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TxtCoAddress As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtRemark As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtEngineNo As Fresh.Windows.Controls.ModiText
    Friend WithEvents CmbLedger As Fresh.Windows.Controls.ComboBox
    Friend WithEvents colRegNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colModelName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLedgerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents City As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Phone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mobile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtpPucVailedTo As Fresh.Windows.Controls.DateTimePicker

End Class
