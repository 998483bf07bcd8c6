<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMDI
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMDI))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.StatusBar = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.SLblUserName = New System.Windows.Forms.ToolStripDropDownButton
        Me.MnuU_ChangePassward = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuU_LogOff = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.mnuMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuM_MakeModel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuM_PartGroup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuM_PartMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuM_DesignationMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuM_EmployeeMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuM_seprater1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuM_WorkType = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuM_laboureCharges = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuM_seprater2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuM_LedgerMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuM_VeichaleRegister = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuTransaction = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuT_JobCard = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuT_Purchase = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuT_Sale = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuT_seprater1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuT_Voucher = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuReports = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuR_GarrageReports = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuR_AccountReports = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWindows = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuW_Cascade = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuW_CloseAll = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuUser = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuU_UserMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuU_RoleMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuU_Seprater1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuU_UserRights = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuH_seprater1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuT_RegisterSoftware = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.Tool_JobCard = New System.Windows.Forms.ToolStripButton
        Me.Tool_sales = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Tool_GarageReports = New System.Windows.Forms.ToolStripButton
        Me.StatusBar.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'StatusBar
        '
        Me.StatusBar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.SLblUserName})
        Me.StatusBar.Location = New System.Drawing.Point(0, 480)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(903, 22)
        Me.StatusBar.TabIndex = 11
        Me.StatusBar.Text = "User :"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel.Text = "User :"
        '
        'SLblUserName
        '
        Me.SLblUserName.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuU_ChangePassward, Me.MnuU_LogOff})
        Me.SLblUserName.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLblUserName.Name = "SLblUserName"
        Me.SLblUserName.Size = New System.Drawing.Size(61, 20)
        Me.SLblUserName.Text = "Admin"
        Me.SLblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuU_ChangePassward
        '
        Me.MnuU_ChangePassward.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MnuU_ChangePassward.Image = CType(resources.GetObject("MnuU_ChangePassward.Image"), System.Drawing.Image)
        Me.MnuU_ChangePassward.Name = "MnuU_ChangePassward"
        Me.MnuU_ChangePassward.Size = New System.Drawing.Size(201, 22)
        Me.MnuU_ChangePassward.Text = "Change passward"
        '
        'MnuU_LogOff
        '
        Me.MnuU_LogOff.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MnuU_LogOff.Image = CType(resources.GetObject("MnuU_LogOff.Image"), System.Drawing.Image)
        Me.MnuU_LogOff.Name = "MnuU_LogOff"
        Me.MnuU_LogOff.Size = New System.Drawing.Size(201, 22)
        Me.MnuU_LogOff.Text = "Log off"
        '
        'MenuStrip
        '
        Me.MenuStrip.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMaster, Me.MnuTransaction, Me.MnuReports, Me.mnuWindows, Me.MnuUser, Me.MnuHelp})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.mnuWindows
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(903, 24)
        Me.MenuStrip.TabIndex = 12
        Me.MenuStrip.Tag = "M"
        Me.MenuStrip.Text = "MenuStrip"
        '
        'mnuMaster
        '
        Me.mnuMaster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuM_MakeModel, Me.mnuM_PartGroup, Me.mnuM_PartMaster, Me.mnuM_DesignationMaster, Me.mnuM_EmployeeMaster, Me.mnuM_seprater1, Me.mnuM_WorkType, Me.mnuM_laboureCharges, Me.mnuM_seprater2, Me.mnuM_LedgerMaster, Me.mnuM_VeichaleRegister})
        Me.mnuMaster.Name = "mnuMaster"
        Me.mnuMaster.Size = New System.Drawing.Size(62, 20)
        Me.mnuMaster.Tag = "M"
        Me.mnuMaster.Text = "&Master"
        '
        'mnuM_MakeModel
        '
        Me.mnuM_MakeModel.Image = CType(resources.GetObject("mnuM_MakeModel.Image"), System.Drawing.Image)
        Me.mnuM_MakeModel.Name = "mnuM_MakeModel"
        Me.mnuM_MakeModel.Size = New System.Drawing.Size(196, 22)
        Me.mnuM_MakeModel.Text = "&Make-Model"
        Me.mnuM_MakeModel.ToolTipText = "Make(company) or models name entry"
        '
        'mnuM_PartGroup
        '
        Me.mnuM_PartGroup.Name = "mnuM_PartGroup"
        Me.mnuM_PartGroup.Size = New System.Drawing.Size(196, 22)
        Me.mnuM_PartGroup.Text = "&Part Group"
        Me.mnuM_PartGroup.ToolTipText = "Part's group name entry"
        '
        'mnuM_PartMaster
        '
        Me.mnuM_PartMaster.Name = "mnuM_PartMaster"
        Me.mnuM_PartMaster.Size = New System.Drawing.Size(196, 22)
        Me.mnuM_PartMaster.Text = "Pa&rt Master"
        Me.mnuM_PartMaster.ToolTipText = "Part name opning qty rate etc."
        '
        'mnuM_DesignationMaster
        '
        Me.mnuM_DesignationMaster.Name = "mnuM_DesignationMaster"
        Me.mnuM_DesignationMaster.Size = New System.Drawing.Size(196, 22)
        Me.mnuM_DesignationMaster.Text = "&Designation"
        Me.mnuM_DesignationMaster.ToolTipText = "Designations of employee"
        '
        'mnuM_EmployeeMaster
        '
        Me.mnuM_EmployeeMaster.Image = CType(resources.GetObject("mnuM_EmployeeMaster.Image"), System.Drawing.Image)
        Me.mnuM_EmployeeMaster.Name = "mnuM_EmployeeMaster"
        Me.mnuM_EmployeeMaster.Size = New System.Drawing.Size(196, 22)
        Me.mnuM_EmployeeMaster.Text = "&Employee/Labour"
        Me.mnuM_EmployeeMaster.ToolTipText = "Employee information entry"
        '
        'mnuM_seprater1
        '
        Me.mnuM_seprater1.Name = "mnuM_seprater1"
        Me.mnuM_seprater1.Size = New System.Drawing.Size(193, 6)
        Me.mnuM_seprater1.Tag = ""
        '
        'mnuM_WorkType
        '
        Me.mnuM_WorkType.Image = CType(resources.GetObject("mnuM_WorkType.Image"), System.Drawing.Image)
        Me.mnuM_WorkType.Name = "mnuM_WorkType"
        Me.mnuM_WorkType.Size = New System.Drawing.Size(196, 22)
        Me.mnuM_WorkType.Text = "&Work Type"
        '
        'mnuM_laboureCharges
        '
        Me.mnuM_laboureCharges.Image = CType(resources.GetObject("mnuM_laboureCharges.Image"), System.Drawing.Image)
        Me.mnuM_laboureCharges.Name = "mnuM_laboureCharges"
        Me.mnuM_laboureCharges.Size = New System.Drawing.Size(196, 22)
        Me.mnuM_laboureCharges.Text = "&Labour Charges"
        Me.mnuM_laboureCharges.ToolTipText = "Labour charges as per veichale model"
        '
        'mnuM_seprater2
        '
        Me.mnuM_seprater2.Name = "mnuM_seprater2"
        Me.mnuM_seprater2.Size = New System.Drawing.Size(193, 6)
        Me.mnuM_seprater2.Tag = ""
        '
        'mnuM_LedgerMaster
        '
        Me.mnuM_LedgerMaster.Image = CType(resources.GetObject("mnuM_LedgerMaster.Image"), System.Drawing.Image)
        Me.mnuM_LedgerMaster.Name = "mnuM_LedgerMaster"
        Me.mnuM_LedgerMaster.Size = New System.Drawing.Size(196, 22)
        Me.mnuM_LedgerMaster.Text = "&Ledger Master"
        Me.mnuM_LedgerMaster.ToolTipText = "Account ledgers custmer information entry."
        '
        'mnuM_VeichaleRegister
        '
        Me.mnuM_VeichaleRegister.Image = CType(resources.GetObject("mnuM_VeichaleRegister.Image"), System.Drawing.Image)
        Me.mnuM_VeichaleRegister.Name = "mnuM_VeichaleRegister"
        Me.mnuM_VeichaleRegister.Size = New System.Drawing.Size(196, 22)
        Me.mnuM_VeichaleRegister.Text = "&Vehicle Register"
        Me.mnuM_VeichaleRegister.ToolTipText = "Registation of Vehicle"
        '
        'MnuTransaction
        '
        Me.MnuTransaction.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuT_JobCard, Me.MnuT_Purchase, Me.MnuT_Sale, Me.MnuT_seprater1, Me.MnuT_Voucher})
        Me.MnuTransaction.Name = "MnuTransaction"
        Me.MnuTransaction.Size = New System.Drawing.Size(92, 20)
        Me.MnuTransaction.Tag = "M"
        Me.MnuTransaction.Text = "&Transaction"
        '
        'MnuT_JobCard
        '
        Me.MnuT_JobCard.Name = "MnuT_JobCard"
        Me.MnuT_JobCard.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.MnuT_JobCard.Size = New System.Drawing.Size(222, 22)
        Me.MnuT_JobCard.Text = "&Job Card"
        '
        'MnuT_Purchase
        '
        Me.MnuT_Purchase.Name = "MnuT_Purchase"
        Me.MnuT_Purchase.Size = New System.Drawing.Size(222, 22)
        Me.MnuT_Purchase.Text = "&Purchase"
        '
        'MnuT_Sale
        '
        Me.MnuT_Sale.Name = "MnuT_Sale"
        Me.MnuT_Sale.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MnuT_Sale.Size = New System.Drawing.Size(222, 22)
        Me.MnuT_Sale.Text = "&Sale"
        '
        'MnuT_seprater1
        '
        Me.MnuT_seprater1.Name = "MnuT_seprater1"
        Me.MnuT_seprater1.Size = New System.Drawing.Size(219, 6)
        Me.MnuT_seprater1.Tag = ""
        '
        'MnuT_Voucher
        '
        Me.MnuT_Voucher.Name = "MnuT_Voucher"
        Me.MnuT_Voucher.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.MnuT_Voucher.Size = New System.Drawing.Size(222, 22)
        Me.MnuT_Voucher.Text = "Voucher Entry"
        '
        'MnuReports
        '
        Me.MnuReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuR_GarrageReports, Me.MnuR_AccountReports})
        Me.MnuReports.Name = "MnuReports"
        Me.MnuReports.Size = New System.Drawing.Size(68, 20)
        Me.MnuReports.Tag = "M"
        Me.MnuReports.Text = "&Reports"
        '
        'MnuR_GarrageReports
        '
        Me.MnuR_GarrageReports.Name = "MnuR_GarrageReports"
        Me.MnuR_GarrageReports.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.MnuR_GarrageReports.Size = New System.Drawing.Size(212, 22)
        Me.MnuR_GarrageReports.Text = "Garrage Reports"
        '
        'MnuR_AccountReports
        '
        Me.MnuR_AccountReports.Name = "MnuR_AccountReports"
        Me.MnuR_AccountReports.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.MnuR_AccountReports.Size = New System.Drawing.Size(212, 22)
        Me.MnuR_AccountReports.Text = "Account Reports"
        '
        'mnuWindows
        '
        Me.mnuWindows.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuW_Cascade, Me.mnuW_CloseAll})
        Me.mnuWindows.Name = "mnuWindows"
        Me.mnuWindows.Size = New System.Drawing.Size(77, 20)
        Me.mnuWindows.Tag = "M"
        Me.mnuWindows.Text = "&Windows"
        '
        'mnuW_Cascade
        '
        Me.mnuW_Cascade.Name = "mnuW_Cascade"
        Me.mnuW_Cascade.Size = New System.Drawing.Size(140, 22)
        Me.mnuW_Cascade.Tag = "M"
        Me.mnuW_Cascade.Text = "&Cascade"
        Me.mnuW_Cascade.Visible = False
        '
        'mnuW_CloseAll
        '
        Me.mnuW_CloseAll.Name = "mnuW_CloseAll"
        Me.mnuW_CloseAll.Size = New System.Drawing.Size(140, 22)
        Me.mnuW_CloseAll.Tag = "M"
        Me.mnuW_CloseAll.Text = "Close &All"
        '
        'MnuUser
        '
        Me.MnuUser.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuU_UserMaster, Me.MnuU_RoleMaster, Me.mnuU_Seprater1, Me.MnuU_UserRights})
        Me.MnuUser.Name = "MnuUser"
        Me.MnuUser.Size = New System.Drawing.Size(48, 20)
        Me.MnuUser.Tag = "M"
        Me.MnuUser.Text = "&User"
        '
        'MnuU_UserMaster
        '
        Me.MnuU_UserMaster.Name = "MnuU_UserMaster"
        Me.MnuU_UserMaster.Size = New System.Drawing.Size(162, 22)
        Me.MnuU_UserMaster.Text = "&User Master"
        '
        'MnuU_RoleMaster
        '
        Me.MnuU_RoleMaster.Name = "MnuU_RoleMaster"
        Me.MnuU_RoleMaster.Size = New System.Drawing.Size(162, 22)
        Me.MnuU_RoleMaster.Text = "&RoleMaster"
        '
        'mnuU_Seprater1
        '
        Me.mnuU_Seprater1.Name = "mnuU_Seprater1"
        Me.mnuU_Seprater1.Size = New System.Drawing.Size(159, 6)
        Me.mnuU_Seprater1.Tag = ""
        '
        'MnuU_UserRights
        '
        Me.MnuU_UserRights.Image = CType(resources.GetObject("MnuU_UserRights.Image"), System.Drawing.Image)
        Me.MnuU_UserRights.Name = "MnuU_UserRights"
        Me.MnuU_UserRights.Size = New System.Drawing.Size(162, 22)
        Me.MnuU_UserRights.Text = "User Ri&ghts"
        '
        'MnuHelp
        '
        Me.MnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.IndexToolStripMenuItem, Me.SearchToolStripMenuItem, Me.MnuH_seprater1, Me.MnuT_RegisterSoftware, Me.AboutToolStripMenuItem})
        Me.MnuHelp.Name = "MnuHelp"
        Me.MnuHelp.Size = New System.Drawing.Size(47, 20)
        Me.MnuHelp.Tag = "M"
        Me.MnuHelp.Text = "&Help"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.ContentsToolStripMenuItem.Tag = "M"
        Me.ContentsToolStripMenuItem.Text = "&Contents"
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Image = CType(resources.GetObject("IndexToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.IndexToolStripMenuItem.Tag = "M"
        Me.IndexToolStripMenuItem.Text = "&Index"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Image = CType(resources.GetObject("SearchToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SearchToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.SearchToolStripMenuItem.Tag = "M"
        Me.SearchToolStripMenuItem.Text = "&Search"
        '
        'MnuH_seprater1
        '
        Me.MnuH_seprater1.Name = "MnuH_seprater1"
        Me.MnuH_seprater1.Size = New System.Drawing.Size(196, 6)
        '
        'MnuT_RegisterSoftware
        '
        Me.MnuT_RegisterSoftware.Name = "MnuT_RegisterSoftware"
        Me.MnuT_RegisterSoftware.Size = New System.Drawing.Size(199, 22)
        Me.MnuT_RegisterSoftware.Text = "Register Software"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.AboutToolStripMenuItem.Tag = "M"
        Me.AboutToolStripMenuItem.Text = "&About ..."
        '
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tool_JobCard, Me.Tool_sales, Me.ToolStripSeparator1, Me.Tool_GarageReports})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(903, 25)
        Me.ToolStrip.TabIndex = 14
        Me.ToolStrip.Text = "ToolStrip"
        Me.ToolStrip.Visible = False
        '
        'Tool_JobCard
        '
        Me.Tool_JobCard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_JobCard.Name = "Tool_JobCard"
        Me.Tool_JobCard.Size = New System.Drawing.Size(49, 22)
        Me.Tool_JobCard.Text = "Jobcard"
        '
        'Tool_sales
        '
        Me.Tool_sales.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Tool_sales.Image = CType(resources.GetObject("Tool_sales.Image"), System.Drawing.Image)
        Me.Tool_sales.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_sales.Name = "Tool_sales"
        Me.Tool_sales.Size = New System.Drawing.Size(54, 22)
        Me.Tool_sales.Text = "Part Sale"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Tool_GarageReports
        '
        Me.Tool_GarageReports.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Tool_GarageReports.Image = CType(resources.GetObject("Tool_GarageReports.Image"), System.Drawing.Image)
        Me.Tool_GarageReports.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_GarageReports.Name = "Tool_GarageReports"
        Me.Tool_GarageReports.Size = New System.Drawing.Size(87, 22)
        Me.Tool_GarageReports.Text = "Garage Reports"
        '
        'FrmMDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(903, 502)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.StatusBar)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Name = "FrmMDI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuM_MakeModel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuM_PartGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuM_PartMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuM_laboureCharges As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuM_seprater2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuM_LedgerMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuM_VeichaleRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuTransaction As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuT_JobCard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuT_Purchase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuT_Sale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWindows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuW_Cascade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuW_CloseAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuUser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuU_UserMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuU_Seprater1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuU_RoleMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuU_UserRights As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuH_seprater1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuM_EmployeeMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuM_DesignationMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuM_seprater1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuM_WorkType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SLblUserName As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MnuU_LogOff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuU_ChangePassward As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuR_GarrageReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuT_seprater1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuT_Voucher As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuR_AccountReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents Tool_JobCard As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_sales As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tool_GarageReports As System.Windows.Forms.ToolStripButton
    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents MnuT_RegisterSoftware As System.Windows.Forms.ToolStripMenuItem
End Class
