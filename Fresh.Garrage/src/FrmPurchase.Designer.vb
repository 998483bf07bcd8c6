<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPurchase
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
        Me.PnlSale1 = New System.Windows.Forms.Panel
        Me.LblMode = New System.Windows.Forms.Label
        Me.TxtLedgerName = New Fresh.Windows.Controls.ModiText
        Me.DateTimePicker1 = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.DtpJoinDate = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.cmbSalesLedger = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.CmbLedger = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.CmbTrType = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.TxtBillNo = New Fresh.Windows.Controls.ModiText
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnInsert = New System.Windows.Forms.Button
        Me.BtnRemove = New System.Windows.Forms.Button
        Me.DgPurchaseItem = New System.Windows.Forms.DataGridView
        Me.colModel = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colPartGroup = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colPartNo = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colPartName = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colUnit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFinalRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTaxLedger = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colTaxRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTaxAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFinalAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPlaneAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MnuPopUp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuNewPart = New System.Windows.Forms.ToolStripMenuItem
        Me.DgSaleTax = New System.Windows.Forms.DataGridView
        Me.colTaxName = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BtnBrowse = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnDelete = New System.Windows.Forms.Button
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.TxtRemark = New Fresh.Windows.Controls.ModiText
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TxtNetAmt = New Fresh.Windows.Controls.ModiText
        Me.TxtTotalTax = New Fresh.Windows.Controls.ModiText
        Me.Label10 = New System.Windows.Forms.Label
        Me.PnlSale2 = New System.Windows.Forms.Panel
        Me.TxtTotalAmt = New Fresh.Windows.Controls.ModiText
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSale1.SuspendLayout()
        CType(Me.DgPurchaseItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnuPopUp.SuspendLayout()
        CType(Me.DgSaleTax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSale2.SuspendLayout()
        Me.SuspendLayout()
        '
        'HelpProvider
        '
        Me.HelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio 9.0\Common7\IDE\Help\GaragePlus.chm"
        '
        'PnlSale1
        '
        Me.PnlSale1.Controls.Add(Me.LblMode)
        Me.PnlSale1.Controls.Add(Me.TxtLedgerName)
        Me.PnlSale1.Controls.Add(Me.DateTimePicker1)
        Me.PnlSale1.Controls.Add(Me.DtpJoinDate)
        Me.PnlSale1.Controls.Add(Me.cmbSalesLedger)
        Me.PnlSale1.Controls.Add(Me.CmbLedger)
        Me.PnlSale1.Controls.Add(Me.CmbTrType)
        Me.PnlSale1.Controls.Add(Me.TxtBillNo)
        Me.PnlSale1.Controls.Add(Me.Label4)
        Me.PnlSale1.Controls.Add(Me.Label6)
        Me.PnlSale1.Controls.Add(Me.Label2)
        Me.PnlSale1.Controls.Add(Me.Label3)
        Me.PnlSale1.Controls.Add(Me.Label1)
        Me.PnlSale1.Controls.Add(Me.Label7)
        Me.PnlSale1.Location = New System.Drawing.Point(1, 2)
        Me.PnlSale1.Name = "PnlSale1"
        Me.PnlSale1.Size = New System.Drawing.Size(1006, 105)
        Me.PnlSale1.TabIndex = 0
        '
        'LblMode
        '
        Me.LblMode.AutoSize = True
        Me.LblMode.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblMode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMode.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LblMode.Location = New System.Drawing.Point(959, 5)
        Me.LblMode.Name = "LblMode"
        Me.LblMode.Size = New System.Drawing.Size(36, 16)
        Me.LblMode.TabIndex = 27
        Me.LblMode.Text = "ADD"
        '
        'TxtLedgerName
        '
        Me.TxtLedgerName.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLedgerName.ButtonRequered = False
        Me.TxtLedgerName.ClearOnFormMode = True
        Me.TxtLedgerName.DataField = "SupplierName"
        Me.TxtLedgerName.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtLedgerName.DisableOnFormMode = True
        Me.TxtLedgerName.EnterKeyBehaviour = False
        Me.TxtLedgerName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLedgerName.IsCompulsory = False
        Me.TxtLedgerName.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtLedgerName.Location = New System.Drawing.Point(405, 72)
        Me.TxtLedgerName.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtLedgerName.MaxLength = 0
        Me.TxtLedgerName.MultiLine = False
        Me.TxtLedgerName.Name = "TxtLedgerName"
        Me.TxtLedgerName.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtLedgerName.Precesion = 0
        Me.TxtLedgerName.Size = New System.Drawing.Size(350, 23)
        Me.TxtLedgerName.SpaceAllowed = True
        Me.TxtLedgerName.TabIndex = 5
        Me.TxtLedgerName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtLedgerName.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtLedgerName.TextReadOnly = False
        Me.TxtLedgerName.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLedgerName.ValueField = "VoucherID"
        Me.TxtLedgerName.ValueText = Nothing
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.ClearOnFormMode = False
        Me.DateTimePicker1.CustomFormat = "dd-MM-yyy"
        Me.DateTimePicker1.DataField = "BillDate"
        Me.DateTimePicker1.DisableOnFormMode = True
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.IsCompulsory = True
        Me.DateTimePicker1.Location = New System.Drawing.Point(1648, 16)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(121, 23)
        Me.DateTimePicker1.TabIndex = 14
        '
        'DtpJoinDate
        '
        Me.DtpJoinDate.ClearOnFormMode = False
        Me.DtpJoinDate.CustomFormat = "dd-MM-yyy"
        Me.DtpJoinDate.DataField = "BillDate"
        Me.DtpJoinDate.DisableOnFormMode = True
        Me.DtpJoinDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpJoinDate.IsCompulsory = True
        Me.DtpJoinDate.Location = New System.Drawing.Point(79, 34)
        Me.DtpJoinDate.Name = "DtpJoinDate"
        Me.DtpJoinDate.Size = New System.Drawing.Size(149, 23)
        Me.DtpJoinDate.TabIndex = 1
        '
        'cmbSalesLedger
        '
        Me.cmbSalesLedger.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbSalesLedger.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSalesLedger.ClearOnFormMode = True
        Me.cmbSalesLedger.DataField = "PostingLedgerID"
        Me.cmbSalesLedger.DisableOnFormMode = True
        Me.cmbSalesLedger.DisplayMember = "LedgerName"
        Me.cmbSalesLedger.IsCompulsory = True
        Me.cmbSalesLedger.Location = New System.Drawing.Point(405, 39)
        Me.cmbSalesLedger.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbSalesLedger.Name = "cmbSalesLedger"
        Me.cmbSalesLedger.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.cmbSalesLedger.Size = New System.Drawing.Size(350, 24)
        Me.cmbSalesLedger.TabIndex = 4
        Me.cmbSalesLedger.ValueMember = "LedgerID"
        '
        'CmbLedger
        '
        Me.CmbLedger.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbLedger.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbLedger.ClearOnFormMode = True
        Me.CmbLedger.DataField = "SupplierLadgerID"
        Me.CmbLedger.DisableOnFormMode = True
        Me.CmbLedger.DisplayMember = "LedgerName"
        Me.ErrProvider.SetError(Me.CmbLedger, "If Credit then Party Account, If Cash Then Cash Account, If Bank Then Bank Then B" & _
                "ank Ledger")
        Me.CmbLedger.IsCompulsory = True
        Me.CmbLedger.Location = New System.Drawing.Point(405, 7)
        Me.CmbLedger.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbLedger.Name = "CmbLedger"
        Me.CmbLedger.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbLedger.Size = New System.Drawing.Size(350, 24)
        Me.CmbLedger.TabIndex = 3
        Me.CmbLedger.ValueMember = "LedgerID"
        '
        'CmbTrType
        '
        Me.CmbTrType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbTrType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTrType.ClearOnFormMode = True
        Me.CmbTrType.DataField = "TrnType"
        Me.CmbTrType.DisableOnFormMode = True
        Me.CmbTrType.DisplayMember = "FuleUse"
        Me.CmbTrType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTrType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTrType.IsCompulsory = True
        Me.CmbTrType.Items.AddRange(New Object() {"Cash", "Credit", "Bank"})
        Me.CmbTrType.Location = New System.Drawing.Point(79, 65)
        Me.CmbTrType.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.CmbTrType.Name = "CmbTrType"
        Me.CmbTrType.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboText
        Me.CmbTrType.Size = New System.Drawing.Size(149, 24)
        Me.CmbTrType.TabIndex = 2
        Me.CmbTrType.ValueMember = "FuleUse"
        '
        'TxtBillNo
        '
        Me.TxtBillNo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBillNo.ButtonRequered = False
        Me.TxtBillNo.ClearOnFormMode = True
        Me.TxtBillNo.DataField = "BillNo"
        Me.TxtBillNo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtBillNo.DisableOnFormMode = True
        Me.TxtBillNo.EnterKeyBehaviour = False
        Me.TxtBillNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBillNo.IsCompulsory = True
        Me.TxtBillNo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtBillNo.Location = New System.Drawing.Point(79, 5)
        Me.TxtBillNo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtBillNo.MaxLength = 0
        Me.TxtBillNo.MultiLine = False
        Me.TxtBillNo.Name = "TxtBillNo"
        Me.TxtBillNo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtBillNo.Precesion = 2
        Me.TxtBillNo.Size = New System.Drawing.Size(149, 24)
        Me.TxtBillNo.SpaceAllowed = True
        Me.TxtBillNo.TabIndex = 0
        Me.TxtBillNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtBillNo.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtBillNo.TextReadOnly = False
        Me.TxtBillNo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBillNo.ValueField = "StockTrnid"
        Me.TxtBillNo.ValueText = Nothing
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "* Type"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(302, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 16)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "To"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(293, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "* Pur. Ledger"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "* Bill Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(290, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "* Party Name"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 16)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "* Bill No"
        '
        'btnInsert
        '
        Me.btnInsert.Location = New System.Drawing.Point(12, 415)
        Me.btnInsert.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(71, 23)
        Me.btnInsert.TabIndex = 19
        Me.btnInsert.Text = "&Insert"
        Me.ToolTip.SetToolTip(Me.btnInsert, "Insert line bottem of list")
        Me.btnInsert.UseVisualStyleBackColor = True
        '
        'BtnRemove
        '
        Me.BtnRemove.Location = New System.Drawing.Point(89, 415)
        Me.BtnRemove.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnRemove.Name = "BtnRemove"
        Me.BtnRemove.Size = New System.Drawing.Size(71, 23)
        Me.BtnRemove.TabIndex = 19
        Me.BtnRemove.Text = "&Remove"
        Me.ToolTip.SetToolTip(Me.BtnRemove, "Remove selected line")
        Me.BtnRemove.UseVisualStyleBackColor = True
        '
        'DgPurchaseItem
        '
        Me.DgPurchaseItem.AllowUserToAddRows = False
        Me.DgPurchaseItem.AllowUserToResizeColumns = False
        Me.DgPurchaseItem.AllowUserToResizeRows = False
        Me.DgPurchaseItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgPurchaseItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colModel, Me.colPartGroup, Me.colPartNo, Me.colPartName, Me.colQty, Me.colUnit, Me.colFinalRate, Me.colTaxLedger, Me.colTaxRate, Me.colTaxAmount, Me.colRate, Me.colFinalAmount, Me.colPlaneAmount})
        Me.DgPurchaseItem.ContextMenuStrip = Me.MnuPopUp
        Me.DgPurchaseItem.Location = New System.Drawing.Point(12, 145)
        Me.DgPurchaseItem.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DgPurchaseItem.MultiSelect = False
        Me.DgPurchaseItem.Name = "DgPurchaseItem"
        Me.DgPurchaseItem.RowHeadersVisible = False
        Me.DgPurchaseItem.RowTemplate.ContextMenuStrip = Me.MnuPopUp
        Me.DgPurchaseItem.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgPurchaseItem.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgPurchaseItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DgPurchaseItem.Size = New System.Drawing.Size(984, 269)
        Me.DgPurchaseItem.TabIndex = 6
        '
        'colModel
        '
        Me.colModel.DataPropertyName = "ModelID"
        Me.colModel.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colModel.HeaderText = "Model"
        Me.colModel.Name = "colModel"
        Me.colModel.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colModel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'colPartGroup
        '
        Me.colPartGroup.DataPropertyName = "PartGroupID"
        Me.colPartGroup.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colPartGroup.HeaderText = "Part Group"
        Me.colPartGroup.Name = "colPartGroup"
        Me.colPartGroup.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colPartGroup.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'colPartNo
        '
        Me.colPartNo.DataPropertyName = "PartNo"
        Me.colPartNo.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colPartNo.HeaderText = "Part No"
        Me.colPartNo.Name = "colPartNo"
        Me.colPartNo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colPartNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colPartNo.Width = 80
        '
        'colPartName
        '
        Me.colPartName.DataPropertyName = "PartID"
        Me.colPartName.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colPartName.HeaderText = "Part Name"
        Me.colPartName.Name = "colPartName"
        Me.colPartName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colPartName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colPartName.Width = 200
        '
        'colQty
        '
        Me.colQty.DataPropertyName = "InwardQty"
        Me.colQty.HeaderText = "Qty"
        Me.colQty.Name = "colQty"
        Me.colQty.Width = 50
        '
        'colUnit
        '
        Me.colUnit.DataPropertyName = "ShortName"
        Me.colUnit.HeaderText = "Unit"
        Me.colUnit.Name = "colUnit"
        Me.colUnit.ReadOnly = True
        Me.colUnit.Width = 50
        '
        'colFinalRate
        '
        Me.colFinalRate.DataPropertyName = "FinalRate"
        Me.colFinalRate.HeaderText = "Rate"
        Me.colFinalRate.Name = "colFinalRate"
        Me.colFinalRate.Width = 80
        '
        'colTaxLedger
        '
        Me.colTaxLedger.DataPropertyName = "VatLedgerID"
        Me.colTaxLedger.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colTaxLedger.HeaderText = "Tax Type"
        Me.colTaxLedger.Name = "colTaxLedger"
        Me.colTaxLedger.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colTaxLedger.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colTaxLedger.Width = 80
        '
        'colTaxRate
        '
        Me.colTaxRate.DataPropertyName = "VatRate"
        Me.colTaxRate.HeaderText = "Tax Rate"
        Me.colTaxRate.Name = "colTaxRate"
        Me.colTaxRate.Width = 60
        '
        'colTaxAmount
        '
        Me.colTaxAmount.DataPropertyName = "VatAmount"
        Me.colTaxAmount.HeaderText = "Tax Amount"
        Me.colTaxAmount.Name = "colTaxAmount"
        Me.colTaxAmount.ReadOnly = True
        Me.colTaxAmount.Width = 80
        '
        'colRate
        '
        Me.colRate.DataPropertyName = "Rate"
        Me.colRate.HeaderText = "Plane Rate"
        Me.colRate.Name = "colRate"
        Me.colRate.ReadOnly = True
        Me.colRate.Visible = False
        Me.colRate.Width = 80
        '
        'colFinalAmount
        '
        Me.colFinalAmount.DataPropertyName = "FinalAmount"
        Me.colFinalAmount.HeaderText = "Final Amount"
        Me.colFinalAmount.Name = "colFinalAmount"
        Me.colFinalAmount.ReadOnly = True
        '
        'colPlaneAmount
        '
        Me.colPlaneAmount.DataPropertyName = "PlaneAmount"
        Me.colPlaneAmount.HeaderText = "Plane Amount"
        Me.colPlaneAmount.Name = "colPlaneAmount"
        Me.colPlaneAmount.ReadOnly = True
        Me.colPlaneAmount.Visible = False
        '
        'MnuPopUp
        '
        Me.MnuPopUp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MnuPopUp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewPart})
        Me.MnuPopUp.Name = "MnuPopUp"
        Me.MnuPopUp.Size = New System.Drawing.Size(142, 26)
        '
        'mnuNewPart
        '
        Me.mnuNewPart.Name = "mnuNewPart"
        Me.mnuNewPart.Size = New System.Drawing.Size(141, 22)
        Me.mnuNewPart.Text = "New Part"
        '
        'DgSaleTax
        '
        Me.DgSaleTax.AllowUserToAddRows = False
        Me.DgSaleTax.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgSaleTax.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTaxName, Me.DataGridViewTextBoxColumn2})
        Me.DgSaleTax.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgSaleTax.Location = New System.Drawing.Point(12, 443)
        Me.DgSaleTax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DgSaleTax.Name = "DgSaleTax"
        Me.DgSaleTax.RowHeadersVisible = False
        Me.DgSaleTax.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgSaleTax.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgSaleTax.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgSaleTax.Size = New System.Drawing.Size(323, 143)
        Me.DgSaleTax.TabIndex = 18
        '
        'colTaxName
        '
        Me.colTaxName.DataPropertyName = "VatLedgerID"
        Me.colTaxName.HeaderText = "Tax Name"
        Me.colTaxName.Name = "colTaxName"
        Me.colTaxName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colTaxName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colTaxName.Width = 200
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "VatAmount"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'BtnBrowse
        '
        Me.BtnBrowse.Location = New System.Drawing.Point(515, 557)
        Me.BtnBrowse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(71, 33)
        Me.BtnBrowse.TabIndex = 10
        Me.BtnBrowse.Text = "&Browse"
        Me.BtnBrowse.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(688, 557)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(71, 33)
        Me.BtnExit.TabIndex = 11
        Me.BtnExit.Text = "E&xit"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        Me.BtnDelete.Enabled = False
        Me.BtnDelete.Location = New System.Drawing.Point(602, 557)
        Me.BtnDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(71, 33)
        Me.BtnDelete.TabIndex = 23
        Me.BtnDelete.Text = "&Delete"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(429, 557)
        Me.BtnNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(71, 33)
        Me.BtnNew.TabIndex = 9
        Me.BtnNew.Text = "&New"
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(343, 556)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(71, 33)
        Me.BtnSave.TabIndex = 8
        Me.BtnSave.Text = "&Save"
        Me.BtnSave.UseVisualStyleBackColor = True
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
        Me.TxtRemark.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRemark.IsCompulsory = False
        Me.TxtRemark.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtRemark.Location = New System.Drawing.Point(143, 8)
        Me.TxtRemark.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtRemark.MaxLength = 0
        Me.TxtRemark.MultiLine = True
        Me.TxtRemark.Name = "TxtRemark"
        Me.TxtRemark.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtRemark.Precesion = 2
        Me.TxtRemark.Size = New System.Drawing.Size(443, 53)
        Me.TxtRemark.SpaceAllowed = True
        Me.TxtRemark.TabIndex = 7
        Me.TxtRemark.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtRemark.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtRemark.TextReadOnly = False
        Me.TxtRemark.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRemark.ValueField = ""
        Me.TxtRemark.ValueText = Nothing
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(551, 422)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 16)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Remark"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(341, 449)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 16)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Total Amt."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(341, 508)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 16)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Net Amt."
        '
        'TxtNetAmt
        '
        Me.TxtNetAmt.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNetAmt.ButtonRequered = False
        Me.TxtNetAmt.ClearOnFormMode = True
        Me.TxtNetAmt.DataField = "TotalAmount"
        Me.TxtNetAmt.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtNetAmt.DisableOnFormMode = True
        Me.TxtNetAmt.EnterKeyBehaviour = False
        Me.TxtNetAmt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNetAmt.IsCompulsory = True
        Me.TxtNetAmt.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtNetAmt.Location = New System.Drawing.Point(18, 67)
        Me.TxtNetAmt.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtNetAmt.MaxLength = 0
        Me.TxtNetAmt.MultiLine = False
        Me.TxtNetAmt.Name = "TxtNetAmt"
        Me.TxtNetAmt.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtNetAmt.Precesion = 2
        Me.TxtNetAmt.Size = New System.Drawing.Size(118, 24)
        Me.TxtNetAmt.SpaceAllowed = False
        Me.TxtNetAmt.TabIndex = 27
        Me.TxtNetAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtNetAmt.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtNetAmt.TextReadOnly = True
        Me.TxtNetAmt.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNetAmt.ValueField = ""
        Me.TxtNetAmt.ValueText = Nothing
        '
        'TxtTotalTax
        '
        Me.TxtTotalTax.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotalTax.ButtonRequered = False
        Me.TxtTotalTax.ClearOnFormMode = True
        Me.TxtTotalTax.DataField = "TotalTax"
        Me.TxtTotalTax.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtTotalTax.DisableOnFormMode = True
        Me.TxtTotalTax.EnterKeyBehaviour = False
        Me.TxtTotalTax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalTax.IsCompulsory = True
        Me.TxtTotalTax.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtTotalTax.Location = New System.Drawing.Point(18, 37)
        Me.TxtTotalTax.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtTotalTax.MaxLength = 0
        Me.TxtTotalTax.MultiLine = False
        Me.TxtTotalTax.Name = "TxtTotalTax"
        Me.TxtTotalTax.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtTotalTax.Precesion = 2
        Me.TxtTotalTax.Size = New System.Drawing.Size(118, 24)
        Me.TxtTotalTax.SpaceAllowed = False
        Me.TxtTotalTax.TabIndex = 27
        Me.TxtTotalTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtTotalTax.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtTotalTax.TextReadOnly = True
        Me.TxtTotalTax.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalTax.ValueField = ""
        Me.TxtTotalTax.ValueText = Nothing
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(340, 478)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 16)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Total Tax."
        '
        'PnlSale2
        '
        Me.PnlSale2.Controls.Add(Me.TxtTotalAmt)
        Me.PnlSale2.Controls.Add(Me.TxtTotalTax)
        Me.PnlSale2.Controls.Add(Me.TxtNetAmt)
        Me.PnlSale2.Controls.Add(Me.TxtRemark)
        Me.PnlSale2.Location = New System.Drawing.Point(411, 441)
        Me.PnlSale2.Name = "PnlSale2"
        Me.PnlSale2.Size = New System.Drawing.Size(596, 96)
        Me.PnlSale2.TabIndex = 28
        '
        'TxtTotalAmt
        '
        Me.TxtTotalAmt.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotalAmt.ButtonRequered = False
        Me.TxtTotalAmt.ClearOnFormMode = True
        Me.TxtTotalAmt.DataField = "FinalAmount"
        Me.TxtTotalAmt.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtTotalAmt.DisableOnFormMode = True
        Me.TxtTotalAmt.EnterKeyBehaviour = False
        Me.TxtTotalAmt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalAmt.IsCompulsory = True
        Me.TxtTotalAmt.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtTotalAmt.Location = New System.Drawing.Point(18, 8)
        Me.TxtTotalAmt.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtTotalAmt.MaxLength = 0
        Me.TxtTotalAmt.MultiLine = False
        Me.TxtTotalAmt.Name = "TxtTotalAmt"
        Me.TxtTotalAmt.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtTotalAmt.Precesion = 2
        Me.TxtTotalAmt.Size = New System.Drawing.Size(118, 24)
        Me.TxtTotalAmt.SpaceAllowed = False
        Me.TxtTotalAmt.TabIndex = 28
        Me.TxtTotalAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtTotalAmt.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtTotalAmt.TextReadOnly = True
        Me.TxtTotalAmt.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalAmt.ValueField = ""
        Me.TxtTotalAmt.ValueText = Nothing
        '
        'FrmPurchase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 603)
        Me.Controls.Add(Me.PnlSale2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.BtnRemove)
        Me.Controls.Add(Me.btnInsert)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.DgSaleTax)
        Me.Controls.Add(Me.DgPurchaseItem)
        Me.Controls.Add(Me.PnlSale1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FrmPurchase"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Purchase Entry"
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSale1.ResumeLayout(False)
        Me.PnlSale1.PerformLayout()
        CType(Me.DgPurchaseItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnuPopUp.ResumeLayout(False)
        CType(Me.DgSaleTax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSale2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PnlSale1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtBillNo As Fresh.Windows.Controls.ModiText
    Friend WithEvents CmbTrType As Fresh.Windows.Controls.ComboBox
    Friend WithEvents CmbLedger As Fresh.Windows.Controls.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbSalesLedger As Fresh.Windows.Controls.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents DtpJoinDate As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DgPurchaseItem As System.Windows.Forms.DataGridView
    Friend WithEvents DgSaleTax As System.Windows.Forms.DataGridView
    Private WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents TxtRemark As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents BtnRemove As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtLedgerName As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblMode As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtNetAmt As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtTotalTax As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PnlSale2 As System.Windows.Forms.Panel
    Friend WithEvents TxtTotalAmt As Fresh.Windows.Controls.ModiText
    Friend WithEvents MnuPopUp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuNewPart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colTaxName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colModel As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colPartGroup As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colPartNo As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colPartName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFinalRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxLedger As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colTaxRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFinalAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPlaneAmount As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
