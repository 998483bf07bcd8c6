Partial Class FrmJobCard
    Inherits Fresh.Windows.Controls.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TabJobCard = New System.Windows.Forms.TabControl
        Me.PnlJobCard = New System.Windows.Forms.TabPage
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.LblMode = New System.Windows.Forms.Label
        Me.BtnRemove_Emp = New System.Windows.Forms.Button
        Me.BtnInsert_Emp = New System.Windows.Forms.Button
        Me.DgEmployee = New System.Windows.Forms.DataGridView
        Me.colEmployeeID = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.BtnRemove_workDet = New System.Windows.Forms.Button
        Me.btnInsert_workDet = New System.Windows.Forms.Button
        Me.SplitContainer = New System.Windows.Forms.SplitContainer
        Me.DgVeichaleDetail = New System.Windows.Forms.DataGridView
        Me.colVDTitle = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colVDDetail = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DgWorkAdvice = New System.Windows.Forms.DataGridView
        Me.colAdvWorkDetail = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colEstAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DgVeichalePosition = New System.Windows.Forms.DataGridView
        Me.colDetailsHeading = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colVehiclDetails = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colDescription = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PnlJobCard1 = New System.Windows.Forms.Panel
        Me.Label30 = New System.Windows.Forms.Label
        Me.CmbModel = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.TxtBillTo = New Fresh.Windows.Controls.ModiText
        Me.DtpAccidentDate = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.TxtKMCoverd = New Fresh.Windows.Controls.ModiText
        Me.Label9 = New System.Windows.Forms.Label
        Me.TxtServiceCoupanNo = New Fresh.Windows.Controls.ModiText
        Me.TxtJobCardNo = New Fresh.Windows.Controls.ModiText
        Me.TxtSBookNo = New Fresh.Windows.Controls.ModiText
        Me.CmbServiceType = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.TxtRegNo = New Fresh.Windows.Controls.ModiText
        Me.DtpJobDate = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.CmbLedger = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.Label10 = New System.Windows.Forms.Label
        Me.LblModel = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PnlLabourDetails = New System.Windows.Forms.TabPage
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TxtWorkTotalAmt = New Fresh.Windows.Controls.ModiText
        Me.TxtWorkTotalTax = New Fresh.Windows.Controls.ModiText
        Me.TxtWorkNetAmt = New Fresh.Windows.Controls.ModiText
        Me.BtnRemove_LebChar = New System.Windows.Forms.Button
        Me.BtnInsert_LebChar = New System.Windows.Forms.Button
        Me.DgLabourCharge = New System.Windows.Forms.DataGridView
        Me.colWorkDetailID = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colWorkDescription = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colWorkCharges = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colApply = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colWorkDiscount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTAXLedgerID = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colWorkTAXRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colWorkTAXAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colWorkTotalAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PnlPartUsed = New System.Windows.Forms.TabPage
        Me.BtnRemove_Part = New System.Windows.Forms.Button
        Me.btnInsert_Part = New System.Windows.Forms.Button
        Me.PnlSale2 = New System.Windows.Forms.Panel
        Me.TxtTotalAmt = New Fresh.Windows.Controls.ModiText
        Me.TxtTotalPartTax = New Fresh.Windows.Controls.ModiText
        Me.TxtNetAmt = New Fresh.Windows.Controls.ModiText
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.DgSaleItem = New System.Windows.Forms.DataGridView
        Me.colModel = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colPartGroup = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colPartNo = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colPartName = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colUnit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFinalRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTaxLedger = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ColPartTaxRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPartTAXAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFinalAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPlaneAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PnlOutSourcing = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.TxtOutsourceTot = New Fresh.Windows.Controls.ModiText
        Me.TxtOutsourceTax = New Fresh.Windows.Controls.ModiText
        Me.TxtOutsourceNet = New Fresh.Windows.Controls.ModiText
        Me.BtnRemove_Outsource = New System.Windows.Forms.Button
        Me.BtnInsert_OutSource = New System.Windows.Forms.Button
        Me.DgOutSource = New System.Windows.Forms.DataGridView
        Me.colOutSourceDescription = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colOutSourRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colOutSourTaxLedgerID = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colOutSourTaxRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colOutSourTaxAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colOutSourAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PnlCloseJob = New System.Windows.Forms.TabPage
        Me.BtnPrint = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.LblTrAc = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.TxtCurrentPayble = New Fresh.Windows.Controls.ModiText
        Me.Label24 = New System.Windows.Forms.Label
        Me.TxtPrivousPayble = New Fresh.Windows.Controls.ModiText
        Me.LblPaid = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.DgTotalTax = New System.Windows.Forms.DataGridView
        Me.colTotalTaxName = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colTotalTaxAmounnt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PnlJobComplate = New System.Windows.Forms.Panel
        Me.DtpComplationDate = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.BtnCalculate = New System.Windows.Forms.Button
        Me.cmbJobLedger = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.CmbTrnsLedger = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.CmbTrType = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.TxtRemBal = New Fresh.Windows.Controls.ModiText
        Me.TxtPaidAmount = New Fresh.Windows.Controls.ModiText
        Me.TxtTotalPayble = New Fresh.Windows.Controls.ModiText
        Me.TxtTotalTax = New Fresh.Windows.Controls.ModiText
        Me.TxtTotOutSource = New Fresh.Windows.Controls.ModiText
        Me.TxtTotPart = New Fresh.Windows.Controls.ModiText
        Me.TxtTotLabCharges = New Fresh.Windows.Controls.ModiText
        Me.PnlOpenJobCard = New System.Windows.Forms.TabPage
        Me.DgAllJobCard = New System.Windows.Forms.DataGridView
        Me.BtnBrowse = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnDelete = New System.Windows.Forms.Button
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabJobCard.SuspendLayout()
        Me.PnlJobCard.SuspendLayout()
        CType(Me.DgEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.Panel1.SuspendLayout()
        Me.SplitContainer.Panel2.SuspendLayout()
        Me.SplitContainer.SuspendLayout()
        CType(Me.DgVeichaleDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgWorkAdvice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgVeichalePosition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlJobCard1.SuspendLayout()
        Me.PnlLabourDetails.SuspendLayout()
        CType(Me.DgLabourCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlPartUsed.SuspendLayout()
        Me.PnlSale2.SuspendLayout()
        CType(Me.DgSaleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlOutSourcing.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DgOutSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCloseJob.SuspendLayout()
        CType(Me.DgTotalTax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlJobComplate.SuspendLayout()
        Me.PnlOpenJobCard.SuspendLayout()
        CType(Me.DgAllJobCard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HelpProvider
        '
        Me.HelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio 9.0\Common7\IDE\Help\GaragePlus.chm"
        '
        'TabJobCard
        '
        Me.TabJobCard.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabJobCard.Controls.Add(Me.PnlJobCard)
        Me.TabJobCard.Controls.Add(Me.PnlLabourDetails)
        Me.TabJobCard.Controls.Add(Me.PnlPartUsed)
        Me.TabJobCard.Controls.Add(Me.PnlOutSourcing)
        Me.TabJobCard.Controls.Add(Me.PnlCloseJob)
        Me.TabJobCard.Controls.Add(Me.PnlOpenJobCard)
        Me.TabJobCard.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabJobCard.ItemSize = New System.Drawing.Size(150, 21)
        Me.TabJobCard.Location = New System.Drawing.Point(0, 3)
        Me.TabJobCard.Multiline = True
        Me.TabJobCard.Name = "TabJobCard"
        Me.TabJobCard.SelectedIndex = 0
        Me.TabJobCard.Size = New System.Drawing.Size(1009, 569)
        Me.TabJobCard.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabJobCard.TabIndex = 0
        '
        'PnlJobCard
        '
        Me.PnlJobCard.BackColor = System.Drawing.SystemColors.Control
        Me.PnlJobCard.Controls.Add(Me.Label29)
        Me.PnlJobCard.Controls.Add(Me.Label16)
        Me.PnlJobCard.Controls.Add(Me.LblMode)
        Me.PnlJobCard.Controls.Add(Me.BtnRemove_Emp)
        Me.PnlJobCard.Controls.Add(Me.BtnInsert_Emp)
        Me.PnlJobCard.Controls.Add(Me.DgEmployee)
        Me.PnlJobCard.Controls.Add(Me.BtnRemove_workDet)
        Me.PnlJobCard.Controls.Add(Me.btnInsert_workDet)
        Me.PnlJobCard.Controls.Add(Me.SplitContainer)
        Me.PnlJobCard.Controls.Add(Me.DgVeichalePosition)
        Me.PnlJobCard.Controls.Add(Me.PnlJobCard1)
        Me.PnlJobCard.Controls.Add(Me.Label8)
        Me.PnlJobCard.Controls.Add(Me.Label7)
        Me.PnlJobCard.Controls.Add(Me.Label6)
        Me.PnlJobCard.Controls.Add(Me.Label5)
        Me.PnlJobCard.Controls.Add(Me.Label4)
        Me.PnlJobCard.Controls.Add(Me.Label2)
        Me.PnlJobCard.Controls.Add(Me.Label3)
        Me.PnlJobCard.Controls.Add(Me.Label1)
        Me.PnlJobCard.Location = New System.Drawing.Point(4, 25)
        Me.PnlJobCard.Name = "PnlJobCard"
        Me.PnlJobCard.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlJobCard.Size = New System.Drawing.Size(1001, 540)
        Me.PnlJobCard.TabIndex = 0
        Me.PnlJobCard.Text = "Job Card"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label29.Location = New System.Drawing.Point(543, 1)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(96, 16)
        Me.Label29.TabIndex = 30
        Me.Label29.Text = "Vehicle Details:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(13, 83)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(43, 16)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "Bill To"
        '
        'LblMode
        '
        Me.LblMode.AutoSize = True
        Me.LblMode.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblMode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMode.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LblMode.Location = New System.Drawing.Point(965, 0)
        Me.LblMode.Name = "LblMode"
        Me.LblMode.Size = New System.Drawing.Size(36, 16)
        Me.LblMode.TabIndex = 28
        Me.LblMode.Text = "ADD"
        '
        'BtnRemove_Emp
        '
        Me.BtnRemove_Emp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRemove_Emp.Location = New System.Drawing.Point(626, 519)
        Me.BtnRemove_Emp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnRemove_Emp.Name = "BtnRemove_Emp"
        Me.BtnRemove_Emp.Size = New System.Drawing.Size(71, 21)
        Me.BtnRemove_Emp.TabIndex = 24
        Me.BtnRemove_Emp.Text = "- Remove"
        Me.BtnRemove_Emp.UseVisualStyleBackColor = True
        '
        'BtnInsert_Emp
        '
        Me.BtnInsert_Emp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnInsert_Emp.Location = New System.Drawing.Point(546, 519)
        Me.BtnInsert_Emp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnInsert_Emp.Name = "BtnInsert_Emp"
        Me.BtnInsert_Emp.Size = New System.Drawing.Size(71, 21)
        Me.BtnInsert_Emp.TabIndex = 23
        Me.BtnInsert_Emp.Text = "+ Insert"
        Me.BtnInsert_Emp.UseVisualStyleBackColor = True
        '
        'DgEmployee
        '
        Me.DgEmployee.AllowUserToAddRows = False
        Me.DgEmployee.AllowUserToDeleteRows = False
        Me.DgEmployee.AllowUserToResizeRows = False
        Me.DgEmployee.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgEmployee.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colEmployeeID})
        Me.DgEmployee.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DgEmployee.Location = New System.Drawing.Point(546, 376)
        Me.DgEmployee.MultiSelect = False
        Me.DgEmployee.Name = "DgEmployee"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgEmployee.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DgEmployee.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DgEmployee.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DgEmployee.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgEmployee.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgEmployee.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DgEmployee.Size = New System.Drawing.Size(455, 141)
        Me.DgEmployee.TabIndex = 12
        '
        'colEmployeeID
        '
        Me.colEmployeeID.DataPropertyName = "EmployeeID"
        Me.colEmployeeID.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colEmployeeID.HeaderText = "Mechanical  Work"
        Me.colEmployeeID.Name = "colEmployeeID"
        Me.colEmployeeID.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colEmployeeID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colEmployeeID.Width = 250
        '
        'BtnRemove_workDet
        '
        Me.BtnRemove_workDet.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRemove_workDet.Location = New System.Drawing.Point(626, 354)
        Me.BtnRemove_workDet.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnRemove_workDet.Name = "BtnRemove_workDet"
        Me.BtnRemove_workDet.Size = New System.Drawing.Size(71, 21)
        Me.BtnRemove_workDet.TabIndex = 21
        Me.BtnRemove_workDet.Text = "- Remove"
        Me.BtnRemove_workDet.UseVisualStyleBackColor = True
        '
        'btnInsert_workDet
        '
        Me.btnInsert_workDet.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsert_workDet.Location = New System.Drawing.Point(546, 354)
        Me.btnInsert_workDet.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnInsert_workDet.Name = "btnInsert_workDet"
        Me.btnInsert_workDet.Size = New System.Drawing.Size(71, 21)
        Me.btnInsert_workDet.TabIndex = 20
        Me.btnInsert_workDet.Text = "+ Insert"
        Me.btnInsert_workDet.UseVisualStyleBackColor = True
        '
        'SplitContainer
        '
        Me.SplitContainer.Location = New System.Drawing.Point(546, 22)
        Me.SplitContainer.Name = "SplitContainer"
        Me.SplitContainer.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer.Panel1
        '
        Me.SplitContainer.Panel1.Controls.Add(Me.DgVeichaleDetail)
        '
        'SplitContainer.Panel2
        '
        Me.SplitContainer.Panel2.Controls.Add(Me.DgWorkAdvice)
        Me.SplitContainer.Size = New System.Drawing.Size(455, 332)
        Me.SplitContainer.SplitterDistance = 205
        Me.SplitContainer.SplitterIncrement = 10
        Me.SplitContainer.SplitterWidth = 5
        Me.SplitContainer.TabIndex = 18
        '
        'DgVeichaleDetail
        '
        Me.DgVeichaleDetail.AllowUserToAddRows = False
        Me.DgVeichaleDetail.AllowUserToDeleteRows = False
        Me.DgVeichaleDetail.AllowUserToResizeColumns = False
        Me.DgVeichaleDetail.AllowUserToResizeRows = False
        Me.DgVeichaleDetail.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        Me.DgVeichaleDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgVeichaleDetail.ColumnHeadersVisible = False
        Me.DgVeichaleDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colVDTitle, Me.colVDDetail})
        Me.DgVeichaleDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgVeichaleDetail.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgVeichaleDetail.Location = New System.Drawing.Point(0, 0)
        Me.DgVeichaleDetail.MultiSelect = False
        Me.DgVeichaleDetail.Name = "DgVeichaleDetail"
        Me.DgVeichaleDetail.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgVeichaleDetail.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DgVeichaleDetail.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DgVeichaleDetail.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DgVeichaleDetail.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgVeichaleDetail.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.ControlLightLight
        Me.DgVeichaleDetail.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DgVeichaleDetail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgVeichaleDetail.Size = New System.Drawing.Size(455, 205)
        Me.DgVeichaleDetail.TabIndex = 21
        Me.DgVeichaleDetail.TabStop = False
        '
        'colVDTitle
        '
        Me.colVDTitle.DataPropertyName = "Title"
        Me.colVDTitle.HeaderText = "Title"
        Me.colVDTitle.Name = "colVDTitle"
        Me.colVDTitle.ReadOnly = True
        Me.colVDTitle.Width = 180
        '
        'colVDDetail
        '
        Me.colVDDetail.DataPropertyName = "Detail"
        Me.colVDDetail.HeaderText = "Detail"
        Me.colVDDetail.Name = "colVDDetail"
        Me.colVDDetail.ReadOnly = True
        Me.colVDDetail.Width = 240
        '
        'DgWorkAdvice
        '
        Me.DgWorkAdvice.AllowUserToAddRows = False
        Me.DgWorkAdvice.AllowUserToDeleteRows = False
        Me.DgWorkAdvice.AllowUserToResizeRows = False
        Me.DgWorkAdvice.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgWorkAdvice.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colAdvWorkDetail, Me.colEstAmount})
        Me.DgWorkAdvice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgWorkAdvice.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DgWorkAdvice.Location = New System.Drawing.Point(0, 0)
        Me.DgWorkAdvice.MultiSelect = False
        Me.DgWorkAdvice.Name = "DgWorkAdvice"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgWorkAdvice.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DgWorkAdvice.RowHeadersVisible = False
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.ButtonHighlight
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DgWorkAdvice.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DgWorkAdvice.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgWorkAdvice.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgWorkAdvice.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DgWorkAdvice.Size = New System.Drawing.Size(455, 122)
        Me.DgWorkAdvice.TabIndex = 11
        '
        'colAdvWorkDetail
        '
        Me.colAdvWorkDetail.DataPropertyName = "WorkDetailID"
        Me.colAdvWorkDetail.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colAdvWorkDetail.HeaderText = "Work Detail (Advice)"
        Me.colAdvWorkDetail.Name = "colAdvWorkDetail"
        Me.colAdvWorkDetail.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colAdvWorkDetail.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colAdvWorkDetail.Width = 320
        '
        'colEstAmount
        '
        Me.colEstAmount.DataPropertyName = "EstAmount"
        Me.colEstAmount.HeaderText = "Estimate(Rs.)"
        Me.colEstAmount.Name = "colEstAmount"
        '
        'DgVeichalePosition
        '
        Me.DgVeichalePosition.AllowUserToAddRows = False
        Me.DgVeichalePosition.AllowUserToDeleteRows = False
        Me.DgVeichalePosition.AllowUserToOrderColumns = True
        Me.DgVeichalePosition.AllowUserToResizeColumns = False
        Me.DgVeichalePosition.AllowUserToResizeRows = False
        Me.DgVeichalePosition.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgVeichalePosition.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDetailsHeading, Me.colVehiclDetails, Me.colDescription})
        Me.DgVeichalePosition.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DgVeichalePosition.Location = New System.Drawing.Point(16, 255)
        Me.DgVeichalePosition.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DgVeichalePosition.MultiSelect = False
        Me.DgVeichalePosition.Name = "DgVeichalePosition"
        Me.DgVeichalePosition.RowHeadersVisible = False
        Me.DgVeichalePosition.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgVeichalePosition.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgVeichalePosition.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DgVeichalePosition.Size = New System.Drawing.Size(503, 264)
        Me.DgVeichalePosition.StandardTab = True
        Me.DgVeichalePosition.TabIndex = 12
        '
        'colDetailsHeading
        '
        Me.colDetailsHeading.DataPropertyName = "DetailsHeading"
        Me.colDetailsHeading.HeaderText = "Title"
        Me.colDetailsHeading.Name = "colDetailsHeading"
        Me.colDetailsHeading.ReadOnly = True
        Me.colDetailsHeading.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDetailsHeading.Width = 200
        '
        'colVehiclDetails
        '
        Me.colVehiclDetails.DataPropertyName = "VehicleDetails"
        Me.colVehiclDetails.HeaderText = ""
        Me.colVehiclDetails.Name = "colVehiclDetails"
        Me.colVehiclDetails.CellTemplate = New Fresh.Windows.Controls.CheckBoxCell
        Me.colVehiclDetails.TrueValue = "True"
        Me.colVehiclDetails.FalseValue = "False"
        Me.colVehiclDetails.Width = 30
        '
        'colDescription
        '
        Me.colDescription.DataPropertyName = "Description"
        Me.colDescription.HeaderText = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colDescription.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colDescription.Width = 250
        '
        'PnlJobCard1
        '
        Me.PnlJobCard1.BackColor = System.Drawing.Color.Transparent
        Me.PnlJobCard1.Controls.Add(Me.Label30)
        Me.PnlJobCard1.Controls.Add(Me.CmbModel)
        Me.PnlJobCard1.Controls.Add(Me.TxtBillTo)
        Me.PnlJobCard1.Controls.Add(Me.DtpAccidentDate)
        Me.PnlJobCard1.Controls.Add(Me.TxtKMCoverd)
        Me.PnlJobCard1.Controls.Add(Me.Label9)
        Me.PnlJobCard1.Controls.Add(Me.TxtServiceCoupanNo)
        Me.PnlJobCard1.Controls.Add(Me.TxtJobCardNo)
        Me.PnlJobCard1.Controls.Add(Me.TxtSBookNo)
        Me.PnlJobCard1.Controls.Add(Me.CmbServiceType)
        Me.PnlJobCard1.Controls.Add(Me.TxtRegNo)
        Me.PnlJobCard1.Controls.Add(Me.DtpJobDate)
        Me.PnlJobCard1.Controls.Add(Me.CmbLedger)
        Me.PnlJobCard1.Controls.Add(Me.Label10)
        Me.PnlJobCard1.Controls.Add(Me.LblModel)
        Me.PnlJobCard1.Location = New System.Drawing.Point(122, 0)
        Me.PnlJobCard1.Name = "PnlJobCard1"
        Me.PnlJobCard1.Size = New System.Drawing.Size(420, 248)
        Me.PnlJobCard1.TabIndex = 14
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(189, 31)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(51, 13)
        Me.Label30.TabIndex = 13
        Me.Label30.Text = "* Model"
        '
        'CmbModel
        '
        Me.CmbModel.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbModel.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbModel.ClearOnFormMode = True
        Me.CmbModel.DataField = "ModelID"
        Me.CmbModel.DisableOnFormMode = True
        Me.CmbModel.DisplayMember = "ModelName"
        Me.CmbModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbModel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbModel.IsCompulsory = True
        Me.CmbModel.Location = New System.Drawing.Point(241, 28)
        Me.CmbModel.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.CmbModel.Name = "CmbModel"
        Me.CmbModel.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbModel.Size = New System.Drawing.Size(156, 24)
        Me.CmbModel.TabIndex = 4
        Me.CmbModel.ValueMember = "ModelID"
        '
        'TxtBillTo
        '
        Me.TxtBillTo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBillTo.ButtonRequered = False
        Me.TxtBillTo.ClearOnFormMode = True
        Me.TxtBillTo.DataField = "BillTo"
        Me.TxtBillTo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Charater
        Me.TxtBillTo.DisableOnFormMode = True
        Me.TxtBillTo.EnterKeyBehaviour = False
        Me.TxtBillTo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBillTo.IsCompulsory = False
        Me.TxtBillTo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtBillTo.Location = New System.Drawing.Point(4, 83)
        Me.TxtBillTo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtBillTo.MaxLength = 0
        Me.TxtBillTo.MultiLine = False
        Me.TxtBillTo.Name = "TxtBillTo"
        Me.TxtBillTo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtBillTo.Precesion = 0
        Me.TxtBillTo.Size = New System.Drawing.Size(393, 23)
        Me.TxtBillTo.SpaceAllowed = True
        Me.TxtBillTo.TabIndex = 6
        Me.TxtBillTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtBillTo.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtBillTo.TextReadOnly = False
        Me.TxtBillTo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBillTo.ValueField = ""
        Me.TxtBillTo.ValueText = Nothing
        '
        'DtpAccidentDate
        '
        Me.DtpAccidentDate.Checked = False
        Me.DtpAccidentDate.ClearOnFormMode = True
        Me.DtpAccidentDate.CustomFormat = "dd-MM-yyy"
        Me.DtpAccidentDate.DataField = "AccidentDate"
        Me.DtpAccidentDate.DisableOnFormMode = True
        Me.DtpAccidentDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpAccidentDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpAccidentDate.IsCompulsory = False
        Me.DtpAccidentDate.Location = New System.Drawing.Point(3, 220)
        Me.DtpAccidentDate.Name = "DtpAccidentDate"
        Me.DtpAccidentDate.ShowCheckBox = True
        Me.DtpAccidentDate.Size = New System.Drawing.Size(187, 23)
        Me.DtpAccidentDate.TabIndex = 11
        '
        'TxtKMCoverd
        '
        Me.TxtKMCoverd.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtKMCoverd.ButtonRequered = False
        Me.TxtKMCoverd.ClearOnFormMode = True
        Me.TxtKMCoverd.DataField = "KMCoverd"
        Me.TxtKMCoverd.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtKMCoverd.DisableOnFormMode = True
        Me.TxtKMCoverd.EnterKeyBehaviour = False
        Me.TxtKMCoverd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKMCoverd.IsCompulsory = False
        Me.TxtKMCoverd.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtKMCoverd.Location = New System.Drawing.Point(3, 193)
        Me.TxtKMCoverd.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtKMCoverd.MaxLength = 0
        Me.TxtKMCoverd.MultiLine = False
        Me.TxtKMCoverd.Name = "TxtKMCoverd"
        Me.TxtKMCoverd.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtKMCoverd.Precesion = 2
        Me.TxtKMCoverd.Size = New System.Drawing.Size(187, 24)
        Me.TxtKMCoverd.SpaceAllowed = True
        Me.TxtKMCoverd.TabIndex = 10
        Me.TxtKMCoverd.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtKMCoverd.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtKMCoverd.TextReadOnly = False
        Me.TxtKMCoverd.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKMCoverd.ValueField = ""
        Me.TxtKMCoverd.ValueText = Nothing
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label9.Location = New System.Drawing.Point(196, 223)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 16)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "In Case Of Accident"
        '
        'TxtServiceCoupanNo
        '
        Me.TxtServiceCoupanNo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtServiceCoupanNo.ButtonRequered = False
        Me.TxtServiceCoupanNo.ClearOnFormMode = True
        Me.TxtServiceCoupanNo.DataField = "ServiceCoupanNo"
        Me.TxtServiceCoupanNo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Charater
        Me.TxtServiceCoupanNo.DisableOnFormMode = True
        Me.TxtServiceCoupanNo.EnterKeyBehaviour = False
        Me.TxtServiceCoupanNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtServiceCoupanNo.IsCompulsory = False
        Me.TxtServiceCoupanNo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtServiceCoupanNo.Location = New System.Drawing.Point(3, 165)
        Me.TxtServiceCoupanNo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtServiceCoupanNo.MaxLength = 0
        Me.TxtServiceCoupanNo.MultiLine = False
        Me.TxtServiceCoupanNo.Name = "TxtServiceCoupanNo"
        Me.TxtServiceCoupanNo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtServiceCoupanNo.Precesion = 2
        Me.TxtServiceCoupanNo.Size = New System.Drawing.Size(187, 24)
        Me.TxtServiceCoupanNo.SpaceAllowed = True
        Me.TxtServiceCoupanNo.TabIndex = 9
        Me.TxtServiceCoupanNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtServiceCoupanNo.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtServiceCoupanNo.TextReadOnly = False
        Me.TxtServiceCoupanNo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtServiceCoupanNo.ValueField = ""
        Me.TxtServiceCoupanNo.ValueText = Nothing
        '
        'TxtJobCardNo
        '
        Me.TxtJobCardNo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtJobCardNo.ButtonRequered = False
        Me.TxtJobCardNo.ClearOnFormMode = True
        Me.TxtJobCardNo.DataField = "JobCardNo"
        Me.TxtJobCardNo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Charater
        Me.TxtJobCardNo.DisableOnFormMode = True
        Me.TxtJobCardNo.EnterKeyBehaviour = False
        Me.TxtJobCardNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJobCardNo.IsCompulsory = True
        Me.TxtJobCardNo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtJobCardNo.Location = New System.Drawing.Point(4, 2)
        Me.TxtJobCardNo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtJobCardNo.MaxLength = 0
        Me.TxtJobCardNo.MultiLine = False
        Me.TxtJobCardNo.Name = "TxtJobCardNo"
        Me.TxtJobCardNo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtJobCardNo.Precesion = 2
        Me.TxtJobCardNo.Size = New System.Drawing.Size(183, 24)
        Me.TxtJobCardNo.SpaceAllowed = True
        Me.TxtJobCardNo.TabIndex = 1
        Me.TxtJobCardNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtJobCardNo.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtJobCardNo.TextReadOnly = True
        Me.TxtJobCardNo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJobCardNo.ValueField = "JobCardID"
        Me.TxtJobCardNo.ValueText = Nothing
        '
        'TxtSBookNo
        '
        Me.TxtSBookNo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSBookNo.ButtonRequered = False
        Me.TxtSBookNo.ClearOnFormMode = True
        Me.TxtSBookNo.DataField = "ServiceBookNo"
        Me.TxtSBookNo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Charater
        Me.TxtSBookNo.DisableOnFormMode = True
        Me.TxtSBookNo.EnterKeyBehaviour = False
        Me.TxtSBookNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSBookNo.IsCompulsory = False
        Me.TxtSBookNo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtSBookNo.Location = New System.Drawing.Point(3, 137)
        Me.TxtSBookNo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtSBookNo.MaxLength = 0
        Me.TxtSBookNo.MultiLine = False
        Me.TxtSBookNo.Name = "TxtSBookNo"
        Me.TxtSBookNo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtSBookNo.Precesion = 2
        Me.TxtSBookNo.Size = New System.Drawing.Size(187, 24)
        Me.TxtSBookNo.SpaceAllowed = True
        Me.TxtSBookNo.TabIndex = 8
        Me.TxtSBookNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtSBookNo.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtSBookNo.TextReadOnly = False
        Me.TxtSBookNo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSBookNo.ValueField = ""
        Me.TxtSBookNo.ValueText = Nothing
        '
        'CmbServiceType
        '
        Me.CmbServiceType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbServiceType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbServiceType.BackColor = System.Drawing.SystemColors.Window
        Me.CmbServiceType.ClearOnFormMode = True
        Me.CmbServiceType.DataField = "ServiceType"
        Me.CmbServiceType.DisableOnFormMode = True
        Me.CmbServiceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbServiceType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbServiceType.IsCompulsory = True
        Me.CmbServiceType.Items.AddRange(New Object() {"Paid Service", "Warranty Service", "Service AMC", "Accidental"})
        Me.CmbServiceType.Location = New System.Drawing.Point(3, 109)
        Me.CmbServiceType.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.CmbServiceType.Name = "CmbServiceType"
        Me.CmbServiceType.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboText
        Me.CmbServiceType.Size = New System.Drawing.Size(187, 24)
        Me.CmbServiceType.TabIndex = 7
        '
        'TxtRegNo
        '
        Me.TxtRegNo.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRegNo.ButtonRequered = False
        Me.TxtRegNo.ClearOnFormMode = True
        Me.TxtRegNo.DataField = "RegNo"
        Me.TxtRegNo.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Charater
        Me.TxtRegNo.DisableOnFormMode = True
        Me.TxtRegNo.EnterKeyBehaviour = False
        Me.TxtRegNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRegNo.IsCompulsory = True
        Me.TxtRegNo.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtRegNo.Location = New System.Drawing.Point(4, 30)
        Me.TxtRegNo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtRegNo.MaxLength = 0
        Me.TxtRegNo.MultiLine = False
        Me.TxtRegNo.Name = "TxtRegNo"
        Me.TxtRegNo.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtRegNo.Precesion = 2
        Me.TxtRegNo.Size = New System.Drawing.Size(183, 23)
        Me.TxtRegNo.SpaceAllowed = True
        Me.TxtRegNo.TabIndex = 3
        Me.TxtRegNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtRegNo.TextCase = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRegNo.TextReadOnly = False
        Me.TxtRegNo.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRegNo.ValueField = "VeichaleID"
        Me.TxtRegNo.ValueText = Nothing
        '
        'DtpJobDate
        '
        Me.DtpJobDate.ClearOnFormMode = False
        Me.DtpJobDate.CustomFormat = "dd-MM-yyy hh:mm tt"
        Me.DtpJobDate.DataField = "JobDate"
        Me.DtpJobDate.DisableOnFormMode = True
        Me.DtpJobDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpJobDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpJobDate.IsCompulsory = True
        Me.DtpJobDate.Location = New System.Drawing.Point(241, 2)
        Me.DtpJobDate.Name = "DtpJobDate"
        Me.DtpJobDate.Size = New System.Drawing.Size(155, 23)
        Me.DtpJobDate.TabIndex = 2
        '
        'CmbLedger
        '
        Me.CmbLedger.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbLedger.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbLedger.BackColor = System.Drawing.SystemColors.HighlightText
        Me.CmbLedger.ClearOnFormMode = True
        Me.CmbLedger.DataField = "LedgerID"
        Me.CmbLedger.DisableOnFormMode = True
        Me.CmbLedger.DisplayMember = "LedgerName"
        Me.CmbLedger.Enabled = False
        Me.CmbLedger.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbLedger.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.CmbLedger.IsCompulsory = False
        Me.CmbLedger.Location = New System.Drawing.Point(4, 56)
        Me.CmbLedger.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbLedger.Name = "CmbLedger"
        Me.CmbLedger.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbLedger.Size = New System.Drawing.Size(393, 24)
        Me.CmbLedger.TabIndex = 5
        Me.CmbLedger.ValueMember = "LedgerID"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(189, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 16)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "* Date"
        Me.Label10.UseMnemonic = False
        '
        'LblModel
        '
        Me.LblModel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblModel.Location = New System.Drawing.Point(199, 63)
        Me.LblModel.Name = "LblModel"
        Me.LblModel.Size = New System.Drawing.Size(197, 16)
        Me.LblModel.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 193)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 16)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "K.M. Covered"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(13, 223)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 16)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Accident Date"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Service Coupn No"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 139)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Service Book No"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(1, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "* Servicing Type"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(1, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "* Registration  No"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(1, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "* Job No."
        Me.Label3.UseMnemonic = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Customer Ledger"
        '
        'PnlLabourDetails
        '
        Me.PnlLabourDetails.BackColor = System.Drawing.Color.Transparent
        Me.PnlLabourDetails.Controls.Add(Me.Label11)
        Me.PnlLabourDetails.Controls.Add(Me.Label12)
        Me.PnlLabourDetails.Controls.Add(Me.Label13)
        Me.PnlLabourDetails.Controls.Add(Me.TxtWorkTotalAmt)
        Me.PnlLabourDetails.Controls.Add(Me.TxtWorkTotalTax)
        Me.PnlLabourDetails.Controls.Add(Me.TxtWorkNetAmt)
        Me.PnlLabourDetails.Controls.Add(Me.BtnRemove_LebChar)
        Me.PnlLabourDetails.Controls.Add(Me.BtnInsert_LebChar)
        Me.PnlLabourDetails.Controls.Add(Me.DgLabourCharge)
        Me.PnlLabourDetails.Location = New System.Drawing.Point(4, 25)
        Me.PnlLabourDetails.Name = "PnlLabourDetails"
        Me.PnlLabourDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlLabourDetails.Size = New System.Drawing.Size(1001, 540)
        Me.PnlLabourDetails.TabIndex = 1
        Me.PnlLabourDetails.Text = "Labour Details"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(795, 394)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 16)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Net Amt."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(791, 361)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 16)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "Total Tax."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(791, 332)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 16)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "Total Amt."
        '
        'TxtWorkTotalAmt
        '
        Me.TxtWorkTotalAmt.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWorkTotalAmt.ButtonRequered = False
        Me.TxtWorkTotalAmt.ClearOnFormMode = True
        Me.TxtWorkTotalAmt.DataField = "FinalAmount"
        Me.TxtWorkTotalAmt.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtWorkTotalAmt.DisableOnFormMode = True
        Me.TxtWorkTotalAmt.EnterKeyBehaviour = False
        Me.TxtWorkTotalAmt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWorkTotalAmt.IsCompulsory = True
        Me.TxtWorkTotalAmt.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtWorkTotalAmt.Location = New System.Drawing.Point(876, 390)
        Me.TxtWorkTotalAmt.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtWorkTotalAmt.MaxLength = 0
        Me.TxtWorkTotalAmt.MultiLine = False
        Me.TxtWorkTotalAmt.Name = "TxtWorkTotalAmt"
        Me.TxtWorkTotalAmt.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtWorkTotalAmt.Precesion = 2
        Me.TxtWorkTotalAmt.Size = New System.Drawing.Size(118, 24)
        Me.TxtWorkTotalAmt.SpaceAllowed = False
        Me.TxtWorkTotalAmt.TabIndex = 31
        Me.TxtWorkTotalAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtWorkTotalAmt.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtWorkTotalAmt.TextReadOnly = True
        Me.TxtWorkTotalAmt.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWorkTotalAmt.ValueField = ""
        Me.TxtWorkTotalAmt.ValueText = Nothing
        '
        'TxtWorkTotalTax
        '
        Me.TxtWorkTotalTax.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWorkTotalTax.ButtonRequered = False
        Me.TxtWorkTotalTax.ClearOnFormMode = True
        Me.TxtWorkTotalTax.DataField = "TotalTax"
        Me.TxtWorkTotalTax.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtWorkTotalTax.DisableOnFormMode = True
        Me.TxtWorkTotalTax.EnterKeyBehaviour = False
        Me.TxtWorkTotalTax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWorkTotalTax.IsCompulsory = True
        Me.TxtWorkTotalTax.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtWorkTotalTax.Location = New System.Drawing.Point(876, 361)
        Me.TxtWorkTotalTax.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtWorkTotalTax.MaxLength = 0
        Me.TxtWorkTotalTax.MultiLine = False
        Me.TxtWorkTotalTax.Name = "TxtWorkTotalTax"
        Me.TxtWorkTotalTax.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtWorkTotalTax.Precesion = 2
        Me.TxtWorkTotalTax.Size = New System.Drawing.Size(118, 24)
        Me.TxtWorkTotalTax.SpaceAllowed = False
        Me.TxtWorkTotalTax.TabIndex = 30
        Me.TxtWorkTotalTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtWorkTotalTax.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtWorkTotalTax.TextReadOnly = True
        Me.TxtWorkTotalTax.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWorkTotalTax.ValueField = ""
        Me.TxtWorkTotalTax.ValueText = Nothing
        '
        'TxtWorkNetAmt
        '
        Me.TxtWorkNetAmt.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWorkNetAmt.ButtonRequered = False
        Me.TxtWorkNetAmt.ClearOnFormMode = True
        Me.TxtWorkNetAmt.DataField = "TotalAmount"
        Me.TxtWorkNetAmt.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtWorkNetAmt.DisableOnFormMode = True
        Me.TxtWorkNetAmt.EnterKeyBehaviour = False
        Me.TxtWorkNetAmt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWorkNetAmt.IsCompulsory = True
        Me.TxtWorkNetAmt.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtWorkNetAmt.Location = New System.Drawing.Point(876, 332)
        Me.TxtWorkNetAmt.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtWorkNetAmt.MaxLength = 0
        Me.TxtWorkNetAmt.MultiLine = False
        Me.TxtWorkNetAmt.Name = "TxtWorkNetAmt"
        Me.TxtWorkNetAmt.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtWorkNetAmt.Precesion = 2
        Me.TxtWorkNetAmt.Size = New System.Drawing.Size(118, 24)
        Me.TxtWorkNetAmt.SpaceAllowed = False
        Me.TxtWorkNetAmt.TabIndex = 29
        Me.TxtWorkNetAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtWorkNetAmt.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtWorkNetAmt.TextReadOnly = True
        Me.TxtWorkNetAmt.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWorkNetAmt.ValueField = ""
        Me.TxtWorkNetAmt.ValueText = Nothing
        '
        'BtnRemove_LebChar
        '
        Me.BtnRemove_LebChar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRemove_LebChar.Location = New System.Drawing.Point(87, 323)
        Me.BtnRemove_LebChar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnRemove_LebChar.Name = "BtnRemove_LebChar"
        Me.BtnRemove_LebChar.Size = New System.Drawing.Size(71, 23)
        Me.BtnRemove_LebChar.TabIndex = 23
        Me.BtnRemove_LebChar.Text = "- Remove"
        Me.BtnRemove_LebChar.UseVisualStyleBackColor = True
        '
        'BtnInsert_LebChar
        '
        Me.BtnInsert_LebChar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnInsert_LebChar.Location = New System.Drawing.Point(10, 323)
        Me.BtnInsert_LebChar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnInsert_LebChar.Name = "BtnInsert_LebChar"
        Me.BtnInsert_LebChar.Size = New System.Drawing.Size(71, 23)
        Me.BtnInsert_LebChar.TabIndex = 22
        Me.BtnInsert_LebChar.Text = "+ Insert"
        Me.BtnInsert_LebChar.UseVisualStyleBackColor = True
        '
        'DgLabourCharge
        '
        Me.DgLabourCharge.AllowUserToAddRows = False
        Me.DgLabourCharge.AllowUserToResizeColumns = False
        Me.DgLabourCharge.AllowUserToResizeRows = False
        Me.DgLabourCharge.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgLabourCharge.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colWorkDetailID, Me.colWorkDescription, Me.colWorkCharges, Me.colApply, Me.colWorkDiscount, Me.colTAXLedgerID, Me.colWorkTAXRate, Me.colWorkTAXAmount, Me.colWorkTotalAmount})
        Me.DgLabourCharge.Location = New System.Drawing.Point(10, 54)
        Me.DgLabourCharge.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DgLabourCharge.MultiSelect = False
        Me.DgLabourCharge.Name = "DgLabourCharge"
        Me.DgLabourCharge.RowHeadersVisible = False
        Me.DgLabourCharge.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgLabourCharge.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgLabourCharge.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DgLabourCharge.Size = New System.Drawing.Size(984, 269)
        Me.DgLabourCharge.TabIndex = 7
        '
        'colWorkDetailID
        '
        Me.colWorkDetailID.DataPropertyName = "WorkDetailID"
        Me.colWorkDetailID.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colWorkDetailID.HeaderText = "Work Head"
        Me.colWorkDetailID.Name = "colWorkDetailID"
        Me.colWorkDetailID.Width = 200
        '
        'colWorkDescription
        '
        Me.colWorkDescription.DataPropertyName = "WorkDescription"
        Me.colWorkDescription.HeaderText = "Description"
        Me.colWorkDescription.Name = "colWorkDescription"
        Me.colWorkDescription.Width = 250
        '
        'colWorkCharges
        '
        Me.colWorkCharges.DataPropertyName = "WorkCharges"
        Me.colWorkCharges.HeaderText = "Charges"
        Me.colWorkCharges.Name = "colWorkCharges"
        Me.colWorkCharges.Width = 80
        '
        'colApply
        '
        Me.colApply.HeaderText = "..."
        Me.colApply.Name = "colApply"
        Me.colApply.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colApply.ToolTipText = "Check if apply this rate in feature."
        Me.colApply.Visible = False
        Me.colApply.Width = 30
        '
        'colWorkDiscount
        '
        Me.colWorkDiscount.DataPropertyName = "WorkDiscount"
        Me.colWorkDiscount.HeaderText = "Discount %"
        Me.colWorkDiscount.Name = "colWorkDiscount"
        Me.colWorkDiscount.Width = 80
        '
        'colTAXLedgerID
        '
        Me.colTAXLedgerID.DataPropertyName = "TAXLedgerID"
        Me.colTAXLedgerID.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colTAXLedgerID.HeaderText = "Tax"
        Me.colTAXLedgerID.Name = "colTAXLedgerID"
        '
        'colWorkTAXRate
        '
        Me.colWorkTAXRate.DataPropertyName = "TAXRate"
        Me.colWorkTAXRate.HeaderText = "Tax Rate"
        Me.colWorkTAXRate.Name = "colWorkTAXRate"
        Me.colWorkTAXRate.Width = 50
        '
        'colWorkTAXAmount
        '
        Me.colWorkTAXAmount.DataPropertyName = "TAXAmount"
        Me.colWorkTAXAmount.HeaderText = "Tax Amount"
        Me.colWorkTAXAmount.Name = "colWorkTAXAmount"
        Me.colWorkTAXAmount.Width = 80
        '
        'colWorkTotalAmount
        '
        Me.colWorkTotalAmount.DataPropertyName = "WorkTotalAmount"
        Me.colWorkTotalAmount.HeaderText = "TotalAmount"
        Me.colWorkTotalAmount.Name = "colWorkTotalAmount"
        '
        'PnlPartUsed
        '
        Me.PnlPartUsed.BackColor = System.Drawing.Color.Transparent
        Me.PnlPartUsed.Controls.Add(Me.BtnRemove_Part)
        Me.PnlPartUsed.Controls.Add(Me.btnInsert_Part)
        Me.PnlPartUsed.Controls.Add(Me.PnlSale2)
        Me.PnlPartUsed.Controls.Add(Me.Label21)
        Me.PnlPartUsed.Controls.Add(Me.Label22)
        Me.PnlPartUsed.Controls.Add(Me.Label23)
        Me.PnlPartUsed.Controls.Add(Me.DgSaleItem)
        Me.PnlPartUsed.Location = New System.Drawing.Point(4, 25)
        Me.PnlPartUsed.Name = "PnlPartUsed"
        Me.PnlPartUsed.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlPartUsed.Size = New System.Drawing.Size(1001, 540)
        Me.PnlPartUsed.TabIndex = 2
        Me.PnlPartUsed.Text = "Parts Detail"
        '
        'BtnRemove_Part
        '
        Me.BtnRemove_Part.Location = New System.Drawing.Point(85, 383)
        Me.BtnRemove_Part.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnRemove_Part.Name = "BtnRemove_Part"
        Me.BtnRemove_Part.Size = New System.Drawing.Size(71, 23)
        Me.BtnRemove_Part.TabIndex = 37
        Me.BtnRemove_Part.Text = "- &Remove"
        Me.BtnRemove_Part.UseVisualStyleBackColor = True
        '
        'btnInsert_Part
        '
        Me.btnInsert_Part.Location = New System.Drawing.Point(8, 383)
        Me.btnInsert_Part.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnInsert_Part.Name = "btnInsert_Part"
        Me.btnInsert_Part.Size = New System.Drawing.Size(71, 23)
        Me.btnInsert_Part.TabIndex = 36
        Me.btnInsert_Part.Text = "+ &Insert"
        Me.btnInsert_Part.UseVisualStyleBackColor = True
        '
        'PnlSale2
        '
        Me.PnlSale2.Controls.Add(Me.TxtTotalAmt)
        Me.PnlSale2.Controls.Add(Me.TxtTotalPartTax)
        Me.PnlSale2.Controls.Add(Me.TxtNetAmt)
        Me.PnlSale2.Location = New System.Drawing.Point(869, 386)
        Me.PnlSale2.Name = "PnlSale2"
        Me.PnlSale2.Size = New System.Drawing.Size(131, 95)
        Me.PnlSale2.TabIndex = 35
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
        Me.TxtTotalAmt.Location = New System.Drawing.Point(5, 5)
        Me.TxtTotalAmt.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtTotalAmt.MaxLength = 0
        Me.TxtTotalAmt.MultiLine = False
        Me.TxtTotalAmt.Name = "TxtTotalAmt"
        Me.TxtTotalAmt.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtTotalAmt.Precesion = 2
        Me.TxtTotalAmt.Size = New System.Drawing.Size(118, 24)
        Me.TxtTotalAmt.SpaceAllowed = False
        Me.TxtTotalAmt.TabIndex = 31
        Me.TxtTotalAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtTotalAmt.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtTotalAmt.TextReadOnly = True
        Me.TxtTotalAmt.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalAmt.ValueField = ""
        Me.TxtTotalAmt.ValueText = Nothing
        '
        'TxtTotalPartTax
        '
        Me.TxtTotalPartTax.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotalPartTax.ButtonRequered = False
        Me.TxtTotalPartTax.ClearOnFormMode = True
        Me.TxtTotalPartTax.DataField = "TotalTax"
        Me.TxtTotalPartTax.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtTotalPartTax.DisableOnFormMode = True
        Me.TxtTotalPartTax.EnterKeyBehaviour = False
        Me.TxtTotalPartTax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalPartTax.IsCompulsory = True
        Me.TxtTotalPartTax.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtTotalPartTax.Location = New System.Drawing.Point(5, 33)
        Me.TxtTotalPartTax.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtTotalPartTax.MaxLength = 0
        Me.TxtTotalPartTax.MultiLine = False
        Me.TxtTotalPartTax.Name = "TxtTotalPartTax"
        Me.TxtTotalPartTax.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtTotalPartTax.Precesion = 2
        Me.TxtTotalPartTax.Size = New System.Drawing.Size(118, 24)
        Me.TxtTotalPartTax.SpaceAllowed = False
        Me.TxtTotalPartTax.TabIndex = 30
        Me.TxtTotalPartTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtTotalPartTax.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtTotalPartTax.TextReadOnly = True
        Me.TxtTotalPartTax.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalPartTax.ValueField = ""
        Me.TxtTotalPartTax.ValueText = Nothing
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
        Me.TxtNetAmt.Location = New System.Drawing.Point(5, 62)
        Me.TxtNetAmt.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtNetAmt.MaxLength = 0
        Me.TxtNetAmt.MultiLine = False
        Me.TxtNetAmt.Name = "TxtNetAmt"
        Me.TxtNetAmt.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtNetAmt.Precesion = 2
        Me.TxtNetAmt.Size = New System.Drawing.Size(118, 24)
        Me.TxtNetAmt.SpaceAllowed = False
        Me.TxtNetAmt.TabIndex = 29
        Me.TxtNetAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtNetAmt.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtNetAmt.TextReadOnly = True
        Me.TxtNetAmt.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNetAmt.ValueField = ""
        Me.TxtNetAmt.ValueText = Nothing
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(795, 448)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 16)
        Me.Label21.TabIndex = 34
        Me.Label21.Text = "Net Amt."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(795, 419)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 16)
        Me.Label22.TabIndex = 33
        Me.Label22.Text = "Total Tax."
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(795, 391)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(68, 16)
        Me.Label23.TabIndex = 32
        Me.Label23.Text = "Total Amt."
        '
        'DgSaleItem
        '
        Me.DgSaleItem.AllowUserToAddRows = False
        Me.DgSaleItem.AllowUserToResizeColumns = False
        Me.DgSaleItem.AllowUserToResizeRows = False
        Me.DgSaleItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgSaleItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colModel, Me.colPartGroup, Me.colPartNo, Me.colPartName, Me.colQty, Me.colUnit, Me.colFinalRate, Me.colTaxLedger, Me.ColPartTaxRate, Me.colPartTAXAmount, Me.colRate, Me.colFinalAmount, Me.colPlaneAmount})
        Me.DgSaleItem.Location = New System.Drawing.Point(8, 29)
        Me.DgSaleItem.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DgSaleItem.MultiSelect = False
        Me.DgSaleItem.Name = "DgSaleItem"
        Me.DgSaleItem.RowHeadersVisible = False
        Me.DgSaleItem.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgSaleItem.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgSaleItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DgSaleItem.Size = New System.Drawing.Size(984, 350)
        Me.DgSaleItem.TabIndex = 7
        '
        'colModel
        '
        Me.colModel.DataPropertyName = "ModelID"
        Me.colModel.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colModel.HeaderText = "Model"
        Me.colModel.Name = "colModel"
        Me.colModel.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colModel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colModel.Visible = False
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
        Me.colQty.DataPropertyName = "OutwardQty"
        Me.colQty.HeaderText = "Qty"
        Me.colQty.Name = "colQty"
        Me.colQty.Width = 50
        '
        'colUnit
        '
        Me.colUnit.DataPropertyName = "ShortName"
        Me.colUnit.HeaderText = "Unit"
        Me.colUnit.Name = "colUnit"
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
        Me.colTaxLedger.Width = 90
        '
        'ColPartTaxRate
        '
        Me.ColPartTaxRate.DataPropertyName = "VatRate"
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.ColPartTaxRate.DefaultCellStyle = DataGridViewCellStyle2
        Me.ColPartTaxRate.HeaderText = "Tax Rate"
        Me.ColPartTaxRate.Name = "ColPartTaxRate"
        Me.ColPartTaxRate.Width = 90
        '
        'colPartTAXAmount
        '
        Me.colPartTAXAmount.DataPropertyName = "VatAmount"
        Me.colPartTAXAmount.HeaderText = "Tax Amount"
        Me.colPartTAXAmount.Name = "colPartTAXAmount"
        Me.colPartTAXAmount.Width = 120
        '
        'colRate
        '
        Me.colRate.DataPropertyName = "Rate"
        Me.colRate.HeaderText = "Plane Rate"
        Me.colRate.Name = "colRate"
        Me.colRate.Visible = False
        Me.colRate.Width = 80
        '
        'colFinalAmount
        '
        Me.colFinalAmount.DataPropertyName = "FinalAmount"
        Me.colFinalAmount.HeaderText = "Final Amount"
        Me.colFinalAmount.Name = "colFinalAmount"
        Me.colFinalAmount.Width = 110
        '
        'colPlaneAmount
        '
        Me.colPlaneAmount.DataPropertyName = "PlaneAmount"
        Me.colPlaneAmount.HeaderText = "Plane Amount"
        Me.colPlaneAmount.Name = "colPlaneAmount"
        Me.colPlaneAmount.Visible = False
        '
        'PnlOutSourcing
        '
        Me.PnlOutSourcing.BackColor = System.Drawing.Color.Transparent
        Me.PnlOutSourcing.Controls.Add(Me.Panel1)
        Me.PnlOutSourcing.Controls.Add(Me.BtnRemove_Outsource)
        Me.PnlOutSourcing.Controls.Add(Me.BtnInsert_OutSource)
        Me.PnlOutSourcing.Controls.Add(Me.DgOutSource)
        Me.PnlOutSourcing.Location = New System.Drawing.Point(4, 25)
        Me.PnlOutSourcing.Name = "PnlOutSourcing"
        Me.PnlOutSourcing.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlOutSourcing.Size = New System.Drawing.Size(1001, 540)
        Me.PnlOutSourcing.TabIndex = 3
        Me.PnlOutSourcing.Text = "Out-Sourcing"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.TxtOutsourceTot)
        Me.Panel1.Controls.Add(Me.TxtOutsourceTax)
        Me.Panel1.Controls.Add(Me.TxtOutsourceNet)
        Me.Panel1.Location = New System.Drawing.Point(759, 399)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(233, 95)
        Me.Panel1.TabIndex = 40
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(24, 68)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(58, 16)
        Me.Label31.TabIndex = 37
        Me.Label31.Text = "Net Amt."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(24, 39)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(66, 16)
        Me.Label32.TabIndex = 36
        Me.Label32.Text = "Total Tax."
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(24, 11)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(68, 16)
        Me.Label33.TabIndex = 35
        Me.Label33.Text = "Total Amt."
        '
        'TxtOutsourceTot
        '
        Me.TxtOutsourceTot.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOutsourceTot.ButtonRequered = False
        Me.TxtOutsourceTot.ClearOnFormMode = True
        Me.TxtOutsourceTot.DataField = "FinalAmount"
        Me.TxtOutsourceTot.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtOutsourceTot.DisableOnFormMode = True
        Me.TxtOutsourceTot.EnterKeyBehaviour = False
        Me.TxtOutsourceTot.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutsourceTot.IsCompulsory = True
        Me.TxtOutsourceTot.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtOutsourceTot.Location = New System.Drawing.Point(107, 7)
        Me.TxtOutsourceTot.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtOutsourceTot.MaxLength = 0
        Me.TxtOutsourceTot.MultiLine = False
        Me.TxtOutsourceTot.Name = "TxtOutsourceTot"
        Me.TxtOutsourceTot.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtOutsourceTot.Precesion = 2
        Me.TxtOutsourceTot.Size = New System.Drawing.Size(118, 24)
        Me.TxtOutsourceTot.SpaceAllowed = False
        Me.TxtOutsourceTot.TabIndex = 31
        Me.TxtOutsourceTot.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtOutsourceTot.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtOutsourceTot.TextReadOnly = True
        Me.TxtOutsourceTot.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutsourceTot.ValueField = ""
        Me.TxtOutsourceTot.ValueText = Nothing
        '
        'TxtOutsourceTax
        '
        Me.TxtOutsourceTax.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOutsourceTax.ButtonRequered = False
        Me.TxtOutsourceTax.ClearOnFormMode = True
        Me.TxtOutsourceTax.DataField = "TotalTax"
        Me.TxtOutsourceTax.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtOutsourceTax.DisableOnFormMode = True
        Me.TxtOutsourceTax.EnterKeyBehaviour = False
        Me.TxtOutsourceTax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutsourceTax.IsCompulsory = True
        Me.TxtOutsourceTax.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtOutsourceTax.Location = New System.Drawing.Point(107, 35)
        Me.TxtOutsourceTax.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtOutsourceTax.MaxLength = 0
        Me.TxtOutsourceTax.MultiLine = False
        Me.TxtOutsourceTax.Name = "TxtOutsourceTax"
        Me.TxtOutsourceTax.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtOutsourceTax.Precesion = 2
        Me.TxtOutsourceTax.Size = New System.Drawing.Size(118, 24)
        Me.TxtOutsourceTax.SpaceAllowed = False
        Me.TxtOutsourceTax.TabIndex = 30
        Me.TxtOutsourceTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtOutsourceTax.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtOutsourceTax.TextReadOnly = True
        Me.TxtOutsourceTax.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutsourceTax.ValueField = ""
        Me.TxtOutsourceTax.ValueText = Nothing
        '
        'TxtOutsourceNet
        '
        Me.TxtOutsourceNet.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOutsourceNet.ButtonRequered = False
        Me.TxtOutsourceNet.ClearOnFormMode = True
        Me.TxtOutsourceNet.DataField = "TotalAmount"
        Me.TxtOutsourceNet.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtOutsourceNet.DisableOnFormMode = True
        Me.TxtOutsourceNet.EnterKeyBehaviour = False
        Me.TxtOutsourceNet.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutsourceNet.IsCompulsory = True
        Me.TxtOutsourceNet.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtOutsourceNet.Location = New System.Drawing.Point(107, 64)
        Me.TxtOutsourceNet.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtOutsourceNet.MaxLength = 0
        Me.TxtOutsourceNet.MultiLine = False
        Me.TxtOutsourceNet.Name = "TxtOutsourceNet"
        Me.TxtOutsourceNet.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtOutsourceNet.Precesion = 2
        Me.TxtOutsourceNet.Size = New System.Drawing.Size(118, 24)
        Me.TxtOutsourceNet.SpaceAllowed = False
        Me.TxtOutsourceNet.TabIndex = 29
        Me.TxtOutsourceNet.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtOutsourceNet.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtOutsourceNet.TextReadOnly = True
        Me.TxtOutsourceNet.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutsourceNet.ValueField = ""
        Me.TxtOutsourceNet.ValueText = Nothing
        '
        'BtnRemove_Outsource
        '
        Me.BtnRemove_Outsource.Location = New System.Drawing.Point(85, 383)
        Me.BtnRemove_Outsource.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnRemove_Outsource.Name = "BtnRemove_Outsource"
        Me.BtnRemove_Outsource.Size = New System.Drawing.Size(71, 23)
        Me.BtnRemove_Outsource.TabIndex = 39
        Me.BtnRemove_Outsource.Text = "- &Remove"
        Me.BtnRemove_Outsource.UseVisualStyleBackColor = True
        '
        'BtnInsert_OutSource
        '
        Me.BtnInsert_OutSource.Location = New System.Drawing.Point(8, 383)
        Me.BtnInsert_OutSource.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnInsert_OutSource.Name = "BtnInsert_OutSource"
        Me.BtnInsert_OutSource.Size = New System.Drawing.Size(71, 23)
        Me.BtnInsert_OutSource.TabIndex = 38
        Me.BtnInsert_OutSource.Text = "+ &Insert"
        Me.BtnInsert_OutSource.UseVisualStyleBackColor = True
        '
        'DgOutSource
        '
        Me.DgOutSource.AllowUserToAddRows = False
        Me.DgOutSource.AllowUserToResizeColumns = False
        Me.DgOutSource.AllowUserToResizeRows = False
        Me.DgOutSource.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgOutSource.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colOutSourceDescription, Me.colOutSourRate, Me.colOutSourTaxLedgerID, Me.colOutSourTaxRate, Me.colOutSourTaxAmount, Me.colOutSourAmount})
        Me.DgOutSource.Location = New System.Drawing.Point(8, 71)
        Me.DgOutSource.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DgOutSource.MultiSelect = False
        Me.DgOutSource.Name = "DgOutSource"
        Me.DgOutSource.RowHeadersVisible = False
        Me.DgOutSource.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgOutSource.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgOutSource.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DgOutSource.Size = New System.Drawing.Size(984, 308)
        Me.DgOutSource.TabIndex = 8
        '
        'colOutSourceDescription
        '
        Me.colOutSourceDescription.DataPropertyName = "OutSourceDescription"
        Me.colOutSourceDescription.HeaderText = "Description"
        Me.colOutSourceDescription.Name = "colOutSourceDescription"
        Me.colOutSourceDescription.Width = 300
        '
        'colOutSourRate
        '
        Me.colOutSourRate.DataPropertyName = "OutSourRate"
        Me.colOutSourRate.HeaderText = "Rate"
        Me.colOutSourRate.Name = "colOutSourRate"
        Me.colOutSourRate.Width = 80
        '
        'colOutSourTaxLedgerID
        '
        Me.colOutSourTaxLedgerID.DataPropertyName = "OutSourTaxLedgerID"
        Me.colOutSourTaxLedgerID.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colOutSourTaxLedgerID.HeaderText = "Tax Name"
        Me.colOutSourTaxLedgerID.Name = "colOutSourTaxLedgerID"
        Me.colOutSourTaxLedgerID.Width = 120
        '
        'colOutSourTaxRate
        '
        Me.colOutSourTaxRate.DataPropertyName = "OutSourTaxRate"
        Me.colOutSourTaxRate.HeaderText = "Tax Rate"
        Me.colOutSourTaxRate.Name = "colOutSourTaxRate"
        '
        'colOutSourTaxAmount
        '
        Me.colOutSourTaxAmount.DataPropertyName = "OutSourTaxAmount"
        Me.colOutSourTaxAmount.HeaderText = "Tax"
        Me.colOutSourTaxAmount.Name = "colOutSourTaxAmount"
        '
        'colOutSourAmount
        '
        Me.colOutSourAmount.DataPropertyName = "OutSourAmount"
        Me.colOutSourAmount.HeaderText = "Amount"
        Me.colOutSourAmount.Name = "colOutSourAmount"
        Me.colOutSourAmount.ReadOnly = True
        Me.colOutSourAmount.Width = 110
        '
        'PnlCloseJob
        '
        Me.PnlCloseJob.Controls.Add(Me.BtnPrint)
        Me.PnlCloseJob.Controls.Add(Me.Label20)
        Me.PnlCloseJob.Controls.Add(Me.Label28)
        Me.PnlCloseJob.Controls.Add(Me.Label19)
        Me.PnlCloseJob.Controls.Add(Me.Label18)
        Me.PnlCloseJob.Controls.Add(Me.Label14)
        Me.PnlCloseJob.Controls.Add(Me.Label15)
        Me.PnlCloseJob.Controls.Add(Me.LblTrAc)
        Me.PnlCloseJob.Controls.Add(Me.Label27)
        Me.PnlCloseJob.Controls.Add(Me.TxtCurrentPayble)
        Me.PnlCloseJob.Controls.Add(Me.Label24)
        Me.PnlCloseJob.Controls.Add(Me.TxtPrivousPayble)
        Me.PnlCloseJob.Controls.Add(Me.LblPaid)
        Me.PnlCloseJob.Controls.Add(Me.Label26)
        Me.PnlCloseJob.Controls.Add(Me.Label25)
        Me.PnlCloseJob.Controls.Add(Me.Label17)
        Me.PnlCloseJob.Controls.Add(Me.DgTotalTax)
        Me.PnlCloseJob.Controls.Add(Me.PnlJobComplate)
        Me.PnlCloseJob.Location = New System.Drawing.Point(4, 25)
        Me.PnlCloseJob.Name = "PnlCloseJob"
        Me.PnlCloseJob.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlCloseJob.Size = New System.Drawing.Size(1001, 540)
        Me.PnlCloseJob.TabIndex = 4
        Me.PnlCloseJob.Text = "Job Completion"
        Me.PnlCloseJob.UseVisualStyleBackColor = True
        '
        'BtnPrint
        '
        Me.BtnPrint.Location = New System.Drawing.Point(573, 4)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(137, 27)
        Me.BtnPrint.TabIndex = 38
        Me.BtnPrint.Text = "&print Job Card"
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 15)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(126, 16)
        Me.Label20.TabIndex = 34
        Me.Label20.Text = "* Completion Date"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(8, 41)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(91, 16)
        Me.Label28.TabIndex = 34
        Me.Label28.Text = "* Job Ledger"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(19, 125)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(109, 16)
        Me.Label19.TabIndex = 29
        Me.Label19.Text = "Out-Side Charges"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(19, 99)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(63, 16)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "Part Used"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(19, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(98, 16)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "Labour Charges"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(19, 151)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 16)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Total Tax."
        '
        'LblTrAc
        '
        Me.LblTrAc.AutoSize = True
        Me.LblTrAc.BackColor = System.Drawing.SystemColors.Control
        Me.LblTrAc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTrAc.Location = New System.Drawing.Point(8, 317)
        Me.LblTrAc.Name = "LblTrAc"
        Me.LblTrAc.Size = New System.Drawing.Size(123, 16)
        Me.LblTrAc.TabIndex = 27
        Me.LblTrAc.Text = "* Transfer To A/c"
        Me.LblTrAc.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(8, 256)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(112, 16)
        Me.Label27.TabIndex = 27
        Me.Label27.Text = "* Payment Type"
        '
        'TxtCurrentPayble
        '
        Me.TxtCurrentPayble.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCurrentPayble.ButtonRequered = False
        Me.TxtCurrentPayble.ClearOnFormMode = True
        Me.TxtCurrentPayble.DataField = ""
        Me.TxtCurrentPayble.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtCurrentPayble.DisableOnFormMode = True
        Me.TxtCurrentPayble.EnterKeyBehaviour = False
        Me.TxtCurrentPayble.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCurrentPayble.IsCompulsory = False
        Me.TxtCurrentPayble.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtCurrentPayble.Location = New System.Drawing.Point(547, 341)
        Me.TxtCurrentPayble.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtCurrentPayble.MaxLength = 0
        Me.TxtCurrentPayble.MultiLine = False
        Me.TxtCurrentPayble.Name = "TxtCurrentPayble"
        Me.TxtCurrentPayble.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtCurrentPayble.Precesion = 2
        Me.TxtCurrentPayble.Size = New System.Drawing.Size(163, 24)
        Me.TxtCurrentPayble.SpaceAllowed = True
        Me.TxtCurrentPayble.TabIndex = 37
        Me.TxtCurrentPayble.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtCurrentPayble.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtCurrentPayble.TextReadOnly = True
        Me.TxtCurrentPayble.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCurrentPayble.ValueField = ""
        Me.TxtCurrentPayble.ValueText = Nothing
        Me.TxtCurrentPayble.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(19, 349)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(52, 16)
        Me.Label24.TabIndex = 27
        Me.Label24.Text = "Balance"
        '
        'TxtPrivousPayble
        '
        Me.TxtPrivousPayble.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPrivousPayble.ButtonRequered = False
        Me.TxtPrivousPayble.ClearOnFormMode = True
        Me.TxtPrivousPayble.DataField = ""
        Me.TxtPrivousPayble.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtPrivousPayble.DisableOnFormMode = True
        Me.TxtPrivousPayble.EnterKeyBehaviour = False
        Me.TxtPrivousPayble.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrivousPayble.IsCompulsory = False
        Me.TxtPrivousPayble.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtPrivousPayble.Location = New System.Drawing.Point(547, 311)
        Me.TxtPrivousPayble.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtPrivousPayble.MaxLength = 0
        Me.TxtPrivousPayble.MultiLine = False
        Me.TxtPrivousPayble.Name = "TxtPrivousPayble"
        Me.TxtPrivousPayble.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtPrivousPayble.Precesion = 2
        Me.TxtPrivousPayble.Size = New System.Drawing.Size(163, 24)
        Me.TxtPrivousPayble.SpaceAllowed = True
        Me.TxtPrivousPayble.TabIndex = 36
        Me.TxtPrivousPayble.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtPrivousPayble.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtPrivousPayble.TextReadOnly = True
        Me.TxtPrivousPayble.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrivousPayble.ValueField = ""
        Me.TxtPrivousPayble.ValueText = Nothing
        Me.TxtPrivousPayble.Visible = False
        '
        'LblPaid
        '
        Me.LblPaid.AutoSize = True
        Me.LblPaid.BackColor = System.Drawing.SystemColors.Control
        Me.LblPaid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaid.Location = New System.Drawing.Point(8, 286)
        Me.LblPaid.Name = "LblPaid"
        Me.LblPaid.Size = New System.Drawing.Size(102, 16)
        Me.LblPaid.TabIndex = 27
        Me.LblPaid.Text = "* Paid Amount"
        Me.LblPaid.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(451, 340)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(99, 16)
        Me.Label26.TabIndex = 27
        Me.Label26.Text = "Current Payable"
        Me.Label26.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(451, 314)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(97, 16)
        Me.Label25.TabIndex = 27
        Me.Label25.Text = "Privous Payable"
        Me.Label25.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(19, 229)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(85, 16)
        Me.Label17.TabIndex = 27
        Me.Label17.Text = "Total Payable"
        '
        'DgTotalTax
        '
        Me.DgTotalTax.AllowUserToAddRows = False
        Me.DgTotalTax.AllowUserToDeleteRows = False
        Me.DgTotalTax.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgTotalTax.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTotalTaxName, Me.colTotalTaxAmounnt})
        Me.DgTotalTax.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgTotalTax.Enabled = False
        Me.DgTotalTax.Location = New System.Drawing.Point(333, 70)
        Me.DgTotalTax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DgTotalTax.Name = "DgTotalTax"
        Me.DgTotalTax.ReadOnly = True
        Me.DgTotalTax.RowHeadersVisible = False
        Me.DgTotalTax.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgTotalTax.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgTotalTax.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgTotalTax.Size = New System.Drawing.Size(377, 232)
        Me.DgTotalTax.TabIndex = 19
        '
        'colTotalTaxName
        '
        Me.colTotalTaxName.DataPropertyName = "TaxLedgerID"
        Me.colTotalTaxName.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colTotalTaxName.HeaderText = "Tax Name"
        Me.colTotalTaxName.Name = "colTotalTaxName"
        Me.colTotalTaxName.ReadOnly = True
        Me.colTotalTaxName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colTotalTaxName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colTotalTaxName.Width = 250
        '
        'colTotalTaxAmounnt
        '
        Me.colTotalTaxAmounnt.DataPropertyName = "TaxAmount"
        Me.colTotalTaxAmounnt.HeaderText = "Amount"
        Me.colTotalTaxAmounnt.Name = "colTotalTaxAmounnt"
        Me.colTotalTaxAmounnt.ReadOnly = True
        '
        'PnlJobComplate
        '
        Me.PnlJobComplate.Controls.Add(Me.DtpComplationDate)
        Me.PnlJobComplate.Controls.Add(Me.BtnCalculate)
        Me.PnlJobComplate.Controls.Add(Me.cmbJobLedger)
        Me.PnlJobComplate.Controls.Add(Me.CmbTrnsLedger)
        Me.PnlJobComplate.Controls.Add(Me.CmbTrType)
        Me.PnlJobComplate.Controls.Add(Me.TxtRemBal)
        Me.PnlJobComplate.Controls.Add(Me.TxtPaidAmount)
        Me.PnlJobComplate.Controls.Add(Me.TxtTotalPayble)
        Me.PnlJobComplate.Controls.Add(Me.TxtTotalTax)
        Me.PnlJobComplate.Controls.Add(Me.TxtTotOutSource)
        Me.PnlJobComplate.Controls.Add(Me.TxtTotPart)
        Me.PnlJobComplate.Controls.Add(Me.TxtTotLabCharges)
        Me.PnlJobComplate.Location = New System.Drawing.Point(136, 1)
        Me.PnlJobComplate.Name = "PnlJobComplate"
        Me.PnlJobComplate.Size = New System.Drawing.Size(302, 390)
        Me.PnlJobComplate.TabIndex = 36
        '
        'DtpComplationDate
        '
        Me.DtpComplationDate.ClearOnFormMode = False
        Me.DtpComplationDate.CustomFormat = "dd-MM-yyy"
        Me.DtpComplationDate.DataField = "BillDate"
        Me.DtpComplationDate.DisableOnFormMode = True
        Me.DtpComplationDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpComplationDate.IsCompulsory = True
        Me.DtpComplationDate.Location = New System.Drawing.Point(1, 9)
        Me.DtpComplationDate.Name = "DtpComplationDate"
        Me.DtpComplationDate.Size = New System.Drawing.Size(163, 23)
        Me.DtpComplationDate.TabIndex = 30
        Me.DtpComplationDate.Value = New Date(2010, 12, 31, 11, 0, 0, 0)
        '
        'BtnCalculate
        '
        Me.BtnCalculate.Location = New System.Drawing.Point(167, 9)
        Me.BtnCalculate.Name = "BtnCalculate"
        Me.BtnCalculate.Size = New System.Drawing.Size(119, 23)
        Me.BtnCalculate.TabIndex = 30
        Me.BtnCalculate.Text = "Calculate"
        Me.BtnCalculate.UseVisualStyleBackColor = True
        '
        'cmbJobLedger
        '
        Me.cmbJobLedger.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbJobLedger.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbJobLedger.ClearOnFormMode = True
        Me.cmbJobLedger.DataField = "JobLedgerID"
        Me.cmbJobLedger.DisableOnFormMode = True
        Me.cmbJobLedger.DisplayMember = "LedgerName"
        Me.cmbJobLedger.IsCompulsory = True
        Me.cmbJobLedger.Location = New System.Drawing.Point(1, 37)
        Me.cmbJobLedger.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbJobLedger.Name = "cmbJobLedger"
        Me.cmbJobLedger.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.cmbJobLedger.Size = New System.Drawing.Size(285, 24)
        Me.cmbJobLedger.TabIndex = 31
        Me.cmbJobLedger.ValueMember = "LedgerID"
        '
        'CmbTrnsLedger
        '
        Me.CmbTrnsLedger.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbTrnsLedger.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTrnsLedger.ClearOnFormMode = True
        Me.CmbTrnsLedger.DataField = "PaymentLedgerID"
        Me.CmbTrnsLedger.DisableOnFormMode = True
        Me.CmbTrnsLedger.DisplayMember = "LedgerName"
        Me.CmbTrnsLedger.IsCompulsory = True
        Me.CmbTrnsLedger.Location = New System.Drawing.Point(1, 313)
        Me.CmbTrnsLedger.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbTrnsLedger.Name = "CmbTrnsLedger"
        Me.CmbTrnsLedger.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbTrnsLedger.Size = New System.Drawing.Size(285, 24)
        Me.CmbTrnsLedger.TabIndex = 41
        Me.CmbTrnsLedger.ValueMember = "LedgerID"
        Me.CmbTrnsLedger.Visible = False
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
        Me.CmbTrType.Location = New System.Drawing.Point(1, 255)
        Me.CmbTrType.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.CmbTrType.Name = "CmbTrType"
        Me.CmbTrType.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboText
        Me.CmbTrType.Size = New System.Drawing.Size(163, 24)
        Me.CmbTrType.TabIndex = 39
        Me.CmbTrType.ValueMember = "FuleUse"
        '
        'TxtRemBal
        '
        Me.TxtRemBal.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRemBal.ButtonRequered = False
        Me.TxtRemBal.ClearOnFormMode = True
        Me.TxtRemBal.DataField = ""
        Me.TxtRemBal.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtRemBal.DisableOnFormMode = True
        Me.TxtRemBal.EnterKeyBehaviour = False
        Me.TxtRemBal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRemBal.IsCompulsory = False
        Me.TxtRemBal.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtRemBal.Location = New System.Drawing.Point(1, 348)
        Me.TxtRemBal.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtRemBal.MaxLength = 0
        Me.TxtRemBal.MultiLine = False
        Me.TxtRemBal.Name = "TxtRemBal"
        Me.TxtRemBal.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtRemBal.Precesion = 2
        Me.TxtRemBal.Size = New System.Drawing.Size(163, 24)
        Me.TxtRemBal.SpaceAllowed = True
        Me.TxtRemBal.TabIndex = 42
        Me.TxtRemBal.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtRemBal.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtRemBal.TextReadOnly = True
        Me.TxtRemBal.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRemBal.ValueField = ""
        Me.TxtRemBal.ValueText = Nothing
        '
        'TxtPaidAmount
        '
        Me.TxtPaidAmount.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPaidAmount.ButtonRequered = False
        Me.TxtPaidAmount.ClearOnFormMode = True
        Me.TxtPaidAmount.DataField = "TotalPaid"
        Me.TxtPaidAmount.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtPaidAmount.DisableOnFormMode = True
        Me.TxtPaidAmount.EnterKeyBehaviour = False
        Me.TxtPaidAmount.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPaidAmount.IsCompulsory = True
        Me.TxtPaidAmount.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtPaidAmount.Location = New System.Drawing.Point(1, 285)
        Me.TxtPaidAmount.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtPaidAmount.MaxLength = 0
        Me.TxtPaidAmount.MultiLine = False
        Me.TxtPaidAmount.Name = "TxtPaidAmount"
        Me.TxtPaidAmount.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtPaidAmount.Precesion = 2
        Me.TxtPaidAmount.Size = New System.Drawing.Size(163, 24)
        Me.TxtPaidAmount.SpaceAllowed = True
        Me.TxtPaidAmount.TabIndex = 40
        Me.TxtPaidAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtPaidAmount.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtPaidAmount.TextReadOnly = False
        Me.TxtPaidAmount.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPaidAmount.ValueField = ""
        Me.TxtPaidAmount.ValueText = Nothing
        Me.TxtPaidAmount.Visible = False
        '
        'TxtTotalPayble
        '
        Me.TxtTotalPayble.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotalPayble.ButtonRequered = False
        Me.TxtTotalPayble.ClearOnFormMode = True
        Me.TxtTotalPayble.DataField = "TotalPayble"
        Me.TxtTotalPayble.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtTotalPayble.DisableOnFormMode = True
        Me.TxtTotalPayble.EnterKeyBehaviour = False
        Me.TxtTotalPayble.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalPayble.IsCompulsory = False
        Me.TxtTotalPayble.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtTotalPayble.Location = New System.Drawing.Point(1, 228)
        Me.TxtTotalPayble.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtTotalPayble.MaxLength = 0
        Me.TxtTotalPayble.MultiLine = False
        Me.TxtTotalPayble.Name = "TxtTotalPayble"
        Me.TxtTotalPayble.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtTotalPayble.Precesion = 2
        Me.TxtTotalPayble.Size = New System.Drawing.Size(163, 24)
        Me.TxtTotalPayble.SpaceAllowed = True
        Me.TxtTotalPayble.TabIndex = 38
        Me.TxtTotalPayble.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtTotalPayble.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtTotalPayble.TextReadOnly = True
        Me.TxtTotalPayble.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalPayble.ValueField = ""
        Me.TxtTotalPayble.ValueText = Nothing
        '
        'TxtTotalTax
        '
        Me.TxtTotalTax.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotalTax.ButtonRequered = False
        Me.TxtTotalTax.ClearOnFormMode = True
        Me.TxtTotalTax.DataField = ""
        Me.TxtTotalTax.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtTotalTax.DisableOnFormMode = True
        Me.TxtTotalTax.EnterKeyBehaviour = False
        Me.TxtTotalTax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalTax.IsCompulsory = False
        Me.TxtTotalTax.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtTotalTax.Location = New System.Drawing.Point(1, 150)
        Me.TxtTotalTax.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtTotalTax.MaxLength = 0
        Me.TxtTotalTax.MultiLine = False
        Me.TxtTotalTax.Name = "TxtTotalTax"
        Me.TxtTotalTax.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtTotalTax.Precesion = 2
        Me.TxtTotalTax.Size = New System.Drawing.Size(163, 24)
        Me.TxtTotalTax.SpaceAllowed = True
        Me.TxtTotalTax.TabIndex = 35
        Me.TxtTotalTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtTotalTax.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtTotalTax.TextReadOnly = True
        Me.TxtTotalTax.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalTax.ValueField = ""
        Me.TxtTotalTax.ValueText = Nothing
        '
        'TxtTotOutSource
        '
        Me.TxtTotOutSource.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotOutSource.ButtonRequered = False
        Me.TxtTotOutSource.ClearOnFormMode = True
        Me.TxtTotOutSource.DataField = "OutSourAmount"
        Me.TxtTotOutSource.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtTotOutSource.DisableOnFormMode = True
        Me.TxtTotOutSource.EnterKeyBehaviour = False
        Me.TxtTotOutSource.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotOutSource.IsCompulsory = False
        Me.TxtTotOutSource.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtTotOutSource.Location = New System.Drawing.Point(1, 124)
        Me.TxtTotOutSource.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtTotOutSource.MaxLength = 0
        Me.TxtTotOutSource.MultiLine = False
        Me.TxtTotOutSource.Name = "TxtTotOutSource"
        Me.TxtTotOutSource.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtTotOutSource.Precesion = 2
        Me.TxtTotOutSource.Size = New System.Drawing.Size(163, 24)
        Me.TxtTotOutSource.SpaceAllowed = True
        Me.TxtTotOutSource.TabIndex = 34
        Me.TxtTotOutSource.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtTotOutSource.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtTotOutSource.TextReadOnly = True
        Me.TxtTotOutSource.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotOutSource.ValueField = ""
        Me.TxtTotOutSource.ValueText = Nothing
        '
        'TxtTotPart
        '
        Me.TxtTotPart.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotPart.ButtonRequered = False
        Me.TxtTotPart.ClearOnFormMode = True
        Me.TxtTotPart.DataField = "PartAmount"
        Me.TxtTotPart.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtTotPart.DisableOnFormMode = True
        Me.TxtTotPart.EnterKeyBehaviour = False
        Me.TxtTotPart.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotPart.IsCompulsory = False
        Me.TxtTotPart.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtTotPart.Location = New System.Drawing.Point(1, 98)
        Me.TxtTotPart.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtTotPart.MaxLength = 0
        Me.TxtTotPart.MultiLine = False
        Me.TxtTotPart.Name = "TxtTotPart"
        Me.TxtTotPart.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtTotPart.Precesion = 2
        Me.TxtTotPart.Size = New System.Drawing.Size(163, 24)
        Me.TxtTotPart.SpaceAllowed = True
        Me.TxtTotPart.TabIndex = 33
        Me.TxtTotPart.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtTotPart.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtTotPart.TextReadOnly = True
        Me.TxtTotPart.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotPart.ValueField = ""
        Me.TxtTotPart.ValueText = Nothing
        '
        'TxtTotLabCharges
        '
        Me.TxtTotLabCharges.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotLabCharges.ButtonRequered = False
        Me.TxtTotLabCharges.ClearOnFormMode = True
        Me.TxtTotLabCharges.DataField = "LabourCharge"
        Me.TxtTotLabCharges.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Numeric
        Me.TxtTotLabCharges.DisableOnFormMode = True
        Me.TxtTotLabCharges.EnterKeyBehaviour = False
        Me.TxtTotLabCharges.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotLabCharges.IsCompulsory = False
        Me.TxtTotLabCharges.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtTotLabCharges.Location = New System.Drawing.Point(1, 72)
        Me.TxtTotLabCharges.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtTotLabCharges.MaxLength = 0
        Me.TxtTotLabCharges.MultiLine = False
        Me.TxtTotLabCharges.Name = "TxtTotLabCharges"
        Me.TxtTotLabCharges.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtTotLabCharges.Precesion = 2
        Me.TxtTotLabCharges.Size = New System.Drawing.Size(163, 24)
        Me.TxtTotLabCharges.SpaceAllowed = True
        Me.TxtTotLabCharges.TabIndex = 32
        Me.TxtTotLabCharges.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtTotLabCharges.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtTotLabCharges.TextReadOnly = True
        Me.TxtTotLabCharges.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotLabCharges.ValueField = ""
        Me.TxtTotLabCharges.ValueText = Nothing
        '
        'PnlOpenJobCard
        '
        Me.PnlOpenJobCard.Controls.Add(Me.DgAllJobCard)
        Me.PnlOpenJobCard.Location = New System.Drawing.Point(4, 25)
        Me.PnlOpenJobCard.Name = "PnlOpenJobCard"
        Me.PnlOpenJobCard.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlOpenJobCard.Size = New System.Drawing.Size(1001, 540)
        Me.PnlOpenJobCard.TabIndex = 5
        Me.PnlOpenJobCard.Text = "Open Job Card"
        Me.PnlOpenJobCard.UseVisualStyleBackColor = True
        '
        'DgAllJobCard
        '
        Me.DgAllJobCard.AllowUserToAddRows = False
        Me.DgAllJobCard.AllowUserToDeleteRows = False
        Me.DgAllJobCard.AllowUserToOrderColumns = True
        Me.DgAllJobCard.AllowUserToResizeRows = False
        Me.DgAllJobCard.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgAllJobCard.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgAllJobCard.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DgAllJobCard.ColumnHeadersHeight = 25
        Me.DgAllJobCard.Location = New System.Drawing.Point(6, 25)
        Me.DgAllJobCard.MultiSelect = False
        Me.DgAllJobCard.Name = "DgAllJobCard"
        Me.DgAllJobCard.ReadOnly = True
        Me.DgAllJobCard.RowHeadersVisible = False
        Me.DgAllJobCard.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.Honeydew
        Me.DgAllJobCard.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgAllJobCard.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgAllJobCard.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgAllJobCard.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgAllJobCard.Size = New System.Drawing.Size(989, 419)
        Me.DgAllJobCard.StandardTab = True
        Me.DgAllJobCard.TabIndex = 3
        '
        'BtnBrowse
        '
        Me.BtnBrowse.Location = New System.Drawing.Point(253, 558)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(71, 33)
        Me.BtnBrowse.TabIndex = 34
        Me.BtnBrowse.Text = "&Browse"
        Me.BtnBrowse.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(433, 558)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(71, 33)
        Me.BtnExit.TabIndex = 33
        Me.BtnExit.Text = "E&xit"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        Me.BtnDelete.Enabled = False
        Me.BtnDelete.Location = New System.Drawing.Point(343, 558)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(71, 33)
        Me.BtnDelete.TabIndex = 32
        Me.BtnDelete.Text = "&Delete"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(163, 558)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(71, 33)
        Me.BtnNew.TabIndex = 31
        Me.BtnNew.Text = "&New"
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(73, 557)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(71, 33)
        Me.BtnSave.TabIndex = 30
        Me.BtnSave.Text = "&Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'FrmJobCard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 601)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.TabJobCard)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FrmJobCard"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Job Card"
        Me.TopMost = True
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabJobCard.ResumeLayout(False)
        Me.PnlJobCard.ResumeLayout(False)
        Me.PnlJobCard.PerformLayout()
        CType(Me.DgEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.Panel1.ResumeLayout(False)
        Me.SplitContainer.Panel2.ResumeLayout(False)
        Me.SplitContainer.ResumeLayout(False)
        CType(Me.DgVeichaleDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgWorkAdvice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgVeichalePosition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlJobCard1.ResumeLayout(False)
        Me.PnlJobCard1.PerformLayout()
        Me.PnlLabourDetails.ResumeLayout(False)
        Me.PnlLabourDetails.PerformLayout()
        CType(Me.DgLabourCharge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlPartUsed.ResumeLayout(False)
        Me.PnlPartUsed.PerformLayout()
        Me.PnlSale2.ResumeLayout(False)
        CType(Me.DgSaleItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlOutSourcing.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DgOutSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCloseJob.ResumeLayout(False)
        Me.PnlCloseJob.PerformLayout()
        CType(Me.DgTotalTax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlJobComplate.ResumeLayout(False)
        Me.PnlOpenJobCard.ResumeLayout(False)
        CType(Me.DgAllJobCard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
