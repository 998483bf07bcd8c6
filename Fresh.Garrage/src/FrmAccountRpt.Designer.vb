<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmAccountRpt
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
        Dim NodLedger As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ledger List")
        Dim NodMaster As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Master", New System.Windows.Forms.TreeNode() {NodLedger})
        Dim NodLedgerPosition As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ledger Position")
        Dim Nod As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Account Ledger")
        Dim NodAccReports As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Account Reports", New System.Windows.Forms.TreeNode() {NodLedgerPosition, Nod})
        Me.TV = New System.Windows.Forms.TreeView
        Me.PnlWorkType = New System.Windows.Forms.Panel
        Me.BtnShow = New System.Windows.Forms.Button
        Me.PnlLedgerGroup = New System.Windows.Forms.Panel
        Me.CmbLedgerGroup = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.PnlDateRange = New System.Windows.Forms.Panel
        Me.DtpTo = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.DtpFrom = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PnlMultiLedger = New System.Windows.Forms.Panel
        Me.LstLedger = New System.Windows.Forms.ListBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.PnlDateSingle = New System.Windows.Forms.Panel
        Me.DtpUpto = New Fresh.Windows.Controls.DateTimePicker(Me.components)
        Me.Label6 = New System.Windows.Forms.Label
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlLedgerGroup.SuspendLayout()
        Me.PnlDateRange.SuspendLayout()
        Me.PnlMultiLedger.SuspendLayout()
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
        NodLedger.Name = "NodLedger"
        NodLedger.Tag = "Ledger List"
        NodLedger.Text = "Ledger List"
        NodMaster.Name = "NodMaster"
        NodMaster.Text = "Master"
        NodLedgerPosition.Name = "NodLedgerPosition"
        NodLedgerPosition.Tag = "Ledger Position"
        NodLedgerPosition.Text = "Ledger Position"
        Nod.Name = "Nod"
        Nod.Tag = "Account Ledger"
        Nod.Text = "Account Ledger"
        NodAccReports.Name = "NodAccReports"
        NodAccReports.Text = "Account Reports"
        Me.TV.Nodes.AddRange(New System.Windows.Forms.TreeNode() {NodMaster, NodAccReports})
        Me.TV.Size = New System.Drawing.Size(249, 462)
        Me.TV.TabIndex = 0
        '
        'PnlWorkType
        '
        Me.PnlWorkType.Location = New System.Drawing.Point(263, 58)
        Me.PnlWorkType.Name = "PnlWorkType"
        Me.PnlWorkType.Size = New System.Drawing.Size(414, 41)
        Me.PnlWorkType.TabIndex = 0
        Me.PnlWorkType.Visible = False
        '
        'BtnShow
        '
        Me.BtnShow.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnShow.Location = New System.Drawing.Point(419, 441)
        Me.BtnShow.Name = "BtnShow"
        Me.BtnShow.Size = New System.Drawing.Size(101, 33)
        Me.BtnShow.TabIndex = 4
        Me.BtnShow.TabStop = False
        Me.BtnShow.Text = "&Show Report"
        Me.BtnShow.UseVisualStyleBackColor = True
        '
        'PnlLedgerGroup
        '
        Me.PnlLedgerGroup.Controls.Add(Me.CmbLedgerGroup)
        Me.PnlLedgerGroup.Controls.Add(Me.Label1)
        Me.PnlLedgerGroup.Location = New System.Drawing.Point(263, 13)
        Me.PnlLedgerGroup.Name = "PnlLedgerGroup"
        Me.PnlLedgerGroup.Size = New System.Drawing.Size(414, 42)
        Me.PnlLedgerGroup.TabIndex = 0
        Me.PnlLedgerGroup.Visible = False
        '
        'CmbLedgerGroup
        '
        Me.CmbLedgerGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbLedgerGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbLedgerGroup.ClearOnFormMode = True
        Me.CmbLedgerGroup.DataField = ""
        Me.CmbLedgerGroup.DisableOnFormMode = True
        Me.CmbLedgerGroup.DisplayMember = "LedgerGroupName"
        Me.CmbLedgerGroup.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbLedgerGroup.IsCompulsory = False
        Me.CmbLedgerGroup.Location = New System.Drawing.Point(105, 8)
        Me.CmbLedgerGroup.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.CmbLedgerGroup.Name = "CmbLedgerGroup"
        Me.CmbLedgerGroup.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbLedgerGroup.Size = New System.Drawing.Size(280, 24)
        Me.CmbLedgerGroup.TabIndex = 1
        Me.CmbLedgerGroup.ValueMember = "LedgerGroupID"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Ledger Group"
        '
        'PnlDateRange
        '
        Me.PnlDateRange.Controls.Add(Me.DtpTo)
        Me.PnlDateRange.Controls.Add(Me.DtpFrom)
        Me.PnlDateRange.Controls.Add(Me.Label4)
        Me.PnlDateRange.Controls.Add(Me.Label2)
        Me.PnlDateRange.Location = New System.Drawing.Point(263, 152)
        Me.PnlDateRange.Name = "PnlDateRange"
        Me.PnlDateRange.Size = New System.Drawing.Size(414, 41)
        Me.PnlDateRange.TabIndex = 0
        Me.PnlDateRange.Visible = False
        '
        'DtpTo
        '
        Me.DtpTo.ClearOnFormMode = False
        Me.DtpTo.CustomFormat = "dd-MM-yyy"
        Me.DtpTo.DataField = "VoucherDate"
        Me.DtpTo.DisableOnFormMode = True
        Me.DtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpTo.IsCompulsory = True
        Me.DtpTo.Location = New System.Drawing.Point(269, 10)
        Me.DtpTo.Name = "DtpTo"
        Me.DtpTo.Size = New System.Drawing.Size(115, 23)
        Me.DtpTo.TabIndex = 5
        Me.DtpTo.Value = New Date(2010, 12, 31, 11, 0, 0, 0)
        '
        'DtpFrom
        '
        Me.DtpFrom.ClearOnFormMode = False
        Me.DtpFrom.CustomFormat = "dd-MM-yyy"
        Me.DtpFrom.DataField = "VoucherDate"
        Me.DtpFrom.DisableOnFormMode = True
        Me.DtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpFrom.IsCompulsory = True
        Me.DtpFrom.Location = New System.Drawing.Point(105, 10)
        Me.DtpFrom.Name = "DtpFrom"
        Me.DtpFrom.Size = New System.Drawing.Size(115, 23)
        Me.DtpFrom.TabIndex = 4
        Me.DtpFrom.Value = New Date(2010, 12, 31, 11, 0, 0, 0)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(234, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "To"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Date From"
        '
        'PnlMultiLedger
        '
        Me.PnlMultiLedger.Controls.Add(Me.LstLedger)
        Me.PnlMultiLedger.Controls.Add(Me.Label3)
        Me.PnlMultiLedger.Location = New System.Drawing.Point(263, 199)
        Me.PnlMultiLedger.Name = "PnlMultiLedger"
        Me.PnlMultiLedger.Size = New System.Drawing.Size(414, 230)
        Me.PnlMultiLedger.TabIndex = 0
        Me.PnlMultiLedger.Visible = False
        '
        'LstLedger
        '
        Me.LstLedger.BackColor = System.Drawing.SystemColors.Menu
        Me.LstLedger.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstLedger.FormattingEnabled = True
        Me.LstLedger.IntegralHeight = False
        Me.LstLedger.ItemHeight = 16
        Me.LstLedger.Items.AddRange(New Object() {"AAA", "BBB", "CCC", "DDD"})
        Me.LstLedger.Location = New System.Drawing.Point(97, 3)
        Me.LstLedger.Name = "LstLedger"
        Me.LstLedger.ScrollAlwaysVisible = True
        Me.LstLedger.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.LstLedger.Size = New System.Drawing.Size(287, 224)
        Me.LstLedger.Sorted = True
        Me.LstLedger.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 37)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Select Ledger(s)"
        '
        'PnlDateSingle
        '
        Me.PnlDateSingle.Controls.Add(Me.DtpUpto)
        Me.PnlDateSingle.Controls.Add(Me.Label6)
        Me.PnlDateSingle.Location = New System.Drawing.Point(263, 105)
        Me.PnlDateSingle.Name = "PnlDateSingle"
        Me.PnlDateSingle.Size = New System.Drawing.Size(414, 41)
        Me.PnlDateSingle.TabIndex = 5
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
        Me.DtpUpto.Location = New System.Drawing.Point(105, 6)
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
        'FrmAccountRpt
        '
        Me.AcceptButton = Me.BtnShow
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(689, 488)
        Me.Controls.Add(Me.PnlDateSingle)
        Me.Controls.Add(Me.PnlMultiLedger)
        Me.Controls.Add(Me.PnlDateRange)
        Me.Controls.Add(Me.PnlLedgerGroup)
        Me.Controls.Add(Me.BtnShow)
        Me.Controls.Add(Me.PnlWorkType)
        Me.Controls.Add(Me.TV)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(697, 475)
        Me.Name = "FrmAccountRpt"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Account Reports"
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlLedgerGroup.ResumeLayout(False)
        Me.PnlLedgerGroup.PerformLayout()
        Me.PnlDateRange.ResumeLayout(False)
        Me.PnlDateRange.PerformLayout()
        Me.PnlMultiLedger.ResumeLayout(False)
        Me.PnlDateSingle.ResumeLayout(False)
        Me.PnlDateSingle.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TV As System.Windows.Forms.TreeView
    Friend WithEvents PnlWorkType As System.Windows.Forms.Panel
    Friend WithEvents BtnShow As System.Windows.Forms.Button
    Friend WithEvents PnlLedgerGroup As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbLedgerGroup As Fresh.Windows.Controls.ComboBox
    Friend WithEvents PnlDateRange As System.Windows.Forms.Panel
    Friend WithEvents PnlMultiLedger As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LstLedger As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtpTo As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents DtpFrom As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PnlDateSingle As System.Windows.Forms.Panel
    Friend WithEvents DtpUpto As Fresh.Windows.Controls.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
