<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmWorkType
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DgWorkTYpe = New System.Windows.Forms.DataGridView
        Me.colWorkType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PnlWorkType = New System.Windows.Forms.Panel
        Me.TxtWorkType = New Fresh.Windows.Controls.ModiText
        Me.LblMode = New System.Windows.Forms.Label
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnDelete = New System.Windows.Forms.Button
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnBrowse = New System.Windows.Forms.Button
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgWorkTYpe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlWorkType.SuspendLayout()
        Me.SuspendLayout()
        '
        'HelpProvider
        '
        Me.HelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio 9.0\Common7\IDE\Help\GaragePlus.chm"
        '
        'DgWorkTYpe
        '
        Me.DgWorkTYpe.AllowUserToAddRows = False
        Me.DgWorkTYpe.AllowUserToDeleteRows = False
        Me.DgWorkTYpe.AllowUserToResizeRows = False
        Me.DgWorkTYpe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgWorkTYpe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colWorkType})
        Me.DgWorkTYpe.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgWorkTYpe.Location = New System.Drawing.Point(121, 77)
        Me.DgWorkTYpe.Name = "DgWorkTYpe"
        Me.DgWorkTYpe.ReadOnly = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgWorkTYpe.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgWorkTYpe.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DgWorkTYpe.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DgWorkTYpe.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DgWorkTYpe.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DgWorkTYpe.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgWorkTYpe.Size = New System.Drawing.Size(453, 306)
        Me.DgWorkTYpe.TabIndex = 7
        Me.DgWorkTYpe.TabStop = False
        '
        'colWorkType
        '
        Me.colWorkType.DataPropertyName = "WorkType"
        Me.colWorkType.HeaderText = "Type of work"
        Me.colWorkType.Name = "colWorkType"
        Me.colWorkType.ReadOnly = True
        Me.colWorkType.Width = 380
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Part Group List"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "* Part Group"
        '
        'PnlWorkType
        '
        Me.PnlWorkType.Controls.Add(Me.TxtWorkType)
        Me.PnlWorkType.Location = New System.Drawing.Point(121, 24)
        Me.PnlWorkType.Name = "PnlWorkType"
        Me.PnlWorkType.Size = New System.Drawing.Size(478, 41)
        Me.PnlWorkType.TabIndex = 8
        '
        'TxtWorkType
        '
        Me.TxtWorkType.Appearance = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtWorkType.ButtonRequered = False
        Me.TxtWorkType.ClearOnFormMode = True
        Me.TxtWorkType.DataField = "WorkType"
        Me.TxtWorkType.DataType = Fresh.Windows.Controls.ModiText.EnumDataType.Charater
        Me.TxtWorkType.DisableOnFormMode = True
        Me.TxtWorkType.EnterKeyBehaviour = False
        Me.TxtWorkType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWorkType.IsCompulsory = True
        Me.TxtWorkType.Language = Fresh.Windows.Controls.ModiText.EnumLanguage.English
        Me.TxtWorkType.Location = New System.Drawing.Point(0, 3)
        Me.TxtWorkType.MaxLength = 0
        Me.TxtWorkType.MultiLine = False
        Me.TxtWorkType.Name = "TxtWorkType"
        Me.TxtWorkType.PassWordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtWorkType.Precesion = 0
        Me.TxtWorkType.Size = New System.Drawing.Size(453, 24)
        Me.TxtWorkType.SpaceAllowed = True
        Me.TxtWorkType.TabIndex = 0
        Me.TxtWorkType.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtWorkType.TextCase = System.Windows.Forms.CharacterCasing.Normal
        Me.TxtWorkType.TextReadOnly = False
        Me.TxtWorkType.txtFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWorkType.ValueField = "WorkTypeID"
        Me.TxtWorkType.ValueText = Nothing
        '
        'LblMode
        '
        Me.LblMode.AutoSize = True
        Me.LblMode.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblMode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMode.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LblMode.Location = New System.Drawing.Point(120, 5)
        Me.LblMode.Name = "LblMode"
        Me.LblMode.Size = New System.Drawing.Size(36, 16)
        Me.LblMode.TabIndex = 9
        Me.LblMode.Text = "ADD"
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(459, 401)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(71, 33)
        Me.BtnExit.TabIndex = 23
        Me.BtnExit.Text = "E&xit"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        Me.BtnDelete.Enabled = False
        Me.BtnDelete.Location = New System.Drawing.Point(385, 401)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(71, 33)
        Me.BtnDelete.TabIndex = 22
        Me.BtnDelete.Text = "&Delete"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(237, 401)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(71, 33)
        Me.BtnNew.TabIndex = 21
        Me.BtnNew.Text = "&New"
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(163, 400)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(71, 33)
        Me.BtnSave.TabIndex = 20
        Me.BtnSave.Text = "&Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnBrowse
        '
        Me.BtnBrowse.Location = New System.Drawing.Point(311, 401)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(71, 33)
        Me.BtnBrowse.TabIndex = 24
        Me.BtnBrowse.Text = "&Browse"
        Me.BtnBrowse.UseVisualStyleBackColor = True
        Me.BtnBrowse.Visible = False
        '
        'FrmWorkType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 457)
        Me.Controls.Add(Me.BtnBrowse)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.LblMode)
        Me.Controls.Add(Me.PnlWorkType)
        Me.Controls.Add(Me.DgWorkTYpe)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmWorkType"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Work Type"
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgWorkTYpe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlWorkType.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DgWorkTYpe As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PnlWorkType As System.Windows.Forms.Panel
    Friend WithEvents TxtWorkType As Fresh.Windows.Controls.ModiText
    Friend WithEvents LblMode As System.Windows.Forms.Label
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents colWorkType As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
