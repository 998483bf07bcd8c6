<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPartMaster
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
        Me.BtnBrowse = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblMode = New System.Windows.Forms.Label()
        Me.PnlPart = New System.Windows.Forms.Panel()
        Me.CmbUnit = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.CmbPartGroup = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.CmbModel = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.TxtPartName = New Fresh.Windows.Controls.ModiText()
        Me.ModiText5 = New Fresh.Windows.Controls.ModiText()
        Me.TxtSaleRate = New Fresh.Windows.Controls.ModiText()
        Me.TxtPurRate = New Fresh.Windows.Controls.ModiText()
        Me.TxtOpQty = New Fresh.Windows.Controls.ModiText()
        Me.TxtPartNo = New Fresh.Windows.Controls.ModiText()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabSearch = New System.Windows.Forms.TabPage()
        Me.CmbSearch = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.TxtSearch = New Fresh.Windows.Controls.ModiText()
        Me.DgPartList = New System.Windows.Forms.DataGridView()
        Me.PartNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PartName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPartMaster.SuspendLayout()
        Me.TabEntry.SuspendLayout()
        Me.PnlPart.SuspendLayout()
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
        Me.TabPartMaster.Location = New System.Drawing.Point(9, 15)
        Me.TabPartMaster.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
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
        Me.TabEntry.Controls.Add(Me.Label10)
        Me.TabEntry.Controls.Add(Me.Label9)
        Me.TabEntry.Controls.Add(Me.Label8)
        Me.TabEntry.Controls.Add(Me.Label6)
        Me.TabEntry.Controls.Add(Me.Label2)
        Me.TabEntry.Controls.Add(Me.LblMode)
        Me.TabEntry.Controls.Add(Me.PnlPart)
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
        Me.BtnBrowse.Location = New System.Drawing.Point(233, 362)
        Me.BtnBrowse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(71, 33)
        Me.BtnBrowse.TabIndex = 34
        Me.BtnBrowse.Text = "&Browse"
        Me.BtnBrowse.UseVisualStyleBackColor = True
        Me.BtnBrowse.Visible = False
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(406, 362)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(71, 33)
        Me.BtnExit.TabIndex = 12
        Me.BtnExit.Text = "E&xit"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        Me.BtnDelete.Enabled = False
        Me.BtnDelete.Location = New System.Drawing.Point(320, 362)
        Me.BtnDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(71, 33)
        Me.BtnDelete.TabIndex = 11
        Me.BtnDelete.Text = "&Delete"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(147, 362)
        Me.BtnNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(71, 33)
        Me.BtnNew.TabIndex = 10
        Me.BtnNew.Text = "&New"
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(61, 361)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(71, 33)
        Me.BtnSave.TabIndex = 9
        Me.BtnSave.Text = "&Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(17, 282)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Rack No"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(17, 247)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 16)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Sale Rate"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(17, 213)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 16)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Purchase Rate"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(17, 178)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 16)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Op. Qty"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(17, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 16)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Model"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "* Part Name"
        '
        'LblMode
        '
        Me.LblMode.AutoSize = True
        Me.LblMode.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblMode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMode.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LblMode.Location = New System.Drawing.Point(125, 4)
        Me.LblMode.Name = "LblMode"
        Me.LblMode.Size = New System.Drawing.Size(36, 16)
        Me.LblMode.TabIndex = 10
        Me.LblMode.Text = "ADD"
        '
        'PnlPart
        '
        Me.PnlPart.Controls.Add(Me.CmbUnit)
        Me.PnlPart.Controls.Add(Me.CmbPartGroup)
        Me.PnlPart.Controls.Add(Me.CmbModel)
        Me.PnlPart.Controls.Add(Me.TxtPartName)
        Me.PnlPart.Controls.Add(Me.ModiText5)
        Me.PnlPart.Controls.Add(Me.TxtSaleRate)
        Me.PnlPart.Controls.Add(Me.TxtPurRate)
        Me.PnlPart.Controls.Add(Me.TxtOpQty)
        Me.PnlPart.Controls.Add(Me.TxtPartNo)
        Me.PnlPart.Controls.Add(Me.Label11)
        Me.PnlPart.Location = New System.Drawing.Point(111, 14)
        Me.PnlPart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnlPart.Name = "PnlPart"
        Me.PnlPart.Size = New System.Drawing.Size(395, 321)
        Me.PnlPart.TabIndex = 9
        '
        'CmbUnit
        '
        Me.CmbUnit.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbUnit.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbUnit.ClearOnFormMode = True
        Me.CmbUnit.DataField = "UnitID"
        Me.CmbUnit.DisableOnFormMode = True
        Me.CmbUnit.DisplayMember = "UnitName"
        Me.CmbUnit.IsCompulsory = True
        Me.CmbUnit.Location = New System.Drawing.Point(232, 84)
        Me.CmbUnit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbUnit.Name = "CmbUnit"
        Me.CmbUnit.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbUnit.Size = New System.Drawing.Size(129, 24)
        Me.CmbUnit.TabIndex = 3
        Me.CmbUnit.ValueMember = "UnitID"
        '
        'CmbPartGroup
        '
        Me.CmbPartGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPartGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPartGroup.ClearOnFormMode = False
        Me.CmbPartGroup.DataField = "PartGroupID"
        Me.CmbPartGroup.DisableOnFormMode = True
        Me.CmbPartGroup.DisplayMember = "PartGroupName"
        Me.CmbPartGroup.IsCompulsory = True
        Me.CmbPartGroup.Location = New System.Drawing.Point(17, 48)
        Me.CmbPartGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbPartGroup.Name = "CmbPartGroup"
        Me.CmbPartGroup.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbPartGroup.Size = New System.Drawing.Size(343, 24)
        Me.CmbPartGroup.TabIndex = 1
        Me.CmbPartGroup.ValueMember = "PartGroupID"
        '
        'CmbModel
        '
        Me.CmbModel.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbModel.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbModel.ClearOnFormMode = False
        Me.CmbModel.DataField = "ModelID"
        Me.CmbModel.DisableOnFormMode = True
        Me.CmbModel.DisplayMember = "ModelName"
        Me.CmbModel.IsCompulsory = False
        Me.CmbModel.Location = New System.Drawing.Point(17, 15)
        Me.CmbModel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbModel.Name = "CmbModel"
        Me.CmbModel.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbModel.Size = New System.Drawing.Size(343, 24)
        Me.CmbModel.TabIndex = 0
        Me.CmbModel.ValueMember = "ModelID"
        '
        'TxtPartName
        '
        Me.TxtPartName.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPartName.ButtonRequered = False
        Me.TxtPartName.ClearOnFormMode = True
        Me.TxtPartName.DataField = "PartName"
        Me.TxtPartName.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtPartName.DisableOnFormMode = True
        Me.TxtPartName.EnterKeyBehaviour = False
        Me.TxtPartName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartName.IsCompulsory = True
        Me.TxtPartName.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtPartName.Location = New System.Drawing.Point(17, 118)
        Me.TxtPartName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtPartName.MaxLength = 0
        Me.TxtPartName.MultiLine = False
        Me.TxtPartName.Name = "TxtPartName"
        Me.TxtPartName.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtPartName.Precesion = 0
        Me.TxtPartName.Size = New System.Drawing.Size(344, 24)
        Me.TxtPartName.SpaceAllowed = True
        Me.TxtPartName.TabIndex = 4
        Me.TxtPartName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtPartName.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtPartName.TextReadOnly = False
        Me.TxtPartName.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartName.ValueField = "PartID"
        Me.TxtPartName.ValueText = Nothing
        '
        'ModiText5
        '
        Me.ModiText5.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ModiText5.ButtonRequered = False
        Me.ModiText5.ClearOnFormMode = True
        Me.ModiText5.DataField = "RackNo"
        Me.ModiText5.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.ModiText5.DisableOnFormMode = True
        Me.ModiText5.EnterKeyBehaviour = False
        Me.ModiText5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModiText5.IsCompulsory = False
        Me.ModiText5.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.ModiText5.Location = New System.Drawing.Point(17, 267)
        Me.ModiText5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ModiText5.MaxLength = 0
        Me.ModiText5.MultiLine = False
        Me.ModiText5.Name = "ModiText5"
        Me.ModiText5.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ModiText5.Precesion = 0
        Me.ModiText5.Size = New System.Drawing.Size(134, 24)
        Me.ModiText5.SpaceAllowed = True
        Me.ModiText5.TabIndex = 8
        Me.ModiText5.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.ModiText5.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.ModiText5.TextReadOnly = False
        Me.ModiText5.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModiText5.ValueField = ""
        Me.ModiText5.ValueText = Nothing
        '
        'TxtSaleRate
        '
        Me.TxtSaleRate.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSaleRate.ButtonRequered = False
        Me.TxtSaleRate.ClearOnFormMode = True
        Me.TxtSaleRate.DataField = "SaleRate"
        Me.TxtSaleRate.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtSaleRate.DisableOnFormMode = True
        Me.TxtSaleRate.EnterKeyBehaviour = False
        Me.TxtSaleRate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSaleRate.IsCompulsory = False
        Me.TxtSaleRate.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtSaleRate.Location = New System.Drawing.Point(17, 233)
        Me.TxtSaleRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtSaleRate.MaxLength = 0
        Me.TxtSaleRate.MultiLine = False
        Me.TxtSaleRate.Name = "TxtSaleRate"
        Me.TxtSaleRate.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtSaleRate.Precesion = 2
        Me.TxtSaleRate.Size = New System.Drawing.Size(134, 24)
        Me.TxtSaleRate.SpaceAllowed = True
        Me.TxtSaleRate.TabIndex = 7
        Me.TxtSaleRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtSaleRate.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtSaleRate.TextReadOnly = False
        Me.TxtSaleRate.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSaleRate.ValueField = ""
        Me.TxtSaleRate.ValueText = Nothing
        '
        'TxtPurRate
        '
        Me.TxtPurRate.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPurRate.ButtonRequered = False
        Me.TxtPurRate.ClearOnFormMode = True
        Me.TxtPurRate.DataField = "PurchaseRate"
        Me.TxtPurRate.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtPurRate.DisableOnFormMode = True
        Me.TxtPurRate.EnterKeyBehaviour = False
        Me.TxtPurRate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPurRate.IsCompulsory = False
        Me.TxtPurRate.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtPurRate.Location = New System.Drawing.Point(17, 198)
        Me.TxtPurRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtPurRate.MaxLength = 0
        Me.TxtPurRate.MultiLine = False
        Me.TxtPurRate.Name = "TxtPurRate"
        Me.TxtPurRate.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtPurRate.Precesion = 2
        Me.TxtPurRate.Size = New System.Drawing.Size(134, 24)
        Me.TxtPurRate.SpaceAllowed = True
        Me.TxtPurRate.TabIndex = 6
        Me.TxtPurRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtPurRate.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtPurRate.TextReadOnly = False
        Me.TxtPurRate.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPurRate.ValueField = ""
        Me.TxtPurRate.ValueText = Nothing
        '
        'TxtOpQty
        '
        Me.TxtOpQty.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOpQty.ButtonRequered = False
        Me.TxtOpQty.ClearOnFormMode = True
        Me.TxtOpQty.DataField = "OpQty"
        Me.TxtOpQty.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtOpQty.DisableOnFormMode = True
        Me.TxtOpQty.EnterKeyBehaviour = False
        Me.TxtOpQty.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOpQty.IsCompulsory = False
        Me.TxtOpQty.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtOpQty.Location = New System.Drawing.Point(17, 164)
        Me.TxtOpQty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtOpQty.MaxLength = 0
        Me.TxtOpQty.MultiLine = False
        Me.TxtOpQty.Name = "TxtOpQty"
        Me.TxtOpQty.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtOpQty.Precesion = 3
        Me.TxtOpQty.Size = New System.Drawing.Size(134, 23)
        Me.TxtOpQty.SpaceAllowed = False
        Me.TxtOpQty.TabIndex = 5
        Me.TxtOpQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtOpQty.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtOpQty.TextReadOnly = False
        Me.TxtOpQty.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOpQty.ValueField = ""
        Me.TxtOpQty.ValueText = Nothing
        '
        'TxtPartNo
        '
        Me.TxtPartNo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPartNo.ButtonRequered = False
        Me.TxtPartNo.ClearOnFormMode = True
        Me.TxtPartNo.DataField = "PartNo"
        Me.TxtPartNo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtPartNo.DisableOnFormMode = True
        Me.TxtPartNo.EnterKeyBehaviour = False
        Me.TxtPartNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartNo.IsCompulsory = False
        Me.TxtPartNo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtPartNo.Location = New System.Drawing.Point(17, 84)
        Me.TxtPartNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtPartNo.MaxLength = 0
        Me.TxtPartNo.MultiLine = False
        Me.TxtPartNo.Name = "TxtPartNo"
        Me.TxtPartNo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtPartNo.Precesion = 0
        Me.TxtPartNo.Size = New System.Drawing.Size(134, 23)
        Me.TxtPartNo.SpaceAllowed = True
        Me.TxtPartNo.TabIndex = 2
        Me.TxtPartNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtPartNo.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtPartNo.TextReadOnly = False
        Me.TxtPartNo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartNo.ValueField = ""
        Me.TxtPartNo.ValueText = Nothing
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(173, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "* Unit"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "* Part Group"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Part No"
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
        Me.CmbSearch.Items.AddRange(New Object() {"PartNo", "PartName"})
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
        Me.TxtSearch.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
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
        Me.DgPartList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PartNo, Me.PartName, Me.UnitName})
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
        'PartNo
        '
        Me.PartNo.DataPropertyName = "PartNo"
        Me.PartNo.HeaderText = "Part No."
        Me.PartNo.Name = "PartNo"
        Me.PartNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'PartName
        '
        Me.PartName.DataPropertyName = "PartName"
        Me.PartName.HeaderText = "Part Name"
        Me.PartName.Name = "PartName"
        Me.PartName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.PartName.Width = 200
        '
        'UnitName
        '
        Me.UnitName.DataPropertyName = "UnitName"
        Me.UnitName.HeaderText = "Unit"
        Me.UnitName.Name = "UnitName"
        Me.UnitName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.UnitName.Width = 80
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
        'FrmPartMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(542, 488)
        Me.Controls.Add(Me.TabPartMaster)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FrmPartMaster"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Part Master"
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPartMaster.ResumeLayout(False)
        Me.TabEntry.ResumeLayout(False)
        Me.TabEntry.PerformLayout()
        Me.PnlPart.ResumeLayout(False)
        Me.PnlPart.PerformLayout()
        Me.TabSearch.ResumeLayout(False)
        Me.TabSearch.PerformLayout()
        CType(Me.DgPartList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPartMaster As System.Windows.Forms.TabControl
    Friend WithEvents TabEntry As System.Windows.Forms.TabPage
    Friend WithEvents LblMode As System.Windows.Forms.Label
    Friend WithEvents PnlPart As System.Windows.Forms.Panel
    Friend WithEvents TxtPartNo As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabSearch As System.Windows.Forms.TabPage
    Friend WithEvents DgPartList As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtPartName As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbUnit As Fresh.Windows.Controls.ComboBox
    Friend WithEvents CmbPartGroup As Fresh.Windows.Controls.ComboBox
    Friend WithEvents CmbModel As Fresh.Windows.Controls.ComboBox
    Friend WithEvents TxtSaleRate As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtPurRate As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtOpQty As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtSearch As Fresh.Windows.Controls.ModiText
    Friend WithEvents CmbSearch As Fresh.Windows.Controls.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ModiText5 As Fresh.Windows.Controls.ModiText
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents PartNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PartName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitName As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
