<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEmployeeMaster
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
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LblMode = New System.Windows.Forms.Label
        Me.PnlEmployee = New System.Windows.Forms.Panel
        Me.PnlLeftDate = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.DtpLeaveDate = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.ChkIsLeft = New Fresh.Windows.Controls.CheckBox(Me.components)
        Me.DtpJoinDate = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.TxtAddress = New Fresh.Windows.Controls.ModiText
        Me.CmbDesignation = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.TxtEmployeeName = New Fresh.Windows.Controls.ModiText
        Me.TxtPANCardNo = New Fresh.Windows.Controls.ModiText
        Me.TxtCityName = New Fresh.Windows.Controls.ModiText
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabSearch = New System.Windows.Forms.TabPage
        Me.CmbSearch = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.TxtSearch = New Fresh.Windows.Controls.ModiText
        Me.DgPartList = New System.Windows.Forms.DataGridView
        Me.colEmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCityName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colAddress = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPartMaster.SuspendLayout()
        Me.TabEntry.SuspendLayout()
        Me.PnlEmployee.SuspendLayout()
        Me.PnlLeftDate.SuspendLayout()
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
        Me.TabPartMaster.Location = New System.Drawing.Point(7, 1)
        Me.TabPartMaster.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPartMaster.Multiline = True
        Me.TabPartMaster.Name = "TabPartMaster"
        Me.TabPartMaster.SelectedIndex = 0
        Me.TabPartMaster.Size = New System.Drawing.Size(523, 458)
        Me.TabPartMaster.TabIndex = 13
        '
        'TabEntry
        '
        Me.TabEntry.Controls.Add(Me.BtnBrowse)
        Me.TabEntry.Controls.Add(Me.BtnExit)
        Me.TabEntry.Controls.Add(Me.BtnDelete)
        Me.TabEntry.Controls.Add(Me.BtnNew)
        Me.TabEntry.Controls.Add(Me.BtnSave)
        Me.TabEntry.Controls.Add(Me.Label5)
        Me.TabEntry.Controls.Add(Me.Label8)
        Me.TabEntry.Controls.Add(Me.Label6)
        Me.TabEntry.Controls.Add(Me.Label2)
        Me.TabEntry.Controls.Add(Me.LblMode)
        Me.TabEntry.Controls.Add(Me.PnlEmployee)
        Me.TabEntry.Controls.Add(Me.Label7)
        Me.TabEntry.Controls.Add(Me.Label1)
        Me.TabEntry.Location = New System.Drawing.Point(4, 25)
        Me.TabEntry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabEntry.Name = "TabEntry"
        Me.TabEntry.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabEntry.Size = New System.Drawing.Size(515, 429)
        Me.TabEntry.TabIndex = 0
        Me.TabEntry.Text = "Entry"
        Me.TabEntry.UseVisualStyleBackColor = True
        '
        'BtnBrowse
        '
        Me.BtnBrowse.Enabled = False
        Me.BtnBrowse.Location = New System.Drawing.Point(228, 376)
        Me.BtnBrowse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(71, 33)
        Me.BtnBrowse.TabIndex = 10
        Me.BtnBrowse.Text = "&Browse"
        Me.BtnBrowse.UseVisualStyleBackColor = True
        Me.BtnBrowse.Visible = False
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(401, 376)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(71, 33)
        Me.BtnExit.TabIndex = 11
        Me.BtnExit.Text = "E&xit"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        Me.BtnDelete.Location = New System.Drawing.Point(315, 376)
        Me.BtnDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(71, 33)
        Me.BtnDelete.TabIndex = 12
        Me.BtnDelete.Text = "&Delete"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(142, 376)
        Me.BtnNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(71, 33)
        Me.BtnNew.TabIndex = 9
        Me.BtnNew.Text = "&New"
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(56, 375)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(71, 33)
        Me.BtnSave.TabIndex = 8
        Me.BtnSave.Text = "&Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 277)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "PAN No."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(20, 133)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 16)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Join Date"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 164)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 16)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Address"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "*Employee Name"
        '
        'LblMode
        '
        Me.LblMode.AutoSize = True
        Me.LblMode.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblMode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMode.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LblMode.Location = New System.Drawing.Point(132, 4)
        Me.LblMode.Name = "LblMode"
        Me.LblMode.Size = New System.Drawing.Size(36, 16)
        Me.LblMode.TabIndex = 10
        Me.LblMode.Text = "ADD"
        '
        'PnlEmployee
        '
        Me.PnlEmployee.Controls.Add(Me.PnlLeftDate)
        Me.PnlEmployee.Controls.Add(Me.ChkIsLeft)
        Me.PnlEmployee.Controls.Add(Me.DtpJoinDate)
        Me.PnlEmployee.Controls.Add(Me.TxtAddress)
        Me.PnlEmployee.Controls.Add(Me.CmbDesignation)
        Me.PnlEmployee.Controls.Add(Me.TxtEmployeeName)
        Me.PnlEmployee.Controls.Add(Me.TxtPANCardNo)
        Me.PnlEmployee.Controls.Add(Me.TxtCityName)
        Me.PnlEmployee.Location = New System.Drawing.Point(118, 16)
        Me.PnlEmployee.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnlEmployee.Name = "PnlEmployee"
        Me.PnlEmployee.Size = New System.Drawing.Size(395, 339)
        Me.PnlEmployee.TabIndex = 9
        '
        'PnlLeftDate
        '
        Me.PnlLeftDate.Controls.Add(Me.Label10)
        Me.PnlLeftDate.Controls.Add(Me.DtpLeaveDate)
        Me.PnlLeftDate.Location = New System.Drawing.Point(122, 291)
        Me.PnlLeftDate.Name = "PnlLeftDate"
        Me.PnlLeftDate.Size = New System.Drawing.Size(244, 29)
        Me.PnlLeftDate.TabIndex = 13
        Me.PnlLeftDate.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(4, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 16)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Leave Date"
        '
        'DtpLeaveDate
        '
        Me.DtpLeaveDate.ClearOnFormMode = True
        Me.DtpLeaveDate.CustomFormat = "dd-MM-yyy"
        Me.DtpLeaveDate.DataField = "LeaveDate"
        Me.DtpLeaveDate.DisableOnFormMode = True
        Me.DtpLeaveDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpLeaveDate.IsCompulsory = False
        Me.DtpLeaveDate.Location = New System.Drawing.Point(87, 3)
        Me.DtpLeaveDate.Name = "DtpLeaveDate"
        Me.DtpLeaveDate.ShowCheckBox = True
        Me.DtpLeaveDate.Size = New System.Drawing.Size(151, 23)
        Me.DtpLeaveDate.TabIndex = 7
        '
        'ChkIsLeft
        '
        Me.ChkIsLeft.AutoSize = True
        Me.ChkIsLeft.ClearOnFormMode = True
        Me.ChkIsLeft.DataField = "IsLeft"
        Me.ChkIsLeft.DisableOnFormMode = True
        Me.ChkIsLeft.IsCompulsory = False
        Me.ChkIsLeft.Location = New System.Drawing.Point(16, 296)
        Me.ChkIsLeft.Name = "ChkIsLeft"
        Me.ChkIsLeft.Size = New System.Drawing.Size(72, 20)
        Me.ChkIsLeft.TabIndex = 6
        Me.ChkIsLeft.Text = "Is Left ?"
        Me.ChkIsLeft.UseVisualStyleBackColor = True
        '
        'DtpJoinDate
        '
        Me.DtpJoinDate.ClearOnFormMode = True
        Me.DtpJoinDate.CustomFormat = "dd-MM-yyy"
        Me.DtpJoinDate.DataField = "JoinDate"
        Me.DtpJoinDate.DisableOnFormMode = True
        Me.DtpJoinDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpJoinDate.IsCompulsory = False
        Me.DtpJoinDate.Location = New System.Drawing.Point(16, 114)
        Me.DtpJoinDate.Name = "DtpJoinDate"
        Me.DtpJoinDate.ShowCheckBox = True
        Me.DtpJoinDate.Size = New System.Drawing.Size(177, 23)
        Me.DtpJoinDate.TabIndex = 3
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
        Me.TxtAddress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddress.IsCompulsory = False
        Me.TxtAddress.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.ENGLISH
        Me.TxtAddress.Location = New System.Drawing.Point(16, 148)
        Me.TxtAddress.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtAddress.MaxLength = 0
        Me.TxtAddress.MultiLine = True
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtAddress.Precesion = 2
        Me.TxtAddress.Size = New System.Drawing.Size(344, 101)
        Me.TxtAddress.SpaceAllowed = True
        Me.TxtAddress.TabIndex = 4
        Me.TxtAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtAddress.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtAddress.TextReadOnly = False
        Me.TxtAddress.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddress.ValueField = ""
        Me.TxtAddress.ValueText = Nothing
        '
        'CmbDesignation
        '
        Me.CmbDesignation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbDesignation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDesignation.ClearOnFormMode = False
        Me.CmbDesignation.DataField = "DesignationID"
        Me.CmbDesignation.DisableOnFormMode = True
        Me.CmbDesignation.DisplayMember = "Designation"
        Me.CmbDesignation.IsCompulsory = True
        Me.CmbDesignation.Location = New System.Drawing.Point(17, 48)
        Me.CmbDesignation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbDesignation.Name = "CmbDesignation"
        Me.CmbDesignation.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbDesignation.Size = New System.Drawing.Size(176, 24)
        Me.CmbDesignation.TabIndex = 1
        Me.CmbDesignation.ValueMember = "DesignationID"
        '
        'TxtEmployeeName
        '
        Me.TxtEmployeeName.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEmployeeName.ButtonRequered = False
        Me.TxtEmployeeName.ClearOnFormMode = True
        Me.TxtEmployeeName.DataField = "EmployeeName"
        Me.TxtEmployeeName.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtEmployeeName.DisableOnFormMode = True
        Me.TxtEmployeeName.EnterKeyBehaviour = False
        Me.TxtEmployeeName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmployeeName.IsCompulsory = True
        Me.TxtEmployeeName.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.ENGLISH
        Me.TxtEmployeeName.Location = New System.Drawing.Point(17, 10)
        Me.TxtEmployeeName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtEmployeeName.MaxLength = 0
        Me.TxtEmployeeName.MultiLine = False
        Me.TxtEmployeeName.Name = "TxtEmployeeName"
        Me.TxtEmployeeName.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtEmployeeName.Precesion = 0
        Me.TxtEmployeeName.Size = New System.Drawing.Size(342, 24)
        Me.TxtEmployeeName.SpaceAllowed = True
        Me.TxtEmployeeName.TabIndex = 0
        Me.TxtEmployeeName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtEmployeeName.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtEmployeeName.TextReadOnly = False
        Me.TxtEmployeeName.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmployeeName.ValueField = "EmployeeID"
        Me.TxtEmployeeName.ValueText = Nothing
        '
        'TxtPANCardNo
        '
        Me.TxtPANCardNo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPANCardNo.ButtonRequered = False
        Me.TxtPANCardNo.ClearOnFormMode = True
        Me.TxtPANCardNo.DataField = "PANCardNo"
        Me.TxtPANCardNo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtPANCardNo.DisableOnFormMode = True
        Me.TxtPANCardNo.EnterKeyBehaviour = False
        Me.TxtPANCardNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPANCardNo.IsCompulsory = False
        Me.TxtPANCardNo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.ENGLISH
        Me.TxtPANCardNo.Location = New System.Drawing.Point(16, 261)
        Me.TxtPANCardNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtPANCardNo.MaxLength = 0
        Me.TxtPANCardNo.MultiLine = False
        Me.TxtPANCardNo.Name = "TxtPANCardNo"
        Me.TxtPANCardNo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtPANCardNo.Precesion = 0
        Me.TxtPANCardNo.Size = New System.Drawing.Size(177, 23)
        Me.TxtPANCardNo.SpaceAllowed = True
        Me.TxtPANCardNo.TabIndex = 5
        Me.TxtPANCardNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtPANCardNo.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtPANCardNo.TextReadOnly = False
        Me.TxtPANCardNo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPANCardNo.ValueField = ""
        Me.TxtPANCardNo.ValueText = Nothing
        '
        'TxtCityName
        '
        Me.TxtCityName.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCityName.ButtonRequered = False
        Me.TxtCityName.ClearOnFormMode = True
        Me.TxtCityName.DataField = "CityName"
        Me.TxtCityName.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtCityName.DisableOnFormMode = True
        Me.TxtCityName.EnterKeyBehaviour = False
        Me.TxtCityName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCityName.IsCompulsory = False
        Me.TxtCityName.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.ENGLISH
        Me.TxtCityName.Location = New System.Drawing.Point(17, 84)
        Me.TxtCityName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCityName.MaxLength = 0
        Me.TxtCityName.MultiLine = False
        Me.TxtCityName.Name = "TxtCityName"
        Me.TxtCityName.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtCityName.Precesion = 0
        Me.TxtCityName.Size = New System.Drawing.Size(177, 23)
        Me.TxtCityName.SpaceAllowed = True
        Me.TxtCityName.TabIndex = 2
        Me.TxtCityName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtCityName.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtCityName.TextReadOnly = False
        Me.TxtCityName.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCityName.ValueField = ""
        Me.TxtCityName.ValueText = Nothing
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "* Designation"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "City/ Post"
        '
        'TabSearch
        '
        Me.TabSearch.Controls.Add(Me.CmbSearch)
        Me.TabSearch.Controls.Add(Me.TxtSearch)
        Me.TabSearch.Controls.Add(Me.DgPartList)
        Me.TabSearch.Controls.Add(Me.Label3)
        Me.TabSearch.Controls.Add(Me.Label4)
        Me.TabSearch.Location = New System.Drawing.Point(4, 25)
        Me.TabSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabSearch.Name = "TabSearch"
        Me.TabSearch.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabSearch.Size = New System.Drawing.Size(515, 429)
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
        Me.CmbSearch.Items.AddRange(New Object() {"EmployeeName", "CityName", "Address"})
        Me.CmbSearch.Location = New System.Drawing.Point(98, 20)
        Me.CmbSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbSearch.Name = "CmbSearch"
        Me.CmbSearch.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbSearch.Size = New System.Drawing.Size(150, 24)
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
        Me.TxtSearch.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.ENGLISH
        Me.TxtSearch.Location = New System.Drawing.Point(98, 58)
        Me.TxtSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtSearch.MaxLength = 0
        Me.TxtSearch.MultiLine = False
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtSearch.Precesion = 0
        Me.TxtSearch.Size = New System.Drawing.Size(394, 23)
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
        Me.DgPartList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colEmployeeName, Me.colCityName, Me.colAddress})
        Me.DgPartList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgPartList.ReadOnly = True
        Me.DgPartList.Location = New System.Drawing.Point(24, 110)
        Me.DgPartList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DgPartList.Name = "DgPartList"
        Me.DgPartList.RowHeadersVisible = False
        Me.DgPartList.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgPartList.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgPartList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgPartList.Size = New System.Drawing.Size(468, 301)
        Me.DgPartList.TabIndex = 16
        '
        'colEmployeeName
        '
        Me.colEmployeeName.DataPropertyName = "EmployeeName"
        Me.colEmployeeName.HeaderText = "Employee Name"
        Me.colEmployeeName.Name = "colEmployeeName"
        Me.colEmployeeName.Width = 200
        '
        'colCityName
        '
        Me.colCityName.DataPropertyName = "CityName"
        Me.colCityName.HeaderText = "City/Post"
        Me.colCityName.Name = "colCityName"
        '
        'colAddress
        '
        Me.colAddress.DataPropertyName = "Address"
        Me.colAddress.HeaderText = "Address"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.Width = 300
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Search in"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Search Key"
        '
        'FrmEmployeeMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(542, 469)
        Me.Controls.Add(Me.TabPartMaster)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FrmEmployeeMaster"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee/Labour Master"
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPartMaster.ResumeLayout(False)
        Me.TabEntry.ResumeLayout(False)
        Me.TabEntry.PerformLayout()
        Me.PnlEmployee.ResumeLayout(False)
        Me.PnlEmployee.PerformLayout()
        Me.PnlLeftDate.ResumeLayout(False)
        Me.PnlLeftDate.PerformLayout()
        Me.TabSearch.ResumeLayout(False)
        Me.TabSearch.PerformLayout()
        CType(Me.DgPartList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPartMaster As System.Windows.Forms.TabControl
    Friend WithEvents TabEntry As System.Windows.Forms.TabPage
    Friend WithEvents LblMode As System.Windows.Forms.Label
    Friend WithEvents PnlEmployee As System.Windows.Forms.Panel
    Friend WithEvents TxtCityName As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabSearch As System.Windows.Forms.TabPage
    Friend WithEvents DgPartList As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtEmployeeName As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbDesignation As Fresh.Windows.Controls.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtSearch As Fresh.Windows.Controls.ModiText
    Friend WithEvents CmbSearch As Fresh.Windows.Controls.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents DtpJoinDate As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents TxtAddress As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtPANCardNo As Fresh.Windows.Controls.ModiText
    Friend WithEvents PnlLeftDate As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DtpLeaveDate As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents ChkIsLeft As Fresh.Windows.Controls.CheckBox
    Friend WithEvents colEmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCityName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAddress As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
