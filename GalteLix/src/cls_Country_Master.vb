''' <summary>
''' Holds one country's fields and writes them to the database. New countries go through the
''' Save_Country_Information stored procedure, and existing ones through an UPDATE of Master_Country
''' keyed by Country_ID. Both run on ConName after the caller has set the properties.
''' </summary>
Public Class cls_Country_Master
    Private Country_ID As Integer
    Private Country_Name As String
    Private Country_Code As String
    Private Company_ID As Integer
    Private Country_Remarks As String

    Public Property pCountry_Id() As Integer
        Get
            Return Country_ID
        End Get
        Set(ByVal Value As Integer)
            Country_ID = Value
        End Set
    End Property

    Public Property pCountry_Name() As String
        Get
            Return Country_Name
        End Get
        Set(ByVal Value As String)
            Country_Name = Value
        End Set
    End Property

    Public Property pCountry_Code() As String
        Get
            Return Country_Code
        End Get
        Set(ByVal Value As String)
            Country_Code = Value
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

    Public Property pCountry_Remarks() As String
        Get
            Return Country_Remarks
        End Get
        Set(ByVal Value As String)
            Country_Remarks = Value
        End Set
    End Property

    ''' <summary>
    ''' Assigns each value to the procedure's parameter of the same name, looked up once
    ''' ActiveConnection and CommandType are set. A name the procedure lacks fails at that lookup.
    ''' ConName must already be open here.
    ''' </summary>
    Public Sub Save_Country_Master()
        CmdADODB = New ADODB.Command
        CmdADODB.CommandText = "Save_Country_Information"
        CmdADODB.ActiveConnection = ConName
        CmdADODB.CommandType = ADODB.CommandTypeEnum.adCmdStoredProc
        CmdADODB.Parameters.Item("@Country_ID").Value = Country_ID
        CmdADODB.Parameters.Item("@Country_Name").Value = Country_Name
        CmdADODB.Parameters.Item("@Country_Code").Value = Country_Code
        CmdADODB.Parameters.Item("@Company_ID").Value = Company_ID
        CmdADODB.Parameters.Item("@Country_Remarks").Value = Country_Remarks
        CmdADODB.Execute()
    End Sub

    ''' <summary>
    ''' Only code, name and remarks are rewritten; Company_ID stays as first saved. Quotes are
    ''' doubled, so a name A'B is stored as written.
    ''' </summary>
    Public Sub Update_Country_Master()
        sQry = "Update Master_Country Set Country_Code='" & Replace(Country_Code, "'", "''") & "'"
        sQry = sQry & ",Country_Name='" & Replace(Country_Name, "'", "''") & "'"
        sQry = sQry & ",Country_Remarks='" & Replace(Country_Remarks, "'", "''") & "'"
        sQry = sQry & " Where Country_Id=" & Country_ID
        ' Opens the connection through a new Common_Function before the statement is executed on
        ' ConName.
        Object_Common_Function = New Common_Function
        Object_Common_Function.Open_Connection()
        ConName.Execute(sQry)
    End Sub
End Class
