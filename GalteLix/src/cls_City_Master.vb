''' <summary>
''' Holds one city's fields and writes them over the ConName connection. A new city is saved through
''' a stored procedure, and an existing one is changed with a SQL UPDATE on Master_City keyed by
''' City_ID. Callers set the properties and then call Save_City_Master or Update_City_Master; the
''' two paths write different sets of columns.
''' </summary>
Public Class cls_City_Master
    Private City_ID As Integer
    Private City_Name As String
    Private City_Code As String
    Private Company_ID As Integer
    Private City_Remarks As String
    Private City_State_Id As Integer

    Public Property pCity_Id() As Integer
        Get
            Return City_ID
        End Get
        Set(ByVal Value As Integer)
            City_ID = Value
        End Set
    End Property

    Public Property pCity_State_Id() As Integer
        Get
            Return City_State_Id
        End Get
        Set(ByVal Value As Integer)
            City_State_Id = Value
        End Set
    End Property

    Public Property pCity_Name() As String
        Get
            Return City_Name
        End Get
        Set(ByVal Value As String)
            City_Name = Value
        End Set
    End Property

    Public Property pCity_Code() As String
        Get
            Return City_Code
        End Get
        Set(ByVal Value As String)
            City_Code = Value
        End Set
    End Property

    Public Property pCompany_ID() As Integer
        Get
            Return Company_ID
        End Get
        Set(ByVal Value As Integer)
            Company_ID = Value
        End Set
    End Property

    Public Property pCity_Remarks() As String
        Get
            Return City_Remarks
        End Get
        Set(ByVal Value As String)
            City_Remarks = Value
        End Set
    End Property

    ''' <summary>
    ''' Parameters are read by name only after the connection and command type are set, so ADO can
    ''' supply the procedure's parameter list. Each name must match a parameter of
    ''' Save_City_Information. This method does not open ConName itself.
    ''' </summary>
    Public Sub Save_City_Master()
        CmdADODB = New ADODB.Command
        CmdADODB.CommandText = "Save_City_Information"
        CmdADODB.ActiveConnection = ConName
        CmdADODB.CommandType = ADODB.CommandTypeEnum.adCmdStoredProc
        CmdADODB.Parameters.Item("@City_ID").Value = City_ID
        CmdADODB.Parameters.Item("@City_Name").Value = City_Name
        CmdADODB.Parameters.Item("@City_Code").Value = City_Code
        CmdADODB.Parameters.Item("@City_State_ID").Value = City_State_Id
        CmdADODB.Parameters.Item("@City_Remarks").Value = City_Remarks
        CmdADODB.Parameters.Item("@Company_ID").Value = Company_ID
        CmdADODB.Execute()
    End Sub

    ''' <summary>
    ''' Company_ID is not part of the update, so a city keeps the company it was saved under. Quotes
    ''' in text values are doubled, so a name A'B is stored as written.
    ''' </summary>
    Public Sub Update_City_Master()
        sQry = "Update Master_City Set City_Code='" & Replace(City_Code, "'", "''") & "'"
        sQry = sQry & ",City_Name='" & Replace(City_Name, "'", "''") & "'"
        sQry = sQry & ",City_Remarks='" & Replace(City_Remarks, "'", "''") & "'"
        sQry = sQry & ",City_State_ID=" & City_State_Id
        sQry = sQry & " Where City_Id=" & City_ID
        ' A new Common_Function opens the connection before the statement runs, because Execute on
        ' ConName needs it open.
        Object_Common_Function = New Common_Function
        Object_Common_Function.Open_Connection()
        ConName.Execute(sQry)
    End Sub
End Class
