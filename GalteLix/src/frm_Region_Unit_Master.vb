''' <summary>
''' Windows form that adds and edits region units in Master_Region_Unit. A unit comes into edit mode
''' in one of two ways: typing an existing code and leaving the code box, or picking a row through
''' the search dialog. The search dialog returns its choice through Global_Query and
''' Global_Return_Value, and Fill_Unit_Information then loads that row. Unit_Id and ActionType hold
''' the mode that Save/Update acts on. Save checks the input, writes through cls_Unit_Master, then
''' stores the financial-year dates with a separate UPDATE. ResetForm returns everything to new-unit
''' mode.
''' </summary>
Public Class frm_Region_Unit_Master
    ''' <summary>
    ''' Key of the unit being worked on. ResetForm sets it to 0, a new save fills it from
    ''' Generate_Unique_No, and the code lookup or the search fills it when editing.
    ''' </summary>
    Dim Unit_Id As Integer
    ''' <summary>
    ''' False means the next save inserts a new unit and True means it updates Unit_Id. The button
    ''' caption switches between &amp;Save and &amp;Update along with it.
    ''' </summary>
    Dim ActionType As Boolean
    Dim CountCol As Integer
    Private RS_Unit_List As ADODB.Recordset
    Private RS_Region_Duplicate As ADODB.Recordset
    Private RS_Region_Temp As ADODB.Recordset
    Dim Flag_Unit_List As Boolean
    Dim FDateFrom As String
    Dim FDateTo As String

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns True when any row already has the typed unit name. Cond is appended as written, so
    ''' it must begin with a connective such as " And ...". Single quotes in the name are doubled,
    ''' so a name containing an apostrophe still gives a valid query.
    ''' </summary>
    Private Function CheckDuplicateValue(Optional ByVal Cond As String = "") As Boolean
        sQry = "Select * From Master_Region_Unit Where Unit_Name='" & Replace(txtUnitName.Text, "'", "''") & "'"
        If Cond <> "" Then
            sQry = sQry & " " & Cond
        End If

        ' The recordset is kept in a field between calls, so any one still open from the previous
        ' check is closed before it is replaced.
        If RS_Region_Duplicate IsNot Nothing AndAlso RS_Region_Duplicate.State = ADODB.ObjectStateEnum.adStateOpen Then RS_Region_Duplicate.Close()
        RS_Region_Duplicate = New ADODB.Recordset
        RS_Region_Duplicate.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If Not RS_Region_Duplicate.EOF Then
            CheckDuplicateValue = True
            Exit Function
        Else
            CheckDuplicateValue = False
            Exit Function
        End If
    End Function

    Private Sub cmdSaveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveUpdate.Click
        ' Only the years are compared. From in year N and To in year N+1 gives 1 and passes; two
        ' dates in the same year give 0 and are rejected, whatever the months.
        If Year(DateTo.Value) - Year(DateFrom.Value) <> 1 Then
            MsgBox("Please Select Proper Financial Year", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Trim(txtUnitCode.Text) = "" Then
            MsgBox("Please Enter Unit Code", MsgBoxStyle.Information)
            txtUnitCode.Focus()
            Exit Sub
        End If

        'check that Unit name could not be blank
        If Trim(txtUnitName.Text) = "" Then
            MsgBox("Please Enter Unit Name", MsgBoxStyle.Information)
            txtUnitName.Focus()
            Exit Sub
        End If
        Dim Check As Boolean

        'check that Unit name could not be Duplicate
        If ActionType = False Then
            Check = CheckDuplicateValue()
            If Check = True Then
                MsgBox("Unit Name Already Exists", MsgBoxStyle.Information)
                txtUnitName.Focus()
                Exit Sub
            End If
            Object_Common_Function = New Common_Function
            ' The id is taken before the save so that the date UPDATE below can find the new row
            ' by Unit_Id.
            Unit_Id = Object_Common_Function.Generate_Unique_No("Unit_Id", "Master_Region_Unit", "")
        Else
            Check = CheckDuplicateValue(" And Unit_ID<>" & Unit_Id)
            If Check = True Then
                MsgBox("Unit Name Already Exists", MsgBoxStyle.Information)
                txtUnitName.Focus()
                Exit Sub
            End If
        End If
        Object_Common_Function = New Common_Function
        Object_Common_Function.Open_Connection()

        Object_Cls_Unit_Master = New cls_Unit_Master

        Object_Cls_Unit_Master.pUnit_Id = Unit_Id
        Object_Cls_Unit_Master.pUnit_Code = Trim(txtUnitCode.Text)
        Object_Cls_Unit_Master.pUnit_Name = Trim(txtUnitName.Text)
        Object_Cls_Unit_Master.pUnit_Region_Id = cmbRegion.SelectedValue
        Object_Cls_Unit_Master.pCompany_ID = Global_Company_ID
        Object_Cls_Unit_Master.pUnit_Remarks = Trim(txtRemarks.Text)
        Object_Cls_Unit_Master.pAddress1 = Trim(txtAddress1.Text)
        Object_Cls_Unit_Master.pAddress2 = Trim(txtAddress2.Text)
        ' Val turns an empty or non-numeric city selection into 0 instead of failing.
        Object_Cls_Unit_Master.pCity_Id = Val(cmbCity.SelectedValue)

        If ActionType = False Then
            Object_Cls_Unit_Master.Save_Unit_Master()

            ' The dates are not set through cls_Unit_Master. They are written afterwards as
            ' MM/dd/yyyy text, which only takes effect if the row with Unit_Id exists once
            ' Save_Unit_Master returns.
            sQry = "Update Master_Region_Unit Set DateFrom='" & Format(DateFrom.Value, "MM/dd/yyyy") & "'"
            sQry = sQry & ",DateTo='" & Format(DateTo.Value, "MM/dd/yyyy") & "' Where Unit_Id=" & Unit_Id
            ConName.Execute(sQry)


            MsgBox("Unit Information Saved Successfully", MsgBoxStyle.Information)
        Else
            Object_Cls_Unit_Master.Update_Unit_Master()
            sQry = "Update Master_Region_Unit Set DateFrom='" & Format(DateFrom.Value, "MM/dd/yyyy") & "'"
            sQry = sQry & ",DateTo='" & Format(DateTo.Value, "MM/dd/yyyy") & "' Where Unit_Id=" & Unit_Id
            ConName.Execute(sQry)
            MsgBox("Unit Information Updated Successfully", MsgBoxStyle.Information)
        End If
        ' Both paths end here, so after any successful save the form is back in new-unit mode with
        ' Unit_Id 0.
        ResetForm()
    End Sub
    ''' <summary>
    ''' Clears the inputs and picks the default financial year from today's date. For example, in
    ''' February of year N, AddMonths(-3) lands in November of N-1 and AddMonths(9) lands in
    ''' November of N, so the range runs from N-1 to N. In May of year N the same steps give N and
    ''' N+1.
    ''' </summary>
    Private Sub ResetForm()
        FDateFrom = ""
        FDateTo = ""
        ' FDateFrom and FDateTo are built here and assigned to both pickers. The string becomes 1 April only
        ' under a day/month culture.
        FDateFrom = "01/04/" & Year(Date.Now().AddMonths(-3))
        FDateTo = "31/03/" & Year(Date.Now().AddMonths(9))
        DateFrom.Value = FDateFrom
        DateTo.Value = FDateTo
        Flag_Unit_List = False
        Unit_Id = 0
        txtUnitCode.Text = ""
        txtUnitName.Text = ""
        txtRemarks.Text = ""
        txtAddress1.Text = ""
        txtAddress2.Text = ""
        cmbCity.SelectedValue = "0"
        ActionType = False
        cmdSaveUpdate.Text = "&Save"
        ' The city list is refilled on every reset. The region list is refilled on Load and
        ' Activated instead.
        Fill_City_List()
        Flag_Unit_List = True
    End Sub
    Private Sub Fill_Region_List()
        Object_Common_Function = New Common_Function
        Object_Common_Function.Fill_Combo("Master_Region", "Region_Name", "Region_ID", cmbRegion, "")
    End Sub
    Private Sub Fill_City_List()
        Object_Common_Function = New Common_Function
        Object_Common_Function.Fill_Combo("Master_City", "City_Name", "City_ID", cmbCity, "")
    End Sub


    Private Sub frm_Region_Unit_Master_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Refilled every time the form is activated, so regions added while the form was in the
        ' background show up when the user returns.
        Fill_Region_List()
    End Sub

    Private Sub frm_Region_Master_Unit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Fill_Region_List()
        ResetForm()
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        ResetForm()
    End Sub


    ''' <summary>
    ''' This GotFocus handler and its LostFocus partners below shade the focused text box WhiteSmoke
    ''' and set it back to White when it loses focus.
    ''' </summary>
    Private Sub txtUnitCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnitCode.GotFocus
        txtUnitCode.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub txtRegionCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUnitCode.KeyPress
        ' Only the digits 0-9 (character codes 48-57) and Backspace (8) reach the unit code box.
        ' Every other key is swallowed.
        If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtUnitCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnitCode.LostFocus
        txtUnitCode.BackColor = Color.White
        sQry = "Select * From Master_Region_Unit Where Unit_Code='" & Replace(txtUnitCode.Text, "'", "''") & "'"
        ' When Company_Type is True the lookup is narrowed to Unit_Id=1, so only that one row can
        ' be offered for editing.
        If Company_Type = True Then
            sQry &= " And Unit_Id=1"
        End If

        If RS_Region_Temp IsNot Nothing AndAlso RS_Region_Temp.State = ADODB.ObjectStateEnum.adStateOpen Then RS_Region_Temp.Close()
        RS_Region_Temp = New ADODB.Recordset
        RS_Region_Temp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If Not RS_Region_Temp.EOF Then
            ' Yes switches to update mode for the found row and loads its code, name, remarks,
            ' region, address, city and dates.
            If MsgBox("Unit Code Already Exists,Want To Modify", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Unit_Id = RS_Region_Temp.Fields("Unit_Id").Value
                txtUnitCode.Text = RS_Region_Temp.Fields("Unit_Code").Value.ToString
                txtUnitName.Text = RS_Region_Temp.Fields("Unit_Name").Value.ToString
                txtRemarks.Text = RS_Region_Temp.Fields("Unit_Remarks").Value.ToString
                ' The region is chosen by its ID here, while Fill_Unit_Information selects it by
                ' the region name shown in the combo.
                cmbRegion.SelectedValue = RS_Region_Temp.Fields("Unit_Region_ID").Value.ToString
                txtAddress1.Text = IIf(IsDBNull(RS_Region_Temp.Fields("Address1").Value), "", RS_Region_Temp.Fields("Address1").Value)
                txtAddress2.Text = IIf(IsDBNull(RS_Region_Temp.Fields("Address2").Value), "", RS_Region_Temp.Fields("Address2").Value)
                ' A NULL city becomes 0, and missing dates fall back to today.
                cmbCity.SelectedValue = IIf(IsDBNull(RS_Region_Temp.Fields("CityID").Value), 0, RS_Region_Temp.Fields("CityID").Value)
                DateFrom.Value = IIf(IsDBNull(RS_Region_Temp.Fields("DateFrom").Value), Date.Now, RS_Region_Temp.Fields("DateFrom").Value)
                DateTo.Value = IIf(IsDBNull(RS_Region_Temp.Fields("DateTo").Value), Date.Now, RS_Region_Temp.Fields("DateTo").Value)
                cmdSaveUpdate.Text = "&Update"
                ActionType = True
            Else
                ' Answering No empties the code box, so a save attempted straight after fails the
                ' empty-code check instead of creating a second unit with the same code.
                txtUnitCode.Text = ""
                txtUnitCode.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the unit whose id is in Global_Return_Value after the search dialog closes. Because of
    ''' the inner join, a unit whose region has no row in Master_Region is not found. When no row
    ''' matches, the form and its mode are left as they were.
    ''' </summary>
    Private Sub Fill_Unit_Information()
        sQry = "Select Unit_Id,Unit_Code,Unit_Name,Region_Name,Unit_Remarks,Address1,Address2,CityID,DateFrom,DateTo From Master_Region_Unit "
        sQry &= " Inner Join Master_Region On  Master_Region.Region_ID=Master_Region_Unit.Unit_Region_ID Where Unit_Id=" & Global_Return_Value
        If RS_Region_Temp IsNot Nothing AndAlso RS_Region_Temp.State = ADODB.ObjectStateEnum.adStateOpen Then RS_Region_Temp.Close()
        RS_Region_Temp = Nothing
        RS_Region_Temp = New ADODB.Recordset
        RS_Region_Temp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If Not RS_Region_Temp.EOF Then
            Unit_Id = Global_Return_Value
            txtUnitCode.Text = RS_Region_Temp.Fields("Unit_Code").Value
            txtUnitName.Text = RS_Region_Temp.Fields("Unit_Name").Value
            ' The region is selected by setting the combo text to the joined Region_Name, not by
            ' ID.
            cmbRegion.Text = RS_Region_Temp.Fields("Region_Name").Value
            txtRemarks.Text = RS_Region_Temp.Fields("Unit_Remarks").Value.ToString
            txtAddress1.Text = IIf(IsDBNull(RS_Region_Temp.Fields("Address1").Value), "", RS_Region_Temp.Fields("Address1").Value)
            txtAddress2.Text = IIf(IsDBNull(RS_Region_Temp.Fields("Address2").Value), "", RS_Region_Temp.Fields("Address2").Value)
            cmbCity.SelectedValue = IIf(IsDBNull(RS_Region_Temp.Fields("CityID").Value), 0, RS_Region_Temp.Fields("CityID").Value).ToString
            DateFrom.Value = IIf(IsDBNull(RS_Region_Temp.Fields("DateFrom").Value), Date.Now, RS_Region_Temp.Fields("DateFrom").Value)
            DateTo.Value = IIf(IsDBNull(RS_Region_Temp.Fields("DateTo").Value), Date.Now, RS_Region_Temp.Fields("DateTo").Value)
            cmdSaveUpdate.Text = "&Update"
            ActionType = True
        End If
    End Sub

    Private Sub DateFrom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateFrom.LostFocus
        ' Leaving the From picker snaps the range to a financial year that starts in the year From
        ' already shows, whatever day was picked.
        FDateFrom = "01/04/" & Year(DateFrom.Value())
        FDateTo = "31/03/" & Year(DateFrom.Value.AddYears(1))
        DateFrom.Value = FDateFrom
        DateTo.Value = FDateTo
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        'LoadForm
        frm_Region_Master.ShowDialog()
        ' The region list is refilled after the region master dialog closes so new regions can be
        ' chosen right away. The city dialog below does not refill the city list; that only
        ' happens on the next ResetForm.
        Fill_Region_List()
    End Sub


    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        frm_City_Master.ShowDialog()

    End Sub


    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Global_Query = "Select Unit_Id,0,Unit_Code,1,Unit_Name,1,Region_Name,1,Unit_Remarks,1 From Master_Region_Unit "
        Global_Query &= " Inner Join Master_Region On  Master_Region.Region_ID=Master_Region_Unit.Unit_Region_ID Where Unit_Id<>0  order by Unit_code,Unit_name "
        ' Global_Query and Global_Return_Value pass the search to frm_Search_Information and bring
        ' its result back. Setting the value to 0 first stops an id left from an earlier search
        ' from being loaded again.
        Global_Return_Value = 0
        Object_Search_Information = New frm_Search_Information
        Object_Search_Information.ShowDialog()
        Fill_Unit_Information()
    End Sub

    Private Sub DateFrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateFrom.ValueChanged

    End Sub

    Private Sub txtUnitCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUnitCode.TextChanged

    End Sub

    Private Sub txtAddress1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress1.GotFocus
        txtAddress1.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub txtAddress1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress1.LostFocus
        txtAddress1.BackColor = Color.White
    End Sub

    Private Sub txtAddress2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress2.GotFocus
        txtAddress2.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub txtAddress2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress2.LostFocus
        txtAddress2.BackColor = Color.White
    End Sub

    Private Sub txtRemarks_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRemarks.GotFocus
        txtRemarks.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub txtRemarks_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRemarks.LostFocus
        txtRemarks.BackColor = Color.White
    End Sub

    Private Sub txtUnitName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnitName.GotFocus
        txtUnitName.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub txtUnitName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnitName.LostFocus
        txtUnitName.BackColor = Color.White
    End Sub

    Private Sub txtUnitName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUnitName.TextChanged

    End Sub

    Private Sub frm_Region_Unit_Master_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Pressing Enter (code 13) is turned into Tab, so Enter moves focus to the next control.
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
