' Maintains a five-level chart of account groups and ledgers stored in HeadMaster. The user picks
' a level, a parent head and code parts, then inserts, updates or deletes one head. Picking a
' level in cmbGroupType refills the parent list. Picking a parent copies its code parts into the
' five code boxes, lists its children in AccountGrid and builds a name trail in lblDetail. HeadID
' and ActionType carry the record being edited between the search, grid double-click, save and
' delete handlers. Queries run on two connections: the ADODB ConName for recordset reads and a few
' direct statements, and the SqlClient ConnectionName opened in Load for parameterised lookups,
' inserts, updates and deletes.
Imports System.Data.SqlClient
Imports ADODB

Public Class frm_Acc_Group_Master_Group_Wise
    ''' <summary>
    ''' Shared by several handlers. Each query replaces it with a new Recordset, so a value read
    ''' from it holds only until the next handler reuses it.
    ''' </summary>
    Dim rsTemp As Recordset
    ''' <summary>
    ''' HeaderGroupID holds the CodeMaster SrNo of the level just above the chosen one, or 0 when
    ''' none is found. HeadID is the record being edited, and 0 while a new head is being added.
    ''' </summary>
    Dim HeaderGroupID As Integer, ParentCode As String, HeadID As Integer
    ''' <summary>
    ''' False while a new head is being entered, so Save inserts. Fill_Group_Information sets it
    ''' True, so Save updates HeadID and Delete is allowed.
    ''' </summary>
    Dim ActionType As Boolean
    Dim ConStr, TempHeadCode As String
    Dim HeadType As String
    Dim CMD As SqlCommand
    Dim cmdMain As SqlCommand
    ''' <summary>
    ''' First line of the lblDetail trail. It is set from the parent's HeadType and cleared when no
    ''' parent row is found.
    ''' </summary>
    Dim HeaderGroup As String
    ''' <summary>
    ''' Default back colour of the code boxes. It is captured in Load so Enable_Disable_Code can
    ''' restore it on locked boxes.
    ''' </summary>
    Dim colr As Color
    Dim dsTemp As DataSet
    Private Sub HeadIncrement()
        sQry = "Select max(Headcode" & cmbGroupType.SelectedValue & ") from headmaster "
        sQry = sQry & " Where Headcode1"
    End Sub

    Private Sub cmbGroupType_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbGroupType.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            cmbGroupType.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The selected value is the level number taken from CodeMaster.SrNo; heads store it as SrNo
    ''' minus one. The DataRowView check skips events raised while the value is still a bound row
    ''' object rather than a code.
    ''' </summary>
    Private Sub cmbGroupType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroupType.SelectedIndexChanged
        Dim FieldName As String
        If cmbGroupType.SelectedValue Is Nothing Then Exit Sub
        If cmbGroupType.SelectedValue.ToString().Trim() = _
            GetType(DataRowView).ToString() Then
            Exit Sub
        End If
        txtCode.Text = "00"
        Enable_Disable_Code()

        ' Reads the CodeMaster row whose SrNo is one below the chosen value, e.g. level 3 reads
        ' SrNo 2, and uses its name as the caption above the parent list.
        sQry = "Select * From CodeMaster " & _
               " Where SrNO=-1 + " & Val(cmbGroupType.SelectedValue)
        rsTemp = New ADODB.Recordset
        rsTemp.Open(sQry, ConName, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)

        If Not rsTemp.EOF Then
            Label3.Text = rsTemp.Fields("CodeName").Value.ToString
            HeaderGroupID = rsTemp.Fields("SrNo").Value
        Else
            HeaderGroup = ""
            HeaderGroupID = 0
            Label3.Text = "Group Head List"
        End If
        Object_Common_Function = New Common_Function
        ' Above level 1 the parent may be any head at a shallower level, because the filter is
        ' SrNo <= level - 2. So level 3 offers heads with SrNo 0 and 1, shown as combined code
        ' plus name. Level 1 heads take their parent from HeaderMaster instead.
        If cmbGroupType.SelectedValue > 1 Then
            FieldName = " CombinedCode + '    ' + HeadName as Code"
            sQry = " Where SrNO<=-2 + " & Val(cmbGroupType.SelectedValue) & _
                    " Order By headcode1,Headcode2,Headcode3,Headcode4,Headcode5 "
            Object_Common_Function.Fill_Combo("HeadMaster", FieldName, "HeadID", cmbUnderGroup, sQry)
        Else
            FieldName = "HeaderName"
            Object_Common_Function.Fill_Combo("HeaderMaster", FieldName, "HeaderCode", cmbUnderGroup, "")
        End If

        ' Assigning "0" first makes the assignment of "1" a change, so cmbUnderGroup's handler
        ' runs and refreshes the codes, grid and trail even if "1" was already selected.
        cmbUnderGroup.SelectedValue = "0"
        cmbUnderGroup.SelectedValue = "1"
        cmbUnderGroup.Focus()
    End Sub

    ''' <summary>
    ''' Rebuilds the Account_List table from scratch. For each master head (GroupType 'M') it looks
    ''' for active sub heads (GroupType 'S', Status null or 0) whose HeadCode1 starts with the
    ''' master's CombinedCode. It tries SrNo levels from HeaderGroupID - 1 down to 0 and keeps only
    ''' the first level that has rows; if no level matches, the master itself is written.
    ''' </summary>
    Private Sub Fill_Group_Combo()
        Dim I As Integer
        Dim bFlag As Boolean
        bFlag = False
        cmbUnderGroup.DataSource = Nothing
        sQry = "Select * From HeadMaster Where GroupType='M' order by HeadCode1,HeadCode2,HeadCode3,HeadCode4,HeadCode5"
        rsTemp = New ADODB.Recordset
        rsTemp.Open(sQry, ConName)
        cmbUnderGroup.Items.Clear()

        ' Emptied before the loop, so the table holds only this run's rows.
        ConName.Execute("Delete From Account_List")

        Do While Not rsTemp.EOF
            'Level 1 of Master
            I = HeaderGroupID - 1
            bFlag = False
            ' Example: HeaderGroupID 3 tries SrNo 2, then 1, then 0. Rows found at SrNo 2 end the
            ' search, so matches at shallower levels are not added for that master.
            While I >= 0
                ' Level 2 of Master
                sQry = "Select * From HeadMaster Where HeadCode1 Like '" & rsTemp.Fields("CombinedCode").Value & "%'"

                sQry = sQry & "  And (Status is null or Status=0) and groupType='S' And SrNo=" & I
                Dim rs As New Recordset
                rs.Open(sQry, ConName)
                If Not rs.EOF Then
                    Do While Not rs.EOF
                        ' Code gets the sub head's CombinedCode and HeadName1 gets its name, while
                        ' HeadName2 to HeadName5 receive the HeadCode2 to HeadCode5 values. Quotes
                        ' in the name are doubled for the SQL literal.
                        sQry = "Insert Into Account_List (Code,HeadName1,HeadName2,HeadName3,HeadName4,HeadName5,AccountID) Values ('" & rs.Fields("CombinedCode").Value.ToString & "',"
                        sQry = sQry & "'" & Replace(rs.Fields("HeadName").Value.ToString, "'", "''") & "','" & rs.Fields("HeadCode2").Value.ToString & "','" & rs.Fields("HeadCode3").Value.ToString & "','" & rs.Fields("HeadCode4").Value.ToString & "','" & rs.Fields("HeadCode5").Value.ToString & "',"
                        sQry = sQry & " " & rs.Fields("HeadID").Value & ")"
                        ConName.Execute(sQry)
                        rs.MoveNext()
                    Loop
                    bFlag = True
                    Exit While
                End If
                I = I - 1
            End While

            If Not bFlag Then
                ' The fallback row takes the master's HeadCode1 as Code, not its CombinedCode.
                sQry = "Insert Into Account_List (Code,HeadName1,HeadName2,HeadName3,HeadName4,HeadName5,AccountID) Values ('" & rsTemp.Fields("HeadCode1").Value.ToString & "',"
                sQry = sQry & "'" & Replace(rsTemp.Fields("HeadName").Value.ToString, "'", "''") & "','" & rsTemp.Fields("HeadCode2").Value.ToString & "','" & rsTemp.Fields("HeadCode3").Value.ToString & "','" & rsTemp.Fields("HeadCode4").Value.ToString & "','" & rsTemp.Fields("HeadCode5").Value.ToString & "',"
                sQry = sQry & " " & rsTemp.Fields("HeadID").Value & ")"
                ConName.Execute(sQry)
            End If
            rsTemp.MoveNext()
        Loop
    End Sub

    ''' <summary>
    ''' Locks all five code boxes in the saved colour, then unlocks only the box for the chosen
    ''' level, highlights and focuses it, and resets it to its all-zero default. The defaults have
    ''' widths 2, 1, 3, 1 and 2, so a blank joint code reads "00.0.000.0.00". A level outside 1 to 5
    ''' leaves every box locked.
    ''' </summary>
    Private Sub Enable_Disable_Code()
        txtCode.ReadOnly = True
        txtCode1.ReadOnly = True
        txtCode2.ReadOnly = True
        txtCode3.ReadOnly = True
        txtGroupCode.ReadOnly = True
        txtCode.BackColor = colr
        txtCode1.BackColor = colr
        txtCode2.BackColor = colr
        txtCode3.BackColor = colr
        txtGroupCode.BackColor = colr
        If cmbGroupType.SelectedValue = 1 Then
            txtCode.ReadOnly = False
            txtCode.BackColor = Color.LightYellow
            txtCode.Focus()
            txtCode.Text = "00"
        ElseIf cmbGroupType.SelectedValue = 2 Then
            txtCode1.ReadOnly = False
            txtCode1.BackColor = Color.LightYellow
            txtCode1.Focus()
            txtCode1.Text = "0"
        ElseIf cmbGroupType.SelectedValue = 3 Then
            txtCode2.ReadOnly = False
            txtCode2.BackColor = Color.LightYellow
            txtCode2.Focus()
            txtCode2.Text = "000"
        ElseIf cmbGroupType.SelectedValue = 4 Then
            txtCode3.ReadOnly = False
            txtCode3.BackColor = Color.LightYellow
            txtCode3.Focus()
            txtCode3.Text = "0"
        ElseIf cmbGroupType.SelectedValue = 5 Then
            txtGroupCode.ReadOnly = False
            txtGroupCode.BackColor = Color.LightYellow
            txtGroupCode.Focus()
            txtGroupCode.Text = "00"
        End If
    End Sub

    ''' <summary>
    ''' Binds the levels from CodeMaster with SrNo as the value, then selects level 1 with the same
    ''' "0" then "1" step so the level handler fires.
    ''' </summary>
    Private Sub Fill_Header_Group()
        Object_Common_Function = New Common_Function
        Object_Common_Function.Fill_Combo("CodeMaster", "CodeName", "SrNo", cmbGroupType, "")
        cmbGroupType.SelectedValue = "0"
        cmbGroupType.SelectedValue = "1"
    End Sub

    Private Sub frm_Acc_Group_Master_Group_Wise_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must run before Fill_Header_Group, whose level change calls Enable_Disable_Code and
        ' paints the locked boxes with colr.
        colr = txtCode.BackColor
        Fill_Header_Group()
        HeaderGroup = ""
        HeaderGroupID = 0
        Fill_Link_Name()


        ' The SqlClient connection is opened only after the level and link lists are bound. Every
        ' SqlCommand and SqlDataAdapter in this form uses it.
        ConnectionName = New SqlClient.SqlConnection

        ConnectionName.ConnectionString = Global_DataSet_Connection
        ConnectionName.Open()

    End Sub

    Private Sub Fill_Link_Name()
        Object_Common_Function = New Common_Function
        Object_Common_Function.Fill_Combo("LinkMaster", "LinkName", "LinkID", cmbLinkedTo, "")
    End Sub

    ''' <summary>
    ''' At level 1 the grid shows master heads whose ParentID equals the chosen HeaderMaster code.
    ''' At other levels the chosen parent's five code parts are copied into the code boxes, so a new
    ''' child starts from the parent's prefix and only its own level's box is edited. Its children
    ''' are then listed and lblDetail shows the trail of ancestor names.
    ''' </summary>
    Private Sub cmbUnderGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUnderGroup.SelectedIndexChanged
        AccountGrid.Rows.Clear()
        If cmbUnderGroup.SelectedValue Is Nothing Then Exit Sub
        If cmbUnderGroup.SelectedValue.ToString() = _
            GetType(DataRowView).ToString() Then Exit Sub
        If cmbGroupType.SelectedValue = 1 Then
            sQry = "Select * From HeadMaster " & _
                    " Where GroupType='M' And Parentid=" & Val(cmbUnderGroup.SelectedValue)
            rsTemp = New ADODB.Recordset
            rsTemp.Open(sQry, ConName, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
            'Main Header Group 
            AccountGrid.Rows.Clear()
            While Not rsTemp.EOF
                AccountGrid.Rows.Add()
                AccountGrid.Item(0, AccountGrid.Rows.Count - 1).Value = rsTemp.Fields("HeadID").Value.ToString()
                AccountGrid.Item(1, AccountGrid.Rows.Count - 1).Value = rsTemp.Fields("CombinedCode").Value.ToString()
                AccountGrid.Item(2, AccountGrid.Rows.Count - 1).Value = rsTemp.Fields("HeadName").Value.ToString()
                rsTemp.MoveNext()
            End While
        Else
            txtCode.Text = "00"
            sQry = "Select * From HeadMaster " & _
                    " Where HeadID=" & Val(cmbUnderGroup.SelectedValue)
            rsTemp = New ADODB.Recordset
            rsTemp.Open(sQry, ConName, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)

            If Not rsTemp.EOF Then
                HeadType = rsTemp.Fields("HeadType").Value.ToString
                txtCode.Text = rsTemp.Fields("HeadCode1").Value.ToString
                txtCode1.Text = rsTemp.Fields("HeadCode2").Value.ToString
                txtCode2.Text = rsTemp.Fields("HeadCode3").Value.ToString
                txtCode3.Text = rsTemp.Fields("HeadCode4").Value.ToString
                txtGroupCode.Text = rsTemp.Fields("HeadCode5").Value.ToString
                HeaderGroup = rsTemp.Fields("HeadType").Value.ToString

                ' Val turns a null or blank LinkedTo into 0 before it is matched against
                ' cmbLinkedTo's values.
                cmbLinkedTo.SelectedValue = Val(rsTemp.Fields("LinkedTo").Value.ToString).ToString

            Else
                ' With no parent row, every code part falls back to its zero default.
                txtCode.Text = "00"
                txtCode1.Text = "0"
                txtCode2.Text = "000"
                txtCode3.Text = "0"
                txtGroupCode.Text = "00"
                HeaderGroup = ""
            End If

            ' main Header Group Listing
            If cmbGroupType.SelectedValue > 1 Then
                ' Lists the parent's direct children, excluding Reference heads and limited to
                ' those sharing the parent's HeadCode1.
                sQry = "Select * From HeadMaster " & _
                       " Where HeadType<>'Reference' And Parentid=" & Val(cmbUnderGroup.SelectedValue)
                sQry = sQry & " And HeadCode1 Like '" & rsTemp.Fields("HeadCode1").Value.ToString & "%'"

            End If

            rsTemp = New ADODB.Recordset
            rsTemp.Open(sQry, ConName, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)

            'Main Header Group 
            AccountGrid.Rows.Clear()
            While Not rsTemp.EOF
                AccountGrid.Rows.Add()
                AccountGrid.Item(0, AccountGrid.Rows.Count - 1).Value = rsTemp.Fields("HeadID").Value.ToString()
                AccountGrid.Item(1, AccountGrid.Rows.Count - 1).Value = rsTemp.Fields("CombinedCode").Value.ToString()
                AccountGrid.Item(2, AccountGrid.Rows.Count - 1).Value = rsTemp.Fields("HeadName").Value.ToString()
                rsTemp.MoveNext()
            End While
            ' The trail starts with the parent's HeadType and adds one line per code level. A
            ' non-zero level shows the name of the head whose code matches up to that level, with
            ' zero defaults beyond it. A zero level shows a dash, with a longer arrow at each
            ' depth. Example: codes 05.2.000.0.00 add the names of heads 05.0.000.0.00 and
            ' 05.2.000.0.00, then " ------> - " and " --------> - ". The fifth part is not traced.
            lblDetail.Text = HeaderGroup
            If Val(txtCode.Text.ToString()) > 0 Then
                cmdMain = New SqlClient.SqlCommand( _
"select HeadName from HeadMaster where HeadCode1 = @Code1 and HeadCode2='0' and HeadCode3='000' and HeadCode4='0' and HeadCode5='00'", ConnectionName)
                cmdMain.Parameters.AddWithValue("@Code1", txtCode.Text)
                ' ExecuteScalar returns Nothing when no head matches, and the trail then shows a
                ' dash for that level.
                If cmdMain.ExecuteScalar IsNot Nothing Then
                    lblDetail.Text = lblDetail.Text & vbCrLf & " --> " & Trim(cmdMain.ExecuteScalar.ToString())
                Else
                    lblDetail.Text = lblDetail.Text & vbCrLf & " --> - "
                End If
            Else
                lblDetail.Text = lblDetail.Text & vbCrLf & " --> - "
            End If
            If Val(txtCode1.Text.ToString()) > 0 Then

                cmdMain = New SqlClient.SqlCommand("select HeadName " & _
                    "from Headmaster where HeadCode1 = @Code1 and HeadCode2=@Code2 and HeadCode3='000' and HeadCode4='0' and HeadCode5='00' ", ConnectionName)
                cmdMain.Parameters.AddWithValue("@Code1", txtCode.Text)
                cmdMain.Parameters.AddWithValue("@Code2", txtCode1.Text)
                If cmdMain.ExecuteScalar IsNot Nothing Then
                    lblDetail.Text = lblDetail.Text & vbCrLf & " --> " & Trim(cmdMain.ExecuteScalar.ToString())
                Else
                    lblDetail.Text = lblDetail.Text & vbCrLf & " --> - "
                End If
            Else
                lblDetail.Text = lblDetail.Text & vbCrLf & " ----> - "
            End If
            If Val(txtCode2.Text.ToString()) > 0 Then

                cmdMain = New SqlClient.SqlCommand("select HeadName " & _
                    "from Headmaster where HeadCode1 = @Code1 and HeadCode2=@Code2 and HeadCode3=@Code3 and HeadCode4='0' and HeadCode5='00'", ConnectionName)
                cmdMain.Parameters.AddWithValue("@Code1", txtCode.Text)
                cmdMain.Parameters.AddWithValue("@Code2", txtCode1.Text)
                cmdMain.Parameters.AddWithValue("@Code3", txtCode2.Text)
                If cmdMain.ExecuteScalar IsNot Nothing Then
                    lblDetail.Text = lblDetail.Text & vbCrLf & " --> " & Trim(cmdMain.ExecuteScalar.ToString())
                Else
                    lblDetail.Text = lblDetail.Text & vbCrLf & " --> - "
                End If

            Else
                lblDetail.Text = lblDetail.Text & vbCrLf & " ------> - "
            End If

            If Val(txtCode3.Text.ToString()) > 0 Then

                cmdMain = New SqlClient.SqlCommand("select HeadName " & _
                    "from Headmaster where HeadCode1 = @Code1 and HeadCode2=@Code2 and HeadCode3=@Code3 and HeadCode4=@Code4 and HeadCode5='00'", ConnectionName)
                cmdMain.Parameters.AddWithValue("@Code1", txtCode.Text)
                cmdMain.Parameters.AddWithValue("@Code2", txtCode1.Text)
                cmdMain.Parameters.AddWithValue("@Code3", txtCode2.Text)
                cmdMain.Parameters.AddWithValue("@Code4", txtCode3.Text)
                If cmdMain.ExecuteScalar IsNot Nothing Then
                    lblDetail.Text = lblDetail.Text & vbCrLf & " --> " & Trim(cmdMain.ExecuteScalar.ToString())
                Else
                    lblDetail.Text = lblDetail.Text & vbCrLf & " --> - "
                End If

            Else
                lblDetail.Text = lblDetail.Text & vbCrLf & " --------> - "
            End If

        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Dispose()
    End Sub

    Private Sub Add_Head_Parameters(ByVal oCommand As SqlCommand)
        oCommand.Parameters.AddWithValue("@HeadName", txtGroupName.Text)
        oCommand.Parameters.AddWithValue("@HeadCode1", txtCode.Text)
        oCommand.Parameters.AddWithValue("@HeadCode2", txtCode1.Text)
        oCommand.Parameters.AddWithValue("@HeadCode3", txtCode2.Text)
        oCommand.Parameters.AddWithValue("@HeadCode4", txtCode3.Text)
        oCommand.Parameters.AddWithValue("@HeadCode5", txtGroupCode.Text)
        oCommand.Parameters.AddWithValue("@UnderGroup", cmbUnderGroup.Text)
        oCommand.Parameters.AddWithValue("@HeadType", If(HeadType, ""))
        oCommand.Parameters.AddWithValue("@JointCode", txtJointCode.Text)
    End Sub

    ''' <summary>
    ''' Requires a parent and code for levels above 1 and a name at every level. It then rejects a
    ''' code or a name that already exists under this parent; when editing, the record's own HeadID
    ''' is excluded from both checks. Finally it inserts or updates one HeadMaster row and returns
    ''' the form to add mode.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If cmbGroupType.SelectedValue <> 1 Then
            If txtCode.Text.Trim() = "" Then
                MsgBox("Please Select Header Group", MsgBoxStyle.Information)
                cmbUnderGroup.Focus()
                Exit Sub
            End If
        End If
        If cmbGroupType.SelectedValue <> 1 Then
            If cmbUnderGroup.Text = "" Then
                MsgBox("Please Select Header Group", MsgBoxStyle.Information)
                cmbUnderGroup.Focus()
                Exit Sub
            End If
        End If
        If CStr(txtGroupName.Text) = "" Then
            MsgBox("Please Enter Ledger Name", MsgBoxStyle.Information)
            txtGroupName.Focus()
            Exit Sub
        End If
        If Me.ActionType = False Then
            If CheckDuplicateGroupCode() Then
                MsgBox("Group Code Already Exists", MsgBoxStyle.Information)
                Exit Sub
            End If
            If CheckDuplicateValue() Then
                MsgBox("Group Name Already Exists", MsgBoxStyle.Information)
                Exit Sub
            End If
        Else
            If CheckDuplicateGroupCode(" And HeadID<>" & HeadID) Then
                MsgBox("Group Code Already Exists", MsgBoxStyle.Information)
                Exit Sub
            End If
            If CheckDuplicateValue(" And HeadID<>" & HeadID) Then
                MsgBox("Group Name Already Exists", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If


        If Me.ActionType = False Then
            Object_Common_Function = New Common_Function
            ' A new head gets its HeadID here. The value is concatenated into the insert and kept
            ' in HeadID until the entry state is cleared.
            HeadID = Object_Common_Function.Generate_Unique_No("HeadID", "HeadMaster", "")
            ' The VALUES list is appended in the same order as this column list, so any change to
            ' the columns must be mirrored in the appends below.
            sQry = "Insert Into HeadMaster (HeadID,HeadName,HeadCode1,HeadCode2,HeadCode3,HeadCode4,HeadCode5,HeadType,SrNo,ParentID,GroupType,CombinedCode,Child,Opening_Balance,Status,LinkedTo,AccountType,UnitID,LedgerType) Values"
            sQry = sQry & " ( " & HeadID
            sQry = sQry & ",@HeadName"
            sQry = sQry & ",@HeadCode1"
            sQry = sQry & ",@HeadCode2"
            sQry = sQry & ",@HeadCode3"
            sQry = sQry & ",@HeadCode4"
            sQry = sQry & ",@HeadCode5"
            If cmbGroupType.SelectedValue = 1 Then
                sQry = sQry & ",@UnderGroup"
            Else
                sQry = sQry & ",@HeadType"
            End If
            ' SrNo is stored as level minus one, e.g. level 3 stores 2, and ParentID is the chosen
            ' parent's value.
            sQry = sQry & "," & cmbGroupType.SelectedValue - 1
            sQry = sQry & "," & Val(cmbUnderGroup.SelectedValue)
            ' Level 1 heads are masters ('M'): their CombinedCode is HeadCode1 alone and their
            ' opening balance is zero. Deeper heads are subs ('S'): their CombinedCode is
            ' txtJointCode and their opening balance is Val of the box, which gives 0 for blank or
            ' non-numeric text. Child always starts at 0.
            If cmbGroupType.SelectedValue = 1 Then
                sQry = sQry & ",'M'"
                sQry = sQry & ",@HeadCode1,0,0"
            Else
                sQry = sQry & ",'S'"
                sQry = sQry & ",@JointCode,0," & Val(txtOpenBal.Text)
            End If
            ' An open head stores Status 1 and LinkedTo 1. Otherwise Status is 0 and LinkedTo is
            ' the linked-to combo's value.
            If chkOpen.Checked Then
                sQry = sQry & ",1,1"
            Else
                sQry = sQry & ",0," & cmbLinkedTo.SelectedValue
            End If
            ' AccountType 'G' and UnitID 0 are fixed. LedgerType is C or G from the radio buttons,
            ' and L when neither the cost nor the group button is checked.
            sQry = sQry & ",'G',0"
            If rdbCostAccount.Checked Then
                sQry = sQry & ",'C')"
            ElseIf RdbGroup.Checked Then
                sQry = sQry & ",'G')"
            Else
                sQry = sQry & ",'L')"
            End If
            CMD = New SqlCommand
            CMD.CommandText = sQry
            CMD.Connection = ConnectionName
            Add_Head_Parameters(CMD)
            CMD.ExecuteNonQuery()
            ' A new head under an 'S' parent increases that parent's Child count. A master parent
            ' is not counted because of the GroupType filter.
            If cmbGroupType.SelectedValue <> 1 Then
                sQry = "Update HeadMaster Set Child=Child+1 Where headID=" & cmbUnderGroup.SelectedValue
                sQry = sQry & " And GroupType='S'"
                CMD = New SqlCommand
                CMD.CommandText = sQry
                CMD.Connection = ConnectionName
                CMD.ExecuteNonQuery()
            End If
        Else
            ' The update leaves GroupType, Child and UnitID unchanged. Unlike the insert, it
            ' writes Opening_Balance from the box at every level, including level 1.
            sQry = "Update HeadMaster Set "
            sQry = sQry & " HeadName=@HeadName"
            sQry = sQry & ",HeadCode1=@HeadCode1"
            sQry = sQry & ",HeadCode2=@HeadCode2"
            sQry = sQry & ",HeadCode3=@HeadCode3"
            sQry = sQry & ",HeadCode4=@HeadCode4"
            sQry = sQry & ",HeadCode5=@HeadCode5"
            If cmbGroupType.SelectedValue = 1 Then
                sQry = sQry & ",HeadType=@UnderGroup"
            Else
                sQry = sQry & ",HeadType=@HeadType"
            End If
            sQry = sQry & ",SrNo=" & cmbGroupType.SelectedValue - 1
            sQry = sQry & ",ParentID=" & Val(cmbUnderGroup.SelectedValue)
            If cmbGroupType.SelectedValue = 1 Then
                sQry = sQry & ",CombinedCode=@HeadCode1"
            Else
                sQry = sQry & ",CombinedCode=@JointCode"
            End If
            sQry = sQry & ",Opening_Balance=" & Val(txtOpenBal.Text)
            If chkOpen.Checked Then
                sQry = sQry & ",Status=1,LinkedTo=1"
            Else
                sQry = sQry & ",Status=0,LinkedTo=" & cmbLinkedTo.SelectedValue
            End If
            sQry = sQry & ",Accounttype='G'"
            If rdbCostAccount.Checked Then
                sQry = sQry & ",Ledgertype='C'"
            ElseIf RdbGroup.Checked Then
                sQry = sQry & ",Ledgertype='G'"
            Else
                sQry = sQry & ",Ledgertype='L'"
            End If
            sQry = sQry & " Where HeadID=" & HeadID

            CMD = New SqlCommand()
            CMD.CommandText = sQry
            CMD.Connection = ConnectionName
            Add_Head_Parameters(CMD)
            CMD.ExecuteNonQuery()

        End If


        ' After either path the form is back in add mode: the name and HeadID are cleared and the
        ' current level's code box is reset by Enable_Disable_Code.
        MsgBox("Information Saved Successfully", MsgBoxStyle.Information)
        txtGroupName.Text = ""
        HeadID = 0
        chkOpen.Checked = False
        Enable_Disable_Code()
        Me.ActionType = False

    End Sub

    ''' <summary>
    ''' Puts every code part back to its zero default and clears the name, joint code and HeadID. It
    ''' does not change ActionType or the selected level.
    ''' </summary>
    Private Sub ResetForm()
        txtCode.Text = "00"
        txtCode1.Text = "0"
        txtCode2.Text = "000"
        txtCode3.Text = "0"
        txtGroupCode.Text = "00"
        txtJointCode.Text = ""
        txtGroupName.Text = ""
        txtGroupCode.Focus()
        HeadID = 0
        chkOpen.Checked = False
    End Sub

    ''' <summary>
    ''' Returns True when another head already has this code. Level 1 compares HeadCode1 among
    ''' masters only; other levels compare the full joint code with every head's CombinedCode. Cond
    ''' is appended as given, e.g. " And HeadID&lt;&gt;17" when editing head 17.
    ''' </summary>
    Private Function CheckDuplicateGroupCode(Optional ByVal Cond As String = "") As Boolean
        Dim sCode As String
        If cmbGroupType.SelectedValue = 1 Then
            sQry = "Select * From HeadMaster Where HeadCode1=@Code and GroupType='M'"
            sCode = Trim(txtCode.Text)
        Else
            sQry = "Select * From HeadMaster Where CombinedCode=@Code"
            sCode = txtJointCode.Text.Trim()
        End If
        If Cond <> "" Then

            sQry = sQry & " " & Cond
        End If

        dsTemp = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.SelectCommand.Parameters.AddWithValue("@Code", sCode)
        ADP.Fill(dsTemp, "Headmaster")
        If dsTemp.Tables(0).Rows.Count = 0 Then
            Return False
        End If
        Return True

    End Function
    ''' <summary>
    ''' Returns True when a head with the same name already sits under the same ParentID; the same
    ''' name may repeat under different parents.
    ''' </summary>
    Private Function CheckDuplicateValue(Optional ByVal Cond As String = "") As Boolean

        sQry = "Select * From HeadMaster " & _
                "Where HeadName=@HeadName" & _
                " And ParentID=" & Val(cmbUnderGroup.SelectedValue)
        If Cond <> "" Then
            sQry = sQry & " " & Cond
        End If
        dsTemp = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.SelectCommand.Parameters.AddWithValue("@HeadName", txtGroupName.Text)
        ADP.Fill(dsTemp, "Headmaster")
        If dsTemp.Tables(0).Rows.Count = 0 Then
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' Left-pads the code with zeros up to MaxLength, e.g. MaxLength 2 turns "7" into "07"; text
    ''' already at full length is kept. Each assignment fires TextChanged, which refreshes the joint
    ''' code.
    ''' </summary>
    Private Sub txtGroupCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGroupCode.LostFocus
        Dim iLen As Integer
        Dim sTemp As String
        iLen = txtGroupCode.MaxLength - Len(txtGroupCode.Text.Trim)
        sTemp = txtGroupCode.Text

        txtGroupCode.Text = ""
        If iLen > 0 Then
            For I = 1 To iLen
                txtGroupCode.Text = txtGroupCode.Text & "0"
            Next
        End If
        txtGroupCode.Text = txtGroupCode.Text & sTemp
    End Sub

    ''' <summary>
    ''' Setting level "1" raises the level handler only if another level was selected, so the code
    ''' parts are rewritten afterwards in either case.
    ''' </summary>
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        ResetForm()
        cmbGroupType.SelectedValue = "1"


        HeaderGroup = ""
        HeadID = 0
        Enable_Disable_Code()

        txtCode.Text = "00"
        txtCode1.Text = "0"
        txtCode2.Text = "000"
        txtCode3.Text = "0"
        txtGroupCode.Text = "00"
    End Sub

    ''' <summary>
    ''' The search form reads Global_Query and reports the chosen HeadID through
    ''' Global_Return_Value, where 0 means nothing was picked. Only heads with AccountType 'G' and a
    ''' non-zero HeadID are offered.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Global_Return_Value = 0

        Dim FieldName1 As String = " CombinedCode as HeadCode "
        Global_Query = "Select HeadId,0," & FieldName1 & ",1,HeadName,1 From HeadMaster Where HeadId<>0 And AccountType='G'"
        Global_Query = Global_Query & " Order By HeadCode1 "
        Object_Search_Information = New frm_Search_Information
        Object_Search_Information.ShowDialog()
        If Global_Return_Value = 0 Then
            Exit Sub
        End If
        Fill_Group_Information()
    End Sub

    ''' <summary>
    ''' Loads the head whose HeadID is in Global_Return_Value and switches the form to edit mode.
    ''' The left join brings in its OBalance from UnitOpeningBalance, and only the first returned
    ''' row is read.
    ''' </summary>
    Private Sub Fill_Group_Information()


        sQry = "Select HeadMaster.*,OBalance as OpeningBalance  " & _
                " from HeadMaster Left Outer Join UnitOpeningBalance On HeadMaster.HeadID=UnitOpeningBalance.AccountID"
        sQry = sQry & " Where HeadID = " & Global_Return_Value
        DS_Common = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DS_Common)
        If DS_Common.Tables(0).Rows.Count > 0 Then
            ' Order matters here. The level change and then the parent change each rewrite the
            ' code boxes and grid, so the record's own codes must be assigned after them. The
            ' level is SrNo + 1, the reverse of what Save stores.
            cmbGroupType.SelectedValue = CStr(DS_Common.Tables(0).Rows(0)("SrNo") + 1)

            ' Same "0" first step as elsewhere, so the parent handler runs even when the parent is
            ' unchanged.
            cmbUnderGroup.SelectedValue = "0"

            cmbUnderGroup.SelectedValue = DS_Common.Tables(0).Rows(0)("ParentID").ToString

            txtGroupName.Text = DS_Common.Tables(0).Rows(0)("HeadName").ToString
            txtCode.Text = DS_Common.Tables(0).Rows(0)("HeadCode1").ToString
            txtCode1.Text = DS_Common.Tables(0).Rows(0)("HeadCode2").ToString
            txtCode2.Text = DS_Common.Tables(0).Rows(0)("HeadCode3").ToString
            txtCode3.Text = DS_Common.Tables(0).Rows(0)("HeadCode4").ToString
            txtGroupCode.Text = DS_Common.Tables(0).Rows(0)("HeadCode5").ToString

            HeadID = CInt(DS_Common.Tables(0).Rows(0)("HeadID"))
            txtOpenBal.Text = DS_Common.Tables(0).Rows(0)("OpeningBalance").ToString

            ' Status "1" ticks chkOpen. Any other value ticks chkLinkedTo and selects the stored
            ' link.
            If DS_Common.Tables(0).Rows(0)("Status").ToString() = "1" Then
                chkOpen.Checked = True
            Else
                chkLinkedTo.Checked = True
                cmbLinkedTo.SelectedValue = DS_Common.Tables(0).Rows(0)("LinkedTo").ToString
            End If
            ' LedgerType L and G pick their own buttons. Any other value, including empty, selects
            ' the cost account button.
            If DS_Common.Tables(0).Rows(0)("LedgerType").ToString() = "L" Then
                rdbLedgerAccount.Checked = True
            ElseIf DS_Common.Tables(0).Rows(0)("LedgerType").ToString() = "G" Then
                RdbGroup.Checked = True
            Else
                rdbCostAccount.Checked = True
            End If
            Me.ActionType = True

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the dotted joint code from all five parts. The same line runs on each code box's
    ''' TextChanged, so the joint code follows the latest edit in any box.
    ''' </summary>
    Private Sub txtGroupCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGroupCode.TextChanged


        txtJointCode.Text = txtCode.Text & "." & txtCode1.Text & "." & txtCode2.Text & "." & txtCode3.Text & "." & txtGroupCode.Text
    End Sub

    Private Sub txtCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode.TextChanged
        txtJointCode.Text = txtCode.Text & "." & txtCode1.Text & "." & txtCode2.Text & "." & txtCode3.Text & "." & txtGroupCode.Text
    End Sub

    Private Sub txtCode1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode1.LostFocus
        Dim iLen As Integer
        Dim sTemp As String

        iLen = txtCode1.MaxLength - Len(txtCode1.Text.Trim)
        sTemp = txtCode1.Text

        txtCode1.Text = ""
        If iLen > 0 Then
            For I = 1 To iLen
                txtCode1.Text = txtCode1.Text & "0"
            Next
        End If
        txtCode1.Text = txtCode1.Text & sTemp
    End Sub

    Private Sub txtCode1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode1.TextChanged
        txtJointCode.Text = txtCode.Text & "." & txtCode1.Text & "." & txtCode2.Text & "." & txtCode3.Text & "." & txtGroupCode.Text
    End Sub

    Private Sub txtCode2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode2.LostFocus
        Dim iLen As Integer
        Dim sTemp As String

        iLen = txtCode2.MaxLength - Len(txtCode2.Text.Trim)
        sTemp = txtCode2.Text

        txtCode2.Text = ""
        If iLen > 0 Then
            For I = 1 To iLen
                txtCode2.Text = txtCode2.Text & "0"
            Next
        End If
        txtCode2.Text = txtCode2.Text & sTemp
    End Sub

    Private Sub txtCode2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode2.TextChanged
        txtJointCode.Text = txtCode.Text & "." & txtCode1.Text & "." & txtCode2.Text & "." & txtCode3.Text & "." & txtGroupCode.Text
    End Sub

    Private Sub txtCode3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode3.LostFocus
        Dim iLen As Integer
        Dim sTemp As String

        iLen = txtCode3.MaxLength - Len(txtCode3.Text.Trim)
        sTemp = txtCode3.Text

        txtCode3.Text = ""
        If iLen > 0 Then
            For I = 1 To iLen
                txtCode3.Text = txtCode3.Text & "0"
            Next
        End If
        txtCode3.Text = txtCode3.Text & sTemp
    End Sub

    Private Sub txtCode3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode3.TextChanged
        txtJointCode.Text = txtCode.Text & "." & txtCode1.Text & "." & txtCode2.Text & "." & txtCode3.Text & "." & txtGroupCode.Text
    End Sub

    ''' <summary>
    ''' Column 0 of each grid row holds the HeadID, so double-clicking a listed child loads it for
    ''' editing.
    ''' </summary>
    Private Sub AccountGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AccountGrid.DoubleClick
        If AccountGrid.Rows.Count = 0 OrElse AccountGrid.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Global_Return_Value = Val(AccountGrid.Item(0, AccountGrid.CurrentRow.Index).Value())
        Fill_Group_Information()

    End Sub

    ''' <summary>
    ''' Enter closes the list and moves to whichever code box Enable_Disable_Code left editable. Any
    ''' other key opens the list.
    ''' </summary>
    Private Sub cmbUnderGroup_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbUnderGroup.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            cmbUnderGroup.DroppedDown = False

            If Not txtCode.ReadOnly Then
                txtCode.Focus()
            ElseIf Not txtCode1.ReadOnly Then
                txtCode1.Focus()
            ElseIf Not txtCode2.ReadOnly Then
                txtCode2.Focus()
            ElseIf Not txtCode3.ReadOnly Then
                txtCode3.Focus()
            ElseIf Not txtGroupCode.ReadOnly Then
                txtGroupCode.Focus()
            End If
        Else
            cmbUnderGroup.DroppedDown = True
        End If
    End Sub

    ''' <summary>
    ''' Only character codes 48 to 57 and Backspace reach the box. Any other key, Enter included, is
    ''' swallowed and moves focus to the name.
    ''' </summary>
    Private Sub txtCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode.KeyPress
        If (Asc(e.KeyChar) > 47 And Asc(e.KeyChar) < 58) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
            txtGroupName.Focus()
        End If
    End Sub

    Private Sub txtCode1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode1.KeyPress
        If (Asc(e.KeyChar) > 47 And Asc(e.KeyChar) < 58) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
            txtGroupName.Focus()
        End If
    End Sub

    Private Sub txtCode2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode2.KeyPress
        If (Asc(e.KeyChar) > 47 And Asc(e.KeyChar) < 58) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
            txtGroupName.Focus()
        End If
    End Sub

    Private Sub txtCode3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode3.KeyPress
        If (Asc(e.KeyChar) > 47 And Asc(e.KeyChar) < 58) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
            txtGroupName.Focus()
        End If
    End Sub

    Private Sub txtGroupCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGroupCode.KeyPress
        If (Asc(e.KeyChar) > 47 And Asc(e.KeyChar) < 58) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
            txtGroupName.Focus()
        End If
    End Sub

    Private Sub cmbGroupType_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroupType.TextChanged

    End Sub

    ''' <summary>
    ''' Only a head loaded for editing can be deleted. The delete is refused while any head has it
    ''' as ParentID, or while any voucher uses its HeadID as account or its CombinedCode as cost
    ''' centre. Otherwise the row is copied to MasterHistory before it is removed.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If Me.ActionType = False Then Exit Sub
        If MsgBox("Do You Want To Delete This Group/Ledger", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            sQry = "Select * From HeadMaster Where ParentID=" & HeadID
            CMD = New SqlCommand(sQry, ConnectionName)
            ' ExecuteScalar returns the first column of the first matching row, and a value above
            ' zero blocks the delete.
            If CMD.ExecuteScalar > 0 Then
                MsgBox("You Cannot Delete This Item,It Has SubItems", MsgBoxStyle.Information)
                Exit Sub
            End If
            sQry = "Select * From Voucher_Entry Where (Voucher_Account_Id=" & HeadID & " or CostCenterCode=(Select CombinedCode From HeadMaster Where HeadID=" & HeadID & ")" & ")"
            CMD = New SqlCommand(sQry, ConnectionName)
            If CMD.ExecuteScalar > 0 Then
                MsgBox("You Cannot Delete This Item,It Has Some Voucher", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' The history insert selects H.* followed by four literals: the user name, the date,
            ' the time and 'D'. MasterHistory therefore needs HeadMaster's columns in the same
            ' order plus those four. The time is not padded, so 09:05 is written as "9:5".
            sQry = "insert into MasterHistory select H.*,'" & Replace(gUserName, "'", "''") & "','" & Format(Now.Date, "yyyy/MM/dd") & "','" & Now.Hour & ":" & Now.Minute & "','D' From HeadMaster as H "
            sQry = sQry & " Where headid=" & HeadID
            ConName.Execute(sQry)


            sQry = "Delete From HeadMaster Where headID=" & HeadID
            CMD = New SqlCommand(sQry, ConnectionName)
            CMD.ExecuteNonQuery()
            MsgBox("Item Deleted Successfully", MsgBoxStyle.Information)
            ResetForm()

        End If
    End Sub
End Class
