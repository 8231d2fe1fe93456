''' <summary>
''' A form for entering and editing state records in Master_State, each linked to a country chosen
''' in a combo box. ActionType is the mode switch shared by the handlers: False means a new record,
''' and True means the State_Id already loaded is being updated. A record can be loaded, which sets
''' ActionType to True, in two ways: by leaving the code box with a code that already exists, or by
''' picking a row in the search dialog. cmdSaveUpdate_Click checks the input, rejects duplicate
''' state names, and then saves or updates through cls_State_Master. ResetForm clears everything and
''' returns the form to new-record mode.
''' </summary>
Public Class frm_State_Master

    ''' <summary>
    ''' Id of the record being edited; it is 0 after ResetForm and is set from Generate_Unique_No
    ''' just before a new save.
    ''' </summary>
    Dim State_Id As Integer
    Dim CountCol As Integer
    ''' <summary>
    ''' False means save as new; True means update State_Id. Only ResetForm sets it back to False.
    ''' </summary>
    Dim ActionType As Boolean
    ''' <summary>
    ''' False while ResetForm clears the fields and refills the country list, and True once that is
    ''' done.
    ''' </summary>
    Dim Flag_State_List As Boolean
    ''' <summary>
    ''' Each recordset is opened and closed inside one method, so none stays open between events.
    ''' </summary>
    Dim RS_State_List, RS_State_Duplicate, RS_State_Temp As ADODB.Recordset

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cond is added to the end of the WHERE clause; for example, " And State_ID&lt;&gt;7" leaves
    ''' out the record being edited so that its own name is not counted. Single quotes are doubled,
    ''' so O'Hara is sent as O''Hara. The result is True when at least one row matches.
    ''' </summary>
    Private Function CheckDuplicateValue(Optional ByVal Cond As String = "") As Boolean
        sQry = "Select * From Master_State Where State_Name='" & Replace(txtStateName.Text, "'", "''") & "'"
        If Cond <> "" Then sQry = sQry & " " & Cond
        RS_State_Duplicate = New ADODB.Recordset
        RS_State_Duplicate.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not RS_State_Duplicate.EOF Then
            CheckDuplicateValue = True
        Else
            CheckDuplicateValue = False
        End If
        RS_State_Duplicate.Close()
    End Function
    Private Sub cmdSaveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveUpdate.Click
        ' The code is checked before the name, so when both are blank the message and focus go to
        ' the code box first.
        If Trim(txtStateCode.Text) = "" Then
            MsgBox("Please Enter State Code", MsgBoxStyle.Information)
            txtStateCode.Focus()
        ElseIf Trim(txtStateName.Text) = "" Then
            MsgBox("Please Enter State Name", MsgBoxStyle.Information)
            txtStateName.Focus()
        Else
            Dim ret As Boolean
            ' In new mode, every existing row with the same name blocks the save, and a new id is
            ' generated only after that check passes.
            If ActionType = False Then
                ret = CheckDuplicateValue()
                If ret = True Then
                    MsgBox("State Name Already Exists", MsgBoxStyle.Information)
                    txtStateName.Focus()
                    Exit Sub
                Else
                    Object_Common_Function = New Common_Function
                    State_Id = Object_Common_Function.Generate_Unique_No("State_Id", "Master_State", "")
                End If
            Else
                ' In update mode, the current record is left out of the duplicate check, so saving
                ' it again under its own name is allowed.
                ret = CheckDuplicateValue(" And State_ID<>" & State_Id)
                If ret = True Then
                    MsgBox("State Name Already Exists", MsgBoxStyle.Information)
                    txtStateName.Focus()
                    Exit Sub
                End If
            End If

            Object_Cls_State_Master = New cls_State_Master
            Object_Cls_State_Master.pState_Id = State_Id
            Object_Cls_State_Master.pState_Code = Trim(txtStateCode.Text)
            Object_Cls_State_Master.pState_Name = Trim(txtStateName.Text)
            ' The country id is read from SelectedValue, which Fill_Combo is given as Country_ID.
            Object_Cls_State_Master.pState_Country_Id = CInt(cmbCountry.SelectedValue)
            Object_Cls_State_Master.pCompany_ID = Global_Company_ID
            Object_Cls_State_Master.pState_Remarks = Trim(txtRemarks.Text)
            If ActionType = False Then
                Object_Cls_State_Master.Save_State_Master()
                MsgBox("State Information Saved Successfully", MsgBoxStyle.Information)
            Else
                Object_Cls_State_Master.Update_State_Master()
                MsgBox("State Information Updated Successfully", MsgBoxStyle.Information)
            End If
            ' After either a save or an update, the form returns to new mode with State_Id 0.
            ResetForm()
        End If
    End Sub

    Private Sub ResetForm()
        Flag_State_List = False
        State_Id = 0
        txtStateCode.Text = ""
        txtStateName.Text = ""
        txtRemarks.Text = ""
        ActionType = False
        cmdSaveUpdate.Text = "&Save"
        ' The country list is rebuilt here, so a country added elsewhere appears after a clear.
        Fill_Country_List()
        Flag_State_List = True
        txtStateCode.Focus()
    End Sub

    Private Sub Fill_Country_List()
        Object_Common_Function = New Common_Function
        Object_Common_Function.Fill_Combo("Master_Country", "Country_Name", "Country_ID", cmbCountry, "")
    End Sub
    ''' <summary>
    ''' The country list is refilled each time the form becomes active, so a country added in the
    ''' dialog opened by cmbAddCountry can be chosen once this form is active again.
    ''' </summary>
    Private Sub frm_State_Master_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Fill_Country_List()
    End Sub

    Private Sub frm_State_Master_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter (character 13) is turned into Tab, so pressing Enter moves focus to the next
        ' control.
        If Asc(e.KeyChar) = 13 Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub frm_State_Master_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ResetForm()
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        Call ResetForm()
    End Sub

    Private Sub txtStateCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStateCode.GotFocus
        txtStateCode.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' For example, "5" (code 53) is accepted and "a" (code 97) is dropped.
    ''' </summary>
    Private Sub txtCountryCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStateCode.KeyPress
        ' Only character codes 48 to 57 and backspace (8) get through; every other key press is
        ' swallowed.
        If ((Asc(e.KeyChar) < 48) Or (Asc(e.KeyChar) > 57)) Then
            If Asc(e.KeyChar) = 8 Then
                Exit Sub
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub cmbAddCountry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAddCountry.Click
        My.Forms.frm_Country_Master.ShowDialog()
    End Sub
    Private Sub txtStateCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStateCode.LostFocus
        txtStateCode.BackColor = Color.White
        ' Leaving the code box looks up that code. When it is found, the whole record is loaded
        ' and the form switches to update mode. When it is not found, the current mode and
        ' State_Id stay as they were.
        sQry = "Select * From Master_State Where State_Code='" & Replace(txtStateCode.Text, "'", "''") & "'"
        RS_State_Temp = New ADODB.Recordset
        RS_State_Temp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not RS_State_Temp.EOF Then
            State_Id = CInt(RS_State_Temp.Fields("State_Id").Value)
            txtStateCode.Text = CStr(RS_State_Temp.Fields("State_Code").Value)
            txtStateName.Text = CStr(RS_State_Temp.Fields("State_Name").Value)
            txtRemarks.Text = CStr(RS_State_Temp.Fields("State_Remarks").Value)
            ' The country is selected by matching its id as a string against the combo values.
            cmbCountry.SelectedValue = RS_State_Temp.Fields("State_Country_ID").Value.ToString
            cmdSaveUpdate.Text = "&Update"
            ActionType = True
        End If
        RS_State_Temp.Close()
    End Sub
    Private Sub Fill_State_List()

        ' The literal columns between the fields are returned but never read here, because the
        ' fields are read by name.
        sQry = "Select State_Id,0,State_Code,1,State_Name,1,Country_Name,1,State_Remarks,1 From Master_State "
        sQry = sQry & " Inner Join Master_Country On  Master_Country.Country_ID=Master_State.State_Country_ID"

        ' Global_Return_Value holds the State_Id picked in the search dialog.
        sQry = sQry & " Where State_ID=" & Global_Return_Value
        RS_State_List = New ADODB.Recordset
        RS_State_List.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' When no row matches, the jump skips loading and goes straight to closing the recordset,
        ' so the form is left unchanged.
        If RS_State_List.EOF = True Then
            GoTo EventExitSub
        End If

        State_Id = CInt(RS_State_List.Fields("State_ID").Value)
        txtStateCode.Text = CStr(RS_State_List.Fields("State_Code").Value)
        txtStateName.Text = CStr(RS_State_List.Fields("State_Name").Value)
        ' The country is matched here by its displayed name through Text, unlike the lookup on
        ' leaving the code box, which matches by id.
        cmbCountry.Text = CStr(RS_State_List.Fields("Country_Name").Value)
        txtRemarks.Text = CStr(RS_State_List.Fields("State_Remarks").Value)
        cmdSaveUpdate.Text = "&Update"
        ActionType = True
EventExitSub:
        RS_State_List.Close()
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        ' Global_Return_Value is set to 0 before the dialog opens, so a value that is still 0
        ' after it closes counts as no selection and nothing is loaded.
        Global_Return_Value = 0
        ' The aliases in Global_Query give the search listing readable column titles, and the same
        ' joined columns are read back in Fill_State_List.
        Global_Query = "Select State_Id,0,State_Code as [State Code],1,State_Name as [State Name],1,Country_Name as [Country Name],1,State_Remarks as Remarks,1 From Master_State "
        Global_Query += " Inner Join Master_Country On  Master_Country.Country_ID=Master_State.State_Country_ID"

        Object_Search_Information = New frm_Search_Information
        Object_Search_Information.ShowDialog()
        If Global_Return_Value = 0 Then GoTo EventExitSub
        Call Fill_State_List()
EventExitSub:

    End Sub

    Private Sub txtStateCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStateCode.TextChanged

    End Sub

    Private Sub txtStateName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStateName.GotFocus
        txtStateName.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Focus highlighting is the same for every text box: WhiteSmoke while the box has focus, and
    ''' White once focus leaves.
    ''' </summary>
    Private Sub txtStateName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStateName.LostFocus
        txtStateName.BackColor = Color.White
    End Sub

    Private Sub txtRemarks_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRemarks.GotFocus
        txtRemarks.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub txtRemarks_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRemarks.LostFocus
        txtRemarks.BackColor = Color.White
    End Sub
End Class
