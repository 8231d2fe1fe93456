' The SQL Server stand-in's engine: each database is one SQLite file, and T-SQL is carried over to SQLite (TSql.vb).
' Text columns compare as SQL Server's default collation does, without regard to case or trailing spaces; dates are
' kept as 'yyyy-MM-dd HH:mm:ss' text, so that =, <, BETWEEN and ORDER BY work, and come back as datetime.
Imports Mono.Data.Sqlite

''' <summary>
''' Makes a SQL Server database out of a SQLite file. Open keeps one Database per file and runs the
''' script only when it creates the file. ExecuteBatch and ExecuteProcedure pass T-SQL through TSql
''' into SQLite. Describe and FromSqlite give each result column a SQL Server type, guessed from its
''' declared type or from its values, where SQL Server reports each column's own type.
''' </summary>
Public Enum SqlType
    Text
    Int
    BigInt
    Bit
    Float
    [Decimal]
    DateTime
End Enum

Public Class ResultColumn
    Public Name As String
    Public Type As SqlType
    Public Scale As Integer
End Class

''' <summary>A statement's outcome: columns and rows for a query, else the number of rows it changed.</summary>
Public Class StatementResult
    Public Columns As List(Of ResultColumn)
    Public ReadOnly Rows As New List(Of Object())
    Public RowsAffected As Long
End Class

''' <summary>An engine error, with the results of the statements that ran before it.</summary>
Public Class SqlError
    Inherits Exception
    Public ReadOnly Done As List(Of StatementResult)

    Public Sub New(ByVal message As String, ByVal done As List(Of StatementResult))
        MyBase.New(message)
        Me.Done = done
    End Sub
End Class

Public Class Database
    Private Shared ReadOnly Opened As New Dictionary(Of String, Database)(StringComparer.Ordinal)
    Private ReadOnly m_Connection As SqliteConnection
    Private ReadOnly m_File As String

    Shared Sub New()
        SqliteFunction.RegisterFunction(GetType(MonthFunction))
        SqliteFunction.RegisterFunction(GetType(YearFunction))
        SqliteFunction.RegisterFunction(GetType(DayFunction))
        SqliteFunction.RegisterFunction(GetType(LenFunction))
        SqliteFunction.RegisterFunction(GetType(GetDateFunction))
        SqliteFunction.RegisterFunction(GetType(SqlServerCollation))
    End Sub

    ''' <summary>The database of that name in the folder; a new one is made, and the script run in it.</summary>
    Public Shared Function Open(ByVal folder As String, ByVal name As String, ByVal script As String) As Database
        Dim file = Path.GetFullPath(Path.Combine(folder, name.ToLowerInvariant() & ".db"))
        SyncLock Opened
            Dim db As Database = Nothing
            If Opened.TryGetValue(file, db) Then Return db
            Dim isNew = Not IO.File.Exists(file)
            db = New Database(file)
            If isNew AndAlso script IsNot Nothing Then db.RunScript(IO.File.ReadAllText(script))
            Opened(file) = db
            Return db
        End SyncLock
    End Function

    Private Sub New(ByVal file As String)
        m_File = file
        m_Connection = New SqliteConnection("Data Source=" & file)
        m_Connection.Open()
        For Each setup In {"CREATE TABLE IF NOT EXISTS __procedures (name TEXT PRIMARY KEY COLLATE NOCASE, parameters TEXT, body TEXT)",
                           "CREATE VIEW IF NOT EXISTS sysobjects AS SELECT rowid AS id, name COLLATE NOCASE AS name, CASE type WHEN 'table' THEN 'U' ELSE 'V' END AS xtype FROM sqlite_master WHERE type IN ('table', 'view') AND name NOT LIKE 'sqlite%' AND name <> '__procedures' UNION ALL SELECT -rowid, name, 'P' FROM __procedures",
                           "CREATE VIEW IF NOT EXISTS syscolumns AS SELECT m.rowid AS id, p.name COLLATE NOCASE AS name FROM sqlite_master AS m, pragma_table_info(m.name) AS p WHERE m.type = 'table'"}
            Using cmd As New SqliteCommand(setup, m_Connection)
                cmd.ExecuteNonQuery()
            End Using
        Next
    End Sub

    ''' <summary>Runs a script of batches separated by GO lines.</summary>
    Public Sub RunScript(ByVal script As String)
        For Each batch In Text.RegularExpressions.Regex.Split(script, "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline Or Text.RegularExpressions.RegexOptions.IgnoreCase)
            ExecuteBatch(batch, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase))
        Next
    End Sub

    Public Function ExecuteBatch(ByVal sql As String, ByVal parameters As Dictionary(Of String, Object)) As List(Of StatementResult)
        SyncLock Me
            Dim results As New List(Of StatementResult)
            Try
                Dim procedure = TSql.ParseProcedure(sql)
                If procedure IsNot Nothing Then
                    ' INSERT OR REPLACE makes CREATE PROCEDURE overwrite a procedure of the same
                    ' name, unlike SQL Server, which fails when the procedure already exists.
                    Using cmd As New SqliteCommand("INSERT OR REPLACE INTO __procedures VALUES (@name, @parameters, @body)", m_Connection)
                        cmd.Parameters.AddWithValue("@name", procedure(0))
                        cmd.Parameters.AddWithValue("@parameters", procedure(1))
                        cmd.Parameters.AddWithValue("@body", procedure(2))
                        cmd.ExecuteNonQuery()
                    End Using
                    results.Add(New StatementResult)
                    Return results
                End If
                For Each statement In TSql.SplitStatements(sql)
                    results.Add(Execute(statement, parameters))
                Next
            Catch ex As SqlError
                Throw New SqlError(ex.Message, results)
            Catch ex As Exception
                Throw New SqlError(CleanMessage(ex.Message), results)
            End Try
            Return results
        End SyncLock
    End Function

    Public Function ExecuteProcedure(ByVal name As String, ByVal arguments As Dictionary(Of String, Object)) As List(Of StatementResult)
        Dim declared As String = Nothing, body As String = Nothing
        SyncLock Me
            Using cmd As New SqliteCommand("SELECT parameters, body FROM __procedures WHERE name = @name", m_Connection)
                cmd.Parameters.AddWithValue("@name", TSql.Unqualified(name))
                Using reader = cmd.ExecuteReader()
                    If reader.Read() Then
                        declared = reader.GetString(0)
                        body = reader.GetString(1)
                    End If
                End Using
            End Using
        End SyncLock
        If body Is Nothing Then Throw New SqlError("Could not find stored procedure '" & name & "'.", New List(Of StatementResult))
        Dim bound As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        ' Only declared parameters are bound, so an argument the procedure does not declare is
        ' silently dropped, unlike SQL Server, which raises an error for it.
        For Each line In declared.Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            Dim parts = line.Split(ControlChars.Tab)
            Dim value As Object = Nothing
            If arguments.TryGetValue(parts(0), value) Then
                bound(parts(0)) = value
            ElseIf parts.Length > 1 Then
                bound(parts(0)) = TSql.LiteralValue(parts(1))
            Else
                Throw New SqlError("Procedure or function '" & name & "' expects parameter '" & parts(0) & "', which was not supplied.", New List(Of StatementResult))
            End If
        Next
        Return ExecuteBatch(body, bound)
    End Function

    Private Function Execute(ByVal statement As String, ByVal parameters As Dictionary(Of String, Object)) As StatementResult
        Dim special = TSql.Special(statement)
        If special IsNot Nothing Then
            Select Case special(0)
                ' SET statements are accepted and ignored here, unlike SQL Server, which applies
                ' the option.
                Case "SET" : Return New StatementResult
                Case "BACKUP"
                    ' SQL Server takes a Windows path: its backslashes are folder separators.
                    Dim target = Convert.ToString(Resolve(special(2), parameters)).Replace("\"c, IO.Path.DirectorySeparatorChar)
                    ' An existing backup file is deleted and replaced by a SQLite copy of the
                    ' database, unlike SQL Server, which by default appends a backup set to an
                    ' existing file and writes its own backup format.
                    If IO.File.Exists(target) Then IO.File.Delete(target)
                    Using cmd As New SqliteCommand("VACUUM INTO @target", m_Connection)
                        cmd.Parameters.AddWithValue("@target", target)
                        cmd.ExecuteNonQuery()
                    End Using
                    Return New StatementResult
                Case "EXEC"
                    Dim arguments As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                    For n As Integer = 2 To special.Length - 1
                        Dim pair = special(n).Split(New Char() {"="c}, 2)
                        If pair.Length = 2 Then
                            arguments(pair(0).Trim()) = Resolve(pair(1).Trim(), parameters)
                        Else
                            arguments("#" & (n - 2)) = Resolve(pair(0).Trim(), parameters)
                        End If
                    Next
                    Return ExecuteProcedureInline(special(1), arguments)
            End Select
        End If
        Dim text = TSql.Translate(statement)
        Using cmd As New SqliteCommand(text, m_Connection)
            For Each name In TSql.ParameterNames(text)
                Dim value As Object = Nothing
                If Not parameters.TryGetValue(name, value) Then Throw New SqlError("Must declare the scalar variable """ & name & """.", Nothing)
                cmd.Parameters.AddWithValue(name, ToSqlite(value))
            Next
            Using reader = cmd.ExecuteReader()
                Dim result As New StatementResult
                If reader.FieldCount = 0 Then
                    result.RowsAffected = Math.Max(0, reader.RecordsAffected)
                    Return result
                End If
                Dim declaredTypes(reader.FieldCount - 1) As String
                For c As Integer = 0 To reader.FieldCount - 1
                    declaredTypes(c) = reader.GetDataTypeName(c)
                Next
                While reader.Read()
                    Dim row(reader.FieldCount - 1) As Object
                    reader.GetValues(row)
                    result.Rows.Add(row)
                End While
                result.Columns = New List(Of ResultColumn)
                For c As Integer = 0 To reader.FieldCount - 1
                    result.Columns.Add(Describe(reader.GetName(c), declaredTypes(c), result.Rows, c))
                Next
                For Each row In result.Rows
                    For c As Integer = 0 To row.Length - 1
                        row(c) = FromSqlite(row(c), result.Columns(c))
                    Next
                Next
                result.RowsAffected = result.Rows.Count
                Return result
            End Using
        End Using
    End Function

    ''' <summary>EXEC inside a batch: positional arguments take the procedure's parameters in order.</summary>
    Private Function ExecuteProcedureInline(ByVal name As String, ByVal arguments As Dictionary(Of String, Object)) As StatementResult
        Dim declared As String
        Using cmd As New SqliteCommand("SELECT parameters FROM __procedures WHERE name = @name", m_Connection)
            cmd.Parameters.AddWithValue("@name", TSql.Unqualified(name))
            declared = Convert.ToString(cmd.ExecuteScalar())
        End Using
        Dim names = declared.Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Split(ControlChars.Tab)(0)).ToList()
        Dim named As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        For Each pair In arguments
            If pair.Key.StartsWith("#") Then
                Dim position = CInt(pair.Key.Substring(1))
                ' Positional arguments beyond the declared parameters are dropped, unlike SQL
                ' Server, which fails the call for too many arguments.
                If position < names.Count Then named(names(position)) = pair.Value
            Else
                named(pair.Key) = pair.Value
            End If
        Next
        Dim results = ExecuteProcedure(name, named)
        ' Only the last result set that has columns is returned, unlike SQL Server, where EXEC of
        ' a procedure yields every result set it produces.
        Return If(results.LastOrDefault(Function(r) r.Columns IsNot Nothing), New StatementResult)
    End Function

    Private Shared Function Resolve(ByVal token As String, ByVal parameters As Dictionary(Of String, Object)) As Object
        If token.StartsWith("@") Then Return parameters(token)
        Return TSql.LiteralValue(token)
    End Function

    Private Shared Function CleanMessage(ByVal message As String) As String
        Dim lines = message.Replace(vbCr, "").Split(ControlChars.Lf)
        Return lines(lines.Length - 1).Trim()
    End Function

    ''' <summary>A parameter value as SQLite keeps it: dates and date-like text in the stored date form.</summary>
    Private Shared Function ToSqlite(ByVal value As Object) As Object
        If value Is Nothing Then Return DBNull.Value
        If TypeOf value Is Date Then Return CDate(value).ToString(TSql.StoredDate, Globalization.CultureInfo.InvariantCulture)
        If TypeOf value Is String Then Return TSql.NormalizeDate(CStr(value))
        If TypeOf value Is Decimal Then Return CDbl(value)
        Return value
    End Function

    ''' <summary>The SQL Server type of a result column: from its declared type, else from its values.</summary>
    Private Shared Function Describe(ByVal name As String, ByVal declared As String, ByVal rows As List(Of Object()), ByVal c As Integer) As ResultColumn
        Dim column As New ResultColumn With {.Name = If(Text.RegularExpressions.Regex.IsMatch(name, "[()+*/'|<>=,-]|^[\d.]+$"), "", name)}
        Dim decl = If(declared, "").ToLowerInvariant()
        Dim values = rows.Select(Function(r) r(c)).Where(Function(v) v IsNot Nothing AndAlso Not TypeOf v Is DBNull).ToList()
        If decl.Contains("date") OrElse decl.Contains("time") Then
            column.Type = SqlType.DateTime
        ElseIf decl.Contains("char") OrElse decl.Contains("text") Then
            column.Type = SqlType.Text
        ElseIf decl.Contains("dec") OrElse decl.Contains("numeric") OrElse decl.Contains("money") Then
            column.Type = SqlType.Decimal
            Dim scale = Text.RegularExpressions.Regex.Match(decl, ",\s*(\d+)")
            column.Scale = If(scale.Success, CInt(scale.Groups(1).Value), If(decl.Contains("money"), 4, 0))
        ElseIf decl = "bit" Then
            column.Type = SqlType.Bit
        ElseIf decl.Contains("int") Then
            column.Type = If(decl.Contains("big"), SqlType.BigInt, SqlType.Int)
        ElseIf decl.Contains("float") OrElse decl.Contains("real") OrElse decl.Contains("double") Then
            column.Type = SqlType.Float
        ElseIf values.Count = 0 Then
            column.Type = SqlType.Text
        ElseIf values.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Integer) Then
            column.Type = If(values.All(Function(v) CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue), SqlType.Int, SqlType.BigInt)
        ElseIf values.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Double) Then
            ' With no declared type, a column of numbers that includes doubles becomes decimal.
            ' Its scale starts at 2 and rises until every value rounds to itself, up to 6. For
            ' example, 1.5 and 0.125 give scale 3, since 0.125 rounded to 2 places is 0.12. SQL
            ' Server instead reports the expression's own type.
            column.Type = SqlType.Decimal
            column.Scale = 2
            For Each v In values
                While column.Scale < 6 AndAlso Math.Round(CDbl(v), column.Scale) <> CDbl(v)
                    column.Scale += 1
                End While
            Next
        ElseIf values.All(Function(v) TypeOf v Is String AndAlso TSql.IsStoredDate(CStr(v))) Then
            column.Type = SqlType.DateTime
        Else
            column.Type = SqlType.Text
        End If
        Return column
    End Function

    Private Shared Function FromSqlite(ByVal value As Object, ByVal column As ResultColumn) As Object
        If value Is Nothing OrElse TypeOf value Is DBNull Then Return DBNull.Value
        Dim invariant = Globalization.CultureInfo.InvariantCulture
        Try
            Select Case column.Type
                Case SqlType.DateTime
                    If TypeOf value Is Date Then Return value
                    Dim moment As Date
                    If Date.TryParse(TSql.NormalizeDate(Convert.ToString(value, invariant)), invariant, Globalization.DateTimeStyles.None, moment) Then Return moment
                    Return DBNull.Value
                Case SqlType.Int : Return CInt(Convert.ToDouble(value, invariant))
                Case SqlType.BigInt : Return CLng(Convert.ToDouble(value, invariant))
                Case SqlType.Bit : Return Convert.ToDouble(value, invariant) <> 0
                Case SqlType.Float : Return Convert.ToDouble(value, invariant)
                Case SqlType.Decimal : Return Convert.ToDecimal(value, invariant)
                Case Else
                    If TypeOf value Is Double Then Return CDbl(value).ToString("R", invariant)
                    If TypeOf value Is Byte() Then Return Encoding.UTF8.GetString(CType(value, Byte()))
                    Return Convert.ToString(value, invariant)
            End Select
        Catch ex As FormatException
            Return DBNull.Value
        Catch ex As InvalidCastException
            Return DBNull.Value
        Catch ex As OverflowException
            Return DBNull.Value
        End Try
    End Function
End Class

''' <summary>T-SQL's Month(), Year() and Day() of a stored date.</summary>
<SqliteFunction(Name:="month", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class MonthFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Return DatePart(args(0), Function(d) d.Month)
    End Function

    Friend Shared Function DatePart(ByVal value As Object, ByVal part As Func(Of Date, Integer)) As Object
        If value Is Nothing OrElse TypeOf value Is DBNull Then Return DBNull.Value
        Dim moment As Date
        If Date.TryParse(TSql.NormalizeDate(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)), Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, moment) Then Return part(moment)
        Return DBNull.Value
    End Function
End Class

<SqliteFunction(Name:="year", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class YearFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Return MonthFunction.DatePart(args(0), Function(d) d.Year)
    End Function
End Class

<SqliteFunction(Name:="day", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class DayFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Return MonthFunction.DatePart(args(0), Function(d) d.Day)
    End Function
End Class

''' <summary>T-SQL's Len(): the length without trailing spaces.</summary>
<SqliteFunction(Name:="len", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class LenFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return DBNull.Value
        Return CLng(Convert.ToString(args(0), Globalization.CultureInfo.InvariantCulture).TrimEnd(" "c).Length)
    End Function
End Class

''' <summary>T-SQL's GetDate(), in the stored date form.</summary>
<SqliteFunction(Name:="getdate", Arguments:=0, FuncType:=FunctionType.Scalar)>
Public Class GetDateFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Return Date.Now.ToString(TSql.StoredDate, Globalization.CultureInfo.InvariantCulture)
    End Function
End Class

''' <summary>SQL Server's default comparison of text: without regard to case, and trailing spaces ignored.</summary>
<SqliteFunction(Name:="SQLSERVER", FuncType:=FunctionType.Collation)>
Public Class SqlServerCollation
    Inherits SqliteFunction
    Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
        ' Ordinal comparison after case folding orders text by character code, where SQL Server's
        ' default collation orders it by its language rules.
        Return String.Compare(param1.TrimEnd(" "c), param2.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase)
    End Function
End Class
