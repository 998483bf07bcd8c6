' Part of the stand-in for SQL Server (stubs/SqlServer): TDS types and values, read from RPC
' parameters and written in result rows, and the SQLite values they stand for.
Imports System.Globalization
Imports System.IO
Imports System.Text

''' <summary>
''' Converts between the TDS wire form and the values a SQLite store keeps: Read decodes an RPC
''' parameter, ToSqlite turns it into what is stored, and TypeOf, WriteTypeInfo and Write describe
''' and encode the columns of a result.
''' </summary>
Public Module Value
    Public Enum ColumnType
        Int
        BigInt
        Bit
        Float
        DateTime
        NVarChar
        NVarCharMax
    End Enum

    Private ReadOnly BaseDate As New Date(1900, 1, 1)
    Private Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"

    ''' <summary>The column's type: its declared type, else what its values are.</summary>
    Public Function [TypeOf](ByVal declared As String, ByVal rows As List(Of Object()), ByVal column As Integer) As ColumnType
        If declared.Contains("CHAR") OrElse declared.Contains("TEXT") AndAlso declared <> "TEXT" Then Return LongestText(rows, column)
        Select Case declared
            Case "INT", "SMALLINT", "TINYINT" : Return ColumnType.Int
            Case "BIGINT" : Return ColumnType.BigInt
            Case "BIT" : Return ColumnType.Bit
            Case "FLOAT", "DECIMAL", "NUMERIC", "MONEY" : Return ColumnType.Float
            Case "DATETIME", "DATE", "SMALLDATETIME" : Return ColumnType.DateTime
        End Select
        ' With no known declared type, the column's type is guessed from its stored values, so one
        ' query can report Int or BigInt depending on the rows it returns; SQL Server reports a
        ' column's type from its definition, whatever the rows hold.
        Dim kind As ColumnType = ColumnType.Int
        For Each row As Object() In rows
            Select Case True
                Case TypeOf row(column) Is DBNull
                Case TypeOf row(column) Is Long
                    If CLng(row(column)) > Integer.MaxValue OrElse CLng(row(column)) < Integer.MinValue Then kind = Math.Max(kind, ColumnType.BigInt)
                Case TypeOf row(column) Is Double
                    kind = ColumnType.Float
                Case Else
                    Dim d As Date
                    If kind <> ColumnType.NVarChar AndAlso Date.TryParseExact(Convert.ToString(row(column)), DateFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                        kind = ColumnType.DateTime
                    Else
                        Return LongestText(rows, column)
                    End If
            End Select
        Next
        Return kind
    End Function

    Private Function LongestText(ByVal rows As List(Of Object()), ByVal column As Integer) As ColumnType
        Dim longText As Boolean = rows.Exists(Function(row) Convert.ToString(row(column), CultureInfo.InvariantCulture).Length > 4000)
        Return If(longText, ColumnType.NVarCharMax, ColumnType.NVarChar)
    End Function

    ''' <summary>TYPE_INFO of a column: a NOT NULL column takes the fixed-length type.</summary>
    Public Sub WriteTypeInfo(ByVal w As BinaryWriter, ByVal type As ColumnType, ByVal notNull As Boolean, ByVal collation As Byte())
        If notNull AndAlso type < ColumnType.NVarChar Then
            w.Write(FixedTypes(type))
            Exit Sub
        End If
        Select Case type
            Case ColumnType.Int : w.Write(New Byte() {&H26, 4})
            Case ColumnType.BigInt : w.Write(New Byte() {&H26, 8})
            Case ColumnType.Bit : w.Write(New Byte() {&H68, 1})
            Case ColumnType.Float : w.Write(New Byte() {&H6D, 8})
            Case ColumnType.DateTime : w.Write(New Byte() {&H6F, 8})
            Case Else
                w.Write(CByte(&HE7))
                w.Write(If(type = ColumnType.NVarChar, CUShort(8000), CUShort(&HFFFF)))
                w.Write(collation)
        End Select
    End Sub

    Private ReadOnly FixedTypes As Byte() = {&H38, &H7F, &H32, &H3E, &H3D}

    ''' <summary>Writes a SQLite value as the column's TDS type; a value that doesn't convert is NULL.</summary>
    Public Sub Write(ByVal w As BinaryWriter, ByVal type As ColumnType, ByVal notNull As Boolean, ByVal v As Object)
        Dim isNull As Boolean = v Is Nothing OrElse TypeOf v Is DBNull
        If notNull AndAlso type < ColumnType.NVarChar Then
            ' A fixed-length value has no length byte: write the N type's value and drop that byte.
            Dim body As New MemoryStream
            Write(New BinaryWriter(body), type, False, If(isNull, 0, v))
            w.Write(body.ToArray(), 1, CInt(body.Length) - 1)
            Exit Sub
        End If
        Try
            Select Case type
                Case ColumnType.Int, ColumnType.BigInt, ColumnType.Bit, ColumnType.Float, ColumnType.DateTime
                    If isNull Then
                        w.Write(CByte(0))
                    ElseIf type = ColumnType.Int Then
                        Dim n As Integer = Convert.ToInt32(v, CultureInfo.InvariantCulture)
                        w.Write(CByte(4)) : w.Write(n)
                    ElseIf type = ColumnType.BigInt Then
                        Dim n As Long = Convert.ToInt64(v, CultureInfo.InvariantCulture)
                        w.Write(CByte(8)) : w.Write(n)
                    ElseIf type = ColumnType.Bit Then
                        Dim b As Boolean = If(TypeOf v Is String, CStr(v).ToUpperInvariant() = "TRUE" OrElse CStr(v) = "1", Convert.ToInt64(v) <> 0)
                        w.Write(CByte(1)) : w.Write(b)
                    ElseIf type = ColumnType.Float Then
                        Dim f As Double = Convert.ToDouble(v, CultureInfo.InvariantCulture)
                        w.Write(CByte(8)) : w.Write(f)
                    Else
                        Dim d As Date = Date.Parse(Convert.ToString(v, CultureInfo.InvariantCulture), CultureInfo.InvariantCulture)
                        Dim ticks As UInteger = CUInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                        w.Write(CByte(8)) : w.Write((d.Date - BaseDate).Days) : w.Write(ticks)
                    End If
                Case ColumnType.NVarChar
                    If isNull Then
                        w.Write(UShort.MaxValue)
                    Else
                        Dim bytes As Byte() = Encoding.Unicode.GetBytes(Text(v))
                        w.Write(CUShort(bytes.Length)) : w.Write(bytes)
                    End If
                Case Else
                    If isNull Then
                        w.Write(ULong.MaxValue)
                    Else
                        Dim bytes As Byte() = Encoding.Unicode.GetBytes(Text(v))
                        w.Write(CULng(bytes.Length)) : w.Write(bytes.Length) : w.Write(bytes) : w.Write(0)
                    End If
            End Select
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            ' A value that fails to convert goes out as NULL in this stub, where SQL Server fails
            ' the statement with a conversion error instead.
            Write(w, type, False, Nothing)
        End Try
    End Sub

    Private Function Text(ByVal v As Object) As String
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", CultureInfo.InvariantCulture)
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>The value SQLite stores for a parameter: dates as sortable text, bits as 0 and 1.</summary>
    Public Function ToSqlite(ByVal v As Object) As Object
        If v Is Nothing Then Return DBNull.Value
        If TypeOf v Is Date Then Return CDate(v).ToString(DateFormat, CultureInfo.InvariantCulture)
        If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
        If TypeOf v Is Decimal Then Return CDbl(v)
        Return v
    End Function

    ''' <summary>Reads one RPC parameter value (TYPE_INFO and data).</summary>
    Public Function Read(ByVal r As BinaryReader) As Object
        Dim type As Byte = r.ReadByte()
        Select Case type
            Case &H1F : Return Nothing
            Case &H30 : Return CInt(r.ReadByte())
            Case &H32 : Return r.ReadByte() <> 0
            Case &H34 : Return CInt(r.ReadInt16())
            Case &H38 : Return r.ReadInt32()
            Case &H7F : Return r.ReadInt64()
            Case &H3E : Return r.ReadDouble()
            Case &H3B : Return CDbl(r.ReadSingle())
            Case &H3D : Return ReadDateTime(r, 8)
            Case &H3A : Return ReadDateTime(r, 4)
            Case &H26, &H68, &H6D, &H6F, &H6E, &H24
                r.ReadByte()
                Dim length As Integer = r.ReadByte()
                If length = 0 Then Return Nothing
                Select Case type
                    Case &H26
                        Select Case length
                            Case 1 : Return CInt(r.ReadByte())
                            Case 2 : Return CInt(r.ReadInt16())
                            Case 4 : Return r.ReadInt32()
                            Case Else : Return r.ReadInt64()
                        End Select
                    Case &H68 : Return r.ReadByte() <> 0
                    Case &H6D : Return If(length = 4, CDbl(r.ReadSingle()), r.ReadDouble())
                    Case &H6F : Return ReadDateTime(r, length)
                    Case &H6E
                        If length = 4 Then Return r.ReadInt32() / 10000.0
                        Dim high As Long = r.ReadInt32()
                        Return ((high << 32) Or r.ReadUInt32()) / 10000.0
                    Case Else : Return New Guid(r.ReadBytes(16)).ToString()
                End Select
            Case &H6A, &H6C
                r.ReadByte() : r.ReadByte()
                Dim scale As Integer = r.ReadByte()
                Dim length As Integer = r.ReadByte()
                If length = 0 Then Return Nothing
                Dim positive As Boolean = r.ReadByte() = 1
                Dim magnitude As Byte() = r.ReadBytes(length - 1)
                ' Decimal and numeric parameters become Double in this stub, so digits past
                ' Double's precision are lost, while SQL Server keeps the exact decimal value.
                Dim n As Double = 0
                For i As Integer = magnitude.Length - 1 To 0 Step -1
                    n = n * 256 + magnitude(i)
                Next
                n /= Math.Pow(10, scale)
                Return If(positive, n, -n)
            Case &HE7, &HA7, &HEF, &HAF, &HA5, &HAD
                Dim maxLength As UShort = r.ReadUInt16()
                If type <> &HA5 AndAlso type <> &HAD Then r.ReadBytes(5)
                Dim bytes As Byte()
                If maxLength = &HFFFF Then
                    bytes = ReadPlp(r)
                Else
                    Dim length As UShort = r.ReadUInt16()
                    bytes = If(length = &HFFFF, Nothing, r.ReadBytes(length))
                End If
                If bytes Is Nothing Then Return Nothing
                Return Decode(type, bytes)
            Case &H63, &H23, &H22
                r.ReadInt32()
                If type <> &H22 Then r.ReadBytes(5)
                Dim length As Integer = r.ReadInt32()
                If length = -1 Then Return Nothing
                Return Decode(type, r.ReadBytes(length))
        End Select
        Throw New NotSupportedException("TDS type 0x" & type.ToString("X2"))
    End Function

    Private Function Decode(ByVal type As Byte, ByVal bytes As Byte()) As Object
        Select Case type
            Case &HE7, &HEF, &H63 : Return Encoding.Unicode.GetString(bytes)
            Case &HA7, &HAF, &H23 : Return Encoding.Latin1.GetString(bytes)
            Case Else : Return bytes
        End Select
    End Function

    Private Function ReadPlp(ByVal r As BinaryReader) As Byte()
        If r.ReadUInt64() = ULong.MaxValue Then Return Nothing
        Dim data As New MemoryStream
        Do
            Dim chunk As Integer = r.ReadInt32()
            If chunk = 0 Then Return data.ToArray()
            data.Write(r.ReadBytes(chunk), 0, chunk)
        Loop
    End Function

    Private Function ReadDateTime(ByVal r As BinaryReader, ByVal length As Integer) As Date
        If length = 4 Then Return BaseDate.AddDays(r.ReadUInt16()).AddMinutes(r.ReadUInt16())
        Dim days As Integer = r.ReadInt32()
        Return BaseDate.AddDays(days).AddMilliseconds(Math.Round(r.ReadUInt32() / 0.3))
    End Function
End Module
