''' <summary>
''' Holds one unit record (ID, name, code, region ID, company ID, remarks, two address lines, city
''' ID) behind properties that store values unchecked, with pCity_Id backed by CityID.
''' Save_Unit_Master runs the Save_Unit_Information stored procedure and Update_Unit_Master runs
''' Update_Unit_Information, both passing the same nine values. The two methods assign them in
''' slightly different orders, which has no effect because parameters are matched by name. Neither
''' method opens a connection: each binds ConName, which must already be open, and fills parameters
''' that ADO retrieves from the procedure's definition, replacing CmdADODB on every call.
''' </summary>
Public Class cls_Unit_Master
    Private Unit_ID As Integer
    Private Unit_Name As String
    Private Unit_Code As String
    Private Company_ID As Integer
    Private Unit_Remarks As String
    Private Unit_Region_Id As Integer
    Private Address1 As String
    Private Address2 As String
    Private CityID As Integer
    Public Property pUnit_Id() As Integer
        Get
            Return Unit_ID
        End Get
        Set(ByVal Value As Integer)
            Unit_ID = Value
        End Set
    End Property
    Public Property pCity_Id() As Integer
        Get
            Return CityID
        End Get
        Set(ByVal Value As Integer)
            CityID = Value
        End Set
    End Property
    Public Property pUnit_Region_Id() As Integer
        Get
            Return Unit_Region_Id
        End Get
        Set(ByVal Value As Integer)
            Unit_Region_Id = Value
        End Set
    End Property
    Public Property pUnit_Name() As String
        Get
            Return Unit_Name
        End Get
        Set(ByVal Value As String)
            Unit_Name = Value
        End Set
    End Property
    Public Property pAddress1() As String
        Get
            Return Address1
        End Get
        Set(ByVal Value As String)
            Address1 = Value
        End Set
    End Property
    Public Property pAddress2() As String
        Get
            Return Address2
        End Get
        Set(ByVal Value As String)
            Address2 = Value
        End Set
    End Property

    Public Property pUnit_Code() As String
        Get
            Return Unit_Code
        End Get
        Set(ByVal Value As String)
            Unit_Code = Value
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
    Public Property pUnit_Remarks() As String
        Get
            Return Unit_Remarks
        End Get
        Set(ByVal Value As String)
            Unit_Remarks = Value
        End Set
    End Property
    Public Sub Save_Unit_Master()
        CmdADODB = New ADODB.Command
        With CmdADODB
            .CommandText = "Save_Unit_Information"
            .ActiveConnection = ConName
            .CommandType = ADODB.CommandTypeEnum.adCmdStoredProc
            .Parameters.Item("@Unit_ID").Value = Unit_ID
            .Parameters.Item("@Unit_Name").Value = Unit_Name
            .Parameters.Item("@Unit_Code").Value = Unit_Code
            .Parameters.Item("@Unit_Region_ID").Value = Unit_Region_Id
            .Parameters.Item("@Unit_Remarks").Value = Unit_Remarks
            .Parameters.Item("@Company_ID").Value = Company_ID
            .Parameters.Item("@Address1").Value = Address1
            .Parameters.Item("@Address2").Value = Address2
            .Parameters.Item("@CityID").Value = CityID
            .Execute()
        End With
    End Sub
    Public Sub Update_Unit_Master()
        CmdADODB = New ADODB.Command
        With CmdADODB
            .CommandText = "Update_Unit_Information"
            .ActiveConnection = ConName
            .CommandType = ADODB.CommandTypeEnum.adCmdStoredProc
            .Parameters.Item("@Unit_ID").Value = Unit_ID
            .Parameters.Item("@Unit_Name").Value = Unit_Name
            .Parameters.Item("@Unit_Code").Value = Unit_Code
            .Parameters.Item("@Unit_Region_ID").Value = Unit_Region_Id
            .Parameters.Item("@Company_ID").Value = Company_ID
            .Parameters.Item("@Unit_Remarks").Value = Unit_Remarks
            .Parameters.Item("@Address1").Value = Address1
            .Parameters.Item("@Address2").Value = Address2
            .Parameters.Item("@CityID").Value = CityID
            .Execute()
        End With
    End Sub

End Class
