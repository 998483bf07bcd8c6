<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLabourCharges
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
        Me.Label7 = New System.Windows.Forms.Label
        Me.DgCharges = New System.Windows.Forms.DataGridView
        Me.ModelName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colWorkShopCharges = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MnuPopUp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuRepeat = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.colCompanyCharges = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BtnBrowse = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnDelete = New System.Windows.Forms.Button
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LblMode = New System.Windows.Forms.Label
        Me.PnlWork = New System.Windows.Forms.Panel
        Me.TxtDescription = New Fresh.Windows.Controls.ModiText
        Me.CmbWorkType = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.TxtWorkHeading = New Fresh.Windows.Controls.ModiText
        Me.TabSearch = New System.Windows.Forms.TabPage
        Me.CmbSearch = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.TxtSearch = New Fresh.Windows.Controls.ModiText
        Me.DgPartList = New System.Windows.Forms.DataGridView
        Me.colWorkHeading = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDescription = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPartMaster.SuspendLayout()
        Me.TabEntry.SuspendLayout()
        CType(Me.DgCharges, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnuPopUp.SuspendLayout()
        Me.PnlWork.SuspendLayout()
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
        Me.TabPartMaster.Size = New System.Drawing.Size(569, 510)
        Me.TabPartMaster.TabIndex = 13
        '
        'TabEntry
        '
        Me.TabEntry.Controls.Add(Me.Label7)
        Me.TabEntry.Controls.Add(Me.DgCharges)
        Me.TabEntry.Controls.Add(Me.BtnBrowse)
        Me.TabEntry.Controls.Add(Me.BtnExit)
        Me.TabEntry.Controls.Add(Me.BtnDelete)
        Me.TabEntry.Controls.Add(Me.BtnNew)
        Me.TabEntry.Controls.Add(Me.BtnSave)
        Me.TabEntry.Controls.Add(Me.Label8)
        Me.TabEntry.Controls.Add(Me.Label2)
        Me.TabEntry.Controls.Add(Me.LblMode)
        Me.TabEntry.Controls.Add(Me.PnlWork)
        Me.TabEntry.Location = New System.Drawing.Point(4, 25)
        Me.TabEntry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabEntry.Name = "TabEntry"
        Me.TabEntry.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabEntry.Size = New System.Drawing.Size(561, 481)
        Me.TabEntry.TabIndex = 0
        Me.TabEntry.Text = "Entry"
        Me.TabEntry.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 29)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "* Work Type"
        '
        'DgCharges
        '
        Me.DgCharges.AllowUserToAddRows = False
        Me.DgCharges.AllowUserToDeleteRows = False
        Me.DgCharges.AllowUserToOrderColumns = True
        Me.DgCharges.AllowUserToResizeRows = False
        Me.DgCharges.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgCharges.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ModelName, Me.colWorkShopCharges, Me.colCompanyCharges})
        Me.DgCharges.Location = New System.Drawing.Point(96, 180)
        Me.DgCharges.Name = "DgCharges"
        Me.DgCharges.RowHeadersVisible = False
        Me.DgCharges.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgCharges.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgCharges.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DgCharges.Size = New System.Drawing.Size(395, 221)
        Me.DgCharges.TabIndex = 35
        '
        'ModelName
        '
        Me.ModelName.DataPropertyName = "ModelName"
        Me.ModelName.HeaderText = "Model Name"
        Me.ModelName.Name = "ModelName"
        Me.ModelName.ReadOnly = True
        Me.ModelName.Width = 230
        '
        'colWorkShopCharges
        '
        Me.colWorkShopCharges.ContextMenuStrip = Me.MnuPopUp
        Me.colWorkShopCharges.DataPropertyName = "WorkShopCharges"
        Me.colWorkShopCharges.HeaderText = "WorkShop Charges"
        Me.colWorkShopCharges.Name = "colWorkShopCharges"
        Me.colWorkShopCharges.Width = 70
        '
        'MnuPopUp
        '
        Me.MnuPopUp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MnuPopUp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRepeat, Me.mnuCopy, Me.mnuPaste})
        Me.MnuPopUp.Name = "MnuPopUp"
        Me.MnuPopUp.Size = New System.Drawing.Size(167, 70)
        '
        'mnuRepeat
        '
        Me.mnuRepeat.Name = "mnuRepeat"
        Me.mnuRepeat.Size = New System.Drawing.Size(166, 22)
        Me.mnuRepeat.Text = "Repeat To All"
        '
        'mnuCopy
        '
        Me.mnuCopy.Name = "mnuCopy"
        Me.mnuCopy.Size = New System.Drawing.Size(166, 22)
        Me.mnuCopy.Text = "Copy"
        '
        'mnuPaste
        '
        Me.mnuPaste.Name = "mnuPaste"
        Me.mnuPaste.Size = New System.Drawing.Size(166, 22)
        Me.mnuPaste.Text = "Paste"
        '
        'colCompanyCharges
        '
        Me.colCompanyCharges.ContextMenuStrip = Me.MnuPopUp
        Me.colCompanyCharges.DataPropertyName = "CompanyCharges"
        Me.colCompanyCharges.HeaderText = "Company Charges"
        Me.colCompanyCharges.Name = "colCompanyCharges"
        Me.colCompanyCharges.Width = 70
        '
        'BtnBrowse
        '
        Me.BtnBrowse.Location = New System.Drawing.Point(261, 420)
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
        Me.BtnExit.Location = New System.Drawing.Point(434, 420)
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
        Me.BtnDelete.Location = New System.Drawing.Point(348, 420)
        Me.BtnDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(71, 33)
        Me.BtnDelete.TabIndex = 11
        Me.BtnDelete.Text = "&Delete"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(175, 420)
        Me.BtnNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(71, 33)
        Me.BtnNew.TabIndex = 10
        Me.BtnNew.Text = "&New"
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(89, 419)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(71, 33)
        Me.BtnSave.TabIndex = 9
        Me.BtnSave.Text = "&Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(17, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 16)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Description"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "* Work Title"
        '
        'LblMode
        '
        Me.LblMode.AutoSize = True
        Me.LblMode.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblMode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMode.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LblMode.Location = New System.Drawing.Point(99, 4)
        Me.LblMode.Name = "LblMode"
        Me.LblMode.Size = New System.Drawing.Size(36, 16)
        Me.LblMode.TabIndex = 10
        Me.LblMode.Text = "ADD"
        '
        'PnlWork
        '
        Me.PnlWork.Controls.Add(Me.TxtDescription)
        Me.PnlWork.Controls.Add(Me.CmbWorkType)
        Me.PnlWork.Controls.Add(Me.TxtWorkHeading)
        Me.PnlWork.Location = New System.Drawing.Point(82, 14)
        Me.PnlWork.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnlWork.Name = "PnlWork"
        Me.PnlWork.Size = New System.Drawing.Size(473, 159)
        Me.PnlWork.TabIndex = 9
        '
        'TxtDescription
        '
        Me.TxtDescription.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDescription.ButtonRequered = False
        Me.TxtDescription.ClearOnFormMode = True
        Me.TxtDescription.DataField = "Description"
        Me.TxtDescription.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtDescription.DisableOnFormMode = True
        Me.TxtDescription.EnterKeyBehaviour = False
        Me.TxtDescription.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescription.IsCompulsory = False
        Me.TxtDescription.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtDescription.Location = New System.Drawing.Point(17, 78)
        Me.TxtDescription.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TxtDescription.MaxLength = 0
        Me.TxtDescription.MultiLine = True
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtDescription.Precesion = 2
        Me.TxtDescription.Size = New System.Drawing.Size(392, 71)
        Me.TxtDescription.SpaceAllowed = True
        Me.TxtDescription.TabIndex = 9
        Me.TxtDescription.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtDescription.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtDescription.TextReadOnly = False
        Me.TxtDescription.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescription.ValueField = ""
        Me.TxtDescription.ValueText = Nothing
        '
        'CmbWorkType
        '
        Me.CmbWorkType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbWorkType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbWorkType.ClearOnFormMode = False
        Me.CmbWorkType.DataField = "WorkTypeID"
        Me.CmbWorkType.DisableOnFormMode = True
        Me.CmbWorkType.DisplayMember = "WorkType"
        Me.CmbWorkType.FormattingEnabled = True
        Me.CmbWorkType.IsCompulsory = True
        Me.CmbWorkType.Location = New System.Drawing.Point(17, 13)
        Me.CmbWorkType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbWorkType.Name = "CmbWorkType"
        Me.CmbWorkType.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbWorkType.Size = New System.Drawing.Size(392, 24)
        Me.CmbWorkType.TabIndex = 1
        Me.CmbWorkType.ValueMember = "WorkTypeID"
        '
        'TxtWorkHeading
        '
        Me.TxtWorkHeading.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWorkHeading.ButtonRequered = False
        Me.TxtWorkHeading.ClearOnFormMode = True
        Me.TxtWorkHeading.DataField = "WorkHeading"
        Me.TxtWorkHeading.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtWorkHeading.DisableOnFormMode = True
        Me.TxtWorkHeading.EnterKeyBehaviour = False
        Me.TxtWorkHeading.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWorkHeading.IsCompulsory = True
        Me.TxtWorkHeading.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtWorkHeading.Location = New System.Drawing.Point(17, 45)
        Me.TxtWorkHeading.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtWorkHeading.MaxLength = 0
        Me.TxtWorkHeading.MultiLine = False
        Me.TxtWorkHeading.Name = "TxtWorkHeading"
        Me.TxtWorkHeading.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtWorkHeading.Precesion = 0
        Me.TxtWorkHeading.Size = New System.Drawing.Size(392, 24)
        Me.TxtWorkHeading.SpaceAllowed = True
        Me.TxtWorkHeading.TabIndex = 4
        Me.TxtWorkHeading.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtWorkHeading.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtWorkHeading.TextReadOnly = False
        Me.TxtWorkHeading.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWorkHeading.ValueField = "WorkID"
        Me.TxtWorkHeading.ValueText = Nothing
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
        Me.TabSearch.Size = New System.Drawing.Size(561, 481)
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
        Me.CmbSearch.Items.AddRange(New Object() {"WorkHeading", "Description"})
        Me.CmbSearch.Location = New System.Drawing.Point(98, 20)
        Me.CmbSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbSearch.Name = "CmbSearch"
        Me.CmbSearch.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbSearch.Size = New System.Drawing.Size(164, 24)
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
        Me.TxtSearch.Size = New System.Drawing.Size(445, 23)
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
        Me.DgPartList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colWorkHeading, Me.colDescription})
        Me.DgPartList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgPartList.ReadOnly = True
        Me.DgPartList.Location = New System.Drawing.Point(24, 110)
        Me.DgPartList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DgPartList.MultiSelect = False
        Me.DgPartList.Name = "DgPartList"
        Me.DgPartList.RowHeadersVisible = False
        Me.DgPartList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgPartList.Size = New System.Drawing.Size(519, 301)
        Me.DgPartList.TabIndex = 16
        '
        'colWorkHeading
        '
        Me.colWorkHeading.DataPropertyName = "WorkHeading"
        Me.colWorkHeading.HeaderText = "Work Heading"
        Me.colWorkHeading.Name = "colWorkHeading"
        Me.colWorkHeading.Width = 200
        '
        'colDescription
        '
        Me.colDescription.DataPropertyName = "Description"
        Me.colDescription.HeaderText = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Width = 300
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
        'FrmLabourCharges
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 540)
        Me.Controls.Add(Me.TabPartMaster)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FrmLabourCharges"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Labour Charges"
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPartMaster.ResumeLayout(False)
        Me.TabEntry.ResumeLayout(False)
        Me.TabEntry.PerformLayout()
        CType(Me.DgCharges, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnuPopUp.ResumeLayout(False)
        Me.PnlWork.ResumeLayout(False)
        Me.TabSearch.ResumeLayout(False)
        Me.TabSearch.PerformLayout()
        CType(Me.DgPartList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPartMaster As System.Windows.Forms.TabControl
    Friend WithEvents TabEntry As System.Windows.Forms.TabPage
    Friend WithEvents LblMode As System.Windows.Forms.Label
    Friend WithEvents PnlWork As System.Windows.Forms.Panel
    Friend WithEvents TabSearch As System.Windows.Forms.TabPage
    Friend WithEvents DgPartList As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtWorkHeading As Fresh.Windows.Controls.ModiText
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmbWorkType As Fresh.Windows.Controls.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtSearch As Fresh.Windows.Controls.ModiText
    Friend WithEvents CmbSearch As Fresh.Windows.Controls.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents TxtDescription As Fresh.Windows.Controls.ModiText
    Friend WithEvents DgCharges As System.Windows.Forms.DataGridView
    Friend WithEvents colWorkHeading As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MnuPopUp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuRepeat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModelName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colWorkShopCharges As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCompanyCharges As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mnuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPaste As System.Windows.Forms.ToolStripMenuItem
End Class
