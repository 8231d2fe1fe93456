Imports ADODB

Partial Public Class frm_Acc_Cash_Voucher
    Inherits System.Windows.Forms.Form

    Private Sub lstAccountName_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtSearchAccountName_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchAccountName.KeyUp
        If e.KeyCode = Keys.Down Then
            GridAccountList.Focus()
            If GridAccountList.Rows.Count > 0 Then
                GridAccountList.Rows(0).Selected = True
            End If
        End If
    End Sub

    Private Sub txtSearchAccountName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchAccountName.TextChanged
        ' Single quotes are doubled so the typed text stays inside the SQL string literal. Blank
        ' text gives '%%', which lists every account.
        Call Fill_Account_List(" And (A.HeadName Like '%" & Replace(Trim(txtSearchAccountName.Text), "'", "''") & "%')")
    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub Fill_Account_Code()
        Dim local_rs As ADODB.Recordset
        For I = 0 To lstVoucher.Items.Count - 1
            ' Each voucher line is matched by its name (column 2) or its code (column 1), and the
            ' first row returned wins. With no match, the code and the HeadID (column 7) are
            ' blanked.
            sQry = "Select CombinedCode,HeadID From HeadMaster Where ( HeadName='" & Replace(lstVoucher.Items.Item(I).SubItems(2).Text, "'", "''") & "'"
            sQry = sQry & " Or CombinedCode='" & Replace(lstVoucher.Items.Item(I).SubItems(1).Text, "'", "''") & "')"
            local_rs = New ADODB.Recordset
            local_rs.Open(sQry, ConName, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
            If Not local_rs.EOF Then
                lstVoucher.Items.Item(I).SubItems(1).Text = local_rs.Fields("CombinedCode").Value
                lstVoucher.Items.Item(I).SubItems(7).Text = local_rs.Fields("HeadID").Value
            Else
                lstVoucher.Items.Item(I).SubItems(1).Text = ""
                lstVoucher.Items.Item(I).SubItems(7).Text = ""
            End If
            local_rs.Close()
        Next
    End Sub

    Private Sub GridAccountList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAccountList.DoubleClick
        Selected_Account_Id = Val(GridAccountList.Item(1, GridAccountList.CurrentRow.Index).Value)
    End Sub
    Private Sub GridAccountList_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAccountList.GotFocus
        ' KeyPreview is off while the grid has focus, so the form's own key handlers do not get
        ' keys meant for the grid. It is turned back on in LostFocus.
        KeyPreview = False
    End Sub

    Private Sub GridAccountList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridAccountList.KeyDown
        ' An empty grid hides the search box. The CurrentRow check below still guards the reads.
        If GridAccountList.Rows.Count = 0 Then
            GroupBox5.Visible = False
        End If
        If GridAccountList.CurrentRow Is Nothing Then
            Exit Sub
        End If
        ' Column 1 of the current row holds the account id. Val turns a non-numeric cell into 0.
        ' The id is taken on every key, and only Enter loads the account and its cost centres.
        If GridAccountList.CurrentRow.Index <> 0 And GridAccountList.CurrentRow.Index <> GridAccountList.Rows.Count - 1 Then
            Selected_Account_Id = Val(GridAccountList.Item(1, GridAccountList.CurrentRow.Index).Value)
        ElseIf GridAccountList.CurrentRow.Index = 0 Then
            Selected_Account_Id = Val(GridAccountList.Item(1, 0).Value)
        ElseIf GridAccountList.CurrentRow.Index = GridAccountList.Rows.Count - 1 Then
            Selected_Account_Id = Val(GridAccountList.Item(1, GridAccountList.CurrentRow.Index).Value)
        End If
        If e.KeyCode = Keys.Enter Then
            Call Display_Account_Information("")
            Call Fill_Cost_Center()
        End If
    End Sub
    Private Sub GridAccountList_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAccountList.LostFocus
        KeyPreview = True
    End Sub
    Private Sub Fill_Cost_Center()
        Me.cmbCostCenter.DataSource = Nothing
        Object_Common_Function = New Common_Function
        ' Only heads with LedgerType 'C' under the account in Local_Account_ID are listed. The
        ' DataSource is cleared first so the combo rebinds.
        sQry = "Where   LedgerType='C' And ParentID=" & Local_Account_ID
        Object_Common_Function.Fill_Combo("HeadMaster", "HeadName", "CombinedCode", Me.cmbCostCenter, sQry)
    End Sub

    Private Sub GridAccountList_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridAccountList.CellContentClick

    End Sub


    Private Sub txtDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDate.KeyDown
        If e.KeyCode = Keys.F10 Then
            ' The time of day is dropped before the day is added, so a working date of 14:30 on
            ' the 5th becomes midnight on the 6th. It is stored month-first as MM/dd/yyyy.
            Global_Working_Date = Global_Working_Date.Date
            Global_Working_Date = Global_Working_Date.AddDays(1)
            sQry = "Update Master_Parameter Set WorkingDate='" & Format(Global_Working_Date, "MM/dd/yyyy") & "' Where Unit_Id=" & Current_Unit_ID
            ConName.Execute(sQry)
            txtDate.Text = Global_Working_Date
        ElseIf e.KeyCode = Keys.F8 Then
            txtDate.ReadOnly = False
        End If
    End Sub

    Private Sub txtDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate.LostFocus
        ' Focus is held until the text parses. A valid date locks the box again, and F8 unlocks
        ' it.
        If Not IsDate(txtDate.Text) Then
            MsgBox("Date Is Not Valid", MsgBoxStyle.Information)
            txtDate.Focus()
            Exit Sub
        Else

            txtDate.ReadOnly = True
        End If
    End Sub

    Private Sub lstVoucher_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstVoucher.KeyDown
        'Only when key pressed as delete key
        If lstVoucher.Items.Count = 0 Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Delete Then
            If lstVoucher.SelectedItems.Count = 0 Then
                Exit Sub
            End If
            ' Only the first selected line is removed. Removing the last line resets the whole
            ' form, and the total is recalculated either way.
            lstVoucher.SelectedItems(0).Remove()
            If lstVoucher.Items.Count = 0 Then
                Call ResetForm()
            Else
                txtAccount_Name.Text = ""
                txtAccountCode.Text = ""
                txtAmount.Value = ""
                txtNarration.Text = ""
                ActionRowType = False
            End If
            Call Calculate_Total_Amount()
        End If
    End Sub

    Private Sub cmbCostCenter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCostCenter.KeyDown
        If e.KeyCode = Keys.ControlKey Then
            ' Pressing Ctrl remembers the current account, so cmdSearch can bring it back.
            LastAccountID = Selected_Account_Id
        End If

    End Sub


    Private Sub cmdSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdSearch.KeyDown
        Selected_Account_Id = LastAccountID
        Call Display_Account_Information("")
        cmbCostCenter.Focus()

    End Sub


    Private Sub txtVoucherNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVoucherNo.KeyDown
        If e.KeyCode = Keys.F8 Then
            If ActionType = True Then
                ' F8 unlocks the voucher number only when ActionType is True.
                txtVoucherNo.ReadOnly = False
            End If
        End If
    End Sub


    Private Sub txtVoucherNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVoucherNo.LostFocus
    End Sub

    Private Sub cmbReferenceHead_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbReferenceHead.Leave
        ' The narration takes the reference head text only when it is still empty.
        If txtNarration.Text = "" Then
            txtNarration.Text = cmbReferenceHead.Text

        End If
    End Sub

    Private Sub cmbCostCenter_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCostCenter.Leave
        If cmbCostCenter.Text <> "" Then
            ' SelectedValue reads as "System.Data.DataRowView" while binding has not settled, and
            ' nothing is looked up then.
            If cmbCostCenter.SelectedValue IsNot Nothing AndAlso cmbCostCenter.SelectedValue.ToString <> "System.Data.DataRowView" Then
                sQry = "Select * From HeadMaster Where CombinedCode='" & Replace(Trim(cmbCostCenter.SelectedValue), "'", "''") & "' "
                RS_Account_Detail = Nothing
                RS_Account_Detail = New ADODB.Recordset
                RS_Account_Detail.Open(sQry, ConName, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
                If Not RS_Account_Detail.EOF() Then
                    ' With no matching row, LinkedId keeps its value from the last lookup. A value
                    ' of 0 leaves the reference combo unchanged.
                    LinkedId = Val(RS_Account_Detail.Fields("LinkedTo").Value.ToString())
                End If
                RS_Account_Detail.Close()
                If LinkedId = 0 Then
                    Exit Sub
                End If
                Me.cmbReferenceHead.DataSource = Nothing
                Object_Common_Function = New Common_Function
                ' Reference heads under the linked parent are listed for the current unit, and
                ' rows with Headcode1=0 are listed whatever their unit.
                sQry = "Where   HeadType='Reference' And ParentID=" & LinkedId & " And (UnitID=" & Current_Unit_ID & " or Headcode1=0 ) Order By HeadName "
                Object_Common_Function.Fill_Combo("HeadMaster", "HeadName", "HeadID", Me.cmbReferenceHead, sQry)
            End If
        End If
    End Sub

    Private Sub txtVNo1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVNo1.Leave
        chkVoucherExist()
        txtVoucherNo.ReadOnly = False
    End Sub

    Private Sub chkVoucherExist()

        ' This counts 'J' vouchers in the current unit that have the same number and VNo1 between
        ' FDateFrom and FDateTo. Any hit resets the form and sends focus back to the voucher
        ' number. A voucher loaded for edit that keeps its number and VNo1 is not checked against
        ' itself.
        If ActionType = True And Val(txtVoucherNo.Text) = Local_Voucher_No And Trim(txtVNo1.Text) = Trim(Local_Vno1) Then Exit Sub
        sQry = "Select count(*) From Voucher_Entry "
        sQry = sQry & " Where Voucher_No=@VoucherNo "
        sQry = sQry & " And Voucher_Type1='J'"
        sQry = sQry & " And Voucher_Unit_ID=" & Current_Unit_ID & " and vno1=@VNo1"
        sQry = sQry & " And Voucher_Date between  '" & Format(DateValue(FDateFrom), "MM/dd/yyyy") & "' and '" & Format(DateValue(FDateTo), "MM/dd/yyyy") & "'"
        Dim sqlCmd As New SqlClient.SqlCommand(sQry, ConnectionName)
        sqlCmd.Parameters.AddWithValue("@VoucherNo", txtVoucherNo.Text)
        sqlCmd.Parameters.AddWithValue("@VNo1", txtVNo1.Text)
        If sqlCmd.ExecuteScalar > 0 Then
            MessageBox.Show("This voucher already exist, Please try another voucher no", "Receipt Vocher", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Call ResetForm()
            txtVoucherNo.Focus()
        End If
    End Sub

    Private Sub txtVoucherNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVoucherNo.Leave
        chkVoucherExist()
        txtVoucherNo.ReadOnly = False
    End Sub

    Private Sub txtDate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate.Leave
        If Not IsDate(txtDate.Text) Then
            Exit Sub
        End If
        ' Text that is not a date is left to LostFocus.
        If Check_Financial_Date() = False Then
            MsgBox("Date Is Out-Of Financial Year", MsgBoxStyle.Information)
            txtDate.Focus()
            ' An out-of-range date is replaced with gDate, and focus stays on the box.
            txtDate.Text = gDate
        End If
    End Sub

    Private Function Check_Financial_Date()
        ' Both ends are inclusive, so a date equal to FYearDateFrom or FYearDateTo passes.
        If DateValue(txtDate.Text) < FYearDateFrom Then
            Return (False)
        ElseIf DateValue(txtDate.Text) > FYearDateTo Then
            Return (False)
        ElseIf DateValue(txtDate.Text) < FYearDateFrom Then
            Return (False)
        ElseIf DateValue(txtDate.Text) > FYearDateTo Then
            Return (False)
        Else
            Return (True)
        End If
    End Function

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        cmdSaveUpdate_Click(sender, e)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        cmdExit_Click(sender, e)
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        cmdClear_Click(sender, e)
    End Sub

    Private Sub txtDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDate.Validating
        ' Users whose rights are not "A" have the date box unlocked here.
        If gUserRights <> "A" Then
            txtDate.ReadOnly = False
            If (Format(gDate.Month, "0#") <> Mid(txtDate.Text, 4, 2)) Or (gDate.Year <> CDbl(Mid(txtDate.Text, 7, 4))) Then
            End If
        End If
    End Sub

End Class
