''' <summary>
''' Holds one region record (ID, name, code, company ID, remarks) behind properties that store
''' values unchecked, and writes it through ADODB stored procedures. Callers set the properties,
''' then call Save_Region_Master to run Save_Region_Information or Update_Region_Master to run
''' Update_Region_Information; both pass the same five values matched by parameter name. Neither
''' method opens a connection: each binds ConName as the active connection and fills parameters that
''' ADO retrieves from the procedure's definition, so ConName must already be open, for example
''' through Common_Function.Open_Connection. Each call replaces CmdADODB, which is not local to
''' either method.
''' </summary>
Public Class cls_Region_Master
    Private Region_ID As Integer
    Private Region_Name As String
    Private Region_Code As String
    Private Company_ID As Integer
    Private Region_Remarks As String
    Public Property pRegion_Id() As Integer
        Get
            Return Region_ID
        End Get
        Set(ByVal Value As Integer)
            Region_ID = Value
        End Set
    End Property
    Public Property pRegion_Name() As String
        Get
            Return Region_Name
        End Get
        Set(ByVal Value As String)
            Region_Name = Value
        End Set
    End Property
    Public Property pRegion_Code() As String
        Get
            Return Region_Code
        End Get
        Set(ByVal Value As String)
            Region_Code = Value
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
    Public Property pRegion_Remarks() As String
        Get
            Return Region_Remarks
        End Get
        Set(ByVal Value As String)
            Region_Remarks = Value
        End Set
    End Property
    Public Sub Save_Region_Master()
        CmdADODB = New ADODB.Command
        With CmdADODB
            .CommandText = "Save_Region_Information"
            .ActiveConnection = ConName
            .CommandType = ADODB.CommandTypeEnum.adCmdStoredProc
            .Parameters.Item("@Region_ID").Value = Region_ID
            .Parameters.Item("@Region_Name").Value = Region_Name
            .Parameters.Item("@Region_Code").Value = Region_Code
            .Parameters.Item("@Company_ID").Value = Company_ID
            .Parameters.Item("@Region_Remarks").Value = Region_Remarks
            .Execute()
        End With
    End Sub
    Public Sub Update_Region_Master()
        CmdADODB = New ADODB.Command
        With CmdADODB
            .CommandText = "Update_Region_Information"
            .ActiveConnection = ConName
            .CommandType = ADODB.CommandTypeEnum.adCmdStoredProc
            .Parameters.Item("@Region_ID").Value = Region_ID
            .Parameters.Item("@Region_Name").Value = Region_Name
            .Parameters.Item("@Region_Code").Value = Region_Code
            .Parameters.Item("@Company_ID").Value = Company_ID
            .Parameters.Item("@Region_Remarks").Value = Region_Remarks
            .Execute()
        End With
    End Sub

End Class
