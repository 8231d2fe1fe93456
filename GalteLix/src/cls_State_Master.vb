''' <summary>
''' Holds one state record (ID, name, code, country ID, company ID, remarks) and writes it in two
''' different ways. Save_State_Master runs the Save_State_Information stored procedure on the
''' already open ConName, matching all six values by parameter name. Update_State_Master first
''' reopens ConName through a new Common_Function, then runs a text Update on Master_State whose ?
''' markers are bound by position, so the appended order (code, name, remarks, country, ID) must
''' match the Set list and Where clause; Company_ID is not written. Text sizes are at least 1 and
''' Nothing becomes an empty value, so "KA" gets size 2 and Nothing gets size 1.
''' </summary>
Public Class cls_State_Master
    Private State_ID As Integer
    Private State_Name As String
    Private State_Code As String
    Private Company_ID As Integer
    Private State_Remarks As String
    Private State_Country_Id As Integer
    Public Property pState_Id() As Integer
        Get
            Return State_ID
        End Get
        Set(ByVal Value As Integer)
            State_ID = Value
        End Set
    End Property
    Public Property pState_Country_Id() As Integer
        Get
            Return State_Country_Id
        End Get
        Set(ByVal Value As Integer)
            State_Country_Id = Value
        End Set
    End Property
    Public Property pState_Name() As String
        Get
            Return State_Name
        End Get
        Set(ByVal Value As String)
            State_Name = Value
        End Set
    End Property
    Public Property pState_Code() As String
        Get
            Return State_Code
        End Get
        Set(ByVal Value As String)
            State_Code = Value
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
    Public Property pState_Remarks() As String
        Get
            Return State_Remarks
        End Get
        Set(ByVal Value As String)
            State_Remarks = Value
        End Set
    End Property
    Public Sub Save_State_Master()
        CmdADODB = New ADODB.Command
        With CmdADODB
            .CommandText = "Save_State_Information"
            .ActiveConnection = ConName
            .CommandType = ADODB.CommandTypeEnum.adCmdStoredProc
            .Parameters.Item("@State_ID").Value = State_ID
            .Parameters.Item("@State_Name").Value = State_Name
            .Parameters.Item("@State_Code").Value = State_Code
            .Parameters.Item("@State_Country_ID").Value = State_Country_Id
            .Parameters.Item("@State_Remarks").Value = State_Remarks
            .Parameters.Item("@Company_ID").Value = Company_ID
            .Execute()
        End With
    End Sub
    Public Sub Update_State_Master()
        sQry = "Update Master_State Set State_Code=?"
        sQry = sQry & ",State_Name=?"
        sQry = sQry & ",State_Remarks=?"
        sQry = sQry & ",State_Country_ID=?"
        sQry = sQry & " Where State_Id=?"
        Object_Common_Function = New Common_Function
        Object_Common_Function.Open_Connection()
        Dim CmdUpdate As New ADODB.Command
        With CmdUpdate
            .ActiveConnection = ConName
            .CommandText = sQry
            .CommandType = ADODB.CommandTypeEnum.adCmdText
            .Parameters.Append(.CreateParameter("State_Code", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(State_Code)), If(State_Code, "")))
            .Parameters.Append(.CreateParameter("State_Name", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(State_Name)), If(State_Name, "")))
            .Parameters.Append(.CreateParameter("State_Remarks", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(State_Remarks)), If(State_Remarks, "")))
            .Parameters.Append(.CreateParameter("State_Country_ID", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, State_Country_Id))
            .Parameters.Append(.CreateParameter("State_Id", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, State_ID))
            .Execute()
        End With
    End Sub

End Class
