Imports System.Reflection
Imports Fresh.Windows.Controls

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives the program's controls as a user's keys and clicks would.</summary>
Public Module Ui
    ''' <summary>Types one character into a ModiText; True when the control let it through.</summary>
    Public Function Press(ByVal Box As ModiText, ByVal Ch As Char) As Boolean
        Dim Inner As TextBox = Box.Controls.OfType(Of TextBox)().First()
        Dim E As New KeyPressEventArgs(Ch)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Inner, New Object() {E})
        If Not E.Handled Then Inner.SelectedText = Ch
        Return Not E.Handled
    End Function

    Public Sub ReleaseKey(ByVal Ctl As Control, ByVal Key As Keys)
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Ctl, New Object() {New KeyEventArgs(Key)})
    End Sub

    Public Function Typed(ByVal Box As ModiText, ByVal Text As String) As String
        For Each Ch As Char In Text
            Press(Box, Ch)
        Next
        Return Box.Text
    End Function

    Public Function Find(Of T As Control)(ByVal Parent As Control, ByVal Name As String) As T
        Return DirectCast(Parent.Controls.Find(Name, True)(0), T)
    End Function
End Module

''' <summary>
''' Answers the message boxes that the program opens while it is in use: each one's text is kept
''' in Seen and the box is closed with Answer.
''' </summary>
Public Class Dialogs
    Implements IDisposable
    Public ReadOnly Seen As New List(Of String)
    Public Answer As DialogResult = DialogResult.Yes
    Private WithEvents Ticker As New Timer With {.Interval = 50}

    Private ReadOnly Actions As New Dictionary(Of Type, Action(Of System.Windows.Forms.Form))
    Private ReadOnly Handled As New List(Of System.Windows.Forms.Form)

    Public Sub New()
        Ticker.Start()
    End Sub

    ''' <summary>Runs Act once on each form of type T that opens, such as a modal dialog.</summary>
    Public Sub OnShown(Of T As System.Windows.Forms.Form)(ByVal Act As Action(Of T))
        Actions(GetType(T)) = Sub(F) Act(DirectCast(F, T))
    End Sub

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        For Each Frm As System.Windows.Forms.Form In Application.OpenForms.Cast(Of System.Windows.Forms.Form)().ToList()
            If Actions.ContainsKey(Frm.GetType) AndAlso Frm.Visible AndAlso Not Handled.Contains(Frm) Then
                Handled.Add(Frm)
                Dim Act As Action(Of System.Windows.Forms.Form) = Actions(Frm.GetType)
                Dim Shown As System.Windows.Forms.Form = Frm
                Frm.BeginInvoke(New MethodInvoker(Sub() Act(Shown)))
                Continue For
            End If
            Dim Text As String
            If Frm.GetType.Name = "MessageBoxForm" Then
                Text = CStr(Frm.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Frm))
            ElseIf TypeOf Frm Is Fresh.Garrage.FrmMsgBox Then
                Text = String.Join(" ", Frm.Controls.OfType(Of Label)().Select(Function(L) L.Text))
            Else
                Continue For
            End If
            If Frm.Visible Then
                Seen.Add(Text)
                Frm.DialogResult = Answer
            End If
        Next
    End Sub

    Public ReadOnly Property Last As String
        Get
            Return If(Seen.Count = 0, "", Seen(Seen.Count - 1))
        End Get
    End Property

    ''' <summary>Disposes the dialogs and the stray forms a test left, as modal forms aren't disposed on Close.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
        For Each Frm As System.Windows.Forms.Form In Application.OpenForms.Cast(Of System.Windows.Forms.Form)().ToList()
            If Not TypeOf Frm Is Fresh.Garrage.FrmMDI AndAlso Frm.MdiParent Is Nothing Then Frm.Dispose()
        Next
        For Each Frm As System.Windows.Forms.Form In Handled
            Frm.Dispose()
        Next
    End Sub
End Class
