' Part of the stand-in for SQL Server (stubs/SqlServer): splits T-SQL batches into statements and
' rewrites the T-SQL forms that SQLite lacks.
Imports System.Text

Public Enum TokKind
    Word
    Str
    Num
    Param
    Punct
    Space
End Enum

Public Class Token
    Public Kind As TokKind
    Public Text As String

    Public Sub New(ByVal kind As TokKind, ByVal text As String)
        Me.Kind = kind
        Me.Text = text
    End Sub

    ''' <summary>The word in upper case without brackets, or "" for other tokens.</summary>
    Public ReadOnly Property Upper As String
        Get
            If Kind <> TokKind.Word Then Return ""
            Return Text.Trim("["c, "]"c, """"c).ToUpperInvariant()
        End Get
    End Property

    Public Function [Is](ByVal punct As String) As Boolean
        Return Kind = TokKind.Punct AndAlso Text = punct
    End Function
End Class

Public Module TSql
    Public Function Tokenize(ByVal sql As String) As List(Of Token)
        Dim list As New List(Of Token)
        Dim i As Integer = 0
        While i < sql.Length
            Dim c As Char = sql(i)
            Dim start As Integer = i
            If Char.IsWhiteSpace(c) Then
                While i < sql.Length AndAlso Char.IsWhiteSpace(sql(i))
                    i += 1
                End While
                list.Add(New Token(TokKind.Space, " "))
            ElseIf c = "-"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "-"c Then
                While i < sql.Length AndAlso sql(i) <> vbLf
                    i += 1
                End While
                list.Add(New Token(TokKind.Space, " "))
            ElseIf c = "/"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "*"c Then
                Dim e As Integer = sql.IndexOf("*/", i + 2)
                i = If(e < 0, sql.Length, e + 2)
                list.Add(New Token(TokKind.Space, " "))
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                start = i
                i += 1
                While i < sql.Length
                    If sql(i) = "'"c Then
                        If i + 1 < sql.Length AndAlso sql(i + 1) = "'"c Then
                            i += 2
                            Continue While
                        End If
                        Exit While
                    End If
                    i += 1
                End While
                i = Math.Min(i + 1, sql.Length)
                list.Add(New Token(TokKind.Str, sql.Substring(start, i - start)))
            ElseIf c = "["c OrElse c = """"c Then
                ' A doubled closing bracket or quote inside the name is not read as an escape,
                ' unlike T-SQL.
                Dim e As Integer = sql.IndexOf(If(c = "["c, "]"c, """"c), i + 1)
                i = If(e < 0, sql.Length, e + 1)
                list.Add(New Token(TokKind.Word, sql.Substring(start, i - start)))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                While i < sql.Length AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c OrElse sql(i) = "$"c OrElse sql(i) = "#"c)
                    i += 1
                End While
                list.Add(New Token(TokKind.Word, sql.Substring(start, i - start)))
            ElseIf c = "@"c Then
                i += 1
                While i < sql.Length AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c OrElse sql(i) = "@"c)
                    i += 1
                End While
                list.Add(New Token(TokKind.Param, sql.Substring(start, i - start).ToLowerInvariant()))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < sql.Length AndAlso Char.IsDigit(sql(i + 1))) Then
                ' Only digits and dots are read, so T-SQL forms such as 1E5 or 0x1F become several
                ' tokens.
                While i < sql.Length AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c)
                    i += 1
                End While
                list.Add(New Token(TokKind.Num, sql.Substring(start, i - start)))
            Else
                i += 1
                If i < sql.Length AndAlso "<>=!|".Contains(c) AndAlso "<>=|".Contains(sql(i)) Then i += 1
                list.Add(New Token(TokKind.Punct, sql.Substring(start, i - start)))
            End If
        End While
        Return list
    End Function

    Private ReadOnly StatementWords As String() = {"SELECT", "INSERT", "UPDATE", "DELETE", "SET", "CREATE", "DROP", "ALTER", "BEGIN", "COMMIT", "ROLLBACK"}

    ''' <summary>
    ''' Splits a batch into statements at semicolons and at top-level statement words, since T-SQL
    ''' lets statements follow each other with no separator.
    ''' </summary>
    Public Function Split(ByVal tokens As List(Of Token)) As List(Of List(Of Token))
        Dim result As New List(Of List(Of Token))
        Dim current As New List(Of Token)
        Dim depth As Integer = 0
        Dim first As String = ""
        Dim hasSelect As Boolean = False, hasValues As Boolean = False, hasSet As Boolean = False
        Dim prev As String = ""
        For Each t As Token In tokens
            If t.Kind = TokKind.Space Then
                If current.Count > 0 Then current.Add(t)
                Continue For
            End If
            Dim w As String = t.Upper
            Dim startsNew As Boolean = False
            If t.Is(";") AndAlso depth = 0 Then
                If current.Count > 0 Then result.Add(current)
                current = New List(Of Token)
                first = "" : hasSelect = False : hasValues = False : hasSet = False : prev = ""
                Continue For
            End If
            If depth = 0 AndAlso first <> "" AndAlso Array.IndexOf(StatementWords, w) >= 0 Then
                Select Case w
                    Case "SELECT"
                        If prev <> "UNION" AndAlso prev <> "ALL" AndAlso prev <> "EXCEPT" AndAlso prev <> "INTERSECT" Then
                            startsNew = hasSelect OrElse hasValues OrElse first = "UPDATE" OrElse first = "DELETE" OrElse first = "SET" OrElse first = "CREATE"
                        End If
                    Case "SET"
                        startsNew = Not (first = "UPDATE" AndAlso Not hasSet)
                    Case "DELETE", "UPDATE"
                        startsNew = prev <> "ON"
                    Case Else
                        startsNew = True
                End Select
            End If
            If startsNew Then
                result.Add(current)
                current = New List(Of Token)
                first = "" : hasSelect = False : hasValues = False : hasSet = False
            End If
            If first = "" Then first = w
            If depth = 0 Then
                If w = "SELECT" Then hasSelect = True
                If w = "VALUES" Then hasValues = True
                If w = "SET" Then hasSet = True
            End If
            If t.Is("(") Then depth += 1
            If t.Is(")") Then depth -= 1
            current.Add(t)
            prev = w
        Next
        If current.Count > 0 Then result.Add(current)
        Return result
    End Function

    Private Function NextSolid(ByVal tokens As List(Of Token), ByVal i As Integer, ByVal stepBy As Integer) As Integer
        i += stepBy
        While i >= 0 AndAlso i < tokens.Count AndAlso tokens(i).Kind = TokKind.Space
            i += stepBy
        End While
        Return i
    End Function

    Private Function At(ByVal tokens As List(Of Token), ByVal i As Integer) As Token
        If i < 0 OrElse i >= tokens.Count Then Return New Token(TokKind.Space, "")
        Return tokens(i)
    End Function

    ''' <summary>The index of the ")" that closes the "(" at open.</summary>
    Private Function Closing(ByVal tokens As List(Of Token), ByVal open As Integer) As Integer
        Dim depth As Integer = 0
        For i As Integer = open To tokens.Count - 1
            If tokens(i).Is("(") Then depth += 1
            If tokens(i).Is(")") Then
                depth -= 1
                If depth = 0 Then Return i
            End If
        Next
        Return tokens.Count - 1
    End Function

    Private Function Text(ByVal tokens As IEnumerable(Of Token)) As String
        Dim sb As New StringBuilder
        For Each t As Token In tokens
            sb.Append(t.Text)
        Next
        Return sb.ToString().Trim()
    End Function

    ''' <summary>T-SQL text of one statement, rewritten for SQLite. BitColumns are the names of bit columns.</summary>
    Public Function Rewrite(ByVal tokens As List(Of Token), ByVal bitColumns As HashSet(Of String)) As String
        Dim t As New List(Of Token)(tokens)
        Dim i As Integer = 0
        While i < t.Count
            Dim w As String = t(i).Upper
            Dim n As Integer = NextSolid(t, i, 1)
            If w = "DBO" AndAlso At(t, n).Is(".") Then
                t.RemoveRange(i, n - i + 1)
                Continue While
            ElseIf w = "ISNULL" AndAlso At(t, n).Is("(") Then
                t(i) = New Token(TokKind.Word, "IFNULL")
            ElseIf w = "CONVERT" AndAlso At(t, n).Is("(") Then
                Dim close As Integer = Closing(t, n)
                Dim args As List(Of List(Of Token)) = SplitArgs(t.GetRange(n + 1, close - n - 1))
                Dim typeName As String = Text(args(0)).ToUpperInvariant()
                Dim expr As String = Rewrite(args(1), bitColumns)
                Dim repl As String
                ' Only style 103 is honoured, giving dd/mm/yyyy text whatever the target type; any
                ' other style is dropped and the value just cast, unlike CONVERT on SQL Server.
                If args.Count > 2 AndAlso Text(args(2)) = "103" Then
                    repl = "strftime('%d/%m/%Y', " & expr & ")"
                ElseIf typeName.Contains("CHAR") OrElse typeName.Contains("TEXT") Then
                    repl = "CAST(" & expr & " AS TEXT)"
                ElseIf typeName.StartsWith("FLOAT") OrElse typeName.StartsWith("DECIMAL") OrElse typeName.StartsWith("NUMERIC") OrElse typeName.StartsWith("MONEY") Then
                    repl = "CAST(" & expr & " AS REAL)"
                Else
                    ' Every other target type, dates and bit included, becomes an INTEGER cast.
                    repl = "CAST(" & expr & " AS INTEGER)"
                End If
                t.RemoveRange(i, close - i + 1)
                t.Insert(i, New Token(TokKind.Word, repl))
            ElseIf t(i).Is("+") AndAlso (At(t, NextSolid(t, i, -1)).Kind = TokKind.Str OrElse At(t, n).Kind = TokKind.Str) Then
                t(i) = New Token(TokKind.Punct, "||")
            ElseIf t(i).Kind = TokKind.Str AndAlso (t(i).Text.ToUpperInvariant() = "'TRUE'" OrElse t(i).Text.ToUpperInvariant() = "'FALSE'") Then
                Dim op As Integer = NextSolid(t, i, -1)
                If At(t, op).Is("=") OrElse At(t, op).Is("<>") Then
                    ' 'TRUE' and 'FALSE' become 1 and 0 only when the word left of = or <> is in
                    ' bitColumns; SQL Server converts them wherever a bit is expected.
                    If bitColumns.Contains(At(t, NextSolid(t, op, -1)).Upper) Then
                        t(i) = New Token(TokKind.Num, If(t(i).Text.ToUpperInvariant() = "'TRUE'", "1", "0"))
                    End If
                End If
            End If
            i += 1
        End While
        NestJoins(t)
        Return Text(t)
    End Function

    Private Function SplitArgs(ByVal tokens As List(Of Token)) As List(Of List(Of Token))
        Dim args As New List(Of List(Of Token)) From {New List(Of Token)}
        Dim depth As Integer = 0
        For Each tk As Token In tokens
            If tk.Is("(") Then depth += 1
            If tk.Is(")") Then depth -= 1
            If tk.Is(",") AndAlso depth = 0 Then
                args.Add(New List(Of Token))
            Else
                args(args.Count - 1).Add(tk)
            End If
        Next
        Return args
    End Function

    Private Class OpenJoin
        Public Start As Integer
        Public HasInner As Boolean
    End Class

    ''' <summary>
    ''' "A RIGHT JOIN B JOIN C ON c1 ON c2" joins A to (B JOIN C ON c1): T-SQL takes it as written,
    ''' SQLite needs the inner join in parentheses.
    ''' </summary>
    Private Sub NestJoins(ByVal t As List(Of Token))
        Dim stacks As New Stack(Of Stack(Of OpenJoin))
        stacks.Push(New Stack(Of OpenJoin))
        Dim i As Integer = 0
        While i < t.Count
            If t(i).Is("(") Then stacks.Push(New Stack(Of OpenJoin))
            If t(i).Is(")") AndAlso stacks.Count > 1 Then stacks.Pop()
            Dim w As String = t(i).Upper
            If w = "JOIN" Then
                stacks.Peek().Push(New OpenJoin With {.Start = i + 1})
            ElseIf w = "ON" AndAlso stacks.Peek().Count > 0 Then
                Dim joined As OpenJoin = stacks.Peek().Pop()
                If stacks.Peek().Count > 0 Then stacks.Peek().Peek().HasInner = True
                If joined.HasInner Then
                    t.Insert(i, New Token(TokKind.Punct, ") "))
                    t.Insert(joined.Start, New Token(TokKind.Punct, " ("))
                    i += 2
                End If
            End If
            i += 1
        End While
    End Sub

    ''' <summary>
    ''' CREATE TABLE for SQLite: text columns compare without case, as on SQL Server, and a
    ''' computed column "Name AS (expr)" becomes a generated column.
    ''' </summary>
    Public Function CreateTable(ByVal tokens As List(Of Token)) As String
        Dim open As Integer = tokens.FindIndex(Function(tk) tk.Is("("))
        Dim close As Integer = Closing(tokens, open)
        Dim parts As New List(Of String)
        For Each part As List(Of Token) In SplitArgs(tokens.GetRange(open + 1, close - open - 1))
            Dim solid As List(Of Token) = part.FindAll(Function(tk) tk.Kind <> TokKind.Space)
            Dim head As String = solid(0).Upper
            If head = "CONSTRAINT" OrElse head = "PRIMARY" OrElse head = "FOREIGN" OrElse head = "UNIQUE" OrElse head = "CHECK" Then
                parts.Add(Text(part))
            ElseIf solid(1).Upper = "AS" Then
                parts.Add(solid(0).Text & " GENERATED ALWAYS AS " & Text(part.GetRange(part.IndexOf(solid(2)), part.Count - part.IndexOf(solid(2)))) & " VIRTUAL")
            Else
                Dim typeName As String = solid(1).Upper
                Dim typeEnd As Integer = part.IndexOf(solid(1))
                If At(part, NextSolid(part, typeEnd, 1)).Is("(") Then typeEnd = Closing(part, NextSolid(part, typeEnd, 1))
                Dim def As String = Text(part.GetRange(0, typeEnd + 1))
                ' NOCASE folds only ASCII letters, so accented letters still compare by case,
                ' unlike a case-insensitive SQL Server collation.
                If typeName.Contains("CHAR") OrElse typeName.Contains("TEXT") Then def &= " COLLATE NOCASE"
                parts.Add(def & " " & Text(part.GetRange(typeEnd + 1, part.Count - typeEnd - 1)))
            End If
        Next
        Return Text(tokens.GetRange(0, open)) & " (" & String.Join(", ", parts) & ")"
    End Function
End Module
