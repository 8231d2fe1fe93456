' Saves the voucher lines held in the lstVoucher list view into Voucher_Entry, prints the voucher,
' and supports entering those lines. The save handler first checks that lines exist, that a "J"
' voucher balances and that every account head is defined. When editing, it copies the stored rows
' to History and deletes them, then inserts each list row again. The column order set by
' Add_Columns_To_Grid is the index contract that every method here reads, and the totals written
' by Calculate_Total_Amount are the labels the balance check compares. Selecting a row loads it
' back into the entry controls.
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports ADODB
Partial Public Class frm_Acc_Cash_Voucher
    Inherits System.Windows.Forms.Form

    Private Sub cmdSaveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveUpdate.Click
        Dim strPrint As String
        ' An empty list stops the save before any database work and sends focus to the account
        ' search.
        If lstVoucher.Items.Count = 0 Then
            MessageBox.Show("Please Enter Some Transaction", "Journal voucher", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmdSearch.Focus()
            Exit Sub
        End If

        ' Only journal vouchers must balance. The labels hold "0.00"-formatted totals from
        ' Calculate_Total_Amount, so Val reads them directly: 500.00 against 500.00 passes, while
        ' 500.00 against 450.00 stops the save.
        If Local_Voucher_Type = "J" Then
            If Val(lblDebitAmount.Text) <> Val(lblCreditAmount.Text) Then
                MsgBox("Debit And Credit Amount Do Not Match", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If
        ' A True result means at least one head is undefined, and the save stops.
        If Check_Account_Head() = True Then
            MsgBox("Some Account Head Is Not Defined,Please Define Account Head", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' When ActionType is False the voucher is new and nothing is removed. When it is True, the
        ' stored rows are archived and deleted before the list is inserted again, so the voucher
        ' is not stored twice.
        If ActionType = False Then

        Else
            ' Only a leading "J" in the label selects journal rows. Any other first letter
            ' archives and deletes rows with Voucher_Type1 'S'.
            If Mid(lblVoucherType.Text, 1, 1) = "J" Then
                'Deleting the Voucher from the voucher Table File
                sQry = "insert into History select Voucher_Entry.*,@UserName,'" & Format(Now.Date, "yyyy/MM/dd") & "','" & Now.Hour & ":" & Now.Minute & "','M' From Voucher_Entry "
                sQry = sQry & " Where Voucher_No=" & Local_Voucher_No & " "
                sQry = sQry & " And Voucher_Type1='J'"
                sQry = sQry & " And Voucher_Unit_Id=" & Current_Unit_ID
                ' The archive runs before the delete so the rows still exist to copy. Each History
                ' row is the full Voucher_Entry row plus the user name, the date as yyyy/MM/dd,
                ' the time as unpadded hour:minute (9:05 becomes "9:5") and the flag 'M'.
                Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
                ' If(gUserName, "") passes an empty string when the user name is Nothing, so the
                ' parameter always has a value.
                Cmd.Parameters.AddWithValue("@UserName", If(gUserName, ""))
                Cmd.ExecuteNonQuery()

                ' The delete is narrower than the archive. It also filters on Vno1 and on
                ' Voucher_date between FDateFrom and FDateTo, written as MM/dd/yyyy. The statement
                ' is only built here and runs after the branch.
                sQry = "Delete From Voucher_Entry Where Voucher_no=" & Local_Voucher_No
                sQry = sQry & " and Vno1=@Vno1 And Voucher_Type1='J' And Voucher_Unit_ID=" & Current_Unit_ID & ""
                sQry = sQry & " and Voucher_date between '" & Format(DateValue(FDateFrom), "MM/dd/yyyy") & "' And '" & Format(DateValue(FDateTo), "MM/dd/yyyy") & "'"
            Else
                sQry = "insert into History select Voucher_Entry.*,@UserName,'" & Format(Now.Date, "yyyy/MM/dd") & "','" & Now.Hour & ":" & Now.Minute & "','M' From Voucher_Entry "
                sQry = sQry & " Where Voucher_No=" & Local_Voucher_No & " "
                sQry = sQry & " And Voucher_Type1='S'"
                sQry = sQry & " And Voucher_Unit_Id=" & Current_Unit_ID
                Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
                Cmd.Parameters.AddWithValue("@UserName", If(gUserName, ""))
                Cmd.ExecuteNonQuery()

                sQry = "Delete From Voucher_Entry Where Voucher_no=" & Local_Voucher_No
                sQry = sQry & " And Vno1=@Vno1 And Voucher_Type1='S' And Voucher_Unit_ID=" & Current_Unit_ID & ""
                sQry = sQry & " and Voucher_date between '" & Format(DateValue(FDateFrom), "MM/dd/yyyy") & "' And '" & Format(DateValue(FDateTo), "MM/dd/yyyy") & "'"

            End If
            ' Both branches end here and bind the trimmed Local_Vno1 to @Vno1.
            Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
            Cmd.Parameters.AddWithValue("@Vno1", Microsoft.VisualBasic.Trim(Local_Vno1))
            Cmd.ExecuteNonQuery()
        End If
        ' A new Common_Function and a new Voucher_ID are produced for every row, including rows
        ' the next test skips.
        For I = 0 To lstVoucher.Items.Count - 1
            Object_Common_Function = New Common_Function
            Voucher_ID = Object_Common_Function.Generate_Unique_No("Voucher_ID", "Voucher_Entry", "")
            ' Rows whose hidden AccountID column (index 7) is blank or not positive are not
            ' inserted.
            If Val(lstVoucher.Items(I).SubItems(7).Text) > 0 Then
                sQry = "Insert Into Voucher_Entry (Voucher_Id,Voucher_No,Voucher_Sr_No,Voucher_Type,Voucher_Date,Voucher_Account_ID,Voucher_Amount,Voucher_Amount_Type,"

                ' The Narration column is listed only when the trimmed narration is non-blank. The
                ' value at the matching position is added under the same test, and the two must
                ' stay in step or the column and value counts differ.
                If Microsoft.VisualBasic.Trim(lstVoucher.Items(I).SubItems(5).Text) = "" Then
                    sQry = sQry & " Voucher_Unit_ID,Voucher_Account_Code,Region_ID,ReferenceID,Voucher_Type1,CostCenterCode,CostCenterName,VNo1) Values ("
                Else
                    sQry = sQry & " Narration,Voucher_Unit_ID,Voucher_Account_Code,Region_ID,ReferenceID,Voucher_Type1,CostCenterCode,CostCenterName,VNo1) Values ("
                End If
                sQry = sQry & " " & Voucher_ID
                sQry = sQry & ",@VoucherNo"
                sQry = sQry & "," & Val(lstVoucher.Items(I).SubItems(0).Text)
                ' Voucher_Type becomes "C" for a "Sale" global type and "J" otherwise. The
                ' assignment also overwrites Local_Voucher_Type, which the balance check reads on
                ' the next save.
                If Global_Voucher_Type = "Sale" Then
                    Local_Voucher_Type = "C"
                Else
                    Local_Voucher_Type = "J"
                End If
                sQry = sQry & ",'" & Local_Voucher_Type & "'"
                ' The date text is parsed with Convert.ToDateTime under the current culture and
                ' written as MM/dd/yyyy.
                sQry = sQry & ",'" & Format(Convert.ToDateTime(txtDate.Text), "MM/dd/yyyy") & "'"
                sQry = sQry & ", " & Val(lstVoucher.Items(I).SubItems(7).Text)
                ' A positive credit (index 4) wins. Otherwise the debit (index 3) is used even
                ' when it is zero, so Debit 250 with a blank credit stores 250,'D'.
                If Val(lstVoucher.Items(I).SubItems(4).Text) > 0 Then
                    sQry = sQry & ", " & Val(lstVoucher.Items(I).SubItems(4).Text)
                    sQry = sQry & ",'C'"
                Else
                    sQry = sQry & ", " & Val(lstVoucher.Items(I).SubItems(3).Text)
                    sQry = sQry & ",'D' "
                End If
                If Microsoft.VisualBasic.Trim(lstVoucher.Items(I).SubItems(5).Text) <> "" Then
                    sQry = sQry & ",@Narration"
                End If
                sQry = sQry & ", " & Current_Unit_ID
                sQry = sQry & ", @AccountCode"
                sQry = sQry & ", " & Current_Region_ID
                sQry = sQry & "," & Val(lstVoucher.Items(I).SubItems(8).Text)

                ' Voucher_Type1 follows the label's first letter: C, J, or S for anything else.
                ' The print code below uses the same mapping.
                If Mid(lblVoucherType.Text, 1, 1) = "C" Then
                    sQry = sQry & ",'C'"
                ElseIf Mid(lblVoucherType.Text, 1, 1) = "J" Then
                    sQry = sQry & ",'J'"
                Else
                    sQry = sQry & ",'S'"
                End If
                sQry = sQry & ",@CostCenterCode,@CostCenterName,@VNo1)"
                Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
                ' The voucher number comes from txtVoucherNo, while the earlier delete used
                ' Local_Voucher_No. @Narration is always bound, and SqlClient ignores it when the
                ' text does not reference it.
                Cmd.Parameters.AddWithValue("@VoucherNo", txtVoucherNo.Text)
                Cmd.Parameters.AddWithValue("@Narration", Microsoft.VisualBasic.Trim(lstVoucher.Items(I).SubItems(5).Text))
                Cmd.Parameters.AddWithValue("@AccountCode", lstVoucher.Items(I).SubItems(1).Text)
                Cmd.Parameters.AddWithValue("@CostCenterCode", lstVoucher.Items(I).SubItems(9).Text)
                Cmd.Parameters.AddWithValue("@CostCenterName", lstVoucher.Items(I).SubItems(10).Text)
                Cmd.Parameters.AddWithValue("@VNo1", txtVNo1.Text.Trim())
                Cmd.ExecuteNonQuery()
            End If
        Next
        MsgBox("Voucher Saved Successfully", MsgBoxStyle.Information)
        ' Any first letter other than C or J is printed as "S", matching the Voucher_Type1 written
        ' above.
        strPrint = Mid(lblVoucherType.Text, 1, 1)
        If strPrint <> "C" And strPrint <> "J" Then strPrint = "S"
        ' Laser and DOS printing are independent, so both run when both boxes are checked. The DOS
        ' path builds a file and then sends Fname to Print_Report with "Prn".
        If chkBoxLaser.Checked = True Then
            Print_Voucher(txtVoucherNo.Text, txtDate.Text, Mid(strPrint, 1, 1), rptName, txtVNo1.Text)
        End If
        If chkBOxDos.Checked = True Then
            Print_voucher_Dos(txtVoucherNo.Text, txtDate.Text, Mid(strPrint, 1, 1), rptName, txtVNo1.Text)
            Print_Report(Fname, "Prn")
        End If
        ' The reset comes after printing because the print calls read txtVoucherNo, txtDate and
        ' txtVNo1.
        ResetForm()
        lstVoucher.Items.Clear()
    End Sub
    ''' <summary>
    ''' Writes the list through the ADODB connection ConName, with string values escaped by doubling
    ''' quotes. Rows carrying a stored Voucher_Id are updated in place, and all other rows are
    ''' inserted as new lines.
    ''' </summary>
    Private Sub Update_Voucher_Entry()
        For I = 0 To lstVoucher.Items.Count - 1
            ' Index 6 is the hidden VoucherId column. A positive value marks a row that already
            ' exists in Voucher_Entry.
            If Val(lstVoucher.Items(I).SubItems(6).Text) > 0 Then
                sQry = "Update Voucher_Entry Set Voucher_Account_ID=" & Val(lstVoucher.Items(I).SubItems(7).Text)
                sQry = sQry & ",Voucher_date='" & Format(Convert.ToDateTime(txtDate.Text), "MM/dd/yyyy") & "'"
                If Val(lstVoucher.Items(I).SubItems(4).Text) > 0 Then
                    sQry = sQry & ",Voucher_Amount=" & Val(lstVoucher.Items(I).SubItems(4).Text)
                    sQry = sQry & ",Voucher_Amount_Type='C'"
                Else
                    sQry = sQry & ",Voucher_Amount=" & Val(lstVoucher.Items(I).SubItems(3).Text)
                    sQry = sQry & ",Voucher_Amount_Type='D'"
                End If
                ' Doubling single quotes keeps text such as Rent's intact as 'Rent''s' inside the
                ' literal.
                sQry = sQry & ",Narration='" & Replace(lstVoucher.Items(I).SubItems(5).Text, "'", "''") & "'"
                sQry = sQry & ",Voucher_Account_Code='" & Replace(lstVoucher.Items(I).SubItems(1).Text, "'", "''") & "'"
                sQry = sQry & ",ReferenceID=" & Val(lstVoucher.Items(I).SubItems(8).Text)
                sQry = sQry & ",CostCenterCode='" & Replace(lstVoucher.Items(I).SubItems(9).Text, "'", "''") & "'"
                sQry = sQry & ",CostCenterName='" & Replace(lstVoucher.Items(I).SubItems(10).Text, "'", "''") & "'"

                sQry = sQry & " Where Voucher_Id=" & Val(lstVoucher.Items(I).SubItems(6).Text)
                ConName.Execute(sQry)
            Else
                Object_Common_Function = New Common_Function
                Voucher_ID = Object_Common_Function.Generate_Unique_No("Voucher_ID", "Voucher_Entry", "")
                sQry = "Insert Into Voucher_Entry (Voucher_Id,Voucher_No,Voucher_Sr_No,Voucher_Type,Voucher_Date,Voucher_Account_ID,Voucher_Amount,Voucher_Amount_Type,"

                ' Unlike the save handler, this insert writes no VNo1 and takes Voucher_No and
                ' Voucher_Type from Local_Voucher_No and Local_Voucher_Type.
                If Microsoft.VisualBasic.Trim(lstVoucher.Items(I).SubItems(5).Text) = "" Then
                    sQry = sQry & " Voucher_Unit_ID,Voucher_Account_Code,Region_ID,ReferenceID,Voucher_Type1,CostCenterCode,CostCenterName) Values ("
                Else
                    sQry = sQry & " Narration,Voucher_Unit_ID,Voucher_Account_Code,Region_ID,ReferenceID,Voucher_Type1,CostCenterCode,CostCenterName) Values ("
                End If
                sQry = sQry & " " & Voucher_ID
                sQry = sQry & "," & Local_Voucher_No
                sQry = sQry & "," & Val(lstVoucher.Items(I).SubItems(0).Text)
                sQry = sQry & ",'" & Local_Voucher_Type & "'"
                sQry = sQry & ",'" & Format(Convert.ToDateTime(txtDate.Text), "MM/dd/yyyy") & "'"
                sQry = sQry & ", " & Val(lstVoucher.Items(I).SubItems(7).Text)
                If Val(lstVoucher.Items(I).SubItems(4).Text) > 0 Then
                    sQry = sQry & ", " & Val(lstVoucher.Items(I).SubItems(4).Text)
                    sQry = sQry & ",'C'"
                Else
                    sQry = sQry & ", " & Val(lstVoucher.Items(I).SubItems(3).Text)
                    sQry = sQry & ",'D' "
                End If
                ' The narration value is added under the same test that added the Narration column
                ' above.
                If Microsoft.VisualBasic.Trim(lstVoucher.Items(I).SubItems(5).Text) <> "" Then
                    sQry = sQry & ",'" & Replace(Microsoft.VisualBasic.Trim(lstVoucher.Items(I).SubItems(5).Text), "'", "''") & "'"
                End If
                sQry = sQry & ", " & Current_Unit_ID
                sQry = sQry & ", '" & Replace(lstVoucher.Items(I).SubItems(1).Text, "'", "''") & "'"
                sQry = sQry & ", " & Current_Region_ID
                sQry = sQry & "," & Val(lstVoucher.Items(I).SubItems(8).Text)
                If Mid(lblVoucherType.Text, 1, 1) = "C" Then

                    sQry = sQry & ",'C'"

                ElseIf Mid(lblVoucherType.Text, 1, 1) = "J" Then

                    sQry = sQry & ",'J'"

                Else
                    sQry = sQry & ",'S'"

                End If
                ' The cost-centre code and name close the value list in the same order as the
                ' column list.
                sQry = sQry & ",'" & Replace(lstVoucher.Items(I).SubItems(9).Text, "'", "''") & "','" & Replace(lstVoucher.Items(I).SubItems(10).Text, "'", "''") & "')"
                ConName.Execute(sQry)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Sums the credit (index 4) and debit (index 3) columns of every row, with blanks counting as
    ''' 0. For example, debits of 100 and 50 against a credit of 150 give 150.00, 150.00 and a
    ''' difference of 0.00.
    ''' </summary>
    Private Sub Calculate_Total_Amount()
        Total_Credit_Amount = 0
        Total_Debit_Amount = 0
        For I = 0 To lstVoucher.Items.Count - 1
            Total_Credit_Amount = Total_Credit_Amount + Val(lstVoucher.Items(I).SubItems(4).Text)
            Total_Debit_Amount = Total_Debit_Amount + Val(lstVoucher.Items(I).SubItems(3).Text)
        Next
        lblCreditAmount.Text = Format(Total_Credit_Amount, "0.00")
        lblDebitAmount.Text = Format(Total_Debit_Amount, "0.00")
        ' The difference is shown as an absolute value, so it does not show which side is larger.
        lblDiffence.Text = Format(Math.Abs(Total_Credit_Amount - Total_Debit_Amount), "0.00")

    End Sub

    ''' <summary>
    ''' Clears the search text, then reloads the full account list. Focus moves to the search box
    ''' only when accounts are found.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        txtSearchAccountName.Text = ""
        Fill_Account_List("")
        If GridAccountList.Rows.Count = 0 Then Exit Sub
        txtSearchAccountName.Focus()
    End Sub
    ''' <summary>
    ''' Qry is appended after the HeadID condition, so it must begin with a clause that fits there,
    ''' such as AND. Nothing happens when no account is selected.
    ''' </summary>
    Private Sub Display_Account_Information(Optional ByVal Qry As String = "")
        If Selected_Account_Id = 0 Then Exit Sub

        sQry = "Select HeadId as Account_ID,CombinedCode as Account_Code,HeadName as Account_Name,LinkedTo From HeadMaster"
        sQry = sQry & " Where HeadID=" & Val(Selected_Account_Id)
        sQry = sQry & " " & Qry
        RS_Account_Detail = Nothing
        RS_Account_Detail = New ADODB.Recordset
        RS_Account_Detail.Open(sQry, ConName, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
        ' LinkedId is reset first, so a missing head or a null LinkedTo leaves it at 0.
        LinkedId = 0
        If Not RS_Account_Detail.EOF Then
            txtAccount_Name.Text = RS_Account_Detail.Fields("Account_name").Value
            Local_Account_ID = RS_Account_Detail.Fields("Account_Id").Value
            txtAccountCode.Text = RS_Account_Detail.Fields("Account_Code").Value
            LinkedId = IIf(IsDBNull(RS_Account_Detail.Fields("LinkedTo").Value), 0, RS_Account_Detail.Fields("LinkedTo").Value)
        End If
        GroupBox5.Visible = False
        RS_Account_Detail.Close()
        RS_Account_Detail = Nothing
        ' Cost centres and reference codes are refilled for the newly chosen account, and focus
        ' moves to the cost-centre box.
        Fill_Cost_Center()
        cmbCostCenter.Focus()
        Fill_Reference_Code()
    End Sub
    ''' <summary>
    ''' Sets the column layout every method here indexes by: 0 SrNo, 1 code, 2 name, 3 debit, 4
    ''' credit, 5 narration, 6 VoucherId, 7 AccountID, 8 LinkedAccountID, 9 and 10 cost centre. Zero
    ''' widths hide columns 6 to 8. Items are cleared as well because the columns are rebuilt.
    ''' </summary>
    Private Sub Add_Columns_To_Grid()
        lstVoucher.Columns.Clear()
        lstVoucher.Items.Clear()
        lstVoucher.Columns.Add("SrNo", 40, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("Account Code", 120, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("Account Name", 200, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("Debit", 110, HorizontalAlignment.Right)
        lstVoucher.Columns.Add("Credit", 110, HorizontalAlignment.Right)
        lstVoucher.Columns.Add("Narration", 175, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("VoucherId", 0, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("AccountID", 0, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("LinkedAccountID", 0, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("CostCenterCode", 120, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("CostCenterName", 150, HorizontalAlignment.Left)
    End Sub

    Private Sub lstVoucher_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lstVoucher.ItemSelectionChanged
        ' This event also fires on deselection, which leaves edit mode. Rows without a numeric SrNo
        ' are ignored.
        If Val(e.Item.Text) = 0 Then Exit Sub
        ' Deselection clears ActionRowType, so entry leaves row-edit mode.
        If e.IsSelected = False Then
            ActionRowType = False
            Exit Sub
        End If
        ' The account id is taken from hidden index 7 only when the row has an account code;
        ' otherwise it is cleared to 0.
        If e.Item.SubItems(1).Text <> "" Then
            Local_Account_ID = Val(e.Item.SubItems(7).Text)
            txtAccountCode.Text = e.Item.SubItems(1).Text
        Else
            Local_Account_ID = 0
        End If
        Fill_Cost_Center()
        ActionRowType = True
        txtAccount_Name.Text = e.Item.SubItems(2).Text
        ' A positive debit loads as "Debit"; any other row loads its credit column as "Credit".
        If Val(e.Item.SubItems(3).Text) > 0 Then
            txtAmount.Value = Val(e.Item.SubItems(3).Text)
            cmbAmounttype.Text = "Debit"
        Else
            txtAmount.Value = Val(e.Item.SubItems(4).Text)
            cmbAmounttype.Text = "Credit"
        End If
        txtNarration.Text = e.Item.SubItems(5).Text
        ' Reference codes are filled before SelectedValue is set so the list has items to match.
        Fill_Reference_Code()
        cmbReferenceHead.SelectedValue = Val(e.Item.SubItems(8).Text).ToString
        cmbCostCenter.SelectedValue = e.Item.SubItems(9).Text
        ' The account id is resolved again from HeadMaster by the row's code. When a row is found,
        ' its HeadId replaces the value read from index 7.
        sQry = "Select HeadId as Account_ID From HeadMaster Where CombinedCode=@CombinedCode"
        Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
        Cmd.Parameters.AddWithValue("@CombinedCode", e.Item.SubItems(1).Text)
        If Cmd.ExecuteScalar <> Nothing Then
            Local_Account_ID = Cmd.ExecuteScalar
        End If
    End Sub
End Class
