' Carries the T-SQL that GalteLix sends over to SQLite: dbo. prefixes, N'' literals, + joining strings, IsNull,
' Convert(type, x), Union (Select ...), date literals ('MM/dd/yyyy', 'yyyy/MM/dd') in the stored date form, text
' columns of CREATE / ALTER TABLE compared as SQL Server compares them; and it reads CREATE PROCEDURE, BACKUP DATABASE,
' EXEC and SET statements, which the engine carries out itself.
Imports System.Text.RegularExpressions

Friend Module TSql
    Public Const StoredDate As String = "yyyy-MM-dd HH:mm:ss"
    Private ReadOnly DateMDY As New Regex("^\s*(\d{1,2})/(\d{1,2})/(\d{4})\s*$")
    Private ReadOnly DateYMD As New Regex("^\s*(\d{4})/(\d{1,2})/(\d{1,2})\s*$")
    Private ReadOnly Stored As New Regex("^\d{4}-\d{2}-\d{2}( \d{2}:\d{2}:\d{2})?$")
    Private ReadOnly TextTypes As New HashSet(Of String)({"char", "varchar", "nchar", "nvarchar", "text", "ntext"}, StringComparer.OrdinalIgnoreCase)
    Private ReadOnly ChainBreaks As New HashSet(Of String)({"select", "from", "where", "and", "or", "not", "as", "on", "set", "values", "into",
        "when", "then", "else", "end", "case", "like", "between", "in", "is", "order", "group", "by", "having", "union", "all", "join",
        "inner", "left", "right", "outer", "update", "delete", "insert", "distinct", "top", "asc", "desc"}, StringComparer.OrdinalIgnoreCase)
    Private ReadOnly StringFunctions As New HashSet(Of String)({"convert", "cast", "upper", "lower", "substring", "ltrim", "rtrim", "replace", "left", "right"}, StringComparer.OrdinalIgnoreCase)

    Private Enum Kind
        Space
        Word
        Bracketed
        Str
        Param
        Number
        Symbol
    End Enum

    Private Class Token
        Public Kind As Kind
        Public Text As String
        Public Sub New(ByVal kind As Kind, ByVal text As String)
            Me.Kind = kind
            Me.Text = text
        End Sub
        Public Function Is_(ByVal word As String) As Boolean
            Return (Kind = Kind.Word OrElse Kind = Kind.Symbol) AndAlso String.Equals(Text, word, StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    Private Function Tokenize(ByVal sql As String) As List(Of Token)
        Dim tokens As New List(Of Token)
        Dim i As Integer = 0
        While i < sql.Length
            Dim c = sql(i), start = i
            If Char.IsWhiteSpace(c) Then
                While i < sql.Length AndAlso Char.IsWhiteSpace(sql(i)) : i += 1 : End While
                tokens.Add(New Token(Kind.Space, " "))
            ElseIf c = "-"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "-"c Then
                While i < sql.Length AndAlso sql(i) <> ControlChars.Lf : i += 1 : End While
                tokens.Add(New Token(Kind.Space, " "))
            ElseIf c = "/"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "*"c Then
                Dim close = sql.IndexOf("*/", i + 2)
                i = If(close < 0, sql.Length, close + 2)
                tokens.Add(New Token(Kind.Space, " "))
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                Dim text As New StringBuilder
                i += 1
                Do While i < sql.Length
                    If sql(i) = "'"c Then
                        If i + 1 < sql.Length AndAlso sql(i + 1) = "'"c Then
                            text.Append("'"c)
                            i += 2
                            Continue Do
                        End If
                        Exit Do
                    End If
                    text.Append(sql(i))
                    i += 1
                Loop
                i += 1
                tokens.Add(New Token(Kind.Str, text.ToString()))
            ElseIf c = "["c Then
                ' A ]] inside brackets is not read as an escaped ], as SQL Server reads it; here
                ' the name ends at the first ].
                Dim close = sql.IndexOf("]"c, i)
                i = If(close < 0, sql.Length, close + 1)
                tokens.Add(New Token(Kind.Bracketed, sql.Substring(start + 1, i - start - 2)))
            ElseIf c = """"c Then
                Dim close = sql.IndexOf(""""c, i + 1)
                i = If(close < 0, sql.Length, close + 1)
                tokens.Add(New Token(Kind.Bracketed, sql.Substring(start + 1, i - start - 2)))
            ElseIf c = "@"c OrElse Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                i += 1
                While i < sql.Length AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c OrElse sql(i) = "@"c OrElse sql(i) = "#"c OrElse sql(i) = "$"c)
                    i += 1
                End While
                tokens.Add(New Token(If(c = "@"c, Kind.Param, Kind.Word), sql.Substring(start, i - start)))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < sql.Length AndAlso Char.IsDigit(sql(i + 1))) Then
                While i < sql.Length AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c) : i += 1 : End While
                tokens.Add(New Token(Kind.Number, sql.Substring(start, i - start)))
            Else
                Dim two = If(i + 1 < sql.Length, sql.Substring(i, 2), "")
                If two = "<>" OrElse two = "<=" OrElse two = ">=" OrElse two = "!=" OrElse two = "||" Then
                    i += 2
                Else
                    i += 1
                End If
                tokens.Add(New Token(Kind.Symbol, sql.Substring(start, i - start)))
            End If
        End While
        Return tokens
    End Function

    Private Function Render(ByVal tokens As IEnumerable(Of Token)) As String
        Dim text As New StringBuilder
        For Each t In tokens
            Select Case t.Kind
                Case Kind.Str : text.Append("'").Append(t.Text.Replace("'", "''")).Append("'")
                Case Kind.Bracketed : text.Append("[").Append(t.Text).Append("]")
                Case Else : text.Append(t.Text)
            End Select
        Next
        Return text.ToString()
    End Function

    ''' <summary>The index of the next token that is not a space, or the count.</summary>
    Private Function NextToken(ByVal tokens As List(Of Token), ByVal i As Integer) As Integer
        i += 1
        While i < tokens.Count AndAlso tokens(i).Kind = Kind.Space : i += 1 : End While
        Return i
    End Function

    Private Function PreviousToken(ByVal tokens As List(Of Token), ByVal i As Integer) As Integer
        i -= 1
        While i >= 0 AndAlso tokens(i).Kind = Kind.Space : i -= 1 : End While
        Return i
    End Function

    ''' <summary>The index of the parenthesis that closes the one at i.</summary>
    Private Function Closing(ByVal tokens As List(Of Token), ByVal i As Integer) As Integer
        Dim depth As Integer = 0
        For j As Integer = i To tokens.Count - 1
            If tokens(j).Is_("(") Then depth += 1
            If tokens(j).Is_(")") Then
                depth -= 1
                If depth = 0 Then Return j
            End If
        Next
        Return tokens.Count - 1
    End Function

    Private Function Opening(ByVal tokens As List(Of Token), ByVal i As Integer) As Integer
        Dim depth As Integer = 0
        For j As Integer = i To 0 Step -1
            If tokens(j).Is_(")") Then depth += 1
            If tokens(j).Is_("(") Then
                depth -= 1
                If depth = 0 Then Return j
            End If
        Next
        Return 0
    End Function

    Public Function Translate(ByVal sql As String) As String
        Dim tokens = Tokenize(sql)
        ' dbo. and [dbo]. prefixes
        For p As Integer = tokens.Count - 2 To 0 Step -1
            If (tokens(p).Kind = Kind.Word OrElse tokens(p).Kind = Kind.Bracketed) AndAlso tokens(p).Text.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso tokens(p + 1).Is_(".") Then
                tokens.RemoveRange(p, 2)
            End If
        Next
        For Each t In tokens
            ' Every string literal in either date form is rewritten, even one bound for a text
            ' column, where SQL Server would keep the text as written.
            If t.Kind = Kind.Str Then t.Text = NormalizeDate(t.Text)
        Next
        ' Convert(type, x) -> Cast(x As type)
        Dim i As Integer = -1
        Do While i + 1 < tokens.Count
            i += 1
            If tokens(i).Is_("convert") AndAlso NextToken(tokens, i) < tokens.Count AndAlso tokens(NextToken(tokens, i)).Is_("(") Then
                Dim open = NextToken(tokens, i), close = Closing(tokens, open)
                Dim comma = -1, depth = 0
                For j As Integer = open + 1 To close - 1
                    If tokens(j).Is_("(") Then depth += 1
                    If tokens(j).Is_(")") Then depth -= 1
                    If depth = 0 AndAlso tokens(j).Is_(",") Then
                        comma = j
                        Exit For
                    End If
                Next
                If comma < 0 Then Continue Do
                Dim type = tokens(NextToken(tokens, open)).Text.ToLowerInvariant()
                ' Numeric types other than the integer kinds become real here, so decimal and
                ' money lose the exact scale that SQL Server keeps.
                Dim target = If(TextTypes.Contains(type), "text", If(type.Contains("int"), "integer", If(type.Contains("date"), "text", "real")))
                Dim inner = tokens.GetRange(comma + 1, close - comma - 1)
                Dim replacement As New List(Of Token) From {New Token(Kind.Word, "cast"), New Token(Kind.Symbol, "(")}
                replacement.AddRange(inner)
                replacement.Add(New Token(Kind.Word, " as " & target))
                replacement.Add(New Token(Kind.Symbol, ")"))
                tokens.RemoveRange(i, close - i + 1)
                tokens.InsertRange(i, replacement)
            End If
        Loop
        ' IsNull(a, b) -> IfNull(a, b): ISNULL is an operator in SQLite
        For i = 0 To tokens.Count - 1
            Dim n = NextToken(tokens, i)
            If tokens(i).Is_("isnull") AndAlso n < tokens.Count AndAlso tokens(n).Is_("(") Then tokens(i) = New Token(Kind.Word, "ifnull")
        Next
        ' Union [All] (Select ...) -> Union [All] Select ...
        For i = 0 To tokens.Count - 1
            If tokens(i).Is_("union") Then
                Dim n = NextToken(tokens, i)
                If n < tokens.Count AndAlso tokens(n).Is_("all") Then n = NextToken(tokens, n)
                If n < tokens.Count AndAlso tokens(n).Is_("(") Then
                    Dim close = Closing(tokens, n)
                    tokens(close) = New Token(Kind.Space, " ")
                    tokens(n) = New Token(Kind.Space, " ")
                End If
            End If
        Next
        ' + joining strings -> ||
        For i = 0 To tokens.Count - 1
            ' Only chains with a string literal or a listed string function become ||; SQL Server
            ' also joins two text columns by their types, and those stay numeric addition here.
            If tokens(i).Is_("+") AndAlso IsStringChain(tokens, i) Then tokens(i) = New Token(Kind.Symbol, "||")
        Next
        TextColumnsIgnoreCase(tokens)
        Return Render(tokens)
    End Function

    ''' <summary>Whether any operand of the + or - chain through the operator at i is text.</summary>
    Private Function IsStringChain(ByVal tokens As List(Of Token), ByVal at As Integer) As Boolean
        For Each direction In {-1, 1}
            Dim i = at
            Do
                i = If(direction < 0, PreviousToken(tokens, i), NextToken(tokens, i))
                If i < 0 OrElse i >= tokens.Count Then Exit Do
                Dim t = tokens(i)
                If t.Kind = Kind.Str Then Return True
                If t.Is_(")") AndAlso direction < 0 Then
                    Dim open = Opening(tokens, i)
                    Dim before = PreviousToken(tokens, open)
                    If before >= 0 AndAlso StringFunctions.Contains(tokens(before).Text) Then Return True
                    i = If(before >= 0 AndAlso tokens(before).Kind = Kind.Word AndAlso Not ChainBreaks.Contains(tokens(before).Text), before, open)
                    Continue Do
                End If
                If t.Is_("(") AndAlso direction > 0 Then
                    i = Closing(tokens, i)
                    Continue Do
                End If
                If t.Kind = Kind.Word AndAlso direction > 0 AndAlso StringFunctions.Contains(t.Text) Then Return True
                If t.Kind = Kind.Symbol AndAlso Not (t.Text = "+" OrElse t.Text = "-" OrElse t.Text = "." OrElse t.Text = "||" OrElse t.Text = "*" OrElse t.Text = "/") Then Exit Do
                If t.Kind = Kind.Word AndAlso ChainBreaks.Contains(t.Text) Then Exit Do
            Loop
        Next
        Return False
    End Function

    ''' <summary>CREATE TABLE and ALTER TABLE ... ADD: text columns get SQL Server's collation; bracketed type names lose their brackets.</summary>
    Private Sub TextColumnsIgnoreCase(ByVal tokens As List(Of Token))
        Dim first = NextToken(tokens, -1)
        If first >= tokens.Count Then Return
        Dim definitions As New List(Of Integer) ' index of each column's name
        If tokens(first).Is_("create") AndAlso tokens(NextToken(tokens, first)).Is_("table") Then
            Dim open = tokens.FindIndex(Function(t) t.Is_("("))
            If open < 0 Then Return
            Dim close = Closing(tokens, open)
            definitions.Add(NextToken(tokens, open))
            Dim depth = 0
            For j As Integer = open + 1 To close - 1
                If tokens(j).Is_("(") Then depth += 1
                If tokens(j).Is_(")") Then depth -= 1
                If depth = 0 AndAlso tokens(j).Is_(",") Then definitions.Add(NextToken(tokens, j))
            Next
        ElseIf tokens(first).Is_("alter") Then
            Dim add = tokens.FindIndex(Function(t) t.Is_("add"))
            If add < 0 Then Return
            Dim name = NextToken(tokens, add)
            If name < tokens.Count AndAlso tokens(name).Is_("column") Then name = NextToken(tokens, name)
            definitions.Add(name)
        Else
            Return
        End If
        For d As Integer = definitions.Count - 1 To 0 Step -1
            Dim typeAt = NextToken(tokens, definitions(d))
            If typeAt >= tokens.Count Then Continue For
            If tokens(typeAt).Kind = Kind.Bracketed Then tokens(typeAt) = New Token(Kind.Word, tokens(typeAt).Text)
            If Not TextTypes.Contains(tokens(typeAt).Text) Then Continue For
            Dim after = NextToken(tokens, typeAt)
            If after < tokens.Count AndAlso tokens(after).Is_("(") Then after = NextToken(tokens, Closing(tokens, after))
            tokens.Insert(after, New Token(Kind.Word, " COLLATE SQLSERVER "))
        Next
    End Sub

    ''' <summary>'MM/dd/yyyy' and 'yyyy/MM/dd' (as us_english SQL Server reads them) in the stored date form; other text as it is.</summary>
    Public Function NormalizeDate(ByVal text As String) As String
        ' Only these two slash forms are read here; SQL Server also reads forms such as 'yyyyMMdd'
        ' or month names, which stay plain text here.
        Dim m = DateMDY.Match(text)
        Dim year, month, day As Integer
        If m.Success Then
            month = CInt(m.Groups(1).Value) : day = CInt(m.Groups(2).Value) : year = CInt(m.Groups(3).Value)
        Else
            m = DateYMD.Match(text)
            If Not m.Success Then Return text
            year = CInt(m.Groups(1).Value) : month = CInt(m.Groups(2).Value) : day = CInt(m.Groups(3).Value)
        End If
        If month < 1 OrElse month > 12 OrElse day < 1 OrElse day > Date.DaysInMonth(year, month) Then Return text
        Return New Date(year, month, day).ToString(StoredDate, Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Function IsStoredDate(ByVal text As String) As Boolean
        Return Stored.IsMatch(text)
    End Function

    ''' <summary>The statements of a batch, split at semicolons outside strings and brackets.</summary>
    Public Function SplitStatements(ByVal sql As String) As List(Of String)
        Dim statements As New List(Of String)
        Dim current As New List(Of Token)
        For Each t In Tokenize(sql)
            If t.Is_(";") Then
                statements.Add(Render(current))
                current.Clear()
            Else
                current.Add(t)
            End If
        Next
        statements.Add(Render(current))
        Return statements.Where(Function(s) s.Trim() <> "").ToList()
    End Function

    ''' <summary>The @names a translated statement uses.</summary>
    Public Function ParameterNames(ByVal sql As String) As IEnumerable(Of String)
        Return Tokenize(sql).Where(Function(t) t.Kind = Kind.Param).Select(Function(t) t.Text).Distinct(StringComparer.OrdinalIgnoreCase)
    End Function

    Public Function Unqualified(ByVal name As String) As String
        Dim parts = name.Split("."c)
        Return parts(parts.Length - 1).Trim("["c, "]"c)
    End Function

    ''' <summary>A literal's value: a number, a string (dates in the stored form) or NULL.</summary>
    Public Function LiteralValue(ByVal literal As String) As Object
        Dim tokens = Tokenize(literal).Where(Function(x) x.Kind <> Kind.Space).ToList()
        If tokens.Count = 0 OrElse tokens(0).Is_("null") Then Return DBNull.Value
        Dim t = tokens(tokens.Count - 1)
        Dim negative = tokens(0).Is_("-")
        If t.Kind = Kind.Number Then
            If t.Text.Contains(".") Then Return If(negative, -1, 1) * Double.Parse(t.Text, Globalization.CultureInfo.InvariantCulture)
            Return If(negative, -1L, 1L) * Long.Parse(t.Text)
        End If
        Return NormalizeDate(t.Text)
    End Function

    ''' <summary>CREATE PROCEDURE: name, parameters (a line each: name, tab, default) and body; else Nothing.</summary>
    Public Function ParseProcedure(ByVal sql As String) As String()
        Dim tokens = Tokenize(sql)
        Dim i = NextToken(tokens, -1)
        If i >= tokens.Count OrElse Not tokens(i).Is_("create") Then Return Nothing
        i = NextToken(tokens, i)
        If i >= tokens.Count OrElse Not (tokens(i).Is_("procedure") OrElse tokens(i).Is_("proc")) Then Return Nothing
        i = NextToken(tokens, i)
        Dim name As New StringBuilder
        While i < tokens.Count AndAlso (tokens(i).Kind = Kind.Word OrElse tokens(i).Kind = Kind.Bracketed OrElse tokens(i).Is_("."))
            name.Append(tokens(i).Text)
            i += 1
        End While
        Dim parameters As New StringBuilder
        Dim depth = 0
        While i < tokens.Count AndAlso Not (depth = 0 AndAlso tokens(i).Is_("as"))
            If tokens(i).Is_("(") Then depth += 1
            If tokens(i).Is_(")") Then depth -= 1
            If tokens(i).Kind = Kind.Param Then
                parameters.Append(tokens(i).Text)
                Dim j = i + 1
                Dim innerDepth = 0
                While j < tokens.Count AndAlso Not (innerDepth = 0 AndAlso (tokens(j).Is_(",") OrElse tokens(j).Is_("as") OrElse tokens(j).Kind = Kind.Param))
                    If tokens(j).Is_("(") Then innerDepth += 1
                    If tokens(j).Is_(")") Then innerDepth -= 1
                    If tokens(j).Is_("=") Then
                        parameters.Append(ControlChars.Tab).Append(Render(tokens.GetRange(j + 1, 1 + If(tokens(NextToken(tokens, j)).Is_("-"), NextToken(tokens, NextToken(tokens, j)), NextToken(tokens, j)) - j - 1)).Trim())
                        Exit While
                    End If
                    j += 1
                End While
                parameters.Append(ControlChars.Lf)
            End If
            i += 1
        End While
        Dim body = Render(tokens.GetRange(i + 1, Math.Max(0, tokens.Count - i - 1))).Trim()
        Dim wrapped = Regex.Match(body, "^begin\b(.*)\bend$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If wrapped.Success Then body = wrapped.Groups(1).Value
        Return {Unqualified(name.ToString()), parameters.ToString(), body}
    End Function

    ''' <summary>Statements the engine carries out itself: {"SET"}, {"BACKUP", database, file} or {"EXEC", name, arguments...}.</summary>
    Public Function Special(ByVal statement As String) As String()
        Dim tokens = Tokenize(statement).Where(Function(t) t.Kind <> Kind.Space).ToList()
        If tokens.Count = 0 Then Return Nothing
        If tokens(0).Is_("set") AndAlso tokens.Count > 1 AndAlso tokens(1).Kind = Kind.Word Then Return {"SET"}
        ' Only the exact form BACKUP DATABASE name TO DISK = file is recognized; anything after
        ' the file, such as WITH options, is not read here, unlike SQL Server.
        If tokens(0).Is_("backup") AndAlso tokens.Count >= 7 AndAlso tokens(1).Is_("database") AndAlso tokens(3).Is_("to") AndAlso tokens(4).Is_("disk") AndAlso tokens(5).Is_("=") Then
            Return {"BACKUP", Render({tokens(2)}), Render({tokens(6)})}
        End If
        If tokens(0).Is_("exec") OrElse tokens(0).Is_("execute") Then
            Dim parts As New List(Of String) From {"EXEC"}
            Dim name As New StringBuilder
            Dim i = 1
            While i < tokens.Count AndAlso (tokens(i).Kind = Kind.Word OrElse tokens(i).Kind = Kind.Bracketed OrElse tokens(i).Is_("."))
                name.Append(tokens(i).Text)
                i += 1
            End While
            parts.Add(name.ToString())
            Dim argument As New List(Of Token)
            For j As Integer = i To tokens.Count - 1
                If tokens(j).Is_(",") Then
                    parts.Add(Render(argument))
                    argument.Clear()
                Else
                    argument.Add(tokens(j))
                End If
            Next
            If argument.Count > 0 Then parts.Add(Render(argument))
            Return parts.ToArray()
        End If
        Return Nothing
    End Function
End Module
