' A composite input control pairs a text box (txtControl) with a lookup button (btnFind); most
' properties pass straight through to the inner text box or into private fields. Keystrokes flow
' through txtControl_KeyPress, which filters characters by DataType, SpaceAllowed, MaxLength and
' Precesion and then re-raises them to the host as txtKeyPress. F4 and the button both surface as
' ButtonClick. Focus tints the box with Enter_Color, and leaving restores the stored back color.
' Resize_Control lays the two parts side by side and runs on every resize and whenever the button
' is shown or hidden.
Imports System.ComponentModel

Namespace Controls
Public Class ModiText
#Region "User Defined Events." ' User control have its own Events     
    ''' <summary>
    ''' The host gets the keystroke after filtering; blnSetValue is ByRef, so a handler can set it
    ''' True in the Enter-key path to ask the control to move focus onward.
    ''' </summary>
    Public Event txtKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByRef blnSetValue As Boolean)
    Public Event KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    Public Event txtTextChanged()
    Public Event ButtonClick()

#End Region

    Enum EnumDataType
            AlphaNumeric
            Numeric
            Charater
    End Enum
    Enum EnumLanguage
        English
        Marathi
    End Enum
#Region "Variables Defination." 'Define the variable datatype amd defalut value for class 

    ''' <summary>
    ''' Maximum digits after the decimal point for Numeric input; 0 means no limit.
    ''' </summary>
    Dim intPrecision As Integer
    ''' <summary>
    ''' Maximum text length enforced in KeyPress; 0 means no limit.
    ''' </summary>
    Dim intMaxLenght As Integer
    Dim EnumDtType As EnumDataType
    Dim blnSpaceAllowed As Boolean = True
    Dim blnIsCompulsory As Boolean
    ''' <summary>
    ''' Normal back color, kept so Leave and OnLeave can undo the Enter_Color tint.
    ''' </summary>
    Dim clrBackColor As Color = Color.White
    Dim Enter_Color As Color = Color.PaleTurquoise
    Dim blnEnterKeyBehaviour As Boolean = False
    Dim objLanguage As EnumLanguage
    Dim objValueText As Object
    Dim strValueField As String = ""
    Dim CverDataField  As String
    Dim CverDisableOnFormMode As Boolean = True
    Dim mvarClearOnFormMode As Boolean = True
    Dim CvarIsCompulsory As Boolean
#End Region
    
    <Description("Specfy binded field value"), Bindable(False), Category("Behavior")> _
    Public Property MultiLine() As Boolean
        Get
            Return txtControl.Multiline
        End Get
        Set(ByVal value As Boolean)
            txtControl.Multiline = value
        End Set
    End Property
    <Bindable(False), Category("Fresh"), Description("Specfy binded field value")> Public Property ValueText() As Object
        Get
            Return objValueText
        End Get
        Set(ByVal value As Object)
            objValueText = value
        End Set
    End Property

    <Bindable(False), Category("Fresh"), Description("Specfy binded field name")> Public Property ValueField() As String
        Get
            Return strValueField
        End Get
        Set(ByVal value As String)
            strValueField = value
        End Set
    End Property

   
    Public Property Language() As EnumLanguage
        Get
            Return objLanguage
        End Get
        Set(ByVal value As EnumLanguage)
            objLanguage = value
        End Set
    End Property

    Public Property TextAlign() As HorizontalAlignment
        Get
            Return txtControl.TextAlign
        End Get
        Set(ByVal value As HorizontalAlignment)
            txtControl.TextAlign = value
        End Set
    End Property

    <Category("Appearance"), Bindable(False), Description("The background color of component")> _
    Public Overrides Property BackColor() As System.Drawing.Color
        Get
            Return clrBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            ' The inner text box is set first and its resulting color is read back, so the value
            ' restored on leave matches what the text box actually shows.
            Me.txtControl.BackColor = value
            clrBackColor = txtControl.BackColor
        End Set
    End Property

    <Bindable(False), Category("Fresh"), Description("Indicates weather control is readonly")> _
    Public Property TextReadOnly() As Boolean
        Get
            Return txtControl.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            txtControl.ReadOnly = value
        End Set
    End Property

    <Bindable(False), Category("Fresh"), Description("Indicates weather data filling is complsory.")> _
    Public Property IsCompulsory() As Boolean
        Get
            Return blnIsCompulsory
        End Get
        Set(ByVal value As Boolean)
            blnIsCompulsory = value
        End Set
    End Property

    <Bindable(False), Category("Fresh"), Description("Biandable field name of table")> Public Property DataField() As String
        Get
            Return CverDataField
        End Get
        Set(ByVal value As String)
            CverDataField = value
        End Set
    End Property

    <Bindable(False), Category("Fresh"), Description("Enable/Disable control depend on Form Mode.")> Public Property DisableOnFormMode() As Boolean
        Get
            Return CverDisableOnFormMode
        End Get
        Set(ByVal value As Boolean)
            CverDisableOnFormMode = value
        End Set

    End Property
        <Bindable(False), Category("Fresh"), Description("Clear this control depend on Form Mode.")> _
        Public Property ClearOnFormMode() As Boolean
            Get
                Return mvarClearOnFormMode
            End Get
            Set(ByVal value As Boolean)
                mvarClearOnFormMode = value
            End Set
        End Property

    Public Property EnterKeyBehaviour() As Boolean
        Get
            Return blnEnterKeyBehaviour
        End Get
        Set(ByVal value As Boolean)
            blnEnterKeyBehaviour = value
        End Set
    End Property

    Private Sub txtControl_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtControl.Enter

        ' Read-only boxes keep their normal color, so the tint marks only editable fields.
        If txtControl.ReadOnly = False Then
            txtControl.BackColor = Enter_Color
        End If

    End Sub

    Private Sub txtControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtControl.KeyDown
        ' F4 acts as a shortcut for the lookup button, but only while the button is visible.
        If (e.KeyCode = Keys.F4 And btnFind.Visible = True) Then
            RaiseEvent ButtonClick()
        End If
    End Sub

    Private Sub txtControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtControl.KeyPress
            

            Dim blnSetValue As Boolean = False

            Dim intAsciCode As Integer = Asc(e.KeyChar)

            ' With EnterKeyBehaviour on, Enter is handed wholly to the host and skips the
            ' character filtering below.
            If blnEnterKeyBehaviour = True Then
                If Asc(e.KeyChar) = Keys.Enter Then
                    RaiseEvent txtKeyPress(sender, e, blnSetValue)
                    ' Focus advances only if a txtKeyPress handler set blnSetValue to True.
                    If blnSetValue Then
                        Dim blnStatus As Boolean = btnFind.Enabled
                        ' A disabled button can't take focus, so the sent Tab skips past btnFind
                        ' to the next control; the button's earlier Enabled state is then
                        ' restored.
                        btnFind.Enabled = False
                        SendKeys.SendWait("{TAB}")
                        btnFind.Enabled = blnStatus
                    End If
                    Exit Sub
                End If
            End If

            ' Backspace and Enter are never filtered, so e.Handled is left untouched for them.
            If intAsciCode <> Keys.Back And intAsciCode <> Keys.Enter Then

                ' Numeric accepts only digits 0 to 9 and at most one '.'; typing '.' into "12.5"
                ' is rejected.
                If EnumDtType = EnumDataType.Numeric Then
                    If intAsciCode = 46 And InStr(txtControl.Text, ".") > 0 Then
                        intAsciCode = 0
                    ElseIf (intAsciCode < 48 Or intAsciCode > 57) And intAsciCode <> 46 Then
                        intAsciCode = 0
                    End If
                ElseIf intAsciCode = Keys.Space Then
                    If blnSpaceAllowed = False Then
                        intAsciCode = 0
                    End If
                End If
                ' Once the text has reached MaxLength, every further character except Backspace
                ' and Enter is rejected.
                If intMaxLenght <> 0 Then
                    If Len(txtControl.Text) >= intMaxLenght Then
                        intAsciCode = 0
                    End If
                End If
                If EnumDtType = EnumDataType.Numeric Then
                    If intAsciCode = 46 Then
                        If intPrecision <> 0 Then
                            If InStr(txtControl.Text, ".") <> 0 Then
                                intAsciCode = 0
                            End If
                        End If
                    End If
                    ' Counts the digits after the point across the whole text. With Precesion 2
                    ' and text "12.34", the loop finds the point and counts 3 and 4, so
                    ' intNoOfDigit is 2 and a further digit is rejected.
                    If intAsciCode <> 0 Then
                        If intPrecision <> 0 Then
                            Dim intCount, intNoOfDigit As Integer
                            Dim booPointOccured As Boolean = False
                            intNoOfDigit = 0
                            intCount = 1
                            For intCount = 1 To Len(txtControl.Text)
                                If Mid(txtControl.Text, intCount, 1) = "." Then
                                    booPointOccured = True
                                Else
                                    If booPointOccured = True Then
                                        intNoOfDigit = intNoOfDigit + 1
                                    End If
                                End If
                            Next
                            If booPointOccured = True Then
                                If intNoOfDigit >= intPrecision Then
                                    intAsciCode = 0
                                End If
                            End If
                        End If
                    End If

                End If
                ' A code of 0 means some rule above rejected the key; setting Handled stops the
                ' text box from inserting it.
                If intAsciCode = 0 Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            End If

            ' The host sees every key that reaches here, including rejected ones, after e.Handled
            ' has been decided.
            RaiseEvent txtKeyPress(sender, e, blnSetValue)

        End Sub

    Private Sub btnFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFind.Click
        RaiseEvent ButtonClick()
    End Sub

    Private Sub ModiText_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Resize_Control()
    End Sub

    Private Sub Resize_Control()
        ' Width is never allowed below 60.
        If Me.Width < 60 Then
            Me.Width = 60
        End If
        txtControl.Height = 24
        txtControl.Height = Me.Height

        ' When the button shows, the text box takes the remaining width and the button sits right
        ' after it. For a control 200 wide with a 25-wide button, the text box is 175 wide and the
        ' button's Left is 175.
        If btnFind.Visible Then
            btnFind.Height = txtControl.Height
            txtControl.Width = Me.Width - btnFind.Width
            txtControl.Left = 0
            btnFind.Left = txtControl.Width
        Else
            txtControl.Width = Me.Width
        End If
    End Sub

    <Description("Gets or sets the border type of the text box control."), Category("Fresh"), Bindable(False)> _
    Public Property Appearance() As BorderStyle
        Get
            Return txtControl.BorderStyle
        End Get
        Set(ByVal value As BorderStyle)
            txtControl.BorderStyle = value
        End Set
    End Property
    <Bindable(False), Category("Fresh"), Description("Gets or sets the character used to mask characters of a password in a single-line")> Public Property PassWordChar() As String
        Get
            Return txtControl.PasswordChar
        End Get
        Set(ByVal value As String)
            txtControl.PasswordChar = value
        End Set
    End Property
    <Bindable(False), Category("Fresh"), Description("Specifies the case of characters")> Public Property TextCase() As CharacterCasing
        Get
            Return txtControl.CharacterCasing
        End Get
        Set(ByVal value As CharacterCasing)
            txtControl.CharacterCasing = value
        End Set
    End Property
    Public Property txtFont() As Font
        Get
            Return txtControl.Font
        End Get
        Set(ByVal thisFont As Font)
            txtControl.Font = thisFont
        End Set
    End Property

    Public Property Precesion() As Integer
        Get
            Return intPrecision
        End Get
        Set(ByVal intOutPrec As Integer)
            intPrecision = intOutPrec
        End Set
    End Property

    Public Overrides Property Text() As String
        Get
            Return txtControl.Text
        End Get
        Set(ByVal value As String)
            txtControl.Text = value
        End Set
    End Property

    <Bindable(False), Description("Specifies wether space allowed or not."), Category("Fresh")> Public Property SpaceAllowed() As Boolean
        Get
            Return blnSpaceAllowed
        End Get
        Set(ByVal value As Boolean)
            blnSpaceAllowed = value
        End Set
    End Property

    Public Property MaxLength() As Integer
        Get
            Return intMaxLenght
        End Get
        Set(ByVal value As Integer)
            intMaxLenght = value
        End Set
    End Property
    <Bindable(False), Category("Fresh"), Description("datatype of control")> Public Property DataType() As EnumDataType
        Get
            Return EnumDtType
        End Get
        Set(ByVal value As EnumDataType)
            EnumDtType = value
            ' Choosing AlphaNumeric forces spaces back on; the other types keep the current
            ' SpaceAllowed setting.
            If value = EnumDataType.AlphaNumeric Then
                SpaceAllowed = True
            End If
        End Set
    End Property

   
    <Bindable(False), Category("Fresh"), Description("Toggal lookup button show/hide.")> Public Property ButtonRequered() As Boolean
        Get
            Return btnFind.Visible
        End Get
        Set(ByVal value As Boolean)
            ' Changing visibility fires btnFind_VisibleChanged, which re-runs the layout.
            btnFind.Visible = value
        End Set
    End Property
#Region "Leave Event"

    Private Sub txtControl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtControl.KeyUp
        ' The event is re-raised with the user control, not the inner text box, as sender.
        RaiseEvent KeyUp(Me, e)
    End Sub
#End Region
    Private Sub txtControl_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtControl.Leave
        ' Focus leaving the inner text box restores the normal color set through BackColor.
        txtControl.BackColor = clrBackColor
        If objLanguage = EnumLanguage.Marathi Then
        End If
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        Try
            ' Also restores the color when focus leaves the user control as a whole; any exception
            ' from the text box is swallowed so the base OnLeave still runs.
            txtControl.BackColor = clrBackColor
        Catch ex As Exception
        End Try
        MyBase.OnLeave(e)
    End Sub

    Private Sub btnFind_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFind.VisibleChanged
        ' Showing or hiding the button changes how much width the text box gets.
        Resize_Control()
    End Sub
End Class
End Namespace
