' Adds and edits rows of the Master_City table. The form keeps two pieces of state: City_Id and
' ActionType, where False means the next save inserts and True means it updates. A record reaches
' edit mode in two ways: the user types an existing city code and confirms, or picks a row in the
' search dialog, which passes its id back through Global_Return_Value. Saving validates the fields
' and rejects duplicate names, then hands the values to cls_City_Master and resets the form to
' insert mode. The state combo is refilled on every activation so that states added through the
' state dialog show up.
Imports System.Windows.Forms.SendKeys

Public Class frm_City_Master

    ''' <summary>
    ''' Holds the id of the record being edited, or the id generated just before an insert;
    ''' ResetForm sets it back to 0.
    ''' </summary>
    Dim City_Id As Integer
    Dim CountCol As Integer
    ''' <summary>
    ''' False means insert and True means update; both loading paths set it to True, and only
    ''' ResetForm sets it back to False.
    ''' </summary>
    Dim ActionType As Boolean
    Dim Flag_City_List As Boolean
    Dim RS_City_List As ADODB.Recordset
    Dim RS_City_Duplicate As ADODB.Recordset
    Dim RS_City_Temp As ADODB.Recordset

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True when any Master_City row has the typed name. Single quotes are doubled, so
    ''' O'Hare becomes 'O''Hare'. Cond is appended after the WHERE clause, so it must start with a
    ''' connective such as " And".
    ''' </summary>
    Private Function CheckDuplicateValue(Optional ByVal Cond As String = "") As Boolean

        '---Checking Duplicate Name value

        sQry = "Select * From Master_City Where City_Name='" & Replace(txtCityName.Text, "'", "''") & "'"

        If Cond <> "" Then
            sQry = sQry & " " & Cond
        End If

        RS_City_Duplicate = Nothing
        RS_City_Duplicate = New ADODB.Recordset
        RS_City_Duplicate.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' EOF is read into a local before Close, because a closed recordset can no longer be asked
        ' for it.
        Dim IsDuplicate As Boolean = Not (RS_City_Duplicate.EOF)
        RS_City_Duplicate.Close()

        If IsDuplicate Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Checks run in order: code, then name, then duplicate name. The first one that fails shows a
    ''' message, focuses the offending box and stops. A value of only spaces counts as empty because
    ''' of Trim.
    ''' </summary>
    Private Sub cmdSaveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveUpdate.Click

        If Trim(txtCityCode.Text) = "" Then
            MsgBox("Please Enter City Code", MsgBoxStyle.Information)
            txtCityCode.Focus()
            Exit Sub
        End If
        If Trim(txtCityName.Text) = "" Then
            MsgBox("Please Enter City Name", MsgBoxStyle.Information)
            txtCityName.Focus()
            Exit Sub
        End If
        Dim DuplicateRecord As Boolean

        If ActionType = False Then
            ' In insert mode the name is checked against every existing row.
            DuplicateRecord = CheckDuplicateValue("")
            If DuplicateRecord = True Then
                MsgBox("City Name Already Exists", MsgBoxStyle.Information)
                txtCityName.Focus()
                Exit Sub

            End If

            Object_Common_Function = New Common_Function
            ' A new id is generated only after the duplicate check passes.
            City_Id = Object_Common_Function.Generate_Unique_No("City_Id", "Master_City", "")

        Else
            ' In update mode the record's own row is excluded, so saving it unchanged is allowed.
            ' For example, City_Id 7 gives " And City_ID<>7".
            DuplicateRecord = CheckDuplicateValue(" And City_ID<>" & City_Id)
            If DuplicateRecord = True Then
                MsgBox("City Name Already Exists", MsgBoxStyle.Information)
                txtCityName.Focus()
                Exit Sub
            End If


        End If

        Object_Cls_City_Master = New cls_City_Master
        Object_Cls_City_Master.pCity_Id = City_Id
        Object_Cls_City_Master.pCity_Code = Trim(txtCityCode.Text)
        Object_Cls_City_Master.pCity_Name = Trim(txtCityName.Text)
        ' If no state is selected, SelectedValue is Nothing and CInt yields 0.
        Object_Cls_City_Master.pCity_State_Id = CInt(cmbState.SelectedValue)
        Object_Cls_City_Master.pCompany_ID = Global_Company_ID
        Object_Cls_City_Master.pCity_Remarks = Trim(txtRemarks.Text)

        If ActionType = False Then
            Object_Cls_City_Master.Save_City_Master()
            MsgBox("City Information Saved Successfully", MsgBoxStyle.Information)
        Else
            Object_Cls_City_Master.Update_City_Master()
            MsgBox("City Information Updated Successfully", MsgBoxStyle.Information)
        End If

        ' After either save the form returns to insert mode with empty fields.
        ResetForm()

    End Sub

    ''' <summary>
    ''' Clears the inputs, switches the button and ActionType back to insert, and reloads the state
    ''' list.
    ''' </summary>
    Private Sub ResetForm()
        City_Id = 0
        txtCityCode.Text = ""
        txtCityName.Text = ""
        txtRemarks.Text = ""
        ActionType = False
        cmdSaveUpdate.Text = "&Save"
        Fill_State_List()
        txtCityCode.Focus()
    End Sub

    Private Sub Fill_State_List()
        Object_Common_Function = New Common_Function
        Object_Common_Function.Fill_Combo("Master_State", "State_Name", "State_ID", cmbState, "")


    End Sub

    ''' <summary>
    ''' The form is activated again after the modal state dialog closes, so refilling here picks up
    ''' newly added states. The selection is saved first and restored afterwards.
    ''' </summary>
    Private Sub frm_City_Master_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Dim SelectedState As Object = cmbState.SelectedValue
        Fill_State_List()
        If SelectedState IsNot Nothing Then cmbState.SelectedValue = SelectedState

    End Sub

    Private Sub frm_City_Master_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' Character 13 (Enter) is turned into a Tab press, so Enter moves to the next control.
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{Tab}")
        End If
    End Sub

    Private Sub frm_City_Master_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ResetForm()

    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        ResetForm()
    End Sub

    Private Sub txtCityCode_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCityCode.GotFocus
        txtCityCode.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub txtCityCode_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCityCode.KeyPress

        ' Only character codes 48 to 57 and backspace (8) reach the box; any other key is
        ' swallowed by setting Handled.
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) = 8 Then Exit Sub
            e.Handled = True
        End If


    End Sub

    Private Sub cmbAddState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAddState.Click
        My.Forms.frm_State_Master.ShowDialog()
    End Sub

    ''' <summary>
    ''' Looks up the entered code when the box loses focus. On a match the user chooses between
    ''' loading that record for update (Yes) and clearing the form (No). With no match the form is
    ''' left as typed.
    ''' </summary>
    Private Sub txtCityCode_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCityCode.LostFocus

        txtCityCode.BackColor = Color.White

        sQry = "Select * From Master_City Where City_Code='" & Replace(txtCityCode.Text, "'", "''") & "'"

        RS_City_Temp = Nothing
        RS_City_Temp = New ADODB.Recordset
        RS_City_Temp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If Not (RS_City_Temp.EOF) Then
            If MsgBox("City Code Already Exists,Want To Modify", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                City_Id = RS_City_Temp.Fields("City_Id").Value
                txtCityCode.Text = RS_City_Temp.Fields("City_Code").Value
                txtCityName.Text = RS_City_Temp.Fields("City_Name").Value
                txtRemarks.Text = RS_City_Temp.Fields("City_Remarks").Value
                cmbState.SelectedValue = RS_City_Temp.Fields("City_State_ID").Value.ToString
                cmdSaveUpdate.Text = "&Update"
                ActionType = True

            Else
                ' Answering No also clears the name and remarks already entered.
                ResetForm()
            End If
        End If
        RS_City_Temp.Close()
        RS_City_Temp = Nothing

    End Sub

    ''' <summary>
    ''' Global_Return_Value is zeroed before the dialog opens, so a value left over from an earlier
    ''' search cannot load a record. A value of 0 afterwards means no row was chosen.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click

        Global_Return_Value = 0

        ' The search form runs this query; the 0/1 literals are part of its column layout and must
        ' stay paired with their columns.
        Global_Query = "Select City_Id,0,City_Code,1,City_Name,1,State_Name,1,City_Remarks,1 From Master_City "
        Global_Query = Global_Query & " Inner Join Master_State On  Master_State.State_ID=Master_City.City_State_ID"

        Object_Search_Information = New frm_Search_Information
        Object_Search_Information.ShowDialog()

        If Global_Return_Value = 0 Then
            Exit Sub
        Else

            Fill_City_Information()

        End If

    End Sub

    ''' <summary>
    ''' Loads the row whose City_ID equals Global_Return_Value. The bracketed aliases are needed
    ''' because the fields are read back by those exact names.
    ''' </summary>
    Private Sub Fill_City_Information()
        sQry = "Select City_Id,0,City_Code as [City Code],1,City_Name as [City Name],1,State_Name as [State Name],1,City_Remarks as Remarks,1 From Master_City "
        sQry = sQry & " Inner Join Master_State On  Master_State.State_ID=Master_City.City_State_ID"
        sQry = sQry & " Where City_ID=" & Global_Return_Value

        RS_City_List = New ADODB.Recordset
        RS_City_List.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' If no row is found the form keeps its current contents and mode.
        If RS_City_List.EOF Then
            RS_City_List.Close()
            Exit Sub
        End If

        City_Id = RS_City_List.Fields("City_ID").Value
        txtCityCode.Text = RS_City_List.Fields("City Code").Value.ToString
        txtCityName.Text = RS_City_List.Fields("City Name").Value.ToString
        ' The state is picked by its display text, whereas the code-lookup path sets SelectedValue
        ' to the id.
        cmbState.Text = RS_City_List.Fields("State Name").Value.ToString
        txtRemarks.Text = RS_City_List.Fields("Remarks").Value.ToString
        RS_City_List.Close()

        ' From here the next save updates the loaded record.
        cmdSaveUpdate.Text = "&Update"
        ActionType = True


    End Sub

    Private Sub txtCityCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCityCode.TextChanged

    End Sub

    ''' <summary>
    ''' The name box is tinted while it has focus and reset on LostFocus, matching the code and
    ''' remarks boxes.
    ''' </summary>
    Private Sub txtCityName_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCityName.GotFocus

        txtCityName.BackColor = Color.WhiteSmoke

    End Sub

    Private Sub txtCityName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCityName.LostFocus

        txtCityName.BackColor = Color.White

    End Sub

    Private Sub txtCityName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCityName.TextChanged

    End Sub

    Private Sub txtRemarks_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRemarks.GotFocus
        txtRemarks.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub txtRemarks_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRemarks.LostFocus

        txtRemarks.BackColor = Color.White

    End Sub

End Class
