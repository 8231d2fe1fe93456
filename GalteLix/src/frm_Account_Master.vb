' Maintains account heads in the HeadMaster table: it creates, edits, looks up and deletes them,
' and stores each one's opening balance for the current unit and financial year. The group combo
' mixes two kinds of entries. LinkMaster rows carry an "L" suffix and HeadMaster groups carry an
' "O" suffix, and that last character decides how the account code is built. ActionType separates
' a new record (False) from an edit (True). Display_Account_Information sets it to True and fills
' the Edit_* fields, so that code generation keeps the stored code while the account type is
' unchanged. ResetForm returns the form to insert mode and builds a fresh code for whatever group
' is still selected.
Imports ADODB
Public Class frm_Account_Master
    ''' <summary>
    ''' HeadID of the account being edited, or the new ID generated during an insert save; the
    ''' update, opening balance and delete statements all use it.
    ''' </summary>
    Dim Account_Id As Integer
    Dim Group_ID As Integer
    Dim CountCol As Integer
    ''' <summary>
    ''' False while entering a new account, True after Display_Account_Information has loaded an
    ''' existing one; ResetForm sets it back to False.
    ''' </summary>
    Dim ActionType As Boolean
    Dim RS_Region_Duplicate As Recordset
    Dim RS_Account_Information As Recordset
    Dim RS_Account_List As Recordset
    Dim Local_Account_type As String
    Dim Generated_Code As String
    Dim Generated_ID As Integer
    ''' <summary>
    ''' The three Edit_* fields hold the loaded record's AccountType, CombinedCode and AutoID, so
    ''' both code generators can hand them back instead of drawing a new number.
    ''' </summary>
    Dim Edit_Account_Type As String
    Dim Edit_Account_Code As String
    Dim Edit_Auto_Id As Integer

    Dim Flag_Account_List As Boolean

    Dim DA As System.Data.SqlClient.SqlDataAdapter
    Dim Con As New System.Data.SqlClient.SqlConnection
    Dim DS_Search As DataSet
    Dim rsTemp As Recordset
    Dim Flag_Unit_Information As Boolean

    ''' <summary>
    ''' CombinedCode of the selected "O" group, set by Fill_Group_Code and used by
    ''' Generate_Account_Code to scope its numbering query.
    ''' </summary>
    Dim AccountMainCode As String

    ''' <summary>
    ''' Validates the form, generates the ID and code when inserting, then saves or updates through
    ''' cls_Account_Master and rewrites the opening balance row.
    ''' </summary>
    Private Sub cmdSaveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveUpdate.Click
        Dim RecordCount As Integer = 0
        If cmbUnderGroup.Text = "" Then
            MsgBox("Please Select Header Group", MsgBoxStyle.Information)
            cmbUnderGroup.Focus()
            Exit Sub
        End If
        If Trim(txtAccountName.Text) = "" Then
            MsgBox("Please Enter Account Name", MsgBoxStyle.Information)
            txtAccountName.Focus()
            Exit Sub
        End If
        If Trim(txtAccountMainCode.Text) = "" Then
            MsgBox("Please Enter Account Code", MsgBoxStyle.Information)
            txtAccountMainCode.Focus()
            Exit Sub
        End If
        ' On insert only the manual code is checked; on update the same check excludes this
        ' record's own HeadId. CheckDuplicateValue returns False for a blank manual code, so blank
        ' codes never count as duplicates.
        If ActionType = False Then
            If CheckDuplicateValue() = True Then
                MsgBox("Account Manual Code Already Exists", MsgBoxStyle.Information)
                txtManualCode.Text = ""
                Exit Sub
            End If
        Else
            If CheckDuplicateValue(" And HeadId<>" & Account_Id) = True Then
                MsgBox("Account Name Already Exists", MsgBoxStyle.Information)
                txtAccountName.Focus()
                Exit Sub
            End If
        End If


        ' The code is rebuilt only for a new record, because an update keeps the code already
        ' shown in the text boxes.
        If ActionType = False Then
            Object_Common_Function = New Common_Function
            Account_Id = Object_Common_Function.Generate_Unique_No("HeadID", "HeadMaster", "")
            ' The last character of the combo value picks the path. For example, "12O" means
            ' HeadMaster group 12, and "3L" means a LinkMaster entry whose code prefix is the
            ' first letter of its display text.
            If Mid(cmbUnderGroup.SelectedValue, Len(cmbUnderGroup.SelectedValue), 1) = "O" Then

                Fill_Group_Code(Convert.ToInt16(Mid(cmbUnderGroup.SelectedValue, 1, Len(cmbUnderGroup.SelectedValue) - 1)))
                Generate_Account_Code()
            Else
                GENERATE_REFERENCE_ACCOUNT_CODE(Mid(cmbUnderGroup.Text, 1, 1))
                txtAccountMainCode.Text = txtAccountCode.Text

            End If
        End If
        ' The suffix is stripped to get the numeric group ID. Convert.ToInt16 throws when that
        ' number is above 32767.
        Group_ID = Convert.ToInt16(Mid(cmbUnderGroup.SelectedValue, 1, Len(cmbUnderGroup.SelectedValue) - 1))

        Object_Cls_Account_Master = New cls_Account_Master
        Object_Cls_Account_Master.pAccount_Id = Account_Id
        Object_Cls_Account_Master.pAccount_name = Trim(txtAccountName.Text)
        Object_Cls_Account_Master.pAccount_Code = Trim(txtAccountCode.Text)
        Object_Cls_Account_Master.pAccount_Main_Code = Trim(txtAccountMainCode.Text)
        Object_Cls_Account_Master.pGroup_Id = Group_ID
        Object_Cls_Account_Master.pAddress = Trim(txtAddress.Text)
        Object_Cls_Account_Master.pCity_id = cmbCity.SelectedValue
        Object_Cls_Account_Master.pOpeningBalance = Val(txtOpeningBalance.Value)
        Object_Cls_Account_Master.pCreditLimit = Val(txtCreditLimit.Text)
        Object_Cls_Account_Master.pCreditDays = Val(txtCreditDays.Text)
        Object_Cls_Account_Master.pCSTNo = Trim(txtCSTNo.Text)
        Object_Cls_Account_Master.pCSTDate = DateCST.Value
        Object_Cls_Account_Master.pTinDate = DateTin.Value
        Object_Cls_Account_Master.pTINNo = Trim(txtTinNo.Text)
        Object_Cls_Account_Master.pAccount_PANNO = Trim(txtPanNo.Text)
        Object_Cls_Account_Master.Manual_Id = Trim(txtManualCode.Text)
        ' PartyType is stored as 0 for the "With In State" entry and 1 for anything else;
        ' Display_Account_Information reads it back as False → index 0.
        If cmbPartyType.Text = "With In State" Then
            Object_Cls_Account_Master.pPartyType = 0
        Else
            Object_Cls_Account_Master.pPartyType = 1
        End If
        Object_Cls_Account_Master.pRemarks = Trim(txtRemarks.Text)
        ' Accounts under an "O" group are saved as type "S" and those under an "L" entry as type
        ' "R", which matches the Local_Account_type each generator sets.
        If Mid(cmbUnderGroup.SelectedValue, Len(cmbUnderGroup.SelectedValue), 1) = "O" Then
            Object_Cls_Account_Master.pAccount_Type = "S"
        Else
            Object_Cls_Account_Master.pAccount_Type = "R"
        End If

        ' On insert this holds the number drawn by the code generator; on edit it holds the stored
        ' AutoID, unless a generator ran with a different account type.
        Object_Cls_Account_Master.pAuto_Id = Generated_ID
        If ActionType = False Then
            Object_Cls_Account_Master.Save_Account_Information()
        Else
            Object_Cls_Account_Master.Update_Account_Information()
        End If
        ' Runs for both insert and update, after Account_Id has its final value.
        Save_Opening_Balance()
        MsgBox("Account Information Saved Successfully", MsgBoxStyle.Information)
        ResetForm()
    End Sub

    ''' <summary>
    ''' Keeps exactly one opening balance row per unit, account and financial year by deleting any
    ''' existing row and then inserting the current value.
    ''' </summary>
    Private Sub Save_Opening_Balance()
        sQry = "Delete From UnitOpeningBalance Where unitID=" & Current_Unit_ID
        sQry = sQry & " And AccountId=" & Account_Id
        ' The year key joins the four-digit start year and end year of the financial year into one
        ' eight-character string.
        sQry = sQry & " And Fyear='" & Year(FYearDateFrom) & Year(FYearDateTo) & "'"
        Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
        Cmd.ExecuteNonQuery()
        ' The insert gives no column list, so its values must follow the table's column order:
        ' unit, account, balance, year key.
        sQry = "Insert Into UnitOpeningBalance Values (" & _
        Current_Unit_ID & "," & _
        Account_Id & "," & _
        Val(txtOpeningBalance.Value) & ",'" & Year(FYearDateFrom) & Year(FYearDateTo) & "')"

        Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
        Cmd.ExecuteNonQuery()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        ResetForm()
    End Sub
    ''' <summary>
    ''' Clears every input and returns to insert mode, then generates a code for the group that is
    ''' still selected so the next entry is ready.
    ''' </summary>
    Private Sub ResetForm()
        txtAccountMainCode.Clear()
        ' Flag_Account_List is False while the city list reloads and True afterwards.
        Flag_Account_List = False
        txtAccountCode.Clear()
        txtAccountName.Clear()
        txtAddress.Clear()
        txtCreditDays.Clear()
        txtCreditLimit.Clear()
        txtCSTNo.Clear()
        txtOpeningBalance.Value = ""
        txtTinNo.Clear()
        txtRemarks.Clear()
        cmbCity.Text = ""
        txtPanNo.Clear()
        txtAccountMainCode.Clear()
        txtManualCode.Clear()
        ActionType = False
        cmbPartyType.SelectedIndex = 0
        DateCST.Value = Date.Now
        DateTin.Value = Date.Now
        Fill_City_List()
        Flag_Account_List = True
        txtAccountName.Focus()
        cmbCity.SelectedIndex = -1
        txtAddress.BackColor = Color.LightGray
        Local_Account_type = "S"
        ' On first load ResetForm runs before Fill_Group_Name, so the combo has no value yet and
        ' code generation is skipped.
        If cmbUnderGroup.SelectedValue Is Nothing Then Exit Sub
        If Mid(cmbUnderGroup.SelectedValue, Len(cmbUnderGroup.SelectedValue), 1) = "O" Then
            Fill_Group_Code(Convert.ToInt16(Mid(cmbUnderGroup.SelectedValue, 1, Len(cmbUnderGroup.SelectedValue) - 1)))
            Generate_Account_Code()
        Else
            GENERATE_REFERENCE_ACCOUNT_CODE(Mid(cmbUnderGroup.Text, 1, 1))
            txtAccountMainCode.Text = txtAccountCode.Text

        End If

    End Sub

    ''' <summary>
    ''' Fills the group combo with LinkMaster rows other than LinkID 1, valued as LinkID + "L",
    ''' followed by HeadMaster rows with Status=1. Those are valued as HeadID + "O" and shown as
    ''' CombinedCode, four spaces, then HeadName.
    ''' </summary>
    Private Sub Fill_Group_Name()
        Object_Common_Function = New Common_Function()
        sQry = " Where LinkID<>1 Union All (Select convert(varchar,HeadID) + 'O',CombinedCode + '    ' + HeadName From HeadMaster Where Status=1)"
        Object_Common_Function.Fill_Combo("LinkMaster", "LinkName", "Convert(varchar,LinkID) + 'L' ", cmbUnderGroup, sQry)

    End Sub

    Private Sub Fill_City_List()
        Object_Common_Function = New Common_Function()
        Object_Common_Function.Fill_Combo("Master_City", "City_Name", "City_ID", cmbCity, "")
    End Sub

    ''' <summary>
    ''' Pressing Enter (character 13) sends a Tab, so Enter moves focus to the next field.
    ''' </summary>
    Private Sub frm_Account_Master_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If Asc(e.KeyChar) = 13 Then SendKeys.Send("{Tab}")

    End Sub

    Private Sub frm_Account_Master_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ResetForm()
        Fill_Group_Name()
    End Sub
    ''' <summary>
    ''' Builds a code for an account under an "O" group: the group's main code followed by the drawn
    ''' number zero-padded. Example: main code "A01" and number 7 give "00007", Mid from position 2
    ''' leaves "0007", and the result is "A010007".
    ''' </summary>
    Private Sub Generate_Account_Code()
        Local_Account_type = "S"
        ' When editing and the type is still "S", the stored code and AutoID are reused, so
        ' re-selecting a group of the same kind leaves the code unchanged.
        If ActionType = True Then
            If Local_Account_type = Edit_Account_Type Then
                txtAccountCode.Text = Edit_Account_Code
                Generated_ID = Edit_Auto_Id
                Exit Sub
            End If

        End If
        ' The number comes from Generate_Unique_No over AutoID, limited to rows with this main
        ' code and the current unit.
        sQry = " Where AccountMainCode='" & Replace(AccountMainCode, "'", "''") & "' And UnitID=" & Current_Unit_ID
        Object_Common_Function = New Common_Function()
        Generated_ID = Object_Common_Function.Generate_Unique_No("AutoID", "HeadMaster", sQry)

        Generated_Code = Generated_ID
        ' Numbers of 1–4 digits are padded to five characters. A five-digit number such as 12345
        ' gets one leading "0", which the Mid below removes again, so the suffix is "12345".
        If Len(Generated_Code) = 1 Then
            Generated_Code = "0000" & Generated_Code
        ElseIf Len(Generated_Code) = 2 Then
            Generated_Code = "000" & Generated_Code
        ElseIf Len(Generated_Code) = 3 Then
            Generated_Code = "00" & Generated_Code
        ElseIf Len(Generated_Code) = 4 Then
            Generated_Code = "0" & Generated_Code
        Else
            Generated_Code = "0" & Generated_Code
        End If
        txtAccountCode.Text = Generated_Code
        txtAccountCode.Text = txtAccountMainCode.Text & Mid(txtAccountCode.Text, 2, Len(txtAccountCode.Text))
        ' ParticularHeadType is cleared for group accounts and set to "Reference" by the other
        ' generator.
        ParticularHeadType = ""

    End Sub
    ''' <summary>
    ''' Builds a code for an account under an "L" entry: the prefix letter plus the number padded to
    ''' five digits. Example: prefix "S" and number 7 give "S00007". Both code boxes receive the
    ''' result.
    ''' </summary>
    Private Sub GENERATE_REFERENCE_ACCOUNT_CODE(ByVal REFERENCECODE As String)
        Local_Account_type = "R"


        If ActionType = True Then
            If Local_Account_type = Edit_Account_Type Then
                txtAccountCode.Text = Edit_Account_Code
                Generated_ID = Edit_Auto_Id
                Exit Sub
            End If

        End If

        ' The number is drawn over all HeadMaster rows whose CombinedCode starts with the prefix,
        ' with no unit filter.
        sQry = " Where COMBINEDCODE LIKE '" & Replace(REFERENCECODE, "'", "''") & "%'"
        Object_Common_Function = New Common_Function()
        Generated_ID = Object_Common_Function.Generate_Unique_No("AutoID", "HeadMaster", sQry)
        Generated_Code = Generated_ID
        If Len(Generated_Code) = 1 Then
            Generated_Code = REFERENCECODE & "0000" & Generated_Code
        ElseIf Len(Generated_Code) = 2 Then
            Generated_Code = REFERENCECODE & "000" & Generated_Code
        ElseIf Len(Generated_Code) = 3 Then
            Generated_Code = REFERENCECODE & "00" & Generated_Code
        ElseIf Len(Generated_Code) = 4 Then
            Generated_Code = REFERENCECODE & "0" & Generated_Code

        Else
            Generated_Code = REFERENCECODE & "0" & Generated_Code
        End If

        txtAccountCode.Text = Generated_Code
        txtAccountMainCode.Text = Generated_Code
        ParticularHeadType = "Reference"
    End Sub

    ''' <summary>
    ''' Looks up the group's CombinedCode and puts it in both txtAccountMainCode and
    ''' AccountMainCode. When no row matches, the text box stays empty.
    ''' </summary>
    Private Sub Fill_Group_Code(ByVal HeadID As Integer)
        txtAccountMainCode.Text = ""
        sQry = "Select CombinedCode as Group_Code From HeadMaster Where HeadId=" & HeadID

        Dim RS As New Recordset
        RS.Open(sQry, ConName, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)
        If RS.EOF Then
            RS.Close()
            Exit Sub
        End If

        txtAccountMainCode.Text = RS.Fields("Group_Code").Value.ToString
        AccountMainCode = RS.Fields("Group_Code").Value.ToString
        RS.Close()

    End Sub

    ''' <summary>
    ''' Returns True when another HeadMaster row has the same trimmed manual code. Cond is appended
    ''' as extra SQL, for example " And HeadId&lt;&gt;5" to skip the record being edited.
    ''' </summary>
    Private Function CheckDuplicateValue(Optional ByVal Cond As String = "") As Boolean
        If txtManualCode.Text.Trim = "" Then Return False
        sQry = "Select * From HeadMaster Where ManualCode='" & Replace(txtManualCode.Text.Trim, "'", "''") & "'"
        If Cond <> "" Then sQry = sQry & " " & Cond

        RS_Region_Duplicate = Nothing
        RS_Region_Duplicate = New ADODB.Recordset
        ' The recordset is used only to test for rows: EOF False means at least one match, and it
        ' is closed straight away.
        RS_Region_Duplicate.Open(sQry, ConName, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic)
        Dim Found As Boolean = (RS_Region_Duplicate.EOF = False)
        RS_Region_Duplicate.Close()

        Return Found
    End Function
    ''' <summary>
    ''' Returns True when a HeadMaster row's HeadName equals the text in txtAccountCode, with
    ''' optional extra SQL in Cond.
    ''' </summary>
    Private Function CheckDuplicateAccountCode(Optional ByVal Cond As String = "") As Boolean
        sQry = "Select * From HeadMaster Where HeadName='" & Replace(txtAccountCode.Text, "'", "''") & "'"
        If Cond <> "" Then sQry = sQry & " " & Cond

        RS_Region_Duplicate = Nothing
        RS_Region_Duplicate = New ADODB.Recordset
        RS_Region_Duplicate.Open(sQry, ConName, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic)
        Dim Found As Boolean = (RS_Region_Duplicate.EOF = False)
        RS_Region_Duplicate.Close()

        Return Found
    End Function

    ''' <summary>
    ''' Future dates are pulled back to the current moment when the picker loses focus; DateTin
    ''' below does the same.
    ''' </summary>
    Private Sub DateCST_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateCST.LostFocus
        If DateCST.Value > Date.Now Then DateCST.Value = Date.Now
    End Sub

    Private Sub DateTin_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTin.LostFocus
        If DateTin.Value > Date.Now Then DateTin.Value = Date.Now
    End Sub

    ''' <summary>
    ''' Checks the code when leaving the box. On insert a clash clears the box and returns focus; on
    ''' edit the value is kept but focus returns.
    ''' </summary>
    Private Sub txtAccountCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAccountCode.LostFocus


        If ActionType = False Then
            If CheckDuplicateAccountCode("") = True Then
                MsgBox("Account Code Already Exists", MsgBoxStyle.Information)
                txtAccountCode.Text = ""
                txtAccountCode.Focus()
                Exit Sub
            Else
            End If
        Else
            If CheckDuplicateAccountCode(" And HeadId<>" & Account_Id) = True Then
                MsgBox("Account Code Already Exists", MsgBoxStyle.Information)
                txtAccountCode.Focus()
                Exit Sub

            Else


            End If


        End If

    End Sub

    ''' <summary>
    ''' Loads the account whose HeadId is in Global_Return_Value and switches the form to edit mode.
    ''' If no row matches, the form and ActionType stay as they were.
    ''' </summary>
    Public Sub Display_Account_Information()

        Dim DS_Account_Information As New DataSet
        sQry = "Select * From HeadMaster Where HeadId=" & Val(Global_Return_Value)
        DA = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        DA.Fill(DS_Account_Information, "HeadMaster")
        If DS_Account_Information.Tables(0).Rows.Count > 0 Then
            ActionType = True
            Dim RS_GroupName As New ADODB.Recordset
            ' The parent group is found by matching the account's AccountMainCode to a
            ' CombinedCode, so the combo can be set to the matching "O" or "L" value.
            sQry = "Select * From HeadMaster Where CombinedCode='" & Replace(DS_Account_Information.Tables(0).Rows.Item(0).Item("AccountMainCode").ToString, "'", "''") & "' "
            Dim DS_HeadMaster As New DataSet
            DA = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
            DA.Fill(DS_HeadMaster, "headmaster")
            If DS_HeadMaster.Tables(0).Rows.Count > 0 Then
                ' A group row with status 1 was listed with an 'O' suffix. Otherwise
                ' select its parent LinkMaster entry with 'L'.
                If DS_HeadMaster.Tables(0).Rows.Item(0).Item("status").ToString = "1" Then
                    cmbUnderGroup.SelectedValue = DS_HeadMaster.Tables(0).Rows.Item(0).Item("HeadId").ToString & "O"
                Else
                    cmbUnderGroup.SelectedValue = DS_HeadMaster.Tables(0).Rows.Item(0).Item("ParentId").ToString & "L"
                End If
            End If

            ' Account_Id must be set here because the update, opening balance and delete steps all
            ' key on it.
            Account_Id = DS_Account_Information.Tables(0).Rows.Item(0).Item("HeadId").ToString

            txtAccountMainCode.Text = DS_Account_Information.Tables(0).Rows.Item(0).Item("AccountMainCode").ToString
            txtAccountName.Text = DS_Account_Information.Tables(0).Rows.Item(0).Item("HeadName").ToString
            txtAccountCode.Text = DS_Account_Information.Tables(0).Rows.Item(0).Item("CombinedCode").ToString
            txtAddress.Text = DS_Account_Information.Tables(0).Rows.Item(0).Item("Address").ToString
            txtCreditDays.Text = DS_Account_Information.Tables(0).Rows.Item(0).Item("CreditDays").ToString
            txtCreditLimit.Text = DS_Account_Information.Tables(0).Rows.Item(0).Item("CreditLimit").ToString
            txtCSTNo.Text = DS_Account_Information.Tables(0).Rows.Item(0).Item("CSTNo").ToString
            DateCST.Value = DS_Account_Information.Tables(0).Rows.Item(0).Item("CSTDate").ToString
            DateTin.Value = DS_Account_Information.Tables(0).Rows.Item(0).Item("TinDate").ToString
            txtTinNo.Text = DS_Account_Information.Tables(0).Rows.Item(0).Item("TinNo").ToString
            cmbCity.SelectedValue = DS_Account_Information.Tables(0).Rows.Item(0).Item("CityID").ToString
            txtOpeningBalance.Value = DS_Account_Information.Tables(0).Rows.Item(0).Item("Opening_Balance").ToString
            txtPanNo.Text = DS_Account_Information.Tables(0).Rows.Item(0).Item("PANNO").ToString
            txtManualCode.Text = DS_Account_Information.Tables(0).Rows.Item(0).Item("ManualCode").ToString
            If DS_Account_Information.Tables(0).Rows.Item(0).Item("PartyType") = False Then
                cmbPartyType.SelectedIndex = 0
            Else
                cmbPartyType.SelectedIndex = 1
            End If
            Generated_ID = DS_Account_Information.Tables(0).Rows.Item(0).Item("AutoId").ToString
            ' The stored AccountType is kept in Edit_Account_Type so the generators can tell
            ' whether the group kind has changed since loading.
            Local_Account_type = DS_Account_Information.Tables(0).Rows.Item(0).Item("AccountType").ToString

            Edit_Auto_Id = DS_Account_Information.Tables(0).Rows.Item(0).Item("AutoID").ToString
            Edit_Account_Code = DS_Account_Information.Tables(0).Rows.Item(0).Item("CombinedCode").ToString
            Edit_Account_Type = Local_Account_type
            txtAccountCode.Text = DS_Account_Information.Tables(0).Rows.Item(0).Item("CombinedCode").ToString
            cmbCity.SelectedValue = DS_Account_Information.Tables(0).Rows.Item(0).Item("CityID").ToString
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds the codes whenever the group combo loses focus. The "System.Data.DataRowView" check
    ''' skips the moment when SelectedValue still holds a bound row object rather than its value.
    ''' </summary>
    Private Sub cmbUnderGroup_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUnderGroup.Leave

        txtAccountCode.Text = ""
        txtAccountMainCode.Text = ""
        If cmbUnderGroup.SelectedValue Is Nothing Then Exit Sub
        If cmbUnderGroup.SelectedValue.ToString.Trim = "System.Data.DataRowView" Then Exit Sub
        If Mid(cmbUnderGroup.SelectedValue, Len(cmbUnderGroup.SelectedValue), 1) = "O" Then
            Fill_Group_Code(Convert.ToInt16(Mid(cmbUnderGroup.SelectedValue, 1, Len(cmbUnderGroup.SelectedValue) - 1)))
            Generate_Account_Code()
        Else
            GENERATE_REFERENCE_ACCOUNT_CODE(Mid(cmbUnderGroup.Text, 1, 1))

        End If
    End Sub

    ''' <summary>
    ''' For the group with this exact display text, save and delete are enabled only when
    ''' gUserRights is "A"; every other group enables both buttons.
    ''' </summary>
    Private Sub cmbUnderGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnderGroup.SelectedIndexChanged
        If cmbUnderGroup.Text = "EMPLOYEE LIST REGULOR" Then
            If gUserRights = "A" Then
                cmdSaveUpdate.Enabled = True
                cmdDelete.Enabled = True
            Else
                cmdSaveUpdate.Enabled = False
                cmdDelete.Enabled = False
            End If
        Else
            cmdSaveUpdate.Enabled = True
            cmdDelete.Enabled = True

        End If
    End Sub


    ''' <summary>
    ''' Opens the shared search dialog on R and S accounts and then loads the chosen one.
    ''' Global_Return_Value is reset to 0 first, so Display_Account_Information reads whatever value
    ''' the dialog leaves there.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Global_Return_Value = 0
        Global_Query = "Select HeadID as Account_ID,0,CombinedCode as [Account Code],1,AccountMainCode as [Account Main Code],0,HeadName as [Account Name],1,Opening_Balance as [Opening Balance],0,ManualCode as [Manual Code],1 From HeadMaster  Where HeadID<>0"
        Global_Query = Global_Query & " And (AccountType='R' or AccountType='S') "
        Object_Search_Information = New frm_Search_Information
        Object_Search_Information.ShowDialog()

        Display_Account_Information()
    End Sub

    ''' <summary>
    ''' Deletes only a loaded record, and only when no Voucher_Entry row references it.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If ActionType = False Then Exit Sub
        If MsgBox("Do You Want To Delete This Reference", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            sQry = "Select Count(*) From Voucher_Entry Where ReferenceID=" & Account_Id
            Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
            If Cmd.ExecuteScalar > 0 Then
                MsgBox("You Cannot Delete This Reference,It Has Some Voucher", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' Before deleting, the row is copied into MasterHistory together with the user name,
            ' the date as yyyy/MM/dd, the time as hour:minute and the flag "D". The time is not
            ' zero-padded, so 9:05 is stored as "9:5".
            sQry = "insert into MasterHistory select H.*,'" & Replace(gUserName, "'", "''") & "','" & Format(Now.Date, "yyyy/MM/dd") & "','" & Now.Hour & ":" & Now.Minute & "','D' From HeadMaster as H "
            sQry = sQry & " Where headid=" & Account_Id
            ConName.Execute(sQry)

            ' The history insert goes through the ADODB connection ConName, while this delete goes
            ' through the SqlClient connection ConnectionName.
            sQry = "Delete From HeadMaster Where headID=" & Account_Id
            Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
            Cmd.ExecuteNonQuery()
            MsgBox("Reference Deleted Successfully", MsgBoxStyle.Information)
            ResetForm()
        End If
    End Sub

End Class
