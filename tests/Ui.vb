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
