' Runs the entry screen for cash and journal vouchers. ResetForm clears the inputs, loads the
' current unit, sets the working date and asks for a voucher number. Leaving the account code
' looks the ledger up in HeadMaster and fills the reference and cost-centre lists.
' cmdAddEntry_Click then appends a grid row, or rewrites the selected row through Add_Edit_rows.
' The methods pass data through shared fields such as sQry, cmd, Local_Account_ID, ReferenceID,
' LinkedId and Local_Voucher_No, using ADODB recordsets over ConName and SqlCommand over
' ConnectionName.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.Drawing.Color
Partial Public Class frm_Acc_Cash_Voucher
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the form back to a blank voucher. Unit_Information runs first and already calls
    ''' Fill_Voucher_No, so the number is computed again below once txtDate holds the working date.
    ''' </summary>
    Private Sub ResetForm()
        txtAccount_Name.Text = ""
        txtAccountCode.Text = ""
        txtAmount.Value = ""
        txtNarration.Text = ""
        txtVoucherNo.Text = ""
        Local_Account_ID = 0
        Local_Voucher_No = 0
        lblCreditAmount.Text = ""
        lblDebitAmount.Text = ""
        Unit_ID = 0
        Region_Id = 0
        ActionType = False
        cmbAmounttype.Text = "Debit"
        CurrentRowCount = 0
        Call Unit_Information()
        Flag_Count_Entry = False
        ActionRowType = False

        CountCol = 0
        GroupBox5.Visible = False
        cmdSearch.Focus()

        ' The working date comes from the unit's Master_Parameter row and is shown in dd/MM/yyyy
        ' form. It also becomes gDate.
        sQry = "Select WorkingDate From Master_Parameter Where Unit_Id=" & Current_Unit_ID
        cmd = New SqlCommand(sQry, ConnectionName)
        Dim str As String

        ' ExecuteScalar runs the query once for the test and again for the value. If no row is
        ' found, txtDate keeps its previous text.
        If cmd.ExecuteScalar <> Nothing Then
            str = Format(cmd.ExecuteScalar, "dd/MM/yyyy")
            ' Dates are compared as yyyy/MM/dd strings, so text order matches date order. For
            ' example, a working date of 15/03 against a period start of 01/04 in the same year
            ' compares "yyyy/03/15" < "yyyy/04/01", so txtDate takes the period start.
            If Format(DateValue(str), "yyyy/MM/dd") < Format(DateValue(FDateFrom), "yyyy/MM/dd") Then
                txtDate.Text = Format(DateValue(FDateFrom), "dd/MM/yyyy")
            Else
                txtDate.Text = Format(DateValue(str), "dd/MM/yyyy")
            End If
            gDate = txtDate.Text
        Else
            MsgBox("Please Enter Working Date", MsgBoxStyle.Information)
        End If
        ' The voucher is numbered for the date now in txtDate.
        Call Fill_Voucher_No()

        ' A positive balance is labelled Dr. Zero or a negative balance is labelled Cr., so 0
        ' shows as "0 ( Cr. )".
        If Common_Variable.Bank_Balance() > 0 Then
            Label14.Text = Common_Variable.Bank_Balance() & " ( Dr. ) "
        Else
            Label14.Text = Common_Variable.Bank_Balance() & " ( Cr. ) "
        End If
        cmbReferenceHead.DataSource = Nothing
        txtVNo1.Text = ""
    End Sub
    Private Sub txtAccountCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAccountCode.GotFocus
        txtAccountCode.BackColor = Color.WhiteSmoke
    End Sub
    ''' <summary>
    ''' Resolves the typed code to a ledger. Blank input clears the account. An unknown code or a
    ''' non-ledger code ("LedgerType" other than "L") shows a message and empties the box. A valid
    ''' code sets Local_Account_ID and LinkedId and refills the dependent combos.
    ''' </summary>
    Private Sub txtAccountCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAccountCode.LostFocus
        txtAccountCode.BackColor = Color.White
        cmbReferenceHead.DataSource = Nothing
        If Trim(txtAccountCode.Text) = "" Then
            Local_Account_ID = 0
            txtAccount_Name.Text = ""
        Else
            ' Single quotes are doubled so the code can sit inside the SQL literal.
            sQry = "Select * From HeadMaster Where CombinedCode='" & Replace(Trim(txtAccountCode.Text), "'", "''") & "' "

            RS_Account_Detail = Nothing
            RS_Account_Detail = New ADODB.Recordset
            RS_Account_Detail.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
            LinkedId = 0
            If RS_Account_Detail.EOF = False Then
                If RS_Account_Detail.Fields("LedgerType").Value.ToString = "L" Then
                    txtAccount_Name.Text = RS_Account_Detail.Fields("Headname").Value
                    Local_Account_ID = RS_Account_Detail.Fields("HeadID").Value
                    ' A NULL LinkedTo becomes 0. With 0, Fill_Reference_Code leaves the reference
                    ' list empty.
                    LinkedId = IIf(IsDBNull(RS_Account_Detail.Fields("LinkedTo").Value), 0, RS_Account_Detail.Fields("LinkedTo").Value)
                    txtAmount.Focus()
                    Call Fill_Reference_Code()
                    Call Fill_Cost_Center()
                Else
                    MsgBox("This Code IS Not Ledger,Please Enter Ledger Code", MsgBoxStyle.Information)
                    txtAccountCode.Text = ""
                End If
            Else
                MsgBox("Ledger Does Not Exists", MsgBoxStyle.Information)
                txtAccountCode.Text = ""
            End If
            RS_Account_Detail.Close()
            RS_Account_Detail = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Finds the parent for reference heads. It uses the selected cost centre's code when one is
    ''' chosen, and otherwise the account code. The reference combo is loaded only when that parent
    ''' is non-zero.
    ''' </summary>
    Private Sub Fill_Reference_Code()
        If cmbCostCenter.Text <> "" Then
            sQry = "Select linkedto From HeadMaster Where CombinedCode='" & Replace(Trim(cmbCostCenter.SelectedValue), "'", "''") & "' "
        Else
            sQry = "Select linkedto From HeadMaster Where CombinedCode='" & Replace(Trim(txtAccountCode.Text), "'", "''") & "' "
        End If


        cmd = New SqlCommand(sQry, ConnectionName)
        ' When the code has no row, LinkedId keeps whatever value it held before this call.
        If cmd.ExecuteScalar <> Nothing Then
            LinkedId = Val(cmd.ExecuteScalar)
        End If
        If LinkedId = 0 Then
            Exit Sub
        End If
        cmbReferenceHead.DataSource = Nothing
        Object_Common_Function = New Common_Function
        ' Lists reference heads under the parent that belong to the current unit or have HEADCODE1
        ' = 0, sorted by name. The numeric elements are turned into text for the concatenation.
        Dim Cond() As String = {"Where   HeadType='Reference' And ParentID=", LinkedId, " And  (UnitID=", Common_Variable.Current_Unit_ID, " OR HEADCODE1=0 )Order By HeadName "}
        sQry = String.Concat(Cond)
        Object_Common_Function.Fill_Combo("HeadMaster", "HeadName", "HeadID", cmbReferenceHead, sQry)
    End Sub
    Private Sub txtUnitCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Call Unit_Information()
    End Sub
    ''' <summary>
    ''' Loads the unit and its region for Current_Unit_ID into Unit_ID and Region_Id. Any error
    ''' raised here, or in Fill_Voucher_No called from here, reaches ERR1 and ends in a single
    ''' message.
    ''' </summary>
    Private Sub Unit_Information()
        On Error GoTo ERR1
        sQry = "Select Unit_Name,Unit_ID,Region_Name,Region_Code,Region_ID From Master_Region_Unit Inner Join Master_Region On Master_Region_Unit.Unit_Region_ID=Master_Region.Region_ID "
        sQry = sQry & " Where Unit_ID=" & Current_Unit_ID

        RS_Unit_Information = Nothing
        RS_Unit_Information = New ADODB.Recordset
        RS_Unit_Information.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        If RS_Unit_Information.EOF = False Then
            Unit_ID = RS_Unit_Information.Fields("Unit_ID").Value
            ' The region code placed here is overwritten by Fill_Voucher_No, which writes
            ' Local_Voucher_No into the same box.
            txtVoucherNo.Text = RS_Unit_Information.Fields("Region_Code").Value
            Region_Id = RS_Unit_Information.Fields("Region_ID").Value

            Call Fill_Voucher_No()

        Else
            Exit Sub
        End If
        Exit Sub
ERR1:
        MsgBox("Error In Displaying Unit Information")
    End Sub

    ''' <summary>
    ''' Builds the WHERE clause that sets the scope of the voucher number. Cash and Sale vouchers
    ''' count type 'C' and all other global types count 'J'. ChangeTimeCash 0 restarts the count per
    ''' voucher date, 1 per calendar month of txtDate, and any other value from FDateFrom onward.
    ''' </summary>
    Private Sub Fill_Voucher_No()
        sQry = "Select * From Master_Parameter Where "
        sQry = sQry & "  Unit_Id=" & Current_Unit_ID

        RS_Unit_Voucher_Information = Nothing
        RS_Unit_Voucher_Information = New ADODB.Recordset
        RS_Unit_Voucher_Information.Open(sQry, ConName)
        If RS_Unit_Voucher_Information.EOF = False Then
            If Common_Variable.Global_Voucher_Type = "Cash" Or Common_Variable.Global_Voucher_Type = "Sale" Then
                If Val(RS_Unit_Voucher_Information.Fields("ChangeTimeCash").Value.ToString) = 0 Then
                    ' The exact-date match sends the date as MM/dd/yyyy, while the range from
                    ' FDateFrom uses yyyy/MM/dd.
                    Dim Cond() As String = {" Where Voucher_Unit_ID=", Current_Unit_ID, " And Voucher_Type='C' And Voucher_Date='", Format(Convert.ToDateTime(txtDate.Text), "MM/dd/yyyy"), "'"}
                    sQry = String.Concat(Cond)
                    Call Check_Voucher_No_In_Table(sQry)
                ElseIf Val(RS_Unit_Voucher_Information.Fields("ChangeTimeCash").Value.ToString) = 1 Then
                    ' Only the month number is matched. March vouchers of every year fall into the
                    ' same scope.
                    sQry = " Where Voucher_Unit_ID=" & Current_Unit_ID & " And Voucher_Type='C' And Month(Voucher_Date)=" & Month(Convert.ToDateTime(txtDate.Text))
                    Call Check_Voucher_No_In_Table(sQry)
                Else
                    Dim Cond() As String = {" Where Voucher_Unit_ID=", Current_Unit_ID, " And Voucher_Type='C' and voucher_Date >='", Format(DateValue(FDateFrom), "yyyy/MM/dd"), "'"}
                    sQry = String.Concat(Cond)
                    Call Check_Voucher_No_In_Table(sQry)
                End If
            Else
                If Val(RS_Unit_Voucher_Information.Fields("ChangeTimeCash").Value.ToString) = 0 Then
                    Dim Cond() As String = {" Where Voucher_Unit_ID=", Current_Unit_ID, " And Voucher_Type='J' And Voucher_Date='", Format(Convert.ToDateTime(txtDate.Text), "MM/dd/yyyy"), "'"}
                    sQry = String.Concat(Cond)
                    Call Check_Voucher_No_In_Table(sQry)
                ElseIf Val(RS_Unit_Voucher_Information.Fields("ChangeTimeCash").Value.ToString) = 1 Then
                    sQry = " Where Voucher_Unit_ID=" & Current_Unit_ID & " And Voucher_Type='J' And Month(Voucher_Date)=" & Month(Convert.ToDateTime(txtDate.Text))
                    Call Check_Voucher_No_In_Table(sQry)
                Else
                    ' In the range scope, journal numbering also counts rows whose Voucher_Type1
                    ' is 'J'.
                    Dim Cond() As String = {" Where Voucher_Unit_ID=", Current_Unit_ID, " And (Voucher_Type1='J' or voucher_type='J') and voucher_Date >='", Format(DateValue(FDateFrom), "yyyy/MM/dd"), "'"}
                    sQry = String.Concat(Cond)
                    Call Check_Voucher_No_In_Table(sQry)
                End If
            End If
        Else
            ' With no parameter row for the unit, the scope is all of the unit's vouchers of
            ' Local_Voucher_Type, with no date limit.
            If Local_Voucher_Type = "J" Then
                sQry = " Where Voucher_Unit_ID=" & Current_Unit_ID & " And Voucher_Type='J' "
            Else
                sQry = " Where Voucher_Unit_ID=" & Current_Unit_ID & " And Voucher_Type='C' "
            End If
            Call Check_Voucher_No_In_Table(sQry)
        End If
        txtVoucherNo.Text = Local_Voucher_No
        RS_Unit_Voucher_Information = Nothing
    End Sub
    ''' <summary>
    ''' Hands the WHERE clause to Generate_Unique_No for the Voucher_No column of Voucher_Entry. The
    ''' result is stored in Local_Voucher_No, which Fill_Voucher_No then displays.
    ''' </summary>
    Private Sub Check_Voucher_No_In_Table(ByVal Cond As String)
        Object_Common_Function = New Common_Function
        Local_Voucher_No = Object_Common_Function.Generate_Unique_No("Voucher_No", "Voucher_Entry", Cond)
    End Sub
    ''' <summary>
    ''' Checks the entry in this order: account chosen, narration present, non-zero amount. It then
    ''' either edits the selected row (ActionRowType True) or confirms that the code still exists
    ''' and appends a new grid row.
    ''' </summary>
    Private Sub cmdAddEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddEntry.Click
        Dim LitItem As ListViewItem
        Dim LstLst As ListView

        If Local_Account_ID = 0 Then
            MsgBox("Please Enter Account Code", MsgBoxStyle.Information)
            cmdSearch.Focus()
            Exit Sub
        End If
        If Len(Trim(txtNarration.Text)) = 0 Then
            MsgBox("Please specify the Naration", MsgBoxStyle.Information)
            txtNarration.Focus()
            Exit Sub
        End If
        If Val(txtAmount.Value) = 0 Then
            MsgBox("Please Enter The Amount", MsgBoxStyle.Information)
            txtAmount.Focus()
            Exit Sub
        End If
        ReferenceID = 0
        ' Taken before the edit branch, so both paths store the same reference head.
        ReferenceID = cmbReferenceHead.SelectedValue
        If ActionRowType = True Then
            Call Add_Edit_rows()
            ActionRowType = False
            Exit Sub
        End If
        sQry = "Select HeadId,(HeadCode1 + '.' + HeadCode2 + '.' + HeadCode3 + '.' + HeadCode4 + '.' + HeadCode5 ) as HeadCode,HeadName From HeadMaster"
        sQry = sQry & " Where CombinedCode='" & Replace(txtAccountCode.Text, "'", "''") & "'"
        cmd = New SqlCommand(sQry, ConnectionName)
        ' Only the first column, HeadId, is tested. An empty result means the code was changed or
        ' removed after lookup.
        If cmd.ExecuteScalar = Nothing Then
            MsgBox("Account Code Does Not Exists", MsgBoxStyle.Information)
            cmdSearch.Focus()
            Exit Sub
        End If

        ' CountCol is the index the new item will take. With two rows present it is 2, and the
        ' item text is the 1-based serial "3".
        CountCol = lstVoucher.Items.Count
        LstLst = lstVoucher
        LitItem = lstVoucher.Items.Add(lstVoucher.Items.Count + 1)

        ' Column layout shared with Add_Edit_rows and Check_Account_Head: 1 code, 2 name, 3 debit,
        ' 4 credit, 5 narration, 6 blank, 7 account ID, 8 reference ID, 9 cost-centre value, 10
        ' cost-centre name. Only one of columns 3 and 4 holds the amount.
        lstVoucher.Items(CountCol).SubItems.Add(txtAccountCode.Text.Trim)
        lstVoucher.Items(CountCol).SubItems.Add(txtAccount_Name.Text.Trim)
        If cmbAmounttype.Text = "Credit" Then
            lstVoucher.Items(CountCol).SubItems.Add("")
            lstVoucher.Items(CountCol).SubItems.Add(Val(txtAmount.Value))
        Else
            lstVoucher.Items(CountCol).SubItems.Add(Val(txtAmount.Value))
            lstVoucher.Items(CountCol).SubItems.Add("")
        End If
        lstVoucher.Items(CountCol).SubItems.Add(Trim(txtNarration.Text))
        lstVoucher.Items(CountCol).SubItems.Add("")
        lstVoucher.Items(CountCol).SubItems.Add(Local_Account_ID)
        lstVoucher.Items(CountCol).SubItems.Add(ReferenceID)
        If cmbCostCenter.Text <> "" Then
            lstVoucher.Items(CountCol).SubItems.Add(cmbCostCenter.SelectedValue.ToString)
            lstVoucher.Items(CountCol).SubItems.Add(cmbCostCenter.Text)
        Else
            lstVoucher.Items(CountCol).SubItems.Add("")
            lstVoucher.Items(CountCol).SubItems.Add("")
        End If
        CountCol = CountCol + 1

        LstLst = Nothing
        ' Running totals are recalculated only for journal vouchers.
        If Local_Voucher_Type = "J" Then
            Calculate_Total_Amount()
        End If
        txtAccount_Name.Text = ""
        txtAccountCode.Text = ""
        txtAmount.Value = ""
        cmbAmounttype.Text = "Debit"
        cmdSearch.Focus()
        Flag_Count_Entry = True
        txtAccountCode.ReadOnly = False
        ' The narration is kept in LastComment before the box is cleared.
        If txtNarration.Text.Trim <> "" Then
            LastComment = txtNarration.Text.Trim
        End If
        txtNarration.Text = ""
    End Sub
    ''' <summary>
    ''' Overwrites the first selected grid row with the current inputs, using the column layout of
    ''' cmdAddEntry_Click. A row must be selected, or SelectedItems(0) throws. The caller clears
    ''' ActionRowType afterwards.
    ''' </summary>
    Private Sub Add_Edit_rows()
        With lstVoucher
            .Items(.SelectedItems(0).Index).SubItems(1).Text = Trim(txtAccountCode.Text)
            .Items(.SelectedItems(0).Index).SubItems(2).Text = Trim(txtAccount_Name.Text)
            ' Switching the amount type clears the opposite column, so an edited row never carries
            ' both a debit and a credit.
            If cmbAmounttype.Text = "Debit" Then
                .Items(.SelectedItems(0).Index).SubItems(4).Text = ""
                .Items(.SelectedItems(0).Index).SubItems(3).Text = Val(txtAmount.Value)
            Else
                .Items(.SelectedItems(0).Index).SubItems(3).Text = ""
                .Items(.SelectedItems(0).Index).SubItems(4).Text = Val(txtAmount.Value)
            End If
            .Items(.SelectedItems(0).Index).SubItems(5).Text = Trim(txtNarration.Text)
            .Items(.SelectedItems(0).Index).SubItems(6).Text = .Items(.SelectedItems(0).Index).SubItems(6).Text
            .Items(.SelectedItems(0).Index).SubItems(7).Text = Local_Account_ID
            .Items(.SelectedItems(0).Index).SubItems(8).Text = ReferenceID
            ' Unlike the add path, the cost-centre columns are written even when no cost centre is
            ' chosen.
            .Items(.SelectedItems(0).Index).SubItems(9).Text = cmbCostCenter.SelectedValue
            .Items(.SelectedItems(0).Index).SubItems(10).Text = cmbCostCenter.Text
        End With
        If Local_Voucher_Type = "J" Then
            Calculate_Total_Amount()
        End If
        txtAccount_Name.Text = ""
        txtAccountCode.Text = ""
        txtNarration.Text = ""
        txtAmount.Value = ""
        cmbAmounttype.Text = "Debit"
        cmdSearch.Focus()
        Flag_Count_Entry = True
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        Call ResetForm()
    End Sub
    ''' <summary>
    ''' Returns True when any row's account ID column (7) is zero or non-numeric, since Val gives 0
    ''' for text. An empty grid, or one where every row has an ID, leaves the default False.
    ''' </summary>
    Private Function Check_Account_Head() As Boolean
        For I = 0 To lstVoucher.Items.Count - 1
            If Val(lstVoucher.Items(I).SubItems(7).Text) = 0 Then
                Check_Account_Head = True
                Exit For
            End If
        Next
    End Function
End Class
