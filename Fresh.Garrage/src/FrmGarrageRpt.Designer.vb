<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGarrageRpt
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
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Part List")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Custmer's List")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Labour Charges")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Master", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3})
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sales Register")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Purchase Register")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Stock Ledger")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Stock Position")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Garage Reports", New System.Windows.Forms.TreeNode() {TreeNode5, TreeNode6, TreeNode7, TreeNode8})
        Me.TV = New System.Windows.Forms.TreeView
        Me.PnlWorkType = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.CmbWorkType = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.BtnShow = New System.Windows.Forms.Button
        Me.PnlModel = New System.Windows.Forms.Panel
        Me.CmbModel = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.PnlPartGroup = New System.Windows.Forms.Panel
        Me.CmbPartGroup = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.PnlDateRange = New System.Windows.Forms.Panel
        Me.DtpTo = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.DtpFrom = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.PnlPart = New System.Windows.Forms.Panel
        Me.CmbPart = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.PnlDateSingle = New System.Windows.Forms.Panel
        Me.DtpUpto = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.Label6 = New System.Windows.Forms.Label
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlWorkType.SuspendLayout()
        Me.PnlModel.SuspendLayout()
        Me.PnlPartGroup.SuspendLayout()
        Me.PnlDateRange.SuspendLayout()
        Me.PnlPart.SuspendLayout()
        Me.PnlDateSingle.SuspendLayout()
        Me.SuspendLayout()
        '
        'TV
        '
        Me.TV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TV.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TV.HideSelection = False
        Me.TV.Location = New System.Drawing.Point(12, 13)
        Me.TV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TV.MinimumSize = New System.Drawing.Size(249, 415)
        Me.TV.Name = "TV"
        TreeNode1.Name = "NodPartList"
        TreeNode1.Tag = "Part List"
        TreeNode1.Text = "Part List"
        TreeNode2.Name = "NodCustmerList"
        TreeNode2.Tag = "Custmer's List"
        TreeNode2.Text = "Custmer's List"
        TreeNode3.Name = "NodLabourCharges"
        TreeNode3.Tag = "Labour Charges"
        TreeNode3.Text = "Labour Charges"
        TreeNode4.Name = "NodMaster"
        TreeNode4.Text = "Master"
        TreeNode5.Name = "NpdSaleReg"
        TreeNode5.Tag = "Sales Register"
        TreeNode5.Text = "Sales Register"
        TreeNode6.Name = "NodPurchaseReg"
        TreeNode6.Tag = "Purchase Register"
        TreeNode6.Text = "Purchase Register"
        TreeNode7.Name = "NodStockLedger"
        TreeNode7.Tag = "Stock Ledger"
        TreeNode7.Text = "Stock Ledger"
        TreeNode8.Name = "NodStockPosition"
        TreeNode8.Tag = "Stock Position"
        TreeNode8.Text = "Stock Position"
        TreeNode9.Name = "NodGargeRpt"
        TreeNode9.Text = "Garage Reports"
        Me.TV.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode4, TreeNode9})
        Me.TV.Size = New System.Drawing.Size(249, 415)
        Me.TV.TabIndex = 0
        '
        'PnlWorkType
        '
        Me.PnlWorkType.Controls.Add(Me.Label7)
        Me.PnlWorkType.Controls.Add(Me.CmbWorkType)
        Me.PnlWorkType.Location = New System.Drawing.Point(263, 58)
        Me.PnlWorkType.Name = "PnlWorkType"
        Me.PnlWorkType.Size = New System.Drawing.Size(414, 41)
        Me.PnlWorkType.TabIndex = 0
        Me.PnlWorkType.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 16)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Work Type"
        '
        'CmbWorkType
        '
        Me.CmbWorkType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbWorkType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbWorkType.ClearOnFormMode = True
        Me.CmbWorkType.DataField = ""
        Me.CmbWorkType.DisableOnFormMode = True
        Me.CmbWorkType.DisplayMember = "WorkType"
        Me.CmbWorkType.FormattingEnabled = True
        Me.CmbWorkType.IsCompulsory = True
        Me.CmbWorkType.Location = New System.Drawing.Point(90, 8)
        Me.CmbWorkType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbWorkType.Name = "CmbWorkType"
        Me.CmbWorkType.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbWorkType.Size = New System.Drawing.Size(295, 24)
        Me.CmbWorkType.TabIndex = 2
        Me.CmbWorkType.ValueMember = "WorkTypeID"
        '
        'BtnShow
        '
        Me.BtnShow.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnShow.Location = New System.Drawing.Point(419, 394)
        Me.BtnShow.Name = "BtnShow"
        Me.BtnShow.Size = New System.Drawing.Size(95, 33)
        Me.BtnShow.TabIndex = 4
        Me.BtnShow.TabStop = False
        Me.BtnShow.Text = "&Show Report"
        Me.BtnShow.UseVisualStyleBackColor = True
        '
        'PnlModel
        '
        Me.PnlModel.Controls.Add(Me.CmbModel)
        Me.PnlModel.Controls.Add(Me.Label1)
        Me.PnlModel.Location = New System.Drawing.Point(263, 13)
        Me.PnlModel.Name = "PnlModel"
        Me.PnlModel.Size = New System.Drawing.Size(414, 42)
        Me.PnlModel.TabIndex = 0
        Me.PnlModel.Visible = False
        '
        'CmbModel
        '
        Me.CmbModel.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbModel.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbModel.ClearOnFormMode = True
        Me.CmbModel.DataField = ""
        Me.CmbModel.DisableOnFormMode = True
        Me.CmbModel.DisplayMember = "ModelName"
        Me.CmbModel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbModel.IsCompulsory = False
        Me.CmbModel.Location = New System.Drawing.Point(90, 8)
        Me.CmbModel.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.CmbModel.Name = "CmbModel"
        Me.CmbModel.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbModel.Size = New System.Drawing.Size(295, 24)
        Me.CmbModel.TabIndex = 1
        Me.CmbModel.ValueMember = "ModelID"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Model"
        '
        'PnlPartGroup
        '
        Me.PnlPartGroup.Controls.Add(Me.CmbPartGroup)
        Me.PnlPartGroup.Controls.Add(Me.Label2)
        Me.PnlPartGroup.Location = New System.Drawing.Point(263, 199)
        Me.PnlPartGroup.Name = "PnlPartGroup"
        Me.PnlPartGroup.Size = New System.Drawing.Size(414, 41)
        Me.PnlPartGroup.TabIndex = 0
        Me.PnlPartGroup.Visible = False
        '
        'CmbPartGroup
        '
        Me.CmbPartGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPartGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPartGroup.ClearOnFormMode = True
        Me.CmbPartGroup.DataField = ""
        Me.CmbPartGroup.DisableOnFormMode = True
        Me.CmbPartGroup.DisplayMember = "PartGroupName"
        Me.CmbPartGroup.IsCompulsory = False
        Me.CmbPartGroup.Location = New System.Drawing.Point(90, 8)
        Me.CmbPartGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbPartGroup.Name = "CmbPartGroup"
        Me.CmbPartGroup.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbPartGroup.Size = New System.Drawing.Size(295, 24)
        Me.CmbPartGroup.TabIndex = 3
        Me.CmbPartGroup.ValueMember = "PartGroupID"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Part Group"
        '
        'PnlDateRange
        '
        Me.PnlDateRange.Controls.Add(Me.DtpTo)
        Me.PnlDateRange.Controls.Add(Me.DtpFrom)
        Me.PnlDateRange.Controls.Add(Me.Label4)
        Me.PnlDateRange.Controls.Add(Me.Label5)
        Me.PnlDateRange.Location = New System.Drawing.Point(263, 152)
        Me.PnlDateRange.Name = "PnlDateRange"
        Me.PnlDateRange.Size = New System.Drawing.Size(414, 41)
        Me.PnlDateRange.TabIndex = 5
        Me.PnlDateRange.Visible = False
        '
        'DtpTo
        '
        Me.DtpTo.ClearOnFormMode = False
        Me.DtpTo.CustomFormat = "dd-MM-yyy"
        Me.DtpTo.DataField = ""
        Me.DtpTo.DisableOnFormMode = True
        Me.DtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpTo.IsCompulsory = True
        Me.DtpTo.Location = New System.Drawing.Point(269, 10)
        Me.DtpTo.Name = "DtpTo"
        Me.DtpTo.Size = New System.Drawing.Size(115, 23)
        Me.DtpTo.TabIndex = 5
        Me.DtpTo.Value = New Date(2010, 12, 31, 23, 59, 0, 0)
        '
        'DtpFrom
        '
        Me.DtpFrom.ClearOnFormMode = False
        Me.DtpFrom.CustomFormat = "dd-MM-yyy"
        Me.DtpFrom.DataField = "VoucherDate"
        Me.DtpFrom.DisableOnFormMode = True
        Me.DtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpFrom.IsCompulsory = True
        Me.DtpFrom.Location = New System.Drawing.Point(90, 10)
        Me.DtpFrom.Name = "DtpFrom"
        Me.DtpFrom.Size = New System.Drawing.Size(115, 23)
        Me.DtpFrom.TabIndex = 4
        Me.DtpFrom.Value = New Date(2010, 12, 31, 0, 0, 0, 0)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(221, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "To"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 16)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Date From"
        '
        'PnlPart
        '
        Me.PnlPart.Controls.Add(Me.CmbPart)
        Me.PnlPart.Controls.Add(Me.Label3)
        Me.PnlPart.Location = New System.Drawing.Point(263, 246)
        Me.PnlPart.Name = "PnlPart"
        Me.PnlPart.Size = New System.Drawing.Size(414, 41)
        Me.PnlPart.TabIndex = 0
        Me.PnlPart.Visible = False
        '
        'CmbPart
        '
        Me.CmbPart.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPart.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPart.ClearOnFormMode = True
        Me.CmbPart.DataField = ""
        Me.CmbPart.DisableOnFormMode = True
        Me.CmbPart.DisplayMember = "PartName"
        Me.CmbPart.IsCompulsory = False
        Me.CmbPart.Location = New System.Drawing.Point(90, 8)
        Me.CmbPart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbPart.Name = "CmbPart"
        Me.CmbPart.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbPart.Size = New System.Drawing.Size(295, 24)
        Me.CmbPart.TabIndex = 3
        Me.CmbPart.ValueMember = "PartID"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Part Name"
        '
        'PnlDateSingle
        '
        Me.PnlDateSingle.Controls.Add(Me.DtpUpto)
        Me.PnlDateSingle.Controls.Add(Me.Label6)
        Me.PnlDateSingle.Location = New System.Drawing.Point(263, 105)
        Me.PnlDateSingle.Name = "PnlDateSingle"
        Me.PnlDateSingle.Size = New System.Drawing.Size(414, 41)
        Me.PnlDateSingle.TabIndex = 6
        Me.PnlDateSingle.Visible = False
        '
        'DtpUpto
        '
        Me.DtpUpto.ClearOnFormMode = False
        Me.DtpUpto.CustomFormat = "dd-MM-yyy"
        Me.DtpUpto.DataField = "VoucherDate"
        Me.DtpUpto.DisableOnFormMode = True
        Me.DtpUpto.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpUpto.IsCompulsory = True
        Me.DtpUpto.Location = New System.Drawing.Point(90, 6)
        Me.DtpUpto.Name = "DtpUpto"
        Me.DtpUpto.Size = New System.Drawing.Size(115, 23)
        Me.DtpUpto.TabIndex = 5
        Me.DtpUpto.Value = New Date(2010, 12, 31, 11, 0, 0, 0)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 16)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Date UpTo"
        '
        'FrmGarrageRpt
        '
        Me.AcceptButton = Me.BtnShow
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(689, 441)
        Me.Controls.Add(Me.PnlDateSingle)
        Me.Controls.Add(Me.PnlDateRange)
        Me.Controls.Add(Me.PnlPart)
        Me.Controls.Add(Me.PnlPartGroup)
        Me.Controls.Add(Me.PnlModel)
        Me.Controls.Add(Me.BtnShow)
        Me.Controls.Add(Me.PnlWorkType)
        Me.Controls.Add(Me.TV)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(697, 475)
        Me.Name = "FrmGarrageRpt"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Garrage Reports"
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlWorkType.ResumeLayout(False)
        Me.PnlWorkType.PerformLayout()
        Me.PnlModel.ResumeLayout(False)
        Me.PnlModel.PerformLayout()
        Me.PnlPartGroup.ResumeLayout(False)
        Me.PnlPartGroup.PerformLayout()
        Me.PnlDateRange.ResumeLayout(False)
        Me.PnlDateRange.PerformLayout()
        Me.PnlPart.ResumeLayout(False)
        Me.PnlPart.PerformLayout()
        Me.PnlDateSingle.ResumeLayout(False)
        Me.PnlDateSingle.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TV As System.Windows.Forms.TreeView
    Friend WithEvents PnlWorkType As System.Windows.Forms.Panel
    Friend WithEvents CmbWorkType As Fresh.Windows.Controls.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BtnShow As System.Windows.Forms.Button
    Friend WithEvents PnlModel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbModel As Fresh.Windows.Controls.ComboBox
    Friend WithEvents PnlPartGroup As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbPartGroup As Fresh.Windows.Controls.ComboBox
    Friend WithEvents PnlDateRange As System.Windows.Forms.Panel
    Friend WithEvents DtpTo As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents DtpFrom As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PnlPart As System.Windows.Forms.Panel
    Friend WithEvents CmbPart As Fresh.Windows.Controls.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PnlDateSingle As System.Windows.Forms.Panel
    Friend WithEvents DtpUpto As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
