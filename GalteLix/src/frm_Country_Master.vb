''' <summary>
''' Adds and edits rows of the Master_Country table. ActionType holds the form's mode: False means
''' saving inserts a new row, and True means Country_Id names an existing row to update. Edit mode
''' starts when a typed country code matches a stored row or when a row is picked in the search
''' dialog. ResetForm returns the form to add mode on load, on clear and after each successful save.
''' All queries are built in the module-level sQry string and opened against ConName.
''' </summary>
Public Class frm_Country_Master
    Private Country_Id As Integer
    Dim CountCol As Integer
    Dim ActionType As Boolean
    Dim DuplicateValue As Boolean
    Dim Flag_Country_List As Boolean
    Dim RS_Country_List As ADODB.Recordset
    Dim RS_Country_Duplicate As ADODB.Recordset
    Dim RS_Country_Temp As ADODB.Recordset
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns True when any row already has the trimmed name in txtCountryName. Quotes in the name
    ''' are doubled so the name stays one SQL literal. Cond is appended verbatim after the WHERE
    ''' clause, so passing " And Country_ID&lt;&gt;7" lets row 7 keep its own name.
    ''' </summary>
    Private Function CheckDuplicateValue(Optional ByVal Cond As String = "") As Boolean
        sQry = "Select * From Master_Country Where Country_Name='" & Replace(Trim(txtCountryName.Text), "'", "''") & "'"
        If Cond <> "" Then
            sQry = sQry & " " & Cond
        End If
        ' A new recordset is opened on each call, and any matching row (not EOF) makes the result
        ' True.
        RS_Country_Duplicate = Nothing
        RS_Country_Duplicate = New ADODB.Recordset
        RS_Country_Duplicate.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If Not RS_Country_Duplicate.EOF Then
            CheckDuplicateValue = True
        Else
            CheckDuplicateValue = False
        End If
    End Function
    ''' <summary>
    ''' Checks that code and name are not blank and that the name is not taken, then inserts or
    ''' updates through cls_Country_Master according to ActionType. A failed check focuses the
    ''' offending box and leaves every field as it was.
    ''' </summary>
    Private Sub cmdSaveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveUpdate.Click
        If Trim(txtCountryCode.Text) = "" Then
            MsgBox("Please Enter Country Code", MsgBoxStyle.Information)
            txtCountryCode.Focus()
            Exit Sub
        End If
        If Trim(txtCountryName.Text) = "" Then
            MsgBox("Please Enter Country Name", MsgBoxStyle.Information)
            txtCountryName.Focus()
            Exit Sub
        End If
        ' In add mode, any row with the same name counts as a duplicate. A new Country_Id is
        ' generated only after that check passes.
        If Not ActionType Then
            DuplicateValue = CheckDuplicateValue
            If DuplicateValue Then
                MsgBox("Country Name Already Exists", MsgBoxStyle.Information)
                txtCountryName.Focus()
                Exit Sub
            End If
            Object_Common_Function = New Common_Function
            Country_Id = Object_Common_Function.Generate_Unique_No("Country_Id", "Master_Country", "")
        Else
            ' In edit mode the row being edited is excluded, so saving without renaming is not
            ' rejected as a duplicate.
            DuplicateValue = CheckDuplicateValue(" And Country_ID<>" & Country_Id)
            If DuplicateValue Then
                MsgBox("Country Name Already Exists", MsgBoxStyle.Information)
                txtCountryName.Focus()
                Exit Sub
            End If
        End If
        Object_Cls_Country_Master = New cls_Country_Master
        Object_Cls_Country_Master.pCountry_Id = Country_Id
        Object_Cls_Country_Master.pCountry_Code = Trim(txtCountryCode.Text)
        Object_Cls_Country_Master.pCountry_Name = Trim(txtCountryName.Text)
        Object_Cls_Country_Master.pCompany_ID = Global_Company_ID
        Object_Cls_Country_Master.pCountry_Remarks = Trim(txtRemarks.Text)
        If Not ActionType Then
            Object_Cls_Country_Master.Save_Country_Master()
            MsgBox("Country Information Saved Successfully", MsgBoxStyle.Information)
        Else
            Object_Cls_Country_Master.Update_Country_Master()
            MsgBox("Country Information Updated Successfully", MsgBoxStyle.Information)
        End If
        ' Resets after either branch, so the next entry starts in add mode with Country_Id 0.
        ResetForm()
    End Sub
    ''' <summary>
    ''' Clears the inputs and returns to add mode. Country_Id and ActionType are reset together; if
    ''' they were not, the next save would update the previously loaded row.
    ''' </summary>
    Private Sub ResetForm()
        Flag_Country_List = False
        Country_Id = 0
        txtCountryCode.Text = ""
        txtCountryName.Text = ""
        txtRemarks.Text = ""
        ActionType = False
        ' The caption shows the current mode, and the & marks the Alt shortcut letter.
        cmdSaveUpdate.Text = "&Save"
        Flag_Country_List = True
        txtCountryCode.Focus()
    End Sub
    Private Sub frm_Country_Master_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Character code 13 is Enter, which is turned into a Tab so Enter moves to the next
        ' control.
        If Asc(e.KeyChar) = 13 Then SendKeys.Send("{Tab}")
    End Sub
    Private Sub frm_Country_Master_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ResetForm()
    End Sub
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        ResetForm()
    End Sub
    ''' <summary>
    ''' When the code box loses focus, the code is looked up. On a match the user may load that row
    ''' into edit mode. Declining blanks the code and returns focus so a different one can be typed.
    ''' </summary>
    Private Sub txtCountryCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCountryCode.LostFocus
        txtCountryCode.BackColor = Color.WhiteSmoke
        sQry = "Select * From Master_Country Where Country_Code='" & Replace(txtCountryCode.Text, "'", "''") & "'"
        RS_Country_Temp = New ADODB.Recordset
        RS_Country_Temp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If Not RS_Country_Temp.EOF Then
            If MsgBox("Country Code Already Exists,Want To Modify", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' Country_Id is taken from the row so that Update_Country_Master targets it.
                Country_Id = RS_Country_Temp.Fields("Country_Id").Value
                txtCountryCode.Text = RS_Country_Temp.Fields("Country_Code").Value
                txtCountryName.Text = RS_Country_Temp.Fields("Country_Name").Value
                txtRemarks.Text = RS_Country_Temp.Fields("Country_Remarks").Value
                cmdSaveUpdate.Text = "&Update"
                ActionType = True
            Else
                txtCountryCode.Text = ""
                txtCountryCode.Focus()
            End If
        End If
        RS_Country_Temp.Close()
    End Sub
    ''' <summary>
    ''' Loads the row whose id the search dialog left in Global_Return_Value. The select list
    ''' matches the search query, so fields are read by their aliases such as "Country Code". When
    ''' no row matches, the form is left unchanged.
    ''' </summary>
    Private Sub Fill_Country_Information()
        sQry = "Select Country_Id,0,Country_Code as [Country Code],1" & _
        ",Country_Name as [Country Name],1,Country_Remarks as Remarks,1 From Master_Country"
        sQry = sQry & " Where Country_ID=" & Global_Return_Value
        RS_Country_List = New ADODB.Recordset
        RS_Country_List.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If RS_Country_List.EOF Then
            RS_Country_List.Close()
            Exit Sub
        End If
        Country_Id = RS_Country_List.Fields("Country_ID").Value
        txtCountryCode.Text = RS_Country_List.Fields("Country Code").Value
        txtCountryName.Text = RS_Country_List.Fields("Country Name").Value
        txtRemarks.Text = RS_Country_List.Fields("Remarks").Value
        cmdSaveUpdate.Text = "&Update"
        ActionType = True
        RS_Country_List.Close()
    End Sub
    ''' <summary>
    ''' Global_Return_Value is zeroed before the modal search dialog is shown, so a value still 0
    ''' afterwards means nothing was chosen.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Global_Return_Value = 0
        Global_Query = "Select Country_Id,0,Country_Code as [Country Code],1" & _
        ",Country_Name as [Country Name],1,Country_Remarks as Remarks,1 From Master_Country"
        Object_Search_Information = New frm_Search_Information()
        Object_Search_Information.ShowDialog()
        If Global_Return_Value = 0 Then Exit Sub
        Call Fill_Country_Information()
    End Sub
    Private Sub txtCountryCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCountryCode.TextChanged
        ' Boxes are tinted WhiteSmoke while being edited and White once left.
        txtCountryCode.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub txtCountryName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCountryName.GotFocus
        txtCountryName.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub txtCountryName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCountryName.LostFocus
        txtCountryName.BackColor = Color.White
    End Sub
    Private Sub txtRemarks_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRemarks.GotFocus
        txtRemarks.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub txtRemarks_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRemarks.LostFocus
        txtRemarks.BackColor = Color.White
    End Sub
End Class
