<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMakeModel
    Inherits Fresh.Windows.Controls.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabMakeModel = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LblMakeMode = New System.Windows.Forms.Label()
        Me.PnlMake = New System.Windows.Forms.Panel()
        Me.TxtMake = New Fresh.Windows.Controls.ModiText()
        Me.DgMake = New System.Windows.Forms.DataGridView()
        Me.MakeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.LblModelMode = New System.Windows.Forms.Label()
        Me.PnlModel = New System.Windows.Forms.Panel()
        Me.CmbMake = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.TxtModel = New Fresh.Windows.Controls.ModiText()
        Me.DgModel = New System.Windows.Forms.DataGridView()
        Me.ModelName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnBrowse = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMakeModel.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.PnlMake.SuspendLayout()
        CType(Me.DgMake, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.PnlModel.SuspendLayout()
        CType(Me.DgModel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HelpProvider
        '
        Me.HelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio 9.0\Common7\IDE\Help\GaragePlus.chm"
        '
        'TabMakeModel
        '
        Me.TabMakeModel.Controls.Add(Me.TabPage1)
        Me.TabMakeModel.Controls.Add(Me.TabPage2)
        Me.TabMakeModel.Location = New System.Drawing.Point(8, 3)
        Me.TabMakeModel.Name = "TabMakeModel"
        Me.TabMakeModel.SelectedIndex = 0
        Me.TabMakeModel.Size = New System.Drawing.Size(442, 390)
        Me.TabMakeModel.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LblMakeMode)
        Me.TabPage1.Controls.Add(Me.PnlMake)
        Me.TabPage1.Controls.Add(Me.DgMake)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(434, 363)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Make"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'LblMakeMode
        '
        Me.LblMakeMode.AutoSize = True
        Me.LblMakeMode.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblMakeMode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMakeMode.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LblMakeMode.Location = New System.Drawing.Point(69, 9)
        Me.LblMakeMode.Name = "LblMakeMode"
        Me.LblMakeMode.Size = New System.Drawing.Size(36, 16)
        Me.LblMakeMode.TabIndex = 10
        Me.LblMakeMode.Text = "ADD"
        '
        'PnlMake
        '
        Me.PnlMake.Controls.Add(Me.TxtMake)
        Me.PnlMake.Location = New System.Drawing.Point(59, 28)
        Me.PnlMake.Name = "PnlMake"
        Me.PnlMake.Size = New System.Drawing.Size(375, 36)
        Me.PnlMake.TabIndex = 9
        '
        'TxtMake
        '
        Me.TxtMake.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMake.ButtonRequered = False
        Me.TxtMake.ClearOnFormMode = True
        Me.TxtMake.DataField = "MakeName"
        Me.TxtMake.DataType = CType(0, Fresh.Windows.Controls.ModiText.EnumDataType)
        Me.TxtMake.DisableOnFormMode = True
        Me.TxtMake.EnterKeyBehaviour = False
        Me.TxtMake.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMake.IsCompulsory = True
        Me.TxtMake.Language = CType(0, Fresh.Windows.Controls.ModiText.EnumLanguage)
        Me.TxtMake.Location = New System.Drawing.Point(10, 11)
        Me.TxtMake.MaxLength = 0
        Me.TxtMake.MultiLine = False
        Me.TxtMake.Name = "TxtMake"
        Me.TxtMake.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtMake.Precesion = 0
        Me.TxtMake.Size = New System.Drawing.Size(340, 22)
        Me.TxtMake.SpaceAllowed = True
        Me.TxtMake.TabIndex = 1
        Me.TxtMake.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtMake.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtMake.TextReadOnly = False
        Me.TxtMake.txtFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMake.ValueField = "MakeID"
        Me.TxtMake.ValueText = Nothing
        '
        'DgMake
        '
        Me.DgMake.AllowUserToAddRows = False
        Me.DgMake.AllowUserToDeleteRows = False
        Me.DgMake.AllowUserToResizeRows = False
        Me.DgMake.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgMake.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MakeName})
        Me.DgMake.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgMake.ReadOnly = True
        Me.DgMake.Location = New System.Drawing.Point(21, 96)
        Me.DgMake.Name = "DgMake"
        Me.DgMake.RowHeadersVisible = False
        Me.DgMake.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgMake.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgMake.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgMake.Size = New System.Drawing.Size(388, 249)
        Me.DgMake.TabIndex = 2
        '
        'MakeName
        '
        Me.MakeName.DataPropertyName = "MakeName"
        Me.MakeName.HeaderText = "Make/Company Name"
        Me.MakeName.Name = "MakeName"
        Me.MakeName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MakeName.Width = 360
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Make List :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "* Make"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.LblModelMode)
        Me.TabPage2.Controls.Add(Me.PnlModel)
        Me.TabPage2.Controls.Add(Me.DgModel)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(434, 363)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Model"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'LblModelMode
        '
        Me.LblModelMode.AutoSize = True
        Me.LblModelMode.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblModelMode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblModelMode.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LblModelMode.Location = New System.Drawing.Point(90, 4)
        Me.LblModelMode.Name = "LblModelMode"
        Me.LblModelMode.Size = New System.Drawing.Size(36, 16)
        Me.LblModelMode.TabIndex = 11
        Me.LblModelMode.Text = "ADD"
        '
        'PnlModel
        '
        Me.PnlModel.Controls.Add(Me.CmbMake)
        Me.PnlModel.Controls.Add(Me.TxtModel)
        Me.PnlModel.Location = New System.Drawing.Point(80, 22)
        Me.PnlModel.Name = "PnlModel"
        Me.PnlModel.Size = New System.Drawing.Size(354, 72)
        Me.PnlModel.TabIndex = 10
        '
        'CmbMake
        '
        Me.CmbMake.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbMake.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbMake.ClearOnFormMode = True
        Me.CmbMake.DataField = "MakeID"
        Me.CmbMake.DisableOnFormMode = True
        Me.CmbMake.DisplayMember = "MakeName"
        Me.CmbMake.IsCompulsory = True
        Me.CmbMake.Location = New System.Drawing.Point(9, 9)
        Me.CmbMake.Name = "CmbMake"
        Me.CmbMake.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbMake.Size = New System.Drawing.Size(316, 22)
        Me.CmbMake.TabIndex = 7
        Me.CmbMake.ValueMember = "MakeID"
        '
        'TxtModel
        '
        Me.TxtModel.Appearance = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtModel.ButtonRequered = False
        Me.TxtModel.ClearOnFormMode = True
        Me.TxtModel.DataField = "ModelName"
        Me.TxtModel.DataType = CType(0, Fresh.Windows.Controls.ModiText.EnumDataType)
        Me.TxtModel.DisableOnFormMode = True
        Me.TxtModel.EnterKeyBehaviour = False
        Me.TxtModel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtModel.IsCompulsory = True
        Me.TxtModel.Language = CType(0, Fresh.Windows.Controls.ModiText.EnumLanguage)
        Me.TxtModel.Location = New System.Drawing.Point(9, 42)
        Me.TxtModel.MaxLength = 0
        Me.TxtModel.MultiLine = False
        Me.TxtModel.Name = "TxtModel"
        Me.TxtModel.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtModel.Precesion = 0
        Me.TxtModel.Size = New System.Drawing.Size(315, 23)
        Me.TxtModel.SpaceAllowed = True
        Me.TxtModel.TabIndex = 8
        Me.TxtModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtModel.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtModel.TextReadOnly = False
        Me.TxtModel.txtFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtModel.ValueField = "ModelID"
        Me.TxtModel.ValueText = Nothing
        '
        'DgModel
        '
        Me.DgModel.AllowUserToAddRows = False
        Me.DgModel.AllowUserToDeleteRows = False
        Me.DgModel.AllowUserToResizeRows = False
        Me.DgModel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgModel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ModelName})
        Me.DgModel.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgModel.ReadOnly = True
        Me.DgModel.Location = New System.Drawing.Point(21, 127)
        Me.DgModel.Name = "DgModel"
        Me.DgModel.RowHeadersVisible = False
        Me.DgModel.Size = New System.Drawing.Size(384, 220)
        Me.DgModel.TabIndex = 5
        '
        'ModelName
        '
        Me.ModelName.DataPropertyName = "ModelName"
        Me.ModelName.HeaderText = "Model Name"
        Me.ModelName.Name = "ModelName"
        Me.ModelName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ModelName.Width = 360
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 14)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Model List :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "* Model"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "* Make"
        '
        'BtnBrowse
        '
        Me.BtnBrowse.Location = New System.Drawing.Point(190, 412)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(71, 33)
        Me.BtnBrowse.TabIndex = 29
        Me.BtnBrowse.Text = "&Browse"
        Me.BtnBrowse.UseVisualStyleBackColor = True
        Me.BtnBrowse.Visible = False
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(354, 412)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(71, 33)
        Me.BtnExit.TabIndex = 28
        Me.BtnExit.Text = "E&xit"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        Me.BtnDelete.Enabled = False
        Me.BtnDelete.Location = New System.Drawing.Point(272, 412)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(71, 33)
        Me.BtnDelete.TabIndex = 27
        Me.BtnDelete.Text = "&Delete"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(108, 412)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(71, 33)
        Me.BtnNew.TabIndex = 26
        Me.BtnNew.Text = "&New"
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(26, 411)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(71, 33)
        Me.BtnSave.TabIndex = 25
        Me.BtnSave.Text = "&Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'FrmMakeModel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(462, 458)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.TabMakeModel)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider.SetHelpKeyword(Me, "")
        Me.MaximizeBox = False
        Me.Name = "FrmMakeModel"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Make Model Master"
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMakeModel.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.PnlMake.ResumeLayout(False)
        CType(Me.DgMake, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.PnlModel.ResumeLayout(False)
        CType(Me.DgModel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabMakeModel As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DgMake As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DgModel As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PnlMake As System.Windows.Forms.Panel
    Friend WithEvents TxtMake As Fresh.Windows.Controls.ModiText
    Friend WithEvents PnlModel As System.Windows.Forms.Panel
    Friend WithEvents TxtModel As Fresh.Windows.Controls.ModiText
    Friend WithEvents CmbMake As Fresh.Windows.Controls.ComboBox
    Friend WithEvents LblMakeMode As System.Windows.Forms.Label
    Friend WithEvents LblModelMode As System.Windows.Forms.Label
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents MakeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModelName As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
