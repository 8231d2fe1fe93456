' Stand-in for ADO (Microsoft ActiveX Data Objects, the COM library ADODB), which has no COM here.
' A SQL Server connection string (Provider=SQLOLEDB...) is handed on to System.Data.SqlClient without its Provider
' keyword; a Jet one (Provider=Microsoft.Jet.OLEDB.4.0;Data Source=X.mdb) opens the SQLite file X.mdb through
' Mono.Data.Sqlite, since the Jet engine is a Windows DLL. A Recordset reads all its rows at Open, so that many may be
' open on one connection; fields are found by name without regard to case, and NULL comes back as DBNull.
' Only the members that the program calls are here. The enum and class roots are left without the names of
' System.Data's types (CommandType, DataTable ...) that the same files use unqualified.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports Mono.Data.Sqlite

Public Enum CursorTypeEnum
    adOpenUnspecified = -1
    adOpenForwardOnly = 0
    adOpenKeyset = 1
    adOpenDynamic = 2
    adOpenStatic = 3
End Enum

Public Enum LockTypeEnum
    adLockUnspecified = -1
    adLockReadOnly = 1
    adLockPessimistic = 2
    adLockOptimistic = 3
    adLockBatchOptimistic = 4
End Enum

Public Enum CommandTypeEnum
    adCmdUnknown = 8
    adCmdText = 1
    adCmdTable = 2
    adCmdStoredProc = 4
End Enum

Public Enum DataTypeEnum
    adInteger = 3
    adVarWChar = 202
End Enum

Public Enum ParameterDirectionEnum
    adParamInput = 1
End Enum

Public Enum ObjectStateEnum
    adStateClosed = 0
    adStateOpen = 1
End Enum

Public Class Connection
    Private m_Db As DbConnection

    Shared Sub New()
        SqliteFunction.RegisterFunction(GetType(JetDate))
    End Sub

    Public Property ConnectionString As String = ""

    Public ReadOnly Property State As Integer
        Get
            If m_Db IsNot Nothing AndAlso m_Db.State = ConnectionState.Open Then Return ObjectStateEnum.adStateOpen
            Return ObjectStateEnum.adStateClosed
        End Get
    End Property

    Public Sub Open(Optional ByVal ConnectionString As String = "")
        If ConnectionString <> "" Then Me.ConnectionString = ConnectionString
        Dim parts As New DbConnectionStringBuilder()
        parts.ConnectionString = Me.ConnectionString
        Dim provider As String = ""
        If parts.ContainsKey("Provider") Then provider = parts("Provider").ToString()
        parts.Remove("Provider")
        If provider.StartsWith("Microsoft.Jet", StringComparison.OrdinalIgnoreCase) Then
            m_Db = New SqliteConnection("Data Source=" & parts("Data Source").ToString())
        Else
            m_Db = New SqlConnection(parts.ConnectionString)
        End If
        m_Db.Open()
    End Sub

    Public Sub Close()
        If m_Db IsNot Nothing Then m_Db.Close()
        m_Db = Nothing
    End Sub

    ' A transaction is begun, committed or rolled back by its T-SQL statement, which SQLite takes as well.
    Public Sub BeginTrans()
        Execute("BEGIN TRANSACTION")
    End Sub

    Public Sub CommitTrans()
        Execute("COMMIT TRANSACTION")
    End Sub

    Public Sub RollbackTrans()
        Execute("ROLLBACK TRANSACTION")
    End Sub

    Public Function Execute(ByVal CommandText As String) As Recordset
        Using cmd = CreateCommand(CommandText)
            cmd.ExecuteNonQuery()
        End Using
        Return Nothing
    End Function

    Friend Function CreateCommand(ByVal text As String) As DbCommand
        If m_Db Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
        Dim cmd = m_Db.CreateCommand()
        cmd.CommandText = text
        cmd.CommandTimeout = 0
        Return cmd
    End Function

    Friend Function Fill(ByVal cmd As DbCommand) As DataTable
        Dim table As New DataTable()
        Dim adapter As DbDataAdapter
        If TypeOf m_Db Is SqliteConnection Then
            adapter = New SqliteDataAdapter(CType(cmd, SqliteCommand))
        Else
            adapter = New SqlDataAdapter(CType(cmd, SqlCommand))
        End If
        Using adapter
            adapter.Fill(table)
        End Using
        Return table
    End Function
End Class

''' <summary>
''' Jet keeps text written into a Date/Time column as a date, read with the regional settings. A SQLite file that stands
''' in for a .mdb calls jetdate() from a trigger on such a column, so that it holds the date as ISO text: it reads back
''' as a date and sorts by date.
''' </summary>
<SqliteFunction(Name:="jetdate", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class JetDate
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Dim value As Date
        If Date.TryParse(Convert.ToString(args(0)), value) Then Return value.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
        Return args(0)
    End Function
End Class

Public Class ConnectionClass
    Inherits Connection
End Class

Public Class Recordset
    Private m_Table As New DataTable()
    Private m_Position As Integer
    Private m_Open As Boolean

    Public Sub Open(ByVal Source As Object, ByVal ActiveConnection As Object,
                    Optional ByVal CursorType As CursorTypeEnum = CursorTypeEnum.adOpenUnspecified,
                    Optional ByVal LockType As LockTypeEnum = LockTypeEnum.adLockUnspecified)
        Dim con = CType(ActiveConnection, Connection)
        Using cmd = con.CreateCommand(Source.ToString())
            m_Table = con.Fill(cmd)
        End Using
        m_Position = 0
        m_Open = True
    End Sub

    Public ReadOnly Property State As Integer
        Get
            Return If(m_Open, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
        End Get
    End Property

    Public Sub Close()
        If Not m_Open Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
        m_Open = False
        m_Table = New DataTable()
    End Sub

    Public ReadOnly Property EOF As Boolean
        Get
            Return m_Position >= m_Table.Rows.Count
        End Get
    End Property

    Public ReadOnly Property RecordCount As Integer
        Get
            Return m_Table.Rows.Count
        End Get
    End Property

    Public Sub MoveNext()
        If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
        m_Position += 1
    End Sub

    Public Sub MoveFirst()
        m_Position = 0
    End Sub

    Public ReadOnly Property Fields As Fields
        Get
            Return New Fields(Me)
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Object) As Field
        Get
            Return Fields(Index)
        End Get
    End Property

    Friend ReadOnly Property Table As DataTable
        Get
            Return m_Table
        End Get
    End Property

    Friend ReadOnly Property Position As Integer
        Get
            Return m_Position
        End Get
    End Property
End Class

Public Class Fields
    Private ReadOnly m_Owner As Recordset

    Friend Sub New(ByVal owner As Recordset)
        m_Owner = owner
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return m_Owner.Table.Columns.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Object) As Field
        Get
            Dim column As DataColumn
            If TypeOf Index Is String Then
                ' DataColumnCollection looks a name up without regard to case when no column has it exactly.
                column = m_Owner.Table.Columns(CStr(Index))
            Else
                column = m_Owner.Table.Columns(CInt(Index))
            End If
            If column Is Nothing Then Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
            Return New Field(m_Owner, column)
        End Get
    End Property
End Class

Public Class Field
    Private ReadOnly m_Owner As Recordset
    Private ReadOnly m_Column As DataColumn

    Friend Sub New(ByVal owner As Recordset, ByVal column As DataColumn)
        m_Owner = owner
        m_Column = column
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return m_Column.ColumnName
        End Get
    End Property

    Public ReadOnly Property Value As Object
        Get
            If m_Owner.EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Return m_Owner.Table.Rows(m_Owner.Position)(m_Column)
        End Get
    End Property

    Public ReadOnly Property UnderlyingValue As Object
        Get
            Return Value
        End Get
    End Property
End Class

Public Class Parameter
    Public Property Name As String = ""
    Public Property Value As Object
End Class

Public Class Parameters
    Private ReadOnly m_Items As New List(Of Parameter)

    ''' <summary>A stored procedure's parameter is made when it is first named, as ADO asks the provider for them.</summary>
    Public ReadOnly Property Item(ByVal Index As Object) As Parameter
        Get
            If Not TypeOf Index Is String Then Return m_Items(CInt(Index))
            Dim found = m_Items.Find(Function(p) String.Equals(p.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
            If found Is Nothing Then
                found = New Parameter With {.Name = CStr(Index)}
                m_Items.Add(found)
            End If
            Return found
        End Get
    End Property

    Public Sub Append(ByVal p As Parameter)
        m_Items.Add(p)
    End Sub

    Friend ReadOnly Property List As List(Of Parameter)
        Get
            Return m_Items
        End Get
    End Property
End Class

Public Class Command
    Public Property ActiveConnection As Connection
    Public Property CommandText As String = ""
    Public Property CommandType As CommandTypeEnum = CommandTypeEnum.adCmdUnknown
    Public ReadOnly Property Parameters As New Parameters

    Public Function CreateParameter(Optional ByVal Name As String = "", Optional ByVal Type As DataTypeEnum = DataTypeEnum.adVarWChar,
                                    Optional ByVal Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput,
                                    Optional ByVal Size As Integer = 0, Optional ByVal Value As Object = Nothing) As Parameter
        Return New Parameter With {.Name = Name, .Value = Value}
    End Function

    Public Function Execute(Optional ByRef RecordsAffected As Object = Nothing, Optional ByRef Parameters As Object = Nothing,
                            Optional ByVal Options As Integer = -1) As Recordset
        Using cmd = ActiveConnection.CreateCommand(CommandText)
            If CommandType = CommandTypeEnum.adCmdStoredProc Then
                cmd.CommandType = System.Data.CommandType.StoredProcedure
                For Each p In Me.Parameters.List
                    AddValue(cmd, If(p.Name.StartsWith("@"), p.Name, "@" & p.Name), p.Value)
                Next
            Else
                ' ? placeholders take the values of the Parameters array, else the appended parameters, in order.
                Dim values As New List(Of Object)
                If TypeOf Parameters Is Object() Then
                    values.AddRange(CType(Parameters, Object()))
                Else
                    values.AddRange(Me.Parameters.List.ConvertAll(Function(p) p.Value))
                End If
                Dim text As New System.Text.StringBuilder()
                Dim quoted As Boolean, n As Integer
                For Each c In CommandText
                    If c = "'"c Then quoted = Not quoted
                    If c = "?"c AndAlso Not quoted Then
                        text.Append("@p" & n)
                        AddValue(cmd, "@p" & n, values(n))
                        n += 1
                    Else
                        text.Append(c)
                    End If
                Next
                cmd.CommandText = text.ToString()
            End If
            RecordsAffected = cmd.ExecuteNonQuery()
        End Using
        Return Nothing
    End Function

    Private Shared Sub AddValue(ByVal cmd As DbCommand, ByVal name As String, ByVal value As Object)
        Dim p = cmd.CreateParameter()
        p.ParameterName = name
        p.Value = If(value, DBNull.Value)
        cmd.Parameters.Add(p)
    End Sub
End Class
