' A form that shows the serial from ML.ShowSrl, reads the stored key from the first RegisterMaster
' row, and locks the form when IsCorrectKey accepts that pair. On register it checks the entered
' key again, writes serial, key, flag and date into the first row (or a new row if the table is
' empty), saves through a command builder and ends the application.
Imports Fresh.Windows.Controls
Imports MyLck
Imports System.Data.SqlClient

Public Class FrmRegister
    Dim Cnn1 As New SqlConnection
    ''' <summary>
    ''' Load replaces this with an adapter over RegisterMaster on Cnn1, and the click handler reuses
    ''' that adapter for Fill and Update, so Load must run first.
    ''' </summary>
    Dim DaReg As New SqlDataAdapter
    Dim DsReg As New DataSet
    Dim DtReg As New DataTable
    Dim ML As New MyLckClass

    Private Sub FrmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Txtserial.Text = ML.ShowSrl()
        With Cnn1
            .ConnectionString = ClsConnection.GetConnectionString2()
            .Open()
        End With
        Dim ssql As String
        ssql = "Select * From " & "RegisterMaster"
        DaReg = New SqlDataAdapter(ssql, Cnn1)
        DaReg.Fill(DsReg, "TblReg")
        DtReg = DsReg.Tables("TblReg")
        With DtReg
            ' Only the first row is read; with no rows the key box and button keep their designer
            ' state.
            If .Rows.Count > 0 Then
                Dim Dr As DataRow
                Dr = .Rows(0)
                TxtRegkey.Text = Dr("Regkey").ToString()
                If ML.IsCorrectKey(Txtserial.Text, TxtRegkey.Text) = True Then
                    TxtRegkey.Enabled = False
                    BtnRegister.Enabled = False
                    BtnRegister.Text = "Registered"
                Else
                    TxtRegkey.Enabled = True
                    BtnRegister.Enabled = True
                End If
            End If
        End With
        Cnn1.Close()
    End Sub

    Private Sub BtnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRegister.Click
        If ML.IsCorrectKey(Txtserial.Text, TxtRegkey.Text) = False Then
            MsgBox("Please Enter Valid Registration Key !", MsgBoxStyle.Exclamation, "Invalid Key")
            TxtRegkey.Focus()
        Else
            ClsConnection.ReturnTable("Select * From RegisterMaster", DtReg, "")
            DaReg.Fill(DtReg)
            ' The builder derives insert and update commands from DaReg's select query, which the
            ' Update below relies on.
            Dim Cb As New SqlCommandBuilder(DaReg)
            Dim Dr As DataRow
            With DtReg
                If .Rows.Count = 0 Then
                    Dr = .NewRow
                Else
                    Dr = .Rows(0)
                End If
            End With
            With Dr
                .Item("SerialNo") = Me.Txtserial.Text
                .Item("Regkey") = Me.TxtRegkey.Text
                .Item("Isregistered") = IIf(ML.IsCorrectKey(Me.Txtserial.Text, Me.TxtRegkey.Text) = True, 1, 0)
                ' Formatting to a long date and converting back keeps the date and sets the time
                ' to midnight.
                .Item("RegDateTime") = Convert.ToDateTime(FormatDateTime(Now, DateFormat.LongDate))
            End With
            With DtReg
                ' A new row is added only when the table was empty; otherwise the first row is
                ' edited in place.
                If .Rows.Count = 0 Then
                    .Rows.Add(Dr)
                End If
                DaReg.Update(DtReg)
            End With

            MsgBox("Your software is registered successfully. Now please restart your software.", _
                    MsgBoxStyle.Information, "Register Successfully!")
            End
        End If
    End Sub

    ''' <summary>
    ''' Returns the characters in reverse order, so "AB12" becomes "21BA".
    ''' </summary>
    Public Function Reverse(ByVal value As String) As String
        Dim charArray As Char() = value.ToCharArray()
        Array.Reverse(charArray)
        Return New String(charArray)
    End Function
End Class
