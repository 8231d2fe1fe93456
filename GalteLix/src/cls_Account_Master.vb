''' <summary>
''' Holds one ledger account's fields and writes them to the HeadMaster table as either an insert or
''' an update. A caller fills the properties, each a plain pass-through to a private field. It then
''' calls Save_Account_Information for a new row, or Update_Account_Information to rewrite the row
''' whose HeadID equals pAccount_Id. Both methods build SQL text in the shared sQry variable,
''' doubling single quotes in string values and writing dates as MM/dd/yyyy. Save runs on the ADODB
''' connection ConName and may first read the parent row. Update runs on the SqlClient connection
''' ConnectionName, so whichever connection a call uses must already be open.
''' </summary>
Public Class cls_Account_Master
    Private Account_ID As Integer
    Private Account_Name As String
    Private Account_Code As String ' Combined Code with Parent Code
    Private Group_ID As Integer
    Private Opening_Balance As Double
    Private Address As String
    Private CityId As Integer
    Private CSTNo As String
    Private CSTDate As DateTime
    Private TINNo As String
    Private TinDate As DateTime
    Private Remarks As String
    Private PartyType As Integer
    Private CreditLimit As Double
    Private CreditDays As Integer
    Private Auto_id As Integer
    Private Account_Type As String
    Private AccountMainCode As String
    Private PANNO As String
    Private LinkedTo As Integer
    Private ManualId As String

    Public Property Manual_Id() As String
        Get
            Return ManualId
        End Get
        Set(ByVal value As String)
            ManualId = value
        End Set
    End Property
    Public Property pAccount_PANNO() As String
        Get
            Return PANNO
        End Get
        Set(ByVal value As String)
            PANNO = value
        End Set
    End Property
    Public Property pAccount_Id() As Integer
        Get
            Return Account_ID
        End Get
        Set(ByVal Value As Integer)
            Account_ID = Value
        End Set
    End Property

    Public Property pAuto_Id() As Integer
        Get
            Return Auto_id
        End Get
        Set(ByVal Value As Integer)
            Auto_id = Value
        End Set
    End Property

    Public Property pGroup_Id() As Integer
        Get
            Return Group_ID
        End Get
        Set(ByVal Value As Integer)
            Group_ID = Value
        End Set
    End Property

    Public Property pAccount_Type() As String
        Get
            Return Account_Type
        End Get
        Set(ByVal Value As String)
            Account_Type = Value
        End Set
    End Property

    Public Property pAccount_Main_Code() As String
        Get
            Return AccountMainCode
        End Get
        Set(ByVal Value As String)
            AccountMainCode = Value
        End Set
    End Property

    Public Property pAccount_name() As String
        Get
            Return Account_Name
        End Get
        Set(ByVal Value As String)
            Account_Name = Value
        End Set
    End Property

    Public Property pAccount_Code() As String
        Get
            Return Account_Code
        End Get
        Set(ByVal Value As String)
            Account_Code = Value
        End Set
    End Property

    Public Property pAddress() As String
        Get
            Return Address
        End Get
        Set(ByVal Value As String)
            Address = Value
        End Set
    End Property

    Public Property pCity_id() As Integer
        Get
            Return CityId
        End Get
        Set(ByVal Value As Integer)
            CityId = Value
        End Set
    End Property

    ''' <summary>
    ''' Typed Object but stored in a String field, so any assigned value is converted to text on the
    ''' way in and is read back as a String.
    ''' </summary>
    Public Property pRemarks() As Object
        Get
            Return Remarks
        End Get
        Set(ByVal Value As Object)
            Remarks = Value
        End Set
    End Property

    Public Property pOpeningBalance() As Double
        Get
            Return Opening_Balance
        End Get
        Set(ByVal Value As Double)
            Opening_Balance = Value
        End Set
    End Property

    Public Property pCSTNo() As String
        Get
            Return CSTNo
        End Get
        Set(ByVal Value As String)
            CSTNo = Value
        End Set
    End Property

    Public Property pCSTDate() As DateTime
        Get
            Return CSTDate
        End Get
        Set(ByVal Value As DateTime)
            CSTDate = Value
        End Set
    End Property

    Public Property pTINNo() As String
        Get
            Return TINNo
        End Get
        Set(ByVal Value As String)
            TINNo = Value
        End Set
    End Property

    Public Property pTinDate() As DateTime
        Get
            Return TinDate
        End Get
        Set(ByVal Value As DateTime)
            TinDate = Value
        End Set
    End Property

    Public Property pPartyType() As Integer
        Get
            Return PartyType
        End Get
        Set(ByVal Value As Integer)
            PartyType = Value
        End Set
    End Property

    Public Property pCreditLimit() As Double
        Get
            Return CreditLimit
        End Get
        Set(ByVal Value As Double)
            CreditLimit = Value
        End Set
    End Property

    Public Property pCreditDays() As Integer
        Get
            Return CreditDays
        End Get
        Set(ByVal Value As Integer)
            CreditDays = Value
        End Set
    End Property

    Public Property pLinkedTo() As Integer
        Get
            Return LinkedTo
        End Get
        Set(ByVal Value As Integer)
            LinkedTo = Value
        End Set
    End Property

    Public Sub Save_Account_Information()
        ' The column list fixes the order of the 26 values appended below. Any column added or
        ' removed here needs a matching value at the same position.
        sQry = "Insert Into HeadMaster (HeadID,HeadName,ParentID,CombinedCode,Opening_Balance,Address,CityID,CreditLimit,CreditDays,CSTNo,CSTDate,TinNo,TINDate,PartyType,CompanyID,AccountType,AutoID,AccountMainCode,PANNO,GroupType,Child,HeadType,UnitID,LedgerType,Manualcode,HEADCODE1)"
        sQry = sQry & " Values ( " & Account_ID
        ' Doubling quotes keeps the literal closed: a name A'B becomes 'A''B' in the statement and
        ' is stored as A'B.
        sQry = sQry & ",'" & Replace(Account_Name, "'", "''") & "'"
        ' Group_ID is written to ParentID, which places the account under its group's row in the
        ' same table.
        sQry = sQry & "," & Group_ID
        sQry = sQry & ",'" & Replace(Account_Code, "'", "''") & "'"
        sQry = sQry & "," & Opening_Balance
        sQry = sQry & ",'" & Replace(Address, "'", "''") & "'"
        sQry = sQry & "," & CityId
        sQry = sQry & "," & CreditLimit
        sQry = sQry & "," & CreditDays
        sQry = sQry & ",'" & Replace(CSTNo, "'", "''") & "'"
        ' Dates are written month first. The fifth of March, for example, becomes '03/05/yyyy', so
        ' the server must read these literals in month-day-year order.
        sQry = sQry & ",'" & Format(CSTDate, "MM/dd/yyyy") & "'"
        sQry = sQry & ",'" & Replace(TINNo, "'", "''") & "'"
        sQry = sQry & ",'" & Format(TinDate, "MM/dd/yyyy") & "'"
        sQry = sQry & "," & PartyType
        ' CompanyID comes from Global_Company_ID rather than from a property. The row belongs to
        ' whichever company is current when Save runs.
        sQry = sQry & "," & Global_Company_ID
        sQry = sQry & ",'" & Replace(Account_Type, "'", "''") & "'"
        sQry = sQry & "," & Auto_id
        sQry = sQry & ",'" & Replace(AccountMainCode, "'", "''") & "'"
        Dim GroupType As String = ""
        Dim RsGroupType As New ADODB.Recordset
        ' An empty ParticularHeadType marks an ordinary ledger: its HeadType is copied from the
        ' parent group's row and its LedgerType is 'L'. Any other value stores HeadType
        ' 'Reference' and LedgerType 'R'. Both branches append PANNO, GroupType 'S', Child 0 and
        ' Current_Unit_ID in the same positions.
        If ParticularHeadType = "" Then
            RsGroupType.Open("Select * From HeadMaster Where HeadID=" & Group_ID, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
            Try
                sQry = sQry & ",'" & Replace(PANNO, "'", "''") & "','" & "S" & "'," & 0 & ",'" & Replace(RsGroupType.Fields("HeadType").Value.ToString, "'", "''") & "'," & Current_Unit_ID & ",'" & "L'"
            Finally
                ' Finally closes the lookup recordset even when reading HeadType fails, as it does
                ' when no row has HeadID equal to Group_ID.
                RsGroupType.Close()
            End Try
        Else
            sQry = sQry & ",'" & Replace(PANNO, "'", "''") & "','" & "S" & "'," & 0 & ",'" & "Reference'," & Current_Unit_ID & ",'" & "R'"
        End If
        sQry = sQry & ",'" & Replace(ManualId, "'", "''") & "'"
        ' HEADCODE1 is '0' only for accounts under group 2; every other group gets NULL. For
        ' example, Group_ID 5 ends the statement with ",NULL)".
        If Group_ID = 2 Then
            sQry = sQry & ",'" & 0 & "')"
        Else
            sQry = sQry & ",NULL)"
        End If
        ConName.Execute(sQry)
    End Sub

    ''' <summary>
    ''' Rewrites the row keyed by Account_ID. CompanyID, GroupType, Child, HeadType, UnitID,
    ''' LedgerType and HEADCODE1 are not in the SET list, so they keep the values Save wrote.
    ''' </summary>
    Public Sub Update_Account_Information()
        sQry = "Update HeadMaster Set HeadName='" & Replace(Account_Name, "'", "''") & "'"
        sQry = sQry & ",CombinedCode='" & Replace(Account_Code, "'", "''") & "'"
        sQry = sQry & ",ParentID=" & Group_ID
        sQry = sQry & ",Opening_Balance=" & Opening_Balance
        sQry = sQry & ",Address='" & Replace(Address, "'", "''") & "'"
        sQry = sQry & ",CityID=" & CityId
        sQry = sQry & ",CreditLimit=" & CreditLimit
        sQry = sQry & ",CreditDays=" & CreditDays
        sQry = sQry & ",CSTNo='" & Replace(CSTNo, "'", "''") & "'"
        sQry = sQry & ",CSTDate='" & Format(CSTDate, "MM/dd/yyyy") & "'"
        sQry = sQry & ",TinNo='" & Replace(TINNo, "'", "''") & "'"
        sQry = sQry & ",Tindate='" & Format(TinDate, "MM/dd/yyyy") & "'"
        sQry = sQry & ",PartyType=" & PartyType
        sQry = sQry & ",AccountType='" & Replace(Account_Type, "'", "''") & "'"
        sQry = sQry & ",AutoID=" & Auto_id
        sQry = sQry & ",AccountMainCode='" & Replace(AccountMainCode, "'", "''") & "'"
        sQry = sQry & ",PANNO='" & Replace(PANNO, "'", "''") & "'"
        sQry = sQry & ",ManualCode='" & Replace(ManualId, "'", "''") & "'"
        sQry = sQry & " where HeadID=" & Account_ID
        ' Unlike Save, this runs through SqlClient on ConnectionName, and ExecuteNonQuery needs
        ' that connection already open. An Account_ID that matches no row changes nothing and
        ' raises no error.
        Dim CmdUpdate As New SqlClient.SqlCommand(sQry, ConnectionName)
        CmdUpdate.ExecuteNonQuery()
    End Sub
End Class
