''' <summary>
''' A data-entry form that adds or edits rows of the Master_Region table through ADO recordsets and
''' a cls_Region_Master object. ActionType holds the mode: False means a new region, and True means
''' editing the row whose key is in Region_Id. Edit mode starts in one of two ways: the user types
''' an existing code and confirms on leaving the code box, or picks a row in the search dialog,
''' which passes its choice back through Global_Return_Value. Saving validates the inputs, rejects a
''' name already used by another row, and writes through cls_Region_Master. ResetForm then puts the
''' form back into new-entry mode.
''' </summary>
Public Class frm_Region_Master
    ''' <summary>
    ''' Key of the row being edited or saved; zero after a reset, and set from a newly generated
    ''' number only when a new row is saved.
    ''' </summary>
    Dim Region_Id As Integer
    ''' <summary>
    ''' False for a new region (Save), True for an existing one (Update); set to True by the code
    ''' lookup and by the search fill.
    ''' </summary>
    Dim ActionType As Boolean
    Dim DuplicateValue As Boolean
    Dim RS_Region_List As ADODB.Recordset
    Dim RS_Region_Duplicate As ADODB.Recordset
    Dim RS_Region_Temp As ADODB.Recordset
    Dim Region_Data_Table As DataTable
    Dim CountCol As Integer
    Dim Flag_Region_List As Boolean
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns True when any Master_Region row has the typed name. Apostrophes are doubled so the
    ''' name stays one SQL literal. Cond is appended as extra SQL, e.g. " And Region_ID&lt;&gt;7"
    ''' while editing region 7, so that row's own name is not counted.
    ''' </summary>
    Private Function CheckDuplicateValue(Optional ByVal Cond As String = "") As Boolean
        sQry = "Select * From Master_Region Where Region_Name='" & Replace(txtRegionName.Text, "'", "''") & "'"
        If Cond <> "" Then sQry = sQry & " " & Cond
        RS_Region_Duplicate = New ADODB.Recordset
        RS_Region_Duplicate.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim Found As Boolean = (RS_Region_Duplicate.EOF = False)
        RS_Region_Duplicate.Close()
        Return Found
    End Function
    Private Sub cmdSaveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveUpdate.Click
        ' Code is checked before name, so with both empty only the code message shows; text is
        ' trimmed, so spaces alone count as empty.
        If Trim(txtRegionCode.Text) = "" Then
            MsgBox("Please Enter Region Code", MsgBoxStyle.Information)
        ElseIf Trim(txtRegionName.Text) = "" Then
            MsgBox("Please Enter Region Name", MsgBoxStyle.Information)
        Else
            If ActionType = False Then
                ' A new row may not reuse any existing name; the key is generated only after this
                ' check passes, so a rejected save uses no number.
                If CheckDuplicateValue() = True Then
                    MsgBox("Region Name Already Exists", MsgBoxStyle.Information)
                    txtRegionName.Focus()
                    Exit Sub
                End If
                Object_Common_Function = New Common_Function
                Region_Id = Object_Common_Function.Generate_Unique_No("Region_Id", "Master_Region", "")
            Else
                ' While editing, the current key is excluded, so keeping the same name is allowed
                ' but taking another row's name is not.
                If CheckDuplicateValue(" And Region_ID<>" & Region_Id) = True Then
                    MsgBox("Region Name Already Exists", MsgBoxStyle.Information)
                    txtRegionName.Focus()
                    Exit Sub
                End If
            End If
            ' The object is filled from the trimmed box text and the global company id; ActionType
            ' again chooses Save or Update below.
            Object_Common_Function = New Common_Function
            Object_Common_Function.Open_Connection()
            Object_Cls_Region_Master = New cls_Region_Master
            Object_Cls_Region_Master.pRegion_Id = Region_Id
            Object_Cls_Region_Master.pRegion_Code = Trim(txtRegionCode.Text)
            Object_Cls_Region_Master.pRegion_Name = Trim(txtRegionName.Text)
            Object_Cls_Region_Master.pCompany_ID = Global_Company_ID
            Object_Cls_Region_Master.pRegion_Remarks = Trim(txtRemarks.Text)
            If ActionType = False Then
                Object_Cls_Region_Master.Save_Region_Master()
                MsgBox("Region Information Saved Successfully", MsgBoxStyle.Information)
            Else
                Object_Cls_Region_Master.Update_Region_Master()
                MsgBox("Region Information Updated Successfully", MsgBoxStyle.Information)
            End If
            ' After either write the form returns to new-entry mode, so the next save adds a row
            ' unless one is loaded again.
            ResetForm()
        End If
    End Sub
    Private Sub ResetForm()
        ' Flag_Region_List stays False while fields are cleared and becomes True only once the
        ' reset is complete.
        Flag_Region_List = False
        Region_Id = 0
        txtRegionCode.Text = ""
        txtRegionName.Text = ""
        txtRemarks.Text = ""
        ActionType = False
        cmdSaveUpdate.Text = "&Save"
        txtRegionCode.Focus()
        Flag_Region_List = True
    End Sub
    Private Sub frm_Region_Master_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ResetForm()
    End Sub
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        ResetForm()
    End Sub
    Private Sub txtRegionCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRegionCode.GotFocus
        txtRegionCode.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub txtRegionCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRegionCode.KeyPress
        ' Keys outside the 48 to 57 range are swallowed.
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            ' Backspace (8) is let through so text can still be deleted; for example "A" (65) is
            ' swallowed while "7" (55) passes.
            If Asc(e.KeyChar) = 8 Then Exit Sub
            e.Handled = True
        End If
    End Sub
    Private Sub txtRegionCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRegionCode.LostFocus
        txtRegionCode.BackColor = Color.White
        sQry = "Select * From Master_Region Where Region_Code='" & Replace(txtRegionCode.Text, "'", "''") & "'"
        ' When Company_Type is True, the match is narrowed to the row with key 1, so other rows
        ' are not offered for editing.
        If Company_Type = True Then sQry = sQry & " And Region_Id=1"
        ' The recordset field is shared with Fill_Region_Information, so a still-open one is
        ' closed before it is replaced.
        If RS_Region_Temp IsNot Nothing AndAlso RS_Region_Temp.State = ADODB.ObjectStateEnum.adStateOpen Then RS_Region_Temp.Close()
        RS_Region_Temp = New ADODB.Recordset
        RS_Region_Temp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If RS_Region_Temp.EOF = False Then
            If MsgBox("Region Code Already Exists,Want To Modify", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Region_Id = RS_Region_Temp.Fields("Region_Id").Value
                txtRegionCode.Text = RS_Region_Temp.Fields("Region_Code").Value
                txtRegionName.Text = RS_Region_Temp.Fields("Region_Name").Value
                ' Remarks go through ToString so an empty database value becomes empty text.
                txtRemarks.Text = RS_Region_Temp.Fields("Region_Remarks").Value.ToString
                cmdSaveUpdate.Text = "&Update"
                ActionType = True
            Else
                ' Declining clears the code and refocuses the box, so an existing code cannot be
                ' kept for a new row.
                txtRegionCode.Text = ""
                txtRegionCode.Focus()
            End If
        End If
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        ' The search dialog reads its query from Global_Query; rows with key 0 are left out.
        Global_Query = "Select Region_Id,0,Region_Code,1,Region_Name,1,Region_Remarks,1 From Master_Region Where Region_Id<>0 order by region_code,Region_name "
        ' Reset to 0 first, so closing the dialog without a choice looks up key 0, which the
        ' search never offers, and the form is left unchanged if no such row exists.
        Global_Return_Value = 0
        Object_Search_Information = New frm_Search_Information
        Object_Search_Information.ShowDialog()
        Call Fill_Region_Information()
    End Sub
    Private Sub Fill_Region_Information()
        ' Loads the chosen row and switches to edit mode only when the row exists.
        sQry = "Select * From Master_Region Where Region_ID=" & Global_Return_Value
        RS_Region_Temp = New ADODB.Recordset
        RS_Region_Temp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If RS_Region_Temp.EOF = False Then
            Region_Id = Global_Return_Value
            txtRegionCode.Text = RS_Region_Temp.Fields("Region_Code").Value.ToString
            txtRegionName.Text = RS_Region_Temp.Fields("Region_Name").Value.ToString
            txtRemarks.Text = RS_Region_Temp.Fields("Region_Remarks").Value.ToString
            cmdSaveUpdate.Text = "&Update"
            ActionType = True
        End If
        RS_Region_Temp.Close()
    End Sub

    Private Sub txtRegionCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRegionCode.TextChanged

    End Sub

    ''' <summary>
    ''' The focused box is shaded WhiteSmoke and turns White on leaving; the other boxes do the
    ''' same.
    ''' </summary>
    Private Sub txtRegionName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRegionName.GotFocus
        txtRegionName.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub txtRegionName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRegionName.LostFocus
        txtRegionName.BackColor = Color.White
    End Sub
    Private Sub txtRemarks_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRemarks.GotFocus
        txtRemarks.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub txtRemarks_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRemarks.LostFocus
        txtRemarks.BackColor = Color.White
    End Sub
    Private Sub frm_Region_Master_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter (13) is turned into Tab, so Enter moves focus to the next control.
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
