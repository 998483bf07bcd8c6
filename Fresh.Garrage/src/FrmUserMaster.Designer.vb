<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUserMaster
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
        Me.LblMode = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.BtnBrowse = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnDelete = New System.Windows.Forms.Button
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.PnlPart = New System.Windows.Forms.Panel
        Me.ChkIsBlocked = New Fresh.Windows.Controls.CheckBox(Me.components)
        Me.CmbRole = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.TxtPassward = New Fresh.Windows.Controls.ModiText
        Me.TxtFullName = New Fresh.Windows.Controls.ModiText
        Me.TxtUserName = New Fresh.Windows.Controls.ModiText
        Me.TabSearch = New System.Windows.Forms.TabPage
        Me.CmbSearch = New Fresh.Windows.Controls.ComboBox(Me.components)
        Me.TxtSearch = New Fresh.Windows.Controls.ModiText
        Me.DgPartList = New System.Windows.Forms.DataGridView
        Me.colFullName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colUserName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colIsBlocked = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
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
        Me.TabEntry.Controls.Add(Me.LblMode)
        Me.TabEntry.Controls.Add(Me.Label1)
        Me.TabEntry.Controls.Add(Me.Label2)
        Me.TabEntry.Controls.Add(Me.Label7)
        Me.TabEntry.Controls.Add(Me.BtnBrowse)
        Me.TabEntry.Controls.Add(Me.BtnExit)
        Me.TabEntry.Controls.Add(Me.BtnDelete)
        Me.TabEntry.Controls.Add(Me.BtnNew)
        Me.TabEntry.Controls.Add(Me.BtnSave)
        Me.TabEntry.Controls.Add(Me.Label11)
        Me.TabEntry.Controls.Add(Me.PnlPart)
        Me.TabEntry.Location = New System.Drawing.Point(4, 25)
        Me.TabEntry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabEntry.Name = "TabEntry"
        Me.TabEntry.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabEntry.Size = New System.Drawing.Size(515, 429)
        Me.TabEntry.TabIndex = 0
        Me.TabEntry.Text = "Entry"
        Me.TabEntry.UseVisualStyleBackColor = True
        '
        'LblMode
        '
        Me.LblMode.AutoSize = True
        Me.LblMode.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblMode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMode.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LblMode.Location = New System.Drawing.Point(102, 32)
        Me.LblMode.Name = "LblMode"
        Me.LblMode.Size = New System.Drawing.Size(36, 16)
        Me.LblMode.TabIndex = 10
        Me.LblMode.Text = "ADD"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 205)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 16)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "* Full Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "* Password"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "* User Name"
        '
        'BtnBrowse
        '
        Me.BtnBrowse.Location = New System.Drawing.Point(233, 319)
        Me.BtnBrowse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(71, 33)
        Me.BtnBrowse.TabIndex = 7
        Me.BtnBrowse.Text = "&Browse"
        Me.BtnBrowse.UseVisualStyleBackColor = True
        Me.BtnBrowse.Visible = False
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(406, 319)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(71, 33)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "E&xit"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        Me.BtnDelete.Enabled = False
        Me.BtnDelete.Location = New System.Drawing.Point(320, 319)
        Me.BtnDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(71, 33)
        Me.BtnDelete.TabIndex = 11
        Me.BtnDelete.Text = "&Delete"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(147, 319)
        Me.BtnNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(71, 33)
        Me.BtnNew.TabIndex = 6
        Me.BtnNew.Text = "&New"
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(61, 318)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(71, 33)
        Me.BtnSave.TabIndex = 5
        Me.BtnSave.Text = "&Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(7, 157)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "* Role"
        '
        'PnlPart
        '
        Me.PnlPart.Controls.Add(Me.ChkIsBlocked)
        Me.PnlPart.Controls.Add(Me.CmbRole)
        Me.PnlPart.Controls.Add(Me.TxtPassward)
        Me.PnlPart.Controls.Add(Me.TxtFullName)
        Me.PnlPart.Controls.Add(Me.TxtUserName)
        Me.PnlPart.Location = New System.Drawing.Point(86, 52)
        Me.PnlPart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnlPart.Name = "PnlPart"
        Me.PnlPart.Size = New System.Drawing.Size(423, 240)
        Me.PnlPart.TabIndex = 9
        '
        'ChkIsBlocked
        '
        Me.ChkIsBlocked.AutoSize = True
        Me.ChkIsBlocked.ClearOnFormMode = True
        Me.ChkIsBlocked.DataField = "IsBlocked"
        Me.ChkIsBlocked.DisableOnFormMode = True
        Me.ChkIsBlocked.IsCompulsory = False
        Me.ChkIsBlocked.Location = New System.Drawing.Point(17, 200)
        Me.ChkIsBlocked.Name = "ChkIsBlocked"
        Me.ChkIsBlocked.Size = New System.Drawing.Size(94, 20)
        Me.ChkIsBlocked.TabIndex = 4
        Me.ChkIsBlocked.Text = "Is Blocked ?"
        Me.ChkIsBlocked.UseVisualStyleBackColor = True
        '
        'CmbRole
        '
        Me.CmbRole.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbRole.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRole.ClearOnFormMode = True
        Me.CmbRole.DataField = "RoleID"
        Me.CmbRole.DisableOnFormMode = True
        Me.CmbRole.DisplayMember = "RoleName"
        Me.CmbRole.IsCompulsory = True
        Me.CmbRole.Location = New System.Drawing.Point(17, 105)
        Me.CmbRole.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbRole.Name = "CmbRole"
        Me.CmbRole.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbRole.Size = New System.Drawing.Size(176, 24)
        Me.CmbRole.TabIndex = 2
        Me.CmbRole.ValueMember = "RoleID"
        '
        'TxtPassward
        '
        Me.TxtPassward.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPassward.ButtonRequered = False
        Me.TxtPassward.ClearOnFormMode = True
        Me.TxtPassward.DataField = "Passward"
        Me.TxtPassward.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtPassward.DisableOnFormMode = True
        Me.TxtPassward.EnterKeyBehaviour = False
        Me.TxtPassward.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPassward.IsCompulsory = True
        Me.TxtPassward.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtPassward.Location = New System.Drawing.Point(17, 57)
        Me.TxtPassward.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtPassward.MaxLength = 0
        Me.TxtPassward.MultiLine = False
        Me.TxtPassward.Name = "TxtPassward"
        Me.TxtPassward.PassWordChar = "*"
        Me.TxtPassward.Precesion = 0
        Me.TxtPassward.Size = New System.Drawing.Size(176, 24)
        Me.TxtPassward.SpaceAllowed = False
        Me.TxtPassward.TabIndex = 1
        Me.TxtPassward.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtPassward.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtPassward.TextReadOnly = False
        Me.TxtPassward.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPassward.ValueField = ""
        Me.TxtPassward.ValueText = Nothing
        '
        'TxtFullName
        '
        Me.TxtFullName.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtFullName.ButtonRequered = True
        Me.TxtFullName.ClearOnFormMode = True
        Me.TxtFullName.DataField = "FullName"
        Me.TxtFullName.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtFullName.DisableOnFormMode = True
        Me.TxtFullName.EnterKeyBehaviour = False
        Me.TxtFullName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFullName.IsCompulsory = True
        Me.TxtFullName.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtFullName.Location = New System.Drawing.Point(17, 153)
        Me.TxtFullName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtFullName.MaxLength = 0
        Me.TxtFullName.MultiLine = False
        Me.TxtFullName.Name = "TxtFullName"
        Me.TxtFullName.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtFullName.Precesion = 0
        Me.TxtFullName.Size = New System.Drawing.Size(345, 23)
        Me.TxtFullName.SpaceAllowed = True
        Me.TxtFullName.TabIndex = 3
        Me.TxtFullName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtFullName.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtFullName.TextReadOnly = False
        Me.TxtFullName.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFullName.ValueField = ""
        Me.TxtFullName.ValueText = Nothing
        '
        'TxtUserName
        '
        Me.TxtUserName.Appearance = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtUserName.ButtonRequered = False
        Me.TxtUserName.ClearOnFormMode = True
        Me.TxtUserName.DataField = "UserName"
        Me.TxtUserName.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.AlphaNumeric
        Me.TxtUserName.DisableOnFormMode = True
        Me.TxtUserName.EnterKeyBehaviour = False
        Me.TxtUserName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUserName.IsCompulsory = True
        Me.TxtUserName.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtUserName.Location = New System.Drawing.Point(17, 10)
        Me.TxtUserName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtUserName.MaxLength = 0
        Me.TxtUserName.MultiLine = False
        Me.TxtUserName.Name = "TxtUserName"
        Me.TxtUserName.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtUserName.Precesion = 0
        Me.TxtUserName.Size = New System.Drawing.Size(176, 23)
        Me.TxtUserName.SpaceAllowed = False
        Me.TxtUserName.TabIndex = 0
        Me.TxtUserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtUserName.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtUserName.TextReadOnly = False
        Me.TxtUserName.txtFont = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUserName.ValueField = "UserID"
        Me.TxtUserName.ValueText = Nothing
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
        Me.CmbSearch.Items.AddRange(New Object() {"FullName", "UserName"})
        Me.CmbSearch.Location = New System.Drawing.Point(98, 20)
        Me.CmbSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbSearch.Name = "CmbSearch"
        Me.CmbSearch.SaveType = Fresh.Windows.Controls.ComboBox.eSaveTypeValue.ComboValue
        Me.CmbSearch.Size = New System.Drawing.Size(150, 24)
        Me.CmbSearch.TabIndex = 9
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
        Me.TxtSearch.TabIndex = 10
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
        Me.DgPartList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFullName, Me.colUserName, Me.colIsBlocked})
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
        Me.DgPartList.TabIndex = 11
        '
        'colFullName
        '
        Me.colFullName.DataPropertyName = "FullName"
        Me.colFullName.HeaderText = "Full Name"
        Me.colFullName.Name = "colFullName"
        Me.colFullName.Width = 250
        '
        'colUserName
        '
        Me.colUserName.DataPropertyName = "UserName"
        Me.colUserName.HeaderText = "User Name"
        Me.colUserName.Name = "colUserName"
        '
        'colIsBlocked
        '
        Me.colIsBlocked.DataPropertyName = "IsBlocked"
        Me.colIsBlocked.HeaderText = "Blocked"
        Me.colIsBlocked.Name = "colIsBlocked"
        Me.colIsBlocked.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colIsBlocked.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colIsBlocked.Width = 80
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
        'FrmUserMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(542, 488)
        Me.Controls.Add(Me.TabPartMaster)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FrmUserMaster"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "User Master"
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
    Friend WithEvents TxtUserName As Fresh.Windows.Controls.ModiText
    Friend WithEvents TabSearch As System.Windows.Forms.TabPage
    Friend WithEvents DgPartList As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtPassward As Fresh.Windows.Controls.ModiText
    Friend WithEvents CmbRole As Fresh.Windows.Controls.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtSearch As Fresh.Windows.Controls.ModiText
    Friend WithEvents CmbSearch As Fresh.Windows.Controls.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtFullName As Fresh.Windows.Controls.ModiText
    Friend WithEvents ChkIsBlocked As Fresh.Windows.Controls.CheckBox
    Friend WithEvents colFullName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUserName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIsBlocked As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
