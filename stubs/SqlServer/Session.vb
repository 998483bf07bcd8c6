' Part of the stand-in for SQL Server (stubs/SqlServer): one client connection. It reads TDS
' messages, runs their statements on SQLite and answers with TDS tokens.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Microsoft.Data.Sqlite

Public Class Session
    Private Shared LastTransaction As Long
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Private ReadOnly Client As TcpClient
    Private ReadOnly Net As NetworkStream
    Private Db As SqliteConnection
    Private Reply As New BinaryWriter(New MemoryStream, Encoding.Unicode)
    Private Transaction As Long
    Private FmtOnly, Browse As Boolean

    Public Sub New(ByVal client As TcpClient)
        Me.Client = client
        Net = client.GetStream()
    End Sub

    Public Sub Run()
        Try
            Db = Program.Open()
            Do
                Dim type, status As Byte
                Dim message As Byte() = ReadMessage(type, status)
                If message Is Nothing Then Exit Do
                ' On a connection reset, only an open transaction is undone here; SQL Server also
                ' restores the session's settings, while FmtOnly and Browse keep their values.
                If (status And &H8) <> 0 AndAlso Transaction <> 0 Then EndTransaction("ROLLBACK", 10)
                Select Case type
                    Case &H12 : PreLogin()
                    Case &H10 : Login()
                    Case &H1 : Batch(message)
                    Case &H3 : Rpc(message)
                    Case &HE : TransactionRequest(message)
                    ' An attention cancels nothing and only gets its done token, since each
                    ' request has already run to its end before the next message is read.
                    Case &H6 : Done(&HFD, &H20, 0)
                End Select
                Send()
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine(ex)
        Finally
            Db?.Dispose()
            Client.Dispose()
        End Try
    End Sub

#Region "Packets"
    Private Function ReadExactly(ByVal count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim got As Integer = 0
        While got < count
            Dim n As Integer = Net.Read(buffer, got, count - got)
            If n = 0 Then Return Nothing
            got += n
        End While
        Return buffer
    End Function

    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim body As New MemoryStream
        Dim first As Boolean = True
        Do
            Dim header As Byte() = ReadExactly(8)
            If header Is Nothing Then Return Nothing
            If first Then
                type = header(0)
                status = header(1)
                first = False
            End If
            Dim length As Integer = header(2) * 256 + header(3)
            Dim payload As Byte() = ReadExactly(length - 8)
            If payload Is Nothing Then Return Nothing
            body.Write(payload, 0, payload.Length)
            If (header(1) And &H1) <> 0 Then Return body.ToArray()
        Loop
    End Function

    Private Sub Send()
        Dim data As Byte() = DirectCast(Reply.BaseStream, MemoryStream).ToArray()
        Reply = New BinaryWriter(New MemoryStream, Encoding.Unicode)
        Dim offset As Integer = 0, packet As Byte = 1
        Do
            Dim size As Integer = Math.Min(8000 - 8, data.Length - offset)
            Dim last As Boolean = offset + size >= data.Length
            Dim header As Byte() = {4, CByte(If(last, 1, 0)), CByte((size + 8) >> 8), CByte((size + 8) And &HFF), 0, 0, packet, 0}
            Net.Write(header, 0, 8)
            Net.Write(data, offset, size)
            offset += size
            packet = CByte((packet + 1) Mod 256)
            If last Then Exit Do
        Loop
    End Sub
#End Region

#Region "Tokens"
    Private Sub BVarChar(ByVal w As BinaryWriter, ByVal s As String)
        w.Write(CByte(s.Length))
        w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Sub USVarChar(ByVal w As BinaryWriter, ByVal s As String)
        w.Write(CUShort(s.Length))
        w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>A token whose body is written by fill and preceded by its 2-byte length.</summary>
    Private Sub Token(ByVal type As Byte, ByVal fill As Action(Of BinaryWriter))
        Dim body As New MemoryStream
        fill(New BinaryWriter(body, Encoding.Unicode))
        Reply.Write(type)
        Reply.Write(CUShort(body.Length))
        Reply.Write(body.ToArray())
    End Sub

    Private Sub EnvChange(ByVal type As Byte, ByVal newValue As Byte(), ByVal oldValue As Byte())
        Token(&HE3, Sub(w)
                        w.Write(type)
                        w.Write(CByte(newValue.Length))
                        w.Write(newValue)
                        w.Write(CByte(oldValue.Length))
                        w.Write(oldValue)
                    End Sub)
    End Sub

    ''' <summary>curCmd: SELECT (0xC1), INSERT (0xC3), DELETE (0xC4) or UPDATE (0xC5); SqlClient ignores the count of a SELECT.</summary>
    Private Sub Done(ByVal token As Byte, ByVal status As Integer, ByVal count As Long, Optional ByVal curCmd As Integer = &HC1)
        Reply.Write(token)
        Reply.Write(CUShort(status))
        Reply.Write(CUShort(curCmd))
        Reply.Write(count)
    End Sub

    Private Sub [Error](ByVal message As String)
        Token(&HAA, Sub(w)
                        w.Write(50000)
                        w.Write(CByte(1))
                        w.Write(CByte(16))
                        USVarChar(w, message)
                        BVarChar(w, "SqlServerStandIn")
                        BVarChar(w, "")
                        w.Write(1)
                    End Sub)
    End Sub
#End Region

#Region "Login"
    ''' <summary>
    ''' The client's pre-login message is not read; every client gets the same fixed answer, so
    ''' nothing is negotiated as on SQL Server.
    ''' </summary>
    Private Sub PreLogin()
        Dim options As Byte()() = {New Byte() {15, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim offset As Integer = options.Length * 5 + 1
        For i As Integer = 0 To options.Length - 1
            Reply.Write(New Byte() {CByte(i), CByte(offset >> 8), CByte(offset And &HFF), 0, CByte(options(i).Length)})
            offset += options(i).Length
        Next
        Reply.Write(CByte(&HFF))
        For Each data As Byte() In options
            Reply.Write(data)
        Next
    End Sub

    ''' <summary>
    ''' The login packet is not parsed: any user and password are accepted and the database and
    ''' packet size are always the same, unlike SQL Server, which checks the credentials and uses
    ''' the database asked for.
    ''' </summary>
    Private Sub Login()
        EnvText(1, "GarageDATA", "master")
        EnvChange(7, Collation, New Byte() {})
        Token(&HAD, Sub(w)
                        w.Write(CByte(1))
                        w.Write(New Byte() {&H74, 0, 0, 4})
                        BVarChar(w, "SQL Server stand-in")
                        w.Write(New Byte() {15, 0, 7, &HD0})
                    End Sub)
        EnvText(4, "8000", "8000")
        Done(&HFD, 0, 0)
    End Sub

    Private Sub EnvText(ByVal type As Byte, ByVal newValue As String, ByVal oldValue As String)
        Token(&HE3, Sub(w)
                        w.Write(type)
                        BVarChar(w, newValue)
                        BVarChar(w, oldValue)
                    End Sub)
    End Sub
#End Region

#Region "Requests"
    Private Shared Function SkipHeaders(ByVal message As Byte()) As Integer
        Return BitConverter.ToInt32(message, 0)
    End Function

    Private Sub Batch(ByVal message As Byte())
        Dim start As Integer = SkipHeaders(message)
        Execute(Encoding.Unicode.GetString(message, start, message.Length - start), New Dictionary(Of String, Object), False)
        Done(&HFD, 0, 0)
    End Sub

    ''' <summary>
    ''' The procedure named is skipped and every call runs as sp_executesql would: the first
    ''' parameter is the statement, the second is ignored, the rest are bound by name, and the
    ''' return status is always 0.
    ''' </summary>
    Private Sub Rpc(ByVal message As Byte())
        Dim r As New BinaryReader(New MemoryStream(message), Encoding.Unicode)
        r.BaseStream.Position = SkipHeaders(message)
        Dim nameLength As UShort = r.ReadUInt16()
        If nameLength = &HFFFF Then r.ReadUInt16() Else r.ReadBytes(nameLength * 2)
        r.ReadUInt16()
        Dim values As New List(Of KeyValuePair(Of String, Object))
        While r.BaseStream.Position < r.BaseStream.Length
            Dim paramName As String = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
            r.ReadByte()
            values.Add(New KeyValuePair(Of String, Object)(paramName.ToLowerInvariant(), Value.Read(r)))
        End While
        Dim parameters As New Dictionary(Of String, Object)
        For i As Integer = 2 To values.Count - 1
            parameters(values(i).Key) = values(i).Value
        Next
        Execute(CStr(values(0).Value), parameters, True)
        Reply.Write(CByte(&H79))
        Reply.Write(0)
        Done(&HFE, 0, 0)
    End Sub

    ''' <summary>
    ''' Only begin, commit and rollback are acted on; other request types, and the isolation level a
    ''' begin carries, get just a done token.
    ''' </summary>
    Private Sub TransactionRequest(ByVal message As Byte())
        Dim request As Integer = BitConverter.ToUInt16(message, SkipHeaders(message))
        Select Case request
            Case 5
                Run("BEGIN IMMEDIATE")
                Transaction = Interlocked.Increment(LastTransaction)
                EnvChange(8, BitConverter.GetBytes(Transaction), New Byte() {})
            Case 7 : EndTransaction("COMMIT", 9)
            Case 8 : EndTransaction("ROLLBACK", 10)
        End Select
        Done(&HFD, 0, 0)
    End Sub

    Private Sub EndTransaction(ByVal sql As String, ByVal envType As Byte)
        If Transaction = 0 Then Exit Sub
        Run(sql)
        EnvChange(envType, New Byte() {}, BitConverter.GetBytes(Transaction))
        Transaction = 0
    End Sub

    Private Sub Run(ByVal sql As String)
        Using cmd As New SqliteCommand(sql, Db)
            cmd.ExecuteNonQuery()
        End Using
    End Sub
#End Region

#Region "Statements"
    ''' <summary>Runs each statement of a batch; inProc marks the statements of sp_executesql.</summary>
    Private Sub Execute(ByVal sql As String, ByVal parameters As Dictionary(Of String, Object), ByVal inProc As Boolean)
        Dim doneToken As Byte = If(inProc, CByte(&HFF), CByte(&HFD))
        For Each statement As List(Of Token) In TSql.Split(TSql.Tokenize(sql))
            Dim solid As List(Of Token) = statement.FindAll(Function(t) t.Kind <> TokKind.Space)
            ' Any other SET option is dropped without effect, unlike on SQL Server.
            If solid(0).Upper = "SET" Then
                If solid(1).Upper = "FMTONLY" Then FmtOnly = solid(2).Upper = "ON"
                If solid(1).Upper = "NO_BROWSETABLE" Then Browse = solid(2).Upper = "ON"
                Continue For
            End If
            Try
                Using cmd As New SqliteCommand(TSql.Rewrite(statement, Program.BitColumns), Db)
                    For Each p As Token In solid.FindAll(Function(t) t.Kind = TokKind.Param)
                        If parameters.ContainsKey(p.Text) AndAlso Not cmd.Parameters.Contains(p.Text) Then
                            cmd.Parameters.AddWithValue(p.Text, Value.ToSqlite(parameters(p.Text)))
                        End If
                    Next
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        If r.FieldCount > 0 Then
                            WriteResult(r)
                            Done(doneToken, &H11, 0)
                        Else
                            Dim kind As Integer = Array.IndexOf({"INSERT", "DELETE", "UPDATE"}, solid(0).Upper)
                            Done(doneToken, &H11, Math.Max(r.RecordsAffected, 0), If(kind < 0, &HC1, &HC3 + kind))
                        End If
                    End Using
                End Using
            Catch ex As SqliteException
                [Error](ex.Message)
                Done(doneToken, &H3, 0)
                Exit For
            End Try
        Next
    End Sub

    Private Sub WriteResult(ByVal r As SqliteDataReader)
        Dim count As Integer = r.FieldCount
        Dim declared(count - 1) As String
        For i As Integer = 0 To count - 1
            Try
                declared(i) = r.GetDataTypeName(i).ToUpperInvariant()
            Catch ex As InvalidOperationException
                declared(i) = ""
            End Try
        Next
        Dim schema As DataTable = If(Browse, r.GetSchemaTable(), Nothing)
        Dim rows As New List(Of Object())
        While Not FmtOnly AndAlso r.Read()
            Dim row(count - 1) As Object
            r.GetValues(row)
            rows.Add(row)
        End While
        Dim columns(count - 1) As Value.ColumnType
        Dim notNull(count - 1) As Boolean
        For i As Integer = 0 To count - 1
            columns(i) = Value.TypeOf(declared(i), rows, i)
            If schema IsNot Nothing Then notNull(i) = schema.Rows(i)("AllowDBNull").Equals(False)
        Next
        Reply.Write(CByte(&H81))
        Reply.Write(CUShort(count))
        For i As Integer = 0 To count - 1
            Reply.Write(0)
            Reply.Write(CUShort(If(notNull(i), &H8, &H9)))
            Value.WriteTypeInfo(Reply, columns(i), notNull(i), Collation)
            BVarChar(Reply, ColumnName(r.GetName(i)))
        Next
        If schema IsNot Nothing Then WriteBrowseInfo(r, schema)
        For Each row As Object() In rows
            Reply.Write(CByte(&HD1))
            For i As Integer = 0 To count - 1
                Value.Write(Reply, columns(i), notNull(i), row(i))
            Next
        Next
    End Sub

    ''' <summary>
    ''' SQLite names a column that a parenthesized join holds twice "Name:1"; SQL Server keeps the
    ''' name as selected.
    ''' </summary>
    Private Shared Function ColumnName(ByVal name As String) As String
        Dim colon As Integer = name.LastIndexOf(":"c)
        If colon > 0 AndAlso colon < name.Length - 1 AndAlso name.Substring(colon + 1).All(AddressOf Char.IsDigit) Then Return name.Substring(0, colon)
        Return name
    End Function

    ''' <summary>TABNAME and COLINFO, so that the client finds each column's table and the keys.</summary>
    Private Sub WriteBrowseInfo(ByVal r As SqliteDataReader, ByVal schema As DataTable)
        Dim tables As New List(Of String)
        For Each row As DataRow In schema.Rows
            Dim table As String = Convert.ToString(row("BaseTableName"))
            If table <> "" AndAlso Not tables.Contains(table) Then tables.Add(table)
        Next
        Token(&HA4, Sub(w)
                        For Each table As String In tables
                            w.Write(CByte(1))
                            USVarChar(w, table)
                        Next
                    End Sub)
        Token(&HA5, Sub(w)
                        For i As Integer = 0 To schema.Rows.Count - 1
                            Dim row As DataRow = schema.Rows(i)
                            Dim table As Integer = tables.IndexOf(Convert.ToString(row("BaseTableName"))) + 1
                            Dim baseName As String = Convert.ToString(row("BaseColumnName"))
                            Dim status As Integer = If(table = 0, &H4, 0)
                            If TypeOf row("IsKey") Is Boolean AndAlso CBool(row("IsKey")) Then status = status Or &H8
                            If baseName <> "" AndAlso baseName <> r.GetName(i) Then status = status Or &H20
                            w.Write(CByte(i + 1))
                            w.Write(CByte(table))
                            w.Write(CByte(status))
                            If (status And &H20) <> 0 Then BVarChar(w, baseName)
                        Next
                    End Sub)
    End Sub
#End Region
End Class
