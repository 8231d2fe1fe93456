''' <summary>
''' Holds a ledger group's fields and saves or updates it through stored procedures over the
''' SqlClient connection ConnectionName. Each method first opens the connection with
''' Common_Function, then builds a stored-procedure command in the shared Cmd variable. It adds
''' every field as a named parameter, executes the command and disposes it. The company always comes
''' from Global_Company_ID, not from this object.
''' </summary>
Public Class cls_Ledger_Group_Master
    Private Group_ID As Integer
    Private Group_Name As String
    Private Group_Code As String
    Private Header_Group_ID As Integer
    Private Book_Type As String
    Private Head_Type As String
    Private Remarks As String

    Public Property pGroup_Id() As Integer
        Get
            Return Group_ID
        End Get
        Set(ByVal Value As Integer)
            Group_ID = Value
        End Set
    End Property

    Public Property pHGroup_Id() As Integer
        Get
            Return Header_Group_ID
        End Get
        Set(ByVal Value As Integer)
            Header_Group_ID = Value
        End Set
    End Property
    Public Property p_name() As String
        Get
            Return Group_Name
        End Get
        Set(ByVal Value As String)
            Group_Name = Value
        End Set
    End Property
    Public Property pGroup_Code() As String
        Get
            Return Group_Code
        End Get
        Set(ByVal Value As String)
            Group_Code = Value
        End Set
    End Property

    Public Property pBook_Type() As String
        Get
            Return Book_Type
        End Get
        Set(ByVal Value As String)
            Book_Type = Value
        End Set
    End Property

    Public Property pHead_Type() As String
        Get
            Return Head_Type
        End Get
        Set(ByVal Value As String)
            Head_Type = Value
        End Set
    End Property

    Public Property pRemarks() As Object
        Get
            Return Remarks
        End Get
        Set(ByVal Value As Object)
            Remarks = Value
        End Set
    End Property

    Public Sub Save_Group_Information()

        ' Open_Connection runs before ConnectionName is attached to the command and used.
        ' AddWithValue infers each parameter's SQL type from the field's .NET type, so Integer
        ' fields go as int and String fields as nvarchar.
        Cmd = New SqlClient.SqlCommand
        Cmd.CommandText = "Save_Ledger_Group_Information"
        Object_Common_Function = New Common_Function
        Call Object_Common_Function.Open_Connection()
        Cmd.Connection = ConnectionName
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Parameters.AddWithValue("@Group_ID", Group_ID)
        Cmd.Parameters.AddWithValue("@Group_Name", Group_Name)
        Cmd.Parameters.AddWithValue("@Group_Code", Group_Code)
        Cmd.Parameters.AddWithValue("@HeaderGroupID", Header_Group_ID)
        Cmd.Parameters.AddWithValue("@BookType", Book_Type)
        Cmd.Parameters.AddWithValue("@HeadType", Head_Type)
        Cmd.Parameters.AddWithValue("@Company_ID", Global_Company_ID)
        Cmd.Parameters.AddWithValue("@Ledger_Remarks", Remarks)
        Cmd.ExecuteNonQuery()
        ' Disposing the command does not close ConnectionName, which stays open for later calls.
        Cmd.Dispose()
    End Sub

    Public Sub Update_Group_Information()
        Cmd = New SqlClient.SqlCommand
        Cmd.CommandText = "Update_Ledger_Group_Information"
        Object_Common_Function = New Common_Function
        Call Object_Common_Function.Open_Connection()
        Cmd.Connection = ConnectionName
        Cmd.CommandType = CommandType.StoredProcedure
        ' The update procedure takes the group's identifier as @Ledger_ID rather than @Group_ID.
        ' This name must follow that procedure's signature, not Save's.
        Cmd.Parameters.AddWithValue("@Ledger_ID", Group_ID)
        Cmd.Parameters.AddWithValue("@Group_Name", Group_Name)
        Cmd.Parameters.AddWithValue("@Group_Code", Group_Code)
        Cmd.Parameters.AddWithValue("@HeaderGroupID", Header_Group_ID)
        Cmd.Parameters.AddWithValue("@BookType", Book_Type)
        Cmd.Parameters.AddWithValue("@HeadType", Head_Type)
        Cmd.Parameters.AddWithValue("@Company_ID", Global_Company_ID)
        Cmd.Parameters.AddWithValue("@Ledger_Remarks", Remarks)
        Cmd.ExecuteNonQuery()
        Cmd.Dispose()
    End Sub

End Class
