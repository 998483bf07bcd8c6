' Runs SQL against one shared SqlConnection held in a Shared field, which Connect opens on demand
' from a connection string read out of Connect.txt in the startup folder. The fill, execute and
' scalar helpers all pass their query through Connect, so the first call opens the link and later
' calls reuse it. The ExecuteQry overloads also accept a caller's connection or transaction. Two
' checks build on the table reader: SoftISRegistered validates the stored key, and DemoLimitIsover
' caps how many records an unregistered copy may hold.
Imports System.Data.SqlClient
Namespace Controls
Public Class ClsConnection
    ''' <summary>
    ''' Shared by every helper and every instance of the class, so they all use one open connection.
    ''' </summary>
    Private Shared CN As New SqlConnection
 
    Shared Function Connect() As SqlConnection
        Try
            Dim strConnect As String
            strConnect = GetConnectionString()
            ' The connection is only replaced when it is Closed; in any other state the existing
            ' object is returned as it is.
            If CN.State = ConnectionState.Closed Then
                CN = New SqlConnection
                CN.ConnectionString = strConnect
                CN.Open()
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return CN
    End Function

    Public Shared Sub ReturnTable(ByVal strQuery As String, ByRef tblFill As DataTable, Optional ByVal strTbName As String = "")
        Try
            ' Fill keeps the connection state it finds, so the connection that Connect opened
            ' stays open after the call.
            Dim DA As New SqlDataAdapter(strQuery, Connect)
            tblFill = New DataTable(strTbName)
            DA.Fill(tblFill)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub ReturnBlankTable(ByVal strQuery As String, ByRef tblFill As DataTable, Optional ByVal strTbName As String = "")
        Try
            Dim DA As New SqlDataAdapter(strQuery, Connect)
            tblFill = New DataTable(strTbName)
            ' FillSchema gives columns and keys from the source but no rows.
            DA.FillSchema(tblFill, SchemaType.Source)
            ' Source NOT NULL rules are lifted so rows can be added to the blank table before
            ' every column has a value.
            For Each dc As DataColumn In tblFill.Columns
                dc.AllowDBNull = True
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub ReturnDataSet(ByVal strQuery As String, ByRef DsFill As DataSet, Optional ByVal strDataSetName As String = "")
        Try
            Dim DA As New SqlDataAdapter(strQuery, Connect)
            DsFill = New DataSet(strDataSetName)
            DA.Fill(DsFill)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub ReturnBlankDataSet(ByVal strQuery As String, ByRef DsFill As DataSet, Optional ByVal strDataSetName As String = "")
        Try
            Dim DA As New SqlDataAdapter(strQuery, Connect)
            DsFill = New DataSet(strDataSetName)
            DA.FillSchema(DsFill, SchemaType.Source)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Function ExecuteQry(ByVal strQuery As String) As Integer
        Try
            Dim CMD As New SqlCommand(strQuery, Connect)
            Dim intI As Integer = CMD.ExecuteNonQuery()
            Return intI
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Runs on the connection the caller supplies instead of the shared one; opening it is left to
    ''' the caller.
    ''' </summary>
    Public Function ExecuteQry(ByVal strQuery As String, ByVal Cnn As SqlConnection) As Integer
        Try
            Dim CMD As New SqlCommand(strQuery, Cnn)
            Return CMD.ExecuteNonQuery()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ExecuteQry(ByVal strQuery As String, ByVal Trn As SqlTransaction) As Integer
        Try
            ' A command on a connection with a pending local transaction must carry that
            ' transaction, or SqlClient refuses to run it.
            Dim CMD As New SqlCommand(strQuery, Trn.Connection, Trn)
            Return CMD.ExecuteNonQuery()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ReturnValue(ByVal strQuery As String, Optional ByVal blnReturnNull As Boolean = True, Optional ByVal objReturnValue As Object = -1) As Object
        Dim objValue As Object = -1
        Dim DR As SqlDataReader = Nothing
        Try
            Dim CMD As New SqlCommand(strQuery, Connect)
            DR = CMD.ExecuteReader
            ' Only the first column of the first row is read. When there is no row or that value
            ' is DBNull, objReturnValue is returned instead.
            If DR.Read() Then
                If IsDBNull(DR.Item(0)) Then
                    objValue = objReturnValue
                Else
                    objValue = DR.Item(0)
                End If
            Else
                objValue = objReturnValue
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' Without MARS the connection allows one open reader, so the reader must be closed
            ' before the next command runs on it, also when reading it failed.
            If DR IsNot Nothing Then DR.Close()
        End Try
        Return objValue
    End Function

    Public Function NextNo(ByVal TblName As String, ByVal FieldName As String, Optional ByVal CondationStr As String = "") As Integer
        ' ISNULL makes an empty table or condition yield 1; a table whose maximum is 41 yields 42.
        Dim strQuery As String = "SELECT ISNULL(MAX(" & FieldName & "),0)+1 FROM " & TblName
        If CondationStr.Trim <> "" Then
            strQuery += " WHERE " & CondationStr
        End If
        ' The result is assigned to an Integer, so a Long above Integer.MaxValue raises an
        ' OverflowException.
        Dim lngNext As Long = CLng(ReturnValue(strQuery, True, -1))
        NextNo = lngNext
    End Function

    Public Function CompareString(ByVal strQuery As String) As Boolean
        Try
            Dim CMD As New SqlCommand(strQuery, Connect)
            Dim DR As SqlDataReader
            DR = CMD.ExecuteReader
            ' True as soon as the query yields at least one row. The reader is closed on both
            ' paths so the shared connection can run its next command.
            If DR.HasRows = True Then
                DR.Close()
                Return True
            End If
            DR.Close()
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Shared Function GetConnectionString() As String
        Dim str As String = ""
        Try
            Dim appPath As String
            Dim ConnStr As String
            appPath = Application.StartupPath
            ' Only the first field of the file is read, through file number 1.
            FileOpen(1, appPath & "\Connect.txt", OpenMode.Input)
            Input(1, ConnStr)
            ' The text is matched without regard to case. A string naming a catalog gets a
            ' password part appended; an attach-file string is used unchanged. Anything else
            ' leaves str empty and shows a message.
            If InStr(1, ConnStr, "Initial Catalog", CompareMethod.Text) <> 0 Then
                str = ConnStr & ";Password=YOUR_PASSWORD"
            ElseIf InStr(1, ConnStr, "AttachDbFilename", CompareMethod.Text) <> 0 Then
                str = ConnStr
            End If
            FileClose(1)
            If str = "" Then
                MsgBox("File read erorr..")
            End If
        Catch ex As System.IO.FileNotFoundException
            ' With no Connect.txt, falls back to a local user instance that attaches
            ' Data\GarageDATA.mdf under the startup folder.
            str = "Data Source=.\SQLEXPRESS;AttachDbFilename='" & Application.StartupPath & "\Data\GarageDATA.mdf';Integrated Security=True;Connect Timeout=30;User Instance=True"
        Catch ex As Exception
            ' On other errors the file is closed, the message shown and an empty string returned.
            FileClose(1)
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.Source)
        End Try
        Return str
    End Function

    Public Shared Function DemoLimitIsover() As Boolean
        Dim Dt As New DataTable, DtP As New DataTable, DtS As New DataTable, DtV As New DataTable
        Dim strq As String = "SELECT JobCardMaster.* FROM JobCardMaster"
        ReturnTable(strq, Dt)
        strq = "SELECT PurchaseMaster.* FROM PurchaseMaster"
        ReturnTable(strq, DtP)
        strq = "SELECT SalesMaster.* FROM SalesMaster"
        ReturnTable(strq, DtS)
        strq = "SELECT AccountVoucher.* FROM AccountVoucher"
        ReturnTable(strq, DtV)
        ' Counts every row across the job card, purchase, sales and voucher tables; all four
        ' queries run even when the copy turns out to be registered.
        Dim TotalRowsCount As Long = Dt.Rows.Count + DtP.Rows.Count + DtS.Rows.Count + DtV.Rows.Count
        If SoftISRegistered() Then
            Return False
        Else
            ' A registered copy is never limited. Otherwise, for example 4 + 3 + 2 + 1 = 10 rows
            ' reaches the limit and returns True.
            If TotalRowsCount >= 10 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Same reading and fallback as GetConnectionString, but not Private, so code outside the class
    ''' can call it.
    ''' </summary>
    Shared Function GetConnectionString2() As String
        Dim str As String = ""
        Try
            Dim appPath As String
            Dim ConnStr As String
            appPath = Application.StartupPath
            FileOpen(1, appPath & "\Connect.txt", OpenMode.Input)
            Input(1, ConnStr)
            If InStr(1, ConnStr, "Initial Catalog", CompareMethod.Text) <> 0 Then
                str = ConnStr & ";Password=YOUR_PASSWORD"
            ElseIf InStr(1, ConnStr, "AttachDbFilename", CompareMethod.Text) <> 0 Then
                str = ConnStr
            End If
            FileClose(1)
            If str = "" Then
                MsgBox("File read erorr..")
            End If
        Catch ex As System.IO.FileNotFoundException
            str = "Data Source=.\SQLEXPRESS;AttachDbFilename='" & Application.StartupPath & "\Data\GarageDATA.mdf';Integrated Security=True;Connect Timeout=30;User Instance=True"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.Source)
        End Try
        Return str
    End Function

    Shared Function SoftISRegistered() As Boolean
        Dim Dt As New DataTable
        Dim strq As String = "SELECT RegisterMaster.* FROM RegisterMaster"
        ReturnTable(strq, Dt)
        ' With an empty RegisterMaster the copy counts as unregistered. Only the first row's
        ' Regkey is checked.
        If Dt.Rows.Count = 0 Then Return False
        Dim DRReg As DataRow = Dt.Rows(0)
        Dim RegKey As String = DRReg.Item("Regkey").ToString
        Dim sh As New MyLck.MyLckClass
        Dim sSrl As String = sh.ShowSrl
        ' The key is accepted only when IsCorrectKey returns True for the value from ShowSrl and
        ' the stored key.
        If sh.IsCorrectKey(sSrl, RegKey) Then
            Return True
        Else
            Return False
        End If

    End Function

End Class
End Namespace
