<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAccountLedger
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
        Me.TabPartMaster = New System.Windows.Forms.TabControl
        Me.TabEntry = New System.Windows.Forms.TabPage
        Me.BtnBrowse = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnDelete = New System.Windows.Forms.Button
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.LblMode = New System.Windows.Forms.Label
        Me.PnlLedger = New System.Windows.Forms.Panel
        Me.PnlTax = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.TxtTaxRate = New Fresh.Windows.Controls.ModiText
        Me.PnlDetail = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxtEmail = New Fresh.Windows.Controls.ModiText
        Me.TxtMobile = New Fresh.Windows.Controls.ModiText
        Me.TxtPhone = New Fresh.Windows.Controls.ModiText
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtAddress = New Fresh.Windows.Controls.ModiText
        Me.TxtCity = New Fresh.Windows.Controls.ModiText
        Me.LblAccount = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GrpLedgerType = New System.Windows.Forms.GroupBox
        Me.OptOutWork = New Fresh.Windows.Controls.OptionButton(Me.components)
        Me.OptOther = New Fresh.Windows.Controls.OptionButton(Me.components)
        Me.OptTax = New Fresh.Windows.Controls.OptionButton(Me.components)
        Me.OptSupplier = New Fresh.Windows.Controls.OptionButton(Me.components)
        Me.OptCustomer = New Fresh.Windows.Controls.OptionButton(Me.components)
        Me.CmbLedgerGroup = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.CmbDrCr = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.TxtLedgerName = New Fresh.Windows.Controls.ModiText
        Me.TxtOpBal = New Fresh.Windows.Controls.ModiText
        Me.Label11 = New System.Windows.Forms.Label
        Me.TabSearch = New System.Windows.Forms.TabPage
        Me.CmbSearch = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.TxtSearch = New Fresh.Windows.Controls.ModiText
        Me.DgPartList = New System.Windows.Forms.DataGridView
        Me.LedgerName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LedgerGroupName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.City = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Phone = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Mobile = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPartMaster.SuspendLayout()
        Me.TabEntry.SuspendLayout()
        Me.PnlLedger.SuspendLayout()
        Me.PnlTax.SuspendLayout()
        Me.PnlDetail.SuspendLayout()
        Me.GrpLedgerType.SuspendLayout()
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
        Me.TabPartMaster.Location = New System.Drawing.Point(16, 3)
        Me.TabPartMaster.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPartMaster.Name = "TabPartMaster"
        Me.TabPartMaster.SelectedIndex = 0
        Me.TabPartMaster.Size = New System.Drawing.Size(659, 573)
        Me.TabPartMaster.TabIndex = 14
        '
        'TabEntry
        '
        Me.TabEntry.Controls.Add(Me.BtnBrowse)
        Me.TabEntry.Controls.Add(Me.BtnExit)
        Me.TabEntry.Controls.Add(Me.BtnDelete)
        Me.TabEntry.Controls.Add(Me.BtnNew)
        Me.TabEntry.Controls.Add(Me.BtnSave)
        Me.TabEntry.Controls.Add(Me.LblMode)
        Me.TabEntry.Controls.Add(Me.PnlLedger)
        Me.TabEntry.Location = New System.Drawing.Point(4, 25)
        Me.TabEntry.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabEntry.Name = "TabEntry"
        Me.TabEntry.Padding = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabEntry.Size = New System.Drawing.Size(651, 544)
        Me.TabEntry.TabIndex = 0
        Me.TabEntry.Text = "Entry"
        Me.TabEntry.UseVisualStyleBackColor = True
        '
        'BtnBrowse
        '
        Me.BtnBrowse.Location = New System.Drawing.Point(321, 498)
        Me.BtnBrowse.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(71, 33)
        Me.BtnBrowse.TabIndex = 34
        Me.BtnBrowse.Text = "&Browse"
        Me.BtnBrowse.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(523, 498)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(71, 33)
        Me.BtnExit.TabIndex = 12
        Me.BtnExit.Text = "E&xit"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        Me.BtnDelete.Enabled = False
        Me.BtnDelete.Location = New System.Drawing.Point(423, 498)
        Me.BtnDelete.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(71, 33)
        Me.BtnDelete.TabIndex = 11
        Me.BtnDelete.Text = "&Delete"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(221, 498)
        Me.BtnNew.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(71, 33)
        Me.BtnNew.TabIndex = 10
        Me.BtnNew.Text = "&New"
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(120, 496)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(71, 33)
        Me.BtnSave.TabIndex = 11
        Me.BtnSave.Text = "&Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'LblMode
        '
        Me.LblMode.AutoSize = True
        Me.LblMode.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblMode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMode.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LblMode.Location = New System.Drawing.Point(128, 9)
        Me.LblMode.Name = "LblMode"
        Me.LblMode.Size = New System.Drawing.Size(36, 16)
        Me.LblMode.TabIndex = 10
        Me.LblMode.Text = "ADD"
        '
        'PnlLedger
        '
        Me.PnlLedger.Controls.Add(Me.PnlTax)
        Me.PnlLedger.Controls.Add(Me.PnlDetail)
        Me.PnlLedger.Controls.Add(Me.LblAccount)
        Me.PnlLedger.Controls.Add(Me.Label7)
        Me.PnlLedger.Controls.Add(Me.Label1)
        Me.PnlLedger.Controls.Add(Me.GrpLedgerType)
        Me.PnlLedger.Controls.Add(Me.CmbLedgerGroup)
        Me.PnlLedger.Controls.Add(Me.CmbDrCr)
        Me.PnlLedger.Controls.Add(Me.TxtLedgerName)
        Me.PnlLedger.Controls.Add(Me.TxtOpBal)
        Me.PnlLedger.Controls.Add(Me.Label11)
        Me.PnlLedger.Location = New System.Drawing.Point(3, 30)
        Me.PnlLedger.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.PnlLedger.Name = "PnlLedger"
        Me.PnlLedger.Size = New System.Drawing.Size(628, 456)
        Me.PnlLedger.TabIndex = 9
        '
        'PnlTax
        '
        Me.PnlTax.Controls.Add(Me.Label12)
        Me.PnlTax.Controls.Add(Me.TxtTaxRate)
        Me.PnlTax.Location = New System.Drawing.Point(15, 191)
        Me.PnlTax.Name = "PnlTax"
        Me.PnlTax.Size = New System.Drawing.Size(305, 36)
        Me.PnlTax.TabIndex = 18
        Me.PnlTax.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(21, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 16)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "Tax Rate"
        '
        'TxtTaxRate
        '
        Me.TxtTaxRate.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTaxRate.ButtonRequered = False
        Me.TxtTaxRate.ClearOnFormMode = True
        Me.TxtTaxRate.DataField = "TaxRate"
        Me.TxtTaxRate.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtTaxRate.DisableOnFormMode = True
        Me.TxtTaxRate.EnterKeyBehaviour = False
        Me.TxtTaxRate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTaxRate.IsCompulsory = False
        Me.TxtTaxRate.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtTaxRate.Location = New System.Drawing.Point(122, 7)
        Me.TxtTaxRate.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtTaxRate.MaxLength = 0
        Me.TxtTaxRate.MultiLine = False
        Me.TxtTaxRate.Name = "TxtTaxRate"
        Me.TxtTaxRate.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtTaxRate.Precesion = 2
        Me.TxtTaxRate.Size = New System.Drawing.Size(168, 24)
        Me.TxtTaxRate.SpaceAllowed = True
        Me.TxtTaxRate.TabIndex = 5
        Me.TxtTaxRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtTaxRate.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtTaxRate.TextReadOnly = False
        Me.TxtTaxRate.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTaxRate.ValueField = ""
        Me.TxtTaxRate.ValueText = Nothing
        '
        'PnlDetail
        '
        Me.PnlDetail.Controls.Add(Me.Label10)
        Me.PnlDetail.Controls.Add(Me.Label5)
        Me.PnlDetail.Controls.Add(Me.Label9)
        Me.PnlDetail.Controls.Add(Me.Label8)
        Me.PnlDetail.Controls.Add(Me.TxtEmail)
        Me.PnlDetail.Controls.Add(Me.TxtMobile)
        Me.PnlDetail.Controls.Add(Me.TxtPhone)
        Me.PnlDetail.Controls.Add(Me.Label6)
        Me.PnlDetail.Controls.Add(Me.TxtAddress)
        Me.PnlDetail.Controls.Add(Me.TxtCity)
        Me.PnlDetail.Location = New System.Drawing.Point(17, 191)
        Me.PnlDetail.Name = "PnlDetail"
        Me.PnlDetail.Size = New System.Drawing.Size(608, 246)
        Me.PnlDetail.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(18, 162)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 16)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "E-mail"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(18, 201)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 16)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Phone No"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(18, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 16)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "Address"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(18, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 16)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "City/ Post"
        '
        'TxtEmail
        '
        Me.TxtEmail.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEmail.ButtonRequered = False
        Me.TxtEmail.ClearOnFormMode = True
        Me.TxtEmail.DataField = "Email"
        Me.TxtEmail.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtEmail.DisableOnFormMode = True
        Me.TxtEmail.EnterKeyBehaviour = False
        Me.TxtEmail.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TxtEmail.IsCompulsory = False
        Me.TxtEmail.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtEmail.Location = New System.Drawing.Point(119, 162)
        Me.TxtEmail.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtEmail.MaxLength = 0
        Me.TxtEmail.MultiLine = False
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtEmail.Precesion = 0
        Me.TxtEmail.Size = New System.Drawing.Size(464, 24)
        Me.TxtEmail.SpaceAllowed = True
        Me.TxtEmail.TabIndex = 8
        Me.TxtEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtEmail.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtEmail.TextReadOnly = False
        Me.TxtEmail.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmail.ValueField = ""
        Me.TxtEmail.ValueText = Nothing
        '
        'TxtMobile
        '
        Me.TxtMobile.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMobile.ButtonRequered = False
        Me.TxtMobile.ClearOnFormMode = True
        Me.TxtMobile.DataField = "Mobile"
        Me.TxtMobile.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtMobile.DisableOnFormMode = True
        Me.TxtMobile.EnterKeyBehaviour = False
        Me.TxtMobile.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TxtMobile.IsCompulsory = False
        Me.TxtMobile.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtMobile.Location = New System.Drawing.Point(428, 201)
        Me.TxtMobile.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtMobile.MaxLength = 15
        Me.TxtMobile.MultiLine = False
        Me.TxtMobile.Name = "TxtMobile"
        Me.TxtMobile.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtMobile.Precesion = 0
        Me.TxtMobile.Size = New System.Drawing.Size(156, 23)
        Me.TxtMobile.SpaceAllowed = False
        Me.TxtMobile.TabIndex = 10
        Me.TxtMobile.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtMobile.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtMobile.TextReadOnly = False
        Me.TxtMobile.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMobile.ValueField = ""
        Me.TxtMobile.ValueText = Nothing
        '
        'TxtPhone
        '
        Me.TxtPhone.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPhone.ButtonRequered = False
        Me.TxtPhone.ClearOnFormMode = True
        Me.TxtPhone.DataField = "Phone"
        Me.TxtPhone.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtPhone.DisableOnFormMode = True
        Me.TxtPhone.EnterKeyBehaviour = False
        Me.TxtPhone.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TxtPhone.IsCompulsory = False
        Me.TxtPhone.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtPhone.Location = New System.Drawing.Point(119, 201)
        Me.TxtPhone.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtPhone.MaxLength = 15
        Me.TxtPhone.MultiLine = False
        Me.TxtPhone.Name = "TxtPhone"
        Me.TxtPhone.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtPhone.Precesion = 0
        Me.TxtPhone.Size = New System.Drawing.Size(156, 23)
        Me.TxtPhone.SpaceAllowed = False
        Me.TxtPhone.TabIndex = 9
        Me.TxtPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtPhone.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtPhone.TextReadOnly = False
        Me.TxtPhone.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPhone.ValueField = ""
        Me.TxtPhone.ValueText = Nothing
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(324, 201)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 16)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "Mobile No."
        '
        'TxtAddress
        '
        Me.TxtAddress.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAddress.ButtonRequered = False
        Me.TxtAddress.ClearOnFormMode = True
        Me.TxtAddress.DataField = "Address"
        Me.TxtAddress.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtAddress.DisableOnFormMode = True
        Me.TxtAddress.EnterKeyBehaviour = False
        Me.TxtAddress.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TxtAddress.IsCompulsory = False
        Me.TxtAddress.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtAddress.Location = New System.Drawing.Point(119, 51)
        Me.TxtAddress.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtAddress.MaxLength = 0
        Me.TxtAddress.MultiLine = True
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtAddress.Precesion = 2
        Me.TxtAddress.Size = New System.Drawing.Size(465, 101)
        Me.TxtAddress.SpaceAllowed = True
        Me.TxtAddress.TabIndex = 7
        Me.TxtAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtAddress.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtAddress.TextReadOnly = False
        Me.TxtAddress.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddress.ValueField = ""
        Me.TxtAddress.ValueText = Nothing
        '
        'TxtCity
        '
        Me.TxtCity.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCity.ButtonRequered = False
        Me.TxtCity.ClearOnFormMode = True
        Me.TxtCity.DataField = "City"
        Me.TxtCity.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtCity.DisableOnFormMode = True
        Me.TxtCity.EnterKeyBehaviour = False
        Me.TxtCity.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.TxtCity.IsCompulsory = False
        Me.TxtCity.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtCity.Location = New System.Drawing.Point(119, 5)
        Me.TxtCity.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtCity.MaxLength = 0
        Me.TxtCity.MultiLine = False
        Me.TxtCity.Name = "TxtCity"
        Me.TxtCity.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtCity.Precesion = 3
        Me.TxtCity.Size = New System.Drawing.Size(168, 24)
        Me.TxtCity.SpaceAllowed = True
        Me.TxtCity.TabIndex = 6
        Me.TxtCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtCity.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtCity.TextReadOnly = False
        Me.TxtCity.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCity.ValueField = ""
        Me.TxtCity.ValueText = Nothing
        '
        'LblAccount
        '
        Me.LblAccount.AutoSize = True
        Me.LblAccount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAccount.Location = New System.Drawing.Point(2, 121)
        Me.LblAccount.Name = "LblAccount"
        Me.LblAccount.Size = New System.Drawing.Size(113, 16)
        Me.LblAccount.TabIndex = 16
        Me.LblAccount.Text = "* Account Name"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(2, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 16)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "* Account Group"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 159)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 16)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "* Opening Bal."
        '
        'GrpLedgerType
        '
        Me.GrpLedgerType.Controls.Add(Me.OptOutWork)
        Me.GrpLedgerType.Controls.Add(Me.OptOther)
        Me.GrpLedgerType.Controls.Add(Me.OptTax)
        Me.GrpLedgerType.Controls.Add(Me.OptSupplier)
        Me.GrpLedgerType.Controls.Add(Me.OptCustomer)
        Me.GrpLedgerType.Location = New System.Drawing.Point(136, -2)
        Me.GrpLedgerType.Name = "GrpLedgerType"
        Me.GrpLedgerType.Size = New System.Drawing.Size(465, 81)
        Me.GrpLedgerType.TabIndex = 0
        Me.GrpLedgerType.TabStop = False
        Me.GrpLedgerType.Text = "Account Type"
        '
        'OptOutWork
        '
        Me.OptOutWork.AutoSize = True
        Me.OptOutWork.ClearOnFormMode = True
        Me.OptOutWork.DataField = "LedgerType"
        Me.OptOutWork.DataValue = "OUTWORK"
        Me.OptOutWork.DisableOnFormMode = True
        Me.OptOutWork.IsCompulsory = False
        Me.OptOutWork.Location = New System.Drawing.Point(146, 22)
        Me.OptOutWork.Name = "OptOutWork"
        Me.OptOutWork.Size = New System.Drawing.Size(140, 20)
        Me.OptOutWork.TabIndex = 0
        Me.OptOutWork.Text = "Outside Worker A/C"
        Me.OptOutWork.UseVisualStyleBackColor = True
        '
        'OptOther
        '
        Me.OptOther.AutoSize = True
        Me.OptOther.ClearOnFormMode = True
        Me.OptOther.DataField = "LedgerType"
        Me.OptOther.DataValue = "OTHER"
        Me.OptOther.DisableOnFormMode = True
        Me.OptOther.IsCompulsory = False
        Me.OptOther.Location = New System.Drawing.Point(305, 22)
        Me.OptOther.Name = "OptOther"
        Me.OptOther.Size = New System.Drawing.Size(83, 20)
        Me.OptOther.TabIndex = 0
        Me.OptOther.Text = "Other A/C"
        Me.OptOther.UseVisualStyleBackColor = True
        '
        'OptTax
        '
        Me.OptTax.AutoSize = True
        Me.OptTax.ClearOnFormMode = True
        Me.OptTax.DataField = "LedgerType"
        Me.OptTax.DataValue = "TAX"
        Me.OptTax.DisableOnFormMode = True
        Me.OptTax.IsCompulsory = False
        Me.OptTax.Location = New System.Drawing.Point(146, 48)
        Me.OptTax.Name = "OptTax"
        Me.OptTax.Size = New System.Drawing.Size(72, 20)
        Me.OptTax.TabIndex = 0
        Me.OptTax.Text = "Tax A/C"
        Me.OptTax.UseVisualStyleBackColor = True
        '
        'OptSupplier
        '
        Me.OptSupplier.AutoSize = True
        Me.OptSupplier.ClearOnFormMode = True
        Me.OptSupplier.DataField = "LedgerType"
        Me.OptSupplier.DataValue = "SUPPLIER"
        Me.OptSupplier.DisableOnFormMode = True
        Me.OptSupplier.IsCompulsory = False
        Me.OptSupplier.Location = New System.Drawing.Point(16, 48)
        Me.OptSupplier.Name = "OptSupplier"
        Me.OptSupplier.Size = New System.Drawing.Size(98, 20)
        Me.OptSupplier.TabIndex = 0
        Me.OptSupplier.Text = "Supplier A/C"
        Me.OptSupplier.UseVisualStyleBackColor = True
        '
        'OptCustomer
        '
        Me.OptCustomer.AutoSize = True
        Me.OptCustomer.Checked = True
        Me.OptCustomer.ClearOnFormMode = True
        Me.OptCustomer.DataField = "LedgerType"
        Me.OptCustomer.DataValue = "CUSTOMER"
        Me.OptCustomer.DisableOnFormMode = True
        Me.OptCustomer.IsCompulsory = False
        Me.OptCustomer.Location = New System.Drawing.Point(16, 22)
        Me.OptCustomer.Name = "OptCustomer"
        Me.OptCustomer.Size = New System.Drawing.Size(106, 20)
        Me.OptCustomer.TabIndex = 0
        Me.OptCustomer.TabStop = True
        Me.OptCustomer.Text = "Customer A/C"
        Me.OptCustomer.UseVisualStyleBackColor = True
        '
        'CmbLedgerGroup
        '
        Me.CmbLedgerGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbLedgerGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbLedgerGroup.ClearOnFormMode = True
        Me.CmbLedgerGroup.DataField = "LedgerGroupID"
        Me.CmbLedgerGroup.DisableOnFormMode = True
        Me.CmbLedgerGroup.DisplayMember = "LedgerGroupName"
        Me.CmbLedgerGroup.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbLedgerGroup.IsCompulsory = True
        Me.CmbLedgerGroup.Items.AddRange(New Object() {"Credit", "Debit"})
        Me.CmbLedgerGroup.Location = New System.Drawing.Point(137, 87)
        Me.CmbLedgerGroup.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.CmbLedgerGroup.Name = "CmbLedgerGroup"
        Me.CmbLedgerGroup.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbLedgerGroup.Size = New System.Drawing.Size(464, 24)
        Me.CmbLedgerGroup.TabIndex = 1
        Me.CmbLedgerGroup.ValueMember = "LedgerGroupID"
        '
        'CmbDrCr
        '
        Me.CmbDrCr.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbDrCr.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDrCr.ClearOnFormMode = True
        Me.CmbDrCr.DataField = ""
        Me.CmbDrCr.DisableOnFormMode = True
        Me.CmbDrCr.DisplayMember = "DisaplayField"
        Me.CmbDrCr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDrCr.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDrCr.IsCompulsory = True
        Me.CmbDrCr.Location = New System.Drawing.Point(444, 159)
        Me.CmbDrCr.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.CmbDrCr.Name = "CmbDrCr"
        Me.CmbDrCr.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbDrCr.Size = New System.Drawing.Size(157, 24)
        Me.CmbDrCr.TabIndex = 4
        Me.CmbDrCr.ValueMember = "ValueField"
        '
        'TxtLedgerName
        '
        Me.TxtLedgerName.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLedgerName.ButtonRequered = False
        Me.TxtLedgerName.ClearOnFormMode = True
        Me.TxtLedgerName.DataField = "LedgerName"
        Me.TxtLedgerName.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtLedgerName.DisableOnFormMode = True
        Me.TxtLedgerName.EnterKeyBehaviour = False
        Me.TxtLedgerName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLedgerName.IsCompulsory = True
        Me.TxtLedgerName.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtLedgerName.Location = New System.Drawing.Point(137, 121)
        Me.TxtLedgerName.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtLedgerName.MaxLength = 0
        Me.TxtLedgerName.MultiLine = False
        Me.TxtLedgerName.Name = "TxtLedgerName"
        Me.TxtLedgerName.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtLedgerName.Precesion = 0
        Me.TxtLedgerName.Size = New System.Drawing.Size(463, 23)
        Me.TxtLedgerName.SpaceAllowed = True
        Me.TxtLedgerName.TabIndex = 2
        Me.TxtLedgerName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtLedgerName.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtLedgerName.TextReadOnly = False
        Me.TxtLedgerName.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLedgerName.ValueField = "LedgerID"
        Me.TxtLedgerName.ValueText = Nothing
        '
        'TxtOpBal
        '
        Me.TxtOpBal.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOpBal.ButtonRequered = False
        Me.TxtOpBal.ClearOnFormMode = True
        Me.TxtOpBal.DataField = ""
        Me.TxtOpBal.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtOpBal.DisableOnFormMode = True
        Me.TxtOpBal.EnterKeyBehaviour = False
        Me.TxtOpBal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOpBal.IsCompulsory = True
        Me.TxtOpBal.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtOpBal.Location = New System.Drawing.Point(137, 159)
        Me.TxtOpBal.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtOpBal.MaxLength = 0
        Me.TxtOpBal.MultiLine = False
        Me.TxtOpBal.Name = "TxtOpBal"
        Me.TxtOpBal.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtOpBal.Precesion = 2
        Me.TxtOpBal.Size = New System.Drawing.Size(168, 24)
        Me.TxtOpBal.SpaceAllowed = True
        Me.TxtOpBal.TabIndex = 3
        Me.TxtOpBal.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtOpBal.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtOpBal.TextReadOnly = False
        Me.TxtOpBal.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOpBal.ValueField = ""
        Me.TxtOpBal.ValueText = Nothing
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(381, 162)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "* Dr/Cr"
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
        Me.TabSearch.Size = New System.Drawing.Size(651, 544)
        Me.TabSearch.TabIndex = 1
        Me.TabSearch.Text = "Search"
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
        Me.CmbSearch.Items.AddRange(New Object() {"LedgerName", "LedgerGroupName", "City", "Phone", "Mobile"})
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
        Me.TxtSearch.Location = New System.Drawing.Point(114, 71)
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
        Me.DgPartList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgPartList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LedgerName, Me.LedgerGroupName, Me.City, Me.Phone, Me.Mobile})
        Me.DgPartList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgPartList.ReadOnly = True
        Me.DgPartList.Location = New System.Drawing.Point(28, 135)
        Me.DgPartList.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.DgPartList.Name = "DgPartList"
        Me.DgPartList.RowHeadersVisible = False
        Me.DgPartList.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgPartList.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgPartList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgPartList.Size = New System.Drawing.Size(589, 370)
        Me.DgPartList.TabIndex = 16
        '
        'LedgerName
        '
        Me.LedgerName.DataPropertyName = "LedgerName"
        Me.LedgerName.HeaderText = "Ledger Name"
        Me.LedgerName.Name = "LedgerName"
        Me.LedgerName.Width = 150
        '
        'LedgerGroupName
        '
        Me.LedgerGroupName.DataPropertyName = "LedgerGroupName"
        Me.LedgerGroupName.HeaderText = "Ledger Group"
        Me.LedgerGroupName.Name = "LedgerGroupName"
        Me.LedgerGroupName.Width = 150
        '
        'City
        '
        Me.City.DataPropertyName = "City"
        Me.City.HeaderText = "City"
        Me.City.Name = "City"
        '
        'Phone
        '
        Me.Phone.DataPropertyName = "Phone"
        Me.Phone.HeaderText = "Phone"
        Me.Phone.Name = "Phone"
        Me.Phone.Width = 80
        '
        'Mobile
        '
        Me.Mobile.DataPropertyName = "Mobile"
        Me.Mobile.HeaderText = "Mobile"
        Me.Mobile.Name = "Mobile"
        Me.Mobile.Width = 80
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Search in"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Search Key"
        '
        'FrmAccountLedger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(687, 590)
        Me.Controls.Add(Me.TabPartMaster)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider.SetHelpKeyword(Me, "")
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FrmAccountLedger"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ledger/Customer/Spplier"
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPartMaster.ResumeLayout(False)
        Me.TabEntry.ResumeLayout(False)
        Me.TabEntry.PerformLayout()
        Me.PnlLedger.ResumeLayout(False)
        Me.PnlLedger.PerformLayout()
        Me.PnlTax.ResumeLayout(False)
        Me.PnlTax.PerformLayout()
        Me.PnlDetail.ResumeLayout(False)
        Me.PnlDetail.PerformLayout()
        Me.GrpLedgerType.ResumeLayout(False)
        Me.GrpLedgerType.PerformLayout()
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
    Friend WithEvents LblMode As System.Windows.Forms.Label
    Friend WithEvents PnlLedger As System.Windows.Forms.Panel
    Friend WithEvents CmbDrCr As Fresh.Windows.Controls.ComboBox
    Friend WithEvents TxtLedgerName As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtOpBal As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TabSearch As System.Windows.Forms.TabPage
    Friend WithEvents CmbSearch As Fresh.Windows.Controls.ComboBox
    Friend WithEvents TxtSearch As Fresh.Windows.Controls.ModiText
    Friend WithEvents DgPartList As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LedgerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LedgerGroupName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents City As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Phone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mobile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CmbLedgerGroup As Fresh.Windows.Controls.ComboBox
    Friend WithEvents GrpLedgerType As System.Windows.Forms.GroupBox
    Friend WithEvents OptOutWork As Fresh.Windows.Controls.OptionButton
    Friend WithEvents OptSupplier As Fresh.Windows.Controls.OptionButton
    Friend WithEvents OptCustomer As Fresh.Windows.Controls.OptionButton
    Friend WithEvents OptOther As Fresh.Windows.Controls.OptionButton
    Friend WithEvents OptTax As Fresh.Windows.Controls.OptionButton
    Friend WithEvents PnlDetail As System.Windows.Forms.Panel
    Friend WithEvents LblAccount As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtEmail As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtMobile As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtPhone As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtAddress As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtCity As Fresh.Windows.Controls.ModiText
    Friend WithEvents PnlTax As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtTaxRate As Fresh.Windows.Controls.ModiText
End Class
