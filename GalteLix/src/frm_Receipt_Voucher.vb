Option Explicit On

Imports System.Data.SqlClient
Imports NumbarTextBox
''' <summary>
''' Lets a user build a receipt voucher as rows in the lstVoucher list view and writes each row to
''' Voucher_Entry. The voucher is either new or one reloaded through Fill_Voucher_Detail or
''' Fill_Voucher_Detail_0nLeave, in which case it replaces the stored one. Accounts are picked in a
''' searchable grid (Fill_Account_List, then Display_Account_Information), which also fills the
''' cost-centre and reference combos for the chosen head; cmdAddEntry_Click then appends a row, or
''' rewrites the selected row through Add_Edit_rows. The list view holds all pending lines in the
''' eleven columns set up by Add_Columns_To_Grid, including a hidden account ID and reference ID.
''' cmdSaveUpdate_Click reads those columns back by index, so the column order must stay the same in
''' every method. ActionType marks an opened voucher, so saving first archives and deletes its
''' stored rows; ResetForm sets the date and proposes the next number at load, after each save and
''' on clear.
''' </summary>
Public Class frm_Receipt_Voucher

    Dim RS_Account_Detail As ADODB.Recordset
    ''' <summary>
    ''' HeadID of the account in the input fields; 0 means none is chosen, which cmdAddEntry_Click
    ''' rejects, and Fill_Cost_Center uses it as the parent of the cost-centre heads.
    ''' </summary>
    Dim Local_Account_ID As Integer
    Dim RS_Unit_Information As ADODB.Recordset
    Dim RS_Unit_Voucher_Information As ADODB.Recordset
    Dim Unit_ID As Integer
    Dim Voucher_ID As Integer
    ''' <summary>
    ''' Voucher number proposed by Fill_Voucher_No or read from an opened voucher; saving uses it to
    ''' find the stored rows to archive and delete, and chkVoucherExist compares the typed number
    ''' with it.
    ''' </summary>
    Dim Local_Voucher_No As Integer
    ''' <summary>
    ''' True once a stored voucher has been loaded into the grid; saving then removes the stored
    ''' rows before inserting, and F8 may unlock txtVoucherNo. ResetForm sets it back to False.
    ''' </summary>
    Dim ActionType As Boolean
    ''' <summary>
    ''' Written into the Voucher_Type column of each saved row; it is C for a new voucher and takes
    ''' the stored value when a voucher is loaded. Add_Edit_rows recalculates the total only when it
    ''' is J.
    ''' </summary>
    Dim Local_Voucher_Type As String
    Dim Total_Debit_Amount As Double
    Dim Total_Credit_Amount As Double
    Dim Flag_Count_Entry As Boolean
    ''' <summary>
    ''' Index of the next list row to fill; the row-building code addresses the new item as
    ''' Items(CountCol), so it must equal Items.Count before each add. Add_Columns_To_Grid resets it
    ''' to 0.
    ''' </summary>
    Dim CountCol As Integer
    Dim RS_Temp As ADODB.Recordset
    ''' <summary>
    ''' True while a list row is selected for editing, which makes cmdAddEntry_Click overwrite that
    ''' row instead of appending one.
    ''' </summary>
    Dim ActionRowType As Boolean

    Dim RsTemp As ADODB.Recordset
    ''' <summary>
    ''' Comma-separated Voucher_Id values gathered by the first query of each load method and placed
    ''' in an IN list by the second.
    ''' </summary>
    Dim List_Of_Voucher_ID As String

    Dim rsAccountName As ADODB.Recordset
    Dim Account_Count_Row As Integer
    ''' <summary>
    ''' HeadID picked in GridAccountList; Display_Account_Information does nothing while it is 0.
    ''' </summary>
    Dim Selected_Account_Id As Integer

    ''' <summary>
    ''' HeadID chosen in cmbReferenceHead for the row being added or edited; it is kept in hidden
    ''' column 8 and saved as ReferenceID.
    ''' </summary>
    Dim ReferenceID As Integer
    ''' <summary>
    ''' Parent ID of the reference heads listed in cmbReferenceHead, taken from LinkedTo of the
    ''' chosen account or cost centre; 0 leaves the combo unfilled.
    ''' </summary>
    Dim LinkedID As Integer

    'Account Name Grid
    Dim DSAccountList As DataSet
    Dim Con As SqlConnection
    ''' <summary>
    ''' Account remembered when Ctrl is pressed in cmbCostCenter; a key press on cmdSearch reloads
    ''' it.
    ''' </summary>
    Dim LastAccountID As Integer

    Dim rptName As String = ""
    ''' <summary>
    ''' VNo1 of the opened voucher; with Local_Voucher_No it selects the stored rows that saving
    ''' deletes and that chkVoucherExist ignores.
    ''' </summary>
    Dim Local_Vno1 As String = ""
    ''' <summary>
    ''' Date set by ResetForm; txtDate_Leave puts it back when a typed date lies outside the
    ''' financial year.
    ''' </summary>
    Dim gDate As Date


    ''' <summary>
    ''' Turns Enter into Tab so the user moves through the fields with Enter, and Esc closes the
    ''' account search panel. The form sees these keys only while KeyPreview is True, which
    ''' GridAccountList_GotFocus turns off so Enter in the grid is not turned into Tab.
    ''' </summary>
    Private Sub frm_Acc_Cash_Voucher_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Asc gives the character code, and the string is compared with 13 (Enter) and 27 (Esc)
        ' through implicit conversion.
        Dim ch As String = Asc(e.KeyChar)
        If ch = 13 Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If

        If ch = 27 Then
            GroupBox5.Visible = False
            cmdSearch.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' ResetForm runs before the columns are built, and Local_Voucher_Type is set afterwards
    ''' because ResetForm does not set it.
    ''' </summary>
    Private Sub frm_Acc_Cash_Entry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ResetForm()
        Add_Columns_To_Grid()
        Local_Voucher_Type = "C"

        ' rptName is passed to Print_Voucher and Print_voucher_Dos after each save.
        Common_Variable.Rpt1 = New rptReceiptVoucherPrint
        rptName = "rptReceiptVoucherPrint"
        ' Only users whose rights are A may open the account master from here.
        If CStr(gUserRights) = "A" Then
            cmbAccountMaster.Enabled = True
        Else
            cmbAccountMaster.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Clears the entry fields and edit flags, sets the voucher date and number and shows the cash
    ''' balance. It leaves the rows in lstVoucher as they are, so callers that need an empty grid
    ''' clear it themselves, as cmdSaveUpdate_Click does.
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
        ActionType = False
        cmbAmounttype.Text = "Credit"
        Flag_Count_Entry = False
        ActionRowType = False
        CountCol = 0
        GroupBox5.Visible = False

        ' The stored working date of the current unit becomes the voucher date, but never earlier
        ' than FDateFrom.
        sQry = "Select WorkingDate From Master_Parameter Where Unit_Id=" & Current_Unit_ID

        Cmd = New SqlCommand(sQry, ConnectionName)
        ' ExecuteScalar runs once to test for a row and again to read the value, so the query
        ' reaches the database twice.
        If Cmd.ExecuteScalar <> Nothing Then
            Dim sdate As String
            sdate = Format(Cmd.ExecuteScalar, "dd/MM/yyyy")
            ' Both dates become yyyy/MM/dd strings, which compare character by character in year,
            ' month, day order, so the string test orders them as dates.
            If Format(DateValue(sdate), "yyyy/MM/dd") < Format(DateValue(FDateFrom), "yyyy/MM/dd") Then
                txtDate.Text = Format(DateValue(FDateFrom), "dd/MM/yyyy")
            Else
                txtDate.Text = Format(DateValue(sdate), "dd/MM/yyyy")
            End If
            ' gDate keeps this date for txtDate_Leave to restore.
            gDate = txtDate.Text
        Else
            ' Without a working date, txtDate and gDate keep their previous values.
            MsgBox("Please Enter Working Date", MsgBoxStyle.Information)
        End If
        ' Must follow the date step, since Fill_Voucher_No filters by the day or month in txtDate.
        Fill_Voucher_No()
        cmbCostCenter.DataSource = Nothing
        cmbReferenceHead.DataSource = Nothing


        ' Cash_Balance is called for the test and again for the text; a positive balance is marked
        ' Dr., zero or less Cr.
        If Cash_Balance() > 0 Then
            Label14.Text = Cash_Balance() & " ( Dr. ) "
        Else
            Label14.Text = Cash_Balance() & " ( Cr. ) "
        End If
        txtVNo1.Text = ""
    End Sub
    
    Private Sub txtAccountCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAccountCode.GotFocus
        txtAccountCode.BackColor = System.Drawing.Color.WhiteSmoke
    End Sub
    Private Sub txtAccountCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAccountCode.LostFocus
    End Sub
    ''' <summary>
    ''' Reloads cmbReferenceHead with the Reference heads whose parent is the LinkedTo of the head
    ''' matching txtAccountCode. When no head matches, LinkedID keeps whatever an earlier step left
    ''' in it, and when it is 0 the combo is left as it was.
    ''' </summary>
    Private Sub Fill_Reference_Code()
        sQry = "Select linkedto From HeadMaster Where CombinedCode=@CombinedCode "

        Cmd = New SqlCommand(sQry, ConnectionName)
        Cmd.Parameters.AddWithValue("@CombinedCode", Trim(txtAccountCode.Text))
        If Cmd.ExecuteScalar <> Nothing Then
            LinkedID = Val(Cmd.ExecuteScalar)
        End If

        If LinkedID = 0 Then Exit Sub
        cmbReferenceHead.DataSource = Nothing
        Object_Common_Function = New Common_Function()
        ' Heads of this unit and heads whose HEADCODE1 is 0 are both listed.
        sQry = "Where   HeadType='Reference' And ParentID=" & LinkedID & " And ( UnitID=" & Current_Unit_ID & " OR HEADCODE1=0 ) Order By HeadName "
        Object_Common_Function.Fill_Combo("HeadMaster", "HeadName", "HeadID", cmbReferenceHead, sQry)
    End Sub
    ''' <summary>
    ''' Builds a Voucher_Entry condition from the unit's ChangeTimeReceipt setting and lets
    ''' Check_Voucher_No_In_Table work out the next number, which is shown in txtVoucherNo. With no
    ''' Master_Parameter row for the unit, Local_Voucher_No keeps its value, which ResetForm has set
    ''' to 0.
    ''' </summary>
    Private Sub Fill_Voucher_No()

        sQry = "Select * From Master_Parameter "
        sQry = sQry & " Where Unit_Id=" & Current_Unit_ID
        RS_Unit_Voucher_Information = Nothing
        RS_Unit_Voucher_Information = New ADODB.Recordset
        RS_Unit_Voucher_Information.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)

        If RS_Unit_Voucher_Information.EOF = False Then
            ' Setting 0 limits the condition to receipts with the same Voucher_Date as txtDate.
            If Val(RS_Unit_Voucher_Information.Fields("ChangeTimeReceipt").Value.ToString) = 0 Then
                sQry = " Where Voucher_Unit_ID=" & Current_Unit_ID & " And Voucher_Type1='R' And Voucher_Date='" & Format(Convert.ToDateTime(txtDate.Text), "MM/dd/yyyy") & "'"
                Check_Voucher_No_In_Table(sQry)
            ElseIf Val(RS_Unit_Voucher_Information.Fields("ChangeTimeReceipt").Value.ToString) = 1 Then
                sQry = " Where Voucher_Unit_ID=" & Current_Unit_ID & " And Voucher_Type1='R' And Month(Voucher_Date)=" & Month(Convert.ToDateTime(txtDate.Text))
                Check_Voucher_No_In_Table(sQry)
            Else
                sQry = " Where Voucher_Unit_ID=" & Current_Unit_ID & " And Voucher_Type1='R' and voucher_Date >='" & Format(DateValue(FDateFrom), "yyyy/MM/dd") & "'"
                Check_Voucher_No_In_Table(sQry)
            End If
        End If

        txtVoucherNo.Text = Local_Voucher_No
        RS_Unit_Voucher_Information = Nothing
    End Sub
    ''' <summary>
    ''' Local_Voucher_No becomes whatever Generate_Unique_No returns for the Voucher_No column of
    ''' Voucher_Entry under Cond.
    ''' </summary>
    Private Sub Check_Voucher_No_In_Table(ByVal Cond As String)
        Object_Common_Function = New Common_Function()
        Local_Voucher_No = Object_Common_Function.Generate_Unique_No("Voucher_No", "Voucher_Entry", Cond)
    End Sub
    ''' <summary>
    ''' Checks the inputs, then either rewrites the selected row or appends a new one, refreshes the
    ''' total and clears the inputs for the next line.
    ''' </summary>
    Private Sub cmdAddEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddEntry.Click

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
        Dim Amount_type As String
        ReferenceID = 0
        ' With no data source SelectedValue is Nothing, which assigns 0 to the Integer, so a row
        ' without a reference stores 0.
        ReferenceID = cmbReferenceHead.SelectedValue
        ' In row-edit mode the account-code lookup below is skipped.
        If ActionRowType = True Then
            Add_Edit_rows()
            ActionRowType = False

            Call Calculate_Total_Amount()
            cmbCostCenter.DataSource = Nothing
            cmbReferenceHead.DataSource = Nothing
            Exit Sub
        End If


        ' ExecuteScalar returns the first column of the first row, so Nothing here means no head
        ' has this combined code.
        sQry = "Select HeadId,(HeadCode1 + '.' + HeadCode2 + '.' + HeadCode3 + '.' + HeadCode4 + '.' + HeadCode5 ) as HeadCode,HeadName From HeadMaster"
        sQry = sQry & " Where CombinedCode=@CombinedCode"
        Cmd = New SqlCommand(sQry, ConnectionName)
        Cmd.Parameters.AddWithValue("@CombinedCode", txtAccountCode.Text)
        If Cmd.ExecuteScalar Is Nothing Then
            MsgBox("Account Code Does Not Exists", MsgBoxStyle.Information)
            cmdSearch.Focus()
            Exit Sub
        End If


        ' CountCol is set to the current count so that Items(CountCol) is the item added next.
        CountCol = lstVoucher.Items.Count
        With lstVoucher
            ' The item text is the next serial number, which becomes Voucher_Sr_No on save.
            Dim lvi As ListViewItem = lstVoucher.Items.Add(lstVoucher.Items.Count + 1)
            lstVoucher.Items(CountCol).SubItems.Add(txtAccountCode.Text.Trim)
            lstVoucher.Items(CountCol).SubItems.Add(txtAccount_Name.Text.Trim)
            ' Credit amounts go to column 4 with two decimals; debit amounts go unformatted to
            ' column 3, which Add_Columns_To_Grid hides.
            If cmbAmounttype.Text = "Credit" Then
                lstVoucher.Items(CountCol).SubItems.Add("")
                lstVoucher.Items(CountCol).SubItems.Add(Format(Val(txtAmount.Value), "0.00"))
            Else
                lstVoucher.Items(CountCol).SubItems.Add(Val(txtAmount.Value))
                lstVoucher.Items(CountCol).SubItems.Add("")
            End If
            lstVoucher.Items(CountCol).SubItems.Add(Trim(txtNarration.Text))
            ' Column 6 holds the stored Voucher_Id only for rows loaded from a voucher; new rows
            ' leave it empty.
            lstVoucher.Items(CountCol).SubItems.Add("")
            lstVoucher.Items(CountCol).SubItems.Add(Local_Account_ID)
            lstVoucher.Items(CountCol).SubItems.Add(ReferenceID)
            ' An empty cost-centre combo stores an empty code and name.
            If cmbCostCenter.Text <> "" Then
                lstVoucher.Items(CountCol).SubItems.Add(cmbCostCenter.SelectedValue.ToString)
                lstVoucher.Items(CountCol).SubItems.Add(cmbCostCenter.Text)
            Else
                lstVoucher.Items(CountCol).SubItems.Add("")
                lstVoucher.Items(CountCol).SubItems.Add("")
            End If
            CountCol = CountCol + 1
            lvi = Nothing
        End With
        Call Calculate_Total_Amount()
        txtAccount_Name.Text = ""
        txtAccountCode.Text = ""
        txtAmount.Value = ""
        cmbAmounttype.Text = "Credit"
        cmdSearch.Focus()
        Flag_Count_Entry = True


        txtAccountCode.ReadOnly = False
        ' The narration is kept in LastComment so that Ctrl in txtNarration can repeat it on the
        ' next row.
        If txtNarration.Text.Trim <> "" Then
            LastComment = txtNarration.Text.Trim
        End If
        txtNarration.Text = ""
        cmbCostCenter.DataSource = Nothing
        cmbReferenceHead.DataSource = Nothing

    End Sub
    ''' <summary>
    ''' Overwrites the selected list row with the input fields, so it needs a selected item, since
    ''' every step reads SelectedItems(0). The amount goes to column 3 for Debit and to column 4
    ''' otherwise, and the other column is blanked, so an edited row never carries both.
    ''' </summary>
    Private Sub Add_Edit_rows()
        With lstVoucher
            .Items(.SelectedItems(0).Index).SubItems(1).Text = Trim(txtAccountCode.Text)
            .Items(.SelectedItems(0).Index).SubItems(2).Text = Trim(txtAccount_Name.Text)
            If cmbAmounttype.Text = "Debit" Then
                .Items(.SelectedItems(0).Index).SubItems(4).Text = ""
                .Items(.SelectedItems(0).Index).SubItems(3).Text = Format(Val(txtAmount.Value), "0.00")
            Else
                .Items(.SelectedItems(0).Index).SubItems(3).Text = ""
                .Items(.SelectedItems(0).Index).SubItems(4).Text = Format(Val(txtAmount.Value), "0.00")
            End If
            .Items(.SelectedItems(0).Index).SubItems(5).Text = Trim(txtNarration.Text)
            .Items(.SelectedItems(0).Index).SubItems(6).Text = .Items(.SelectedItems(0).Index).SubItems(6).Text
            .Items(.SelectedItems(0).Index).SubItems(7).Text = Local_Account_ID
            .Items(.SelectedItems(0).Index).SubItems(8).Text = ReferenceID
            ' The cost-centre code is the CombinedCode value bound to cmbCostCenter.
            .Items(.SelectedItems(0).Index).SubItems(9).Text = cmbCostCenter.SelectedValue
            .Items(.SelectedItems(0).Index).SubItems(10).Text = cmbCostCenter.Text
        End With
        ' Totals are refreshed here only for J vouchers; cmdAddEntry_Click refreshes them itself
        ' after this call.
        If Local_Voucher_Type = "J" Then
            Call Calculate_Total_Amount()
        End If
        txtAccount_Name.Text = ""
        txtAccountCode.Text = ""
        txtNarration.Text = ""
        txtAmount.Value = ""
        cmbAmounttype.Text = "Credit"
        cmdSearch.Focus()
        Flag_Count_Entry = True
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        ResetForm()
    End Sub
    ''' <summary>
    ''' Returns True as soon as a row has a hidden account ID (column 7) of 0 or non-numeric text,
    ''' and False when every row has one or the list is empty.
    ''' </summary>
    Private Function Check_Account_Head() As Boolean
        Dim LoopCount As Integer = 0

        For I = LoopCount To lstVoucher.Items.Count - 1
            If Val(lstVoucher.Items.Item(I).SubItems(7).Text) = 0 Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Writes every list row to Voucher_Entry under the number in txtVoucherNo, prints if asked,
    ''' and then resets the form and empties the grid.
    ''' </summary>
    Private Sub cmdSaveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveUpdate.Click
        Dim Column_Value As String
        Dim LoopCount As Integer

        If lstVoucher.Items.Count = 0 Then
            MsgBox("Please Enter Some Transaction", MsgBoxStyle.Information)
            cmdSearch.Focus()
            Exit Sub
        End If

        
        ' For an opened voucher the stored rows are first copied to History with the user, the
        ' current date, hour:minute and the mark M, then deleted, so the inserts below replace
        ' them rather than add to them.
        If ActionType = True Then
            sQry = "insert into History select Voucher_Entry.*,@UserName,'" & _
                  Format(Now.Date, "yyyy/MM/dd") & "','" & Now.Hour & ":" & Now.Minute & "','M'" & _
                  " From Voucher_Entry "
            ' The History copy matches on number, type R and unit, while the delete also requires
            ' the old VNo1 and a date within FDateFrom to FDateTo.
            sQry = sQry & " Where Voucher_No=" & Local_Voucher_No & " "
            sQry = sQry & " And Voucher_Type1='R'"
            sQry = sQry & " And Voucher_Unit_Id=" & Current_Unit_ID
            
            Cmd = New SqlCommand(sQry, ConnectionName)
            Cmd.Parameters.AddWithValue("@UserName", gUserName)
            Cmd.ExecuteNonQuery()

            sQry = "Delete From Voucher_Entry Where Voucher_no=" & Local_Voucher_No & " and Vno1=@VNo1 And Voucher_Type1='R' And Voucher_Unit_ID=" & Current_Unit_ID & ""
            sQry = sQry & " and Voucher_date between '" & Format(DateValue(FDateFrom), "MM/dd/yyyy") & "' And '" & Format(DateValue(FDateTo), "MM/dd/yyyy") & "'"

            Cmd = New SqlCommand(sQry, ConnectionName)
            Cmd.Parameters.AddWithValue("@VNo1", Trim(Local_Vno1))
            Cmd.ExecuteNonQuery()
        End If

        ' LoopCount is 0 here, so the loop walks every row from the first.
        For I = LoopCount To lstVoucher.Items.Count - 1
            Object_Common_Function = New Common_Function()
            ' Each row gets its own Voucher_ID from Generate_Unique_No with no condition, taken
            ' before the row is checked.
            Voucher_ID = Object_Common_Function.Generate_Unique_No("Voucher_ID", "Voucher_Entry", "")

            ' Rows whose hidden account ID is 0 or not numeric are not saved.
            If Val(lstVoucher.Items.Item(I).SubItems(7).Text) > 0 Then
                sQry = "Insert Into Voucher_Entry (Voucher_Id,Voucher_No,Voucher_Sr_No,Voucher_Type,Voucher_Date,Voucher_Account_ID,Voucher_Amount,Voucher_Amount_Type,"
                ' The Narration column is named only when column 5 has text; the @Narration value
                ' is appended further down under a similar test, and the parameter is added in
                ' every case.
                If Me.lstVoucher.Items(I).SubItems(5).Text = "" Then
                    sQry = sQry & " Voucher_Unit_ID,Voucher_Account_Code,Region_ID,ReferenceID,Voucher_Type1,CostCenterCode,CostCenterName,VNo1) Values ("
                Else
                    sQry = sQry & " Narration,Voucher_Unit_ID,Voucher_Account_Code,Region_ID,ReferenceID,Voucher_Type1,CostCenterCode,CostCenterName,VNo1) Values ("
                End If
                sQry = sQry & " " & Voucher_ID
                sQry = sQry & ",@VoucherNo"
                ' Voucher_Sr_No is the serial-number text of the row.
                sQry = sQry & "," & Val(lstVoucher.Items.Item(I).SubItems(0).Text)
                sQry = sQry & ",'" & Local_Voucher_Type & "'"
                sQry = sQry & ",'" & Format(Convert.ToDateTime(txtDate.Text), "MM/dd/yyyy") & "'"
                sQry = sQry & ", " & Val(lstVoucher.Items.Item(I).SubItems(7).Text)
                ' A positive credit in column 4 is saved as C; otherwise column 3 is saved as D.
                ' For example, a row with no debit and a credit of 250.00 saves 250 with C, and a
                ' row with a debit of 100 and no credit gets 0 from Val for the credit and saves
                ' 100 with D.
                If Val(lstVoucher.Items.Item(I).SubItems(4).Text) > 0 Then
                    sQry = sQry & ", " & Val(lstVoucher.Items.Item(I).SubItems(4).Text)
                    sQry = sQry & ",'C'"
                Else
                    sQry = sQry & ", " & Val(lstVoucher.Items.Item(I).SubItems(3).Text)
                    sQry = sQry & ",'D' "
                End If

                If Trim(Me.lstVoucher.Items(I).SubItems(5).Text) <> "" Then
                    sQry = sQry & ",@Narration"
                End If
                sQry = sQry & ", " & Current_Unit_ID
                sQry = sQry & ", @AccountCode"
                sQry = sQry & ", " & Current_Region_ID
                sQry = sQry & "," & Val(lstVoucher.Items.Item(I).SubItems(8).Text)

                ' Voucher_Type1 is the first letter of lblVoucherType when it is R or J, and S for
                ' anything else.
                If Mid(lblVoucherType.Text, 1, 1) = "R" Then
                    sQry = sQry & ",'R'"
                ElseIf Mid(lblVoucherType.Text, 1, 1) = "J" Then
                    sQry = sQry & ",'J'"
                Else
                    sQry = sQry & ",'S'"
                End If
                sQry = sQry & ",@CostCenterCode"
                sQry = sQry & ",@CostCenterName"
                sQry = sQry & ",@VNo1)"
                Cmd = New SqlCommand(sQry, ConnectionName)
                ' The number is taken from the text of txtVoucherNo, which F8 may have changed for
                ' an opened voucher.
                Cmd.Parameters.AddWithValue("@VoucherNo", txtVoucherNo.Text)
                Cmd.Parameters.AddWithValue("@Narration", Trim(Me.lstVoucher.Items(I).SubItems(5).Text))
                Cmd.Parameters.AddWithValue("@AccountCode", Me.lstVoucher.Items(I).SubItems(1).Text)
                Cmd.Parameters.AddWithValue("@CostCenterCode", Me.lstVoucher.Items(I).SubItems(9).Text)
                Cmd.Parameters.AddWithValue("@CostCenterName", Me.lstVoucher.Items(I).SubItems(10).Text)
                Cmd.Parameters.AddWithValue("@VNo1", txtVNo1.Text.Trim)
                Cmd.ExecuteNonQuery()

            End If
        Next

        MsgBox("Voucher Saved Successfully", MsgBoxStyle.Information)
        Column_Value = "R"
        ' Printing reads the saved number and date from the form, so it runs before ResetForm
        ' replaces them; the R in Column_Value is passed as the voucher type.
        If chkBoxLaser.Checked = True Then
            Print_Voucher(CLng(txtVoucherNo.Text), CDate(txtDate.Text), Mid(Column_Value, 1, 1), rptName, "")
        End If
        If chkBoxDos.Checked = True Then
            Print_voucher_Dos(CLng(txtVoucherNo.Text), CDate(txtDate.Text), Mid(Column_Value, 1, 1), rptName, "")
            Print_Report(Fname, "Prn")
        End If
        Call ResetForm()
        lstVoucher.Items.Clear()
        cmdSearch.Focus()
    End Sub
    ''' <summary>
    ''' Adds up the Val of column 4, the credit column, over all rows into Total_Debit_Amount and
    ''' shows the sum in lblDebitAmount with two decimals; empty cells count as 0. For example,
    ''' credits of 250.00 and 100.00 plus one debit-only row show 350.00. Total_Credit_Amount is
    ''' cleared and stays 0.
    ''' </summary>
    Private Sub Calculate_Total_Amount()
        Total_Credit_Amount = 0
        Total_Debit_Amount = 0
        Dim LoopCount As Integer = 0
        For I = LoopCount To lstVoucher.Items.Count - 1
            Total_Debit_Amount = Total_Debit_Amount + Val(lstVoucher.Items.Item(I).SubItems(4).Text)
        Next
        lblDebitAmount.Text = Format(Total_Debit_Amount, "0.00")
    End Sub
    ''' <summary>
    ''' Fills and shows the account grid; focus moves to the search box only when at least one
    ''' account was found. Clearing a non-empty search box also raises its TextChanged handler,
    ''' which fills the grid again with a filter that matches every name.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        txtSearchAccountName.Text = ""
        Call Fill_Account_List()
        If GridAccountList.Rows.Count = 0 Then Exit Sub
        txtSearchAccountName.Focus()
    End Sub
    ''' <summary>
    ''' Loads the head picked in the account grid into the entry fields and sets LinkedID from its
    ''' LinkedTo, reading NULL as 0. It then hides the search panel and locks txtAccountCode so the
    ''' chosen account is not retyped. It also fills the cost-centre combo, which depends on
    ''' Local_Account_ID, and the reference combo, and focus ends on cmbCostCenter.
    ''' </summary>
    Private Sub Display_Account_Information(Optional ByVal Qry As String = "")
        If Selected_Account_Id = 0 Then Exit Sub
        sQry = "Select HeadId as Account_ID,CombinedCode as Account_Code,HeadName as Account_Name,LinkedTo From HeadMaster"
        sQry = sQry & " Where HeadID=" & Val(Selected_Account_Id)
        sQry = sQry & " " & Qry
        RS_Account_Detail = Nothing
        RS_Account_Detail = New ADODB.Recordset
        RS_Account_Detail.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        LinkedID = 0
        If RS_Account_Detail.EOF = False Then
            txtAccount_Name.Text = RS_Account_Detail.Fields("Account_name").Value
            Local_Account_ID = RS_Account_Detail.Fields("Account_Id").Value
            txtAccountCode.Text = RS_Account_Detail.Fields("Account_Code").Value
            LinkedID = IIf(IsDBNull(RS_Account_Detail.Fields("LinkedTo").Value), 0, RS_Account_Detail.Fields("LinkedTo").Value)
        End If
        GroupBox5.Visible = False
        cmbReferenceHead.Focus()
        RS_Account_Detail = Nothing
        txtAccountCode.ReadOnly = True
        Call Fill_Cost_Center()
        ' Fill_Reference_Code looks up LinkedTo again by the code just shown; if that finds
        ' nothing, the LinkedID set above is used.
        Call Fill_Reference_Code()
        cmbCostCenter.Focus()
    End Sub
    ''' <summary>
    ''' Defines the eleven list columns whose indexes the other methods use: 0 serial, 1 code, 2
    ''' name, 3 debit, 4 credit, 5 narration, 6 stored Voucher_Id, 7 account ID, 8 reference ID, 9
    ''' and 10 cost-centre code and name. It also removes all rows and resets CountCol to 0.
    ''' </summary>
    Private Sub Add_Columns_To_Grid()

        lstVoucher.Columns.Clear()
        lstVoucher.Items.Clear()
        CountCol = 0
        lstVoucher.Columns.Add("SrNo", 50, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("Account Code", 120, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("Account Name", 200, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("Debit", 110, HorizontalAlignment.Right)
        lstVoucher.Columns.Add("Credit", 110, HorizontalAlignment.Right)
        lstVoucher.Columns.Add("Narration", 150, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("VoucherId", 110, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("AccountID", 110, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("LinkedAccountID", 100, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("CostCenterCode", 120, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("CostCenterName", 200, HorizontalAlignment.Left)
        ' The debit, Voucher_Id, account ID and reference ID columns are hidden by zero width but
        ' still hold their values.
        lstVoucher.Columns(3).Width = 0
        lstVoucher.Columns(6).Width = 0
        lstVoucher.Columns(7).Width = 0
        lstVoucher.Columns(8).Width = 0
    End Sub
    ''' <summary>
    ''' Loads the selected row into the input fields and sets ActionRowType so that the next add
    ''' rewrites this row; deselecting a row clears ActionRowType.
    ''' </summary>
    Private Sub lstVoucher_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lstVoucher.ItemSelectionChanged

        ' A row whose serial text is not a positive number is ignored.
        If Val(e.Item.Text) = 0 Then Exit Sub
        If e.IsSelected = False Then
            ActionRowType = False
            Exit Sub
        End If

        ' Column 7 gives the account ID when the row has a code; the lookup at the end may replace
        ' it.
        If e.Item.SubItems(1).Text <> "" Then
            Local_Account_ID = Val(e.Item.SubItems(7).Text)
            txtAccountCode.Text = e.Item.SubItems(1).Text
        Else
            Local_Account_ID = 0

        End If
        Call Fill_Cost_Center()
        ActionRowType = True
        txtAccount_Name.Text = e.Item.SubItems(2).Text

        ' The amount comes from column 3 when that is positive and from column 4 otherwise; the
        ' type combo is set to Credit in both cases.
        If Val(e.Item.SubItems(3).Text) > 0 Then
            txtAmount.Value = Val(e.Item.SubItems(3).Text)
            cmbAmounttype.Text = "Credit"
        Else
            txtAmount.Value = Val(e.Item.SubItems(4).Text)
            cmbAmounttype.Text = "Credit"
        End If
        txtNarration.Text = e.Item.SubItems(5).Text
        ' The reference combo must be filled before its SelectedValue can pick the stored
        ' reference ID.
        Call Fill_Reference_Code()
        cmbReferenceHead.SelectedValue = e.Item.SubItems(8).Text
        ' Fill_Cost_Center runs a second time, clearing and refilling the combo just before the
        ' stored cost-centre code is selected.
        Call Fill_Cost_Center()
        cmbCostCenter.SelectedValue = e.Item.SubItems(9).Text.ToString
        ' The account ID is looked up again by code; when no head has that code, the ID from
        ' column 7 stays.
        sQry = "Select HeadId as Account_ID From HeadMaster Where CombinedCode=@CombinedCode"

        Cmd = New SqlCommand(sQry, ConnectionName)
        Cmd.Parameters.AddWithValue("@CombinedCode", e.Item.SubItems(1).Text)
        If Cmd.ExecuteScalar <> Nothing Then
            Local_Account_ID = Cmd.ExecuteScalar
        End If
    End Sub
    ''' <summary>
    ''' Loads a stored receipt into the grid by number, exact date, first letter of
    ''' Edit_Voucher_Type and current unit, and puts the form into edit mode. A first query collects
    ''' the row IDs, and a second reads those rows joined to HeadMaster for the account name, in
    ''' Voucher_Sr_No order. When the first query finds nothing, the form and grid are left as they
    ''' were.
    ''' </summary>
    Public Sub Fill_Voucher_Detail(ByVal Edit_Voucher_No As Integer, ByVal Edit_Voucher_Date As Date, ByVal Edit_Voucher_Type As String)
        sQry = "Select * From Voucher_Entry "
        sQry = sQry & " Where Voucher_No=" & Edit_Voucher_No & " And Voucher_Date='" & Format(Edit_Voucher_Date, "MM/dd/yyyy") & "'"
        sQry = sQry & " And Voucher_Type1='" & Mid(Edit_Voucher_Type, 1, 1) & "'"
        sQry = sQry & " And Voucher_Unit_ID=" & Current_Unit_ID

        RsTemp = Nothing
        RsTemp = New ADODB.Recordset
        RsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        If RsTemp.EOF = True Then Exit Sub

        List_Of_Voucher_ID = ""

        Do While RsTemp.EOF = False
            If List_Of_Voucher_ID = "" Then
                List_Of_Voucher_ID = RsTemp.Fields("Voucher_Id").Value
            Else
                List_Of_Voucher_ID = List_Of_Voucher_ID & "," & RsTemp.Fields("Voucher_Id").Value
            End If
            RsTemp.MoveNext()
        Loop
        If List_Of_Voucher_ID = "" Then Exit Sub

        ' The inner join leaves out rows whose account ID has no HeadMaster row.
        sQry = "Select Voucher_Entry.*,HeadName as Account_Name From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_Id=HeadMaster.HeadID"
        sQry = sQry & " Where Voucher_Id In (" & List_Of_Voucher_ID & ") Order By Voucher_Sr_No"

        RsTemp = Nothing
        RsTemp = New ADODB.Recordset
        RsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)

        ' Rebuilding the columns empties the grid and sets CountCol to 0, so the rows below are
        ' addressed from index 0.
        Call Add_Columns_To_Grid()
        If RsTemp.EOF = True Then Exit Sub
        ' Rows are numbered from 1 in read order; the stored Voucher_Sr_No only sets that order.
        I = 1

        ' From here on, saving deletes and replaces the stored rows.
        ActionType = True

        txtVoucherNo.Text = RsTemp.Fields("Voucher_No").Value
        txtDate.Text = Format(RsTemp.Fields("Voucher_Date").Value, "dd/MM/yyyy")
        txtVNo1.Text = RsTemp.Fields("VNo1").Value.ToString
        ' Local_Vno1 records the VNo1 read back, which saving and chkVoucherExist use to find the
        ' stored rows.
        Local_Vno1 = txtVNo1.Text
        Do While RsTemp.EOF = False
            With lstVoucher
                Dim lvi As ListViewItem = lstVoucher.Items.Add(I)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Voucher_Account_Code").Value)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Account_Name").Value.ToString)
                ' An amount type other than C or D adds neither amount cell, so every later value
                ' of that row lands two columns to the left.
                If RsTemp.Fields("Voucher_Amount_Type").Value = "C" Then
                    lstVoucher.Items(CountCol).SubItems.Add("")
                    lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Voucher_Amount").Value)
                ElseIf RsTemp.Fields("Voucher_Amount_Type").Value = "D" Then
                    lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Voucher_Amount").Value)
                    lstVoucher.Items(CountCol).SubItems.Add("")
                End If
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Narration").Value.ToString)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Voucher_Id").Value)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Voucher_Account_Id").Value)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("ReferenceID").Value.ToString)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("CostCenterCode").Value.ToString)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("CostCenterName").Value.ToString)
                CountCol = CountCol + 1
                ' Voucher type and number are read from each row, so the values of the last row
                ' remain.
                Local_Voucher_Type = RsTemp.Fields("Voucher_Type").Value
                Local_Voucher_No = RsTemp.Fields("Voucher_No").Value
                lvi = Nothing
            End With
            I = I + 1
            RsTemp.MoveNext()
        Loop
        Call Calculate_Total_Amount()
    End Sub

    ''' <summary>
    ''' Works like Fill_Voucher_Detail, but finds the voucher by number, type, unit and VNo1
    ''' anywhere between FDateFrom and FDateTo instead of on one date.
    ''' </summary>
    Public Sub Fill_Voucher_Detail_0nLeave(ByVal Edit_Voucher_No As Integer, ByVal Edit_Voucher_Type As String, ByVal Edit_VNO1 As String)
        sQry = "Select * From Voucher_Entry "
        sQry = sQry & " Where Voucher_No=" & Edit_Voucher_No & " "
        sQry = sQry & " And Voucher_Type1='" & Mid(Edit_Voucher_Type, 1, 1) & "'"
        ' Single quotes in Edit_VNO1 are doubled so the value stays one SQL string literal.
        sQry = sQry & " And Voucher_Unit_ID=" & Current_Unit_ID & " and vno1='" & Replace(Edit_VNO1, "'", "''") & "'"
        sQry = sQry & "and Voucher_date between '" & Format(DateValue(FDateFrom), "MM/dd/yyyy") & "' And '" & Format(DateValue(FDateTo), "MM/dd/yyyy") & "'"


        RsTemp = Nothing
        RsTemp = New ADODB.Recordset
        RsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        If RsTemp.EOF = True Then Exit Sub

        List_Of_Voucher_ID = ""

        Do While RsTemp.EOF = False
            If List_Of_Voucher_ID = "" Then
                List_Of_Voucher_ID = RsTemp.Fields("Voucher_Id").Value
            Else
                List_Of_Voucher_ID = List_Of_Voucher_ID & "," & RsTemp.Fields("Voucher_Id").Value
            End If
            RsTemp.MoveNext()
        Loop
        If List_Of_Voucher_ID = "" Then Exit Sub

        sQry = "Select Voucher_Entry.*,HeadName as Account_Name From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_Id=HeadMaster.HeadID"
        sQry = sQry & " Where Voucher_Id In (" & List_Of_Voucher_ID & ") Order By Voucher_Sr_No"

        RsTemp = Nothing
        RsTemp = New ADODB.Recordset
        RsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)

        Call Add_Columns_To_Grid()
        If RsTemp.EOF = True Then Exit Sub
        I = 1

        ActionType = True

        txtVoucherNo.Text = RsTemp.Fields("Voucher_No").Value
        txtDate.Text = Format(RsTemp.Fields("Voucher_Date").Value, "dd/MM/yyyy")
        txtVNo1.Text = RsTemp.Fields("VNo1").Value.ToString
        ' Local_Vno1 takes the VNo1 that was searched for, not the text read back into txtVNo1.
        Local_Vno1 = Edit_VNO1
        Do While RsTemp.EOF = False
            With lstVoucher
                Dim lvi As ListViewItem = lstVoucher.Items.Add(I)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Voucher_Account_Code").Value)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Account_Name").Value.ToString)
                If RsTemp.Fields("Voucher_Amount_Type").Value = "C" Then
                    lstVoucher.Items(CountCol).SubItems.Add("")
                    lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Voucher_Amount").Value)
                ElseIf RsTemp.Fields("Voucher_Amount_Type").Value = "D" Then
                    lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Voucher_Amount").Value)
                    lstVoucher.Items(CountCol).SubItems.Add("")
                End If
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Narration").Value.ToString)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Voucher_Id").Value)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Voucher_Account_Id").Value)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("ReferenceID").Value.ToString)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("CostCenterCode").Value.ToString)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("CostCenterName").Value.ToString)
                CountCol = CountCol + 1
                Local_Voucher_Type = RsTemp.Fields("Voucher_Type").Value
                Local_Voucher_No = RsTemp.Fields("Voucher_No").Value
                lvi = Nothing
            End With
            I = I + 1
            RsTemp.MoveNext()
        Loop
        Call Calculate_Total_Amount()
    End Sub
    ''' <summary>
    ''' When Company_Type is False the account master opens without blocking this form; otherwise
    ''' the group-wise master opens as a modal dialog.
    ''' </summary>
    Private Sub cmbAccountMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAccountMaster.Click
        If Company_Type = False Then
            frm_Account_Master.Show()
        Else
            frm_Acc_Group_Master_Group_Wise.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Lists ledger heads (LedgerType L) that are not Reference heads in GridAccountList and makes
    ''' the search panel visible. Heads whose GroupType is not M take their parent name from
    ''' HeadMaster through an inner join, while M heads take it from HeaderMaster by HeaderCode
    ''' through a left join. Qry is appended to both halves of the UNION, so a filter must begin
    ''' with And and name its columns through alias A.
    ''' </summary>
    Private Sub Fill_Account_List(Optional ByVal Qry As String = "")
        Object_Common_Function = New Common_Function()

        sQry = " Select combinedCode + ' ----->   ' + HeadName1 + '   ----->     ' + ParentName  as Account_Name,hEADid,aCCOUNT_ID from"
        sQry = sQry & " ("
        sQry = sQry & " select A.CombinedCode as CombinedCode,A.HeadName as HeadName1,"
        sQry = sQry & " B.HeadName as ParentName,A.HeadID,A.Parentid as Account_ID "
        sQry = sQry & " From HeadMaster as A Inner join HeadMaster as B On A.ParentID=B.HeadID Where A.HeadType<>'Reference' And A.LedgerType='L' aND "
        sQry = sQry & " A.GroupType<>'M' "
        sQry = sQry & Qry
        sQry = sQry & " Union All "
        sQry = sQry & " select A.combinedCode as CombinedCode,A.HeadName as HeadName1,"
        sQry = sQry & " B.HeaderName as ParentName ,A.HeadID,A.Parentid as Account_ID From HeadMaster as A "
        sQry = sQry & " Left join HeaderMaster as B On a.ParentID=b.HeaderCode Where A.HeadType<>'Reference' And A.LedgerType='L' And A.GroupType='M'  "
        sQry = sQry & Qry
        sQry = sQry & " ) as C"
        sQry = sQry & " Order By CombinedCode,HeadName1 "

        DSAccountList = New DataSet
        ADP = New SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DSAccountList)
        ' Column 0 shows the code, head name and parent name joined by arrows; column 1, the
        ' HeadID read by the grid's key and double-click handlers, and column 2, the parent ID,
        ' are hidden.
        GridAccountList.DataSource = DSAccountList.Tables(0)
        GridAccountList.Columns(1).Visible = False
        GridAccountList.Columns(0).Width = 700
        GridAccountList.Columns(2).Visible = False
        GroupBox5.Visible = True
    End Sub

    Private Sub txtNarration_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNarration.GotFocus
        txtNarration.BackColor = System.Drawing.Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Ctrl replaces the narration with the reference head text followed by LastComment, or with
    ''' LastComment alone when no reference is chosen.
    ''' </summary>
    Private Sub txtNarration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNarration.KeyDown
        If e.KeyCode = Keys.ControlKey Then
            If cmbReferenceHead.Text.Trim <> "" Then
                txtNarration.Text = cmbReferenceHead.Text & " " & LastComment
            Else
                txtNarration.Text = LastComment
            End If
        End If
    End Sub

    Private Sub txtNarration_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNarration.KeyPress
    End Sub

    Private Sub txtNarration_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNarration.LostFocus
        txtNarration.BackColor = System.Drawing.Color.White
    End Sub

    ''' <summary>
    ''' The down arrow moves from the search box into the grid and selects its first row.
    ''' </summary>
    Private Sub txtSearchAccountName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchAccountName.KeyUp
        If e.KeyCode = Keys.Down Then
            GridAccountList.Focus()
            If GridAccountList.Rows.Count > 0 Then GridAccountList.Rows(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Each change refills the grid with heads whose name contains the typed text; quotes are
    ''' doubled so the text stays inside the LIKE literal.
    ''' </summary>
    Private Sub txtSearchAccountName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearchAccountName.TextChanged
        Call Fill_Account_List(" And (A.HeadName Like '%" & Replace(Trim(txtSearchAccountName.Text), "'", "''") & "%')")
    End Sub

    ''' <summary>
    ''' A double-click only records the HeadID from hidden column 1; loading the account needs Enter
    ''' in GridAccountList_KeyDown.
    ''' </summary>
    Private Sub GridAccountList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAccountList.DoubleClick
        Selected_Account_Id = Val(GridAccountList(1, GridAccountList.CurrentRow.Index).Value)
    End Sub

    ''' <summary>
    ''' Turning KeyPreview off keeps the form's Enter-to-Tab handler away from grid keys while the
    ''' grid has focus; LostFocus turns it back on.
    ''' </summary>
    Private Sub GridAccountList_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAccountList.GotFocus
        KeyPreview = False
    End Sub

    ''' <summary>
    ''' On every key the HeadID in hidden column 1 of the current row is recorded, whichever branch
    ''' runs, and Enter then loads that account. An empty grid hides the panel instead.
    ''' </summary>
    Private Sub GridAccountList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridAccountList.KeyDown
        If GridAccountList.Rows.Count = 0 Then
            GroupBox5.Visible = False
            Exit Sub
        End If
        If GridAccountList.CurrentRow.Index <> 0 And GridAccountList.CurrentRow.Index <> GridAccountList.Rows.Count - 1 Then
            Selected_Account_Id = Val(GridAccountList(1, GridAccountList.CurrentRow.Index).Value)
        ElseIf GridAccountList.CurrentRow.Index = 0 Then
            Selected_Account_Id = Val(GridAccountList(1, 0).Value)
        ElseIf GridAccountList.CurrentRow.Index = GridAccountList.Rows.Count - 1 Then
            Selected_Account_Id = Val(GridAccountList(1, GridAccountList.CurrentRow.Index).Value)
        End If
        If e.KeyCode = Keys.Enter Then
            Call Display_Account_Information()
        End If
    End Sub

    Private Sub GridAccountList_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAccountList.LostFocus
        KeyPreview = True
    End Sub
    ''' <summary>
    ''' Fills cmbCostCenter with the heads of LedgerType C whose parent is Local_Account_ID, showing
    ''' HeadName and keeping CombinedCode as the value; with no account chosen the condition is
    ''' ParentID=0.
    ''' </summary>
    Private Sub Fill_Cost_Center()
        cmbCostCenter.DataSource = Nothing
        Object_Common_Function = New Common_Function()

        sQry = "Where   LedgerType='C' And ParentID=" & Local_Account_ID
        Object_Common_Function.Fill_Combo("HeadMaster", "HeadName", "CombinedCode", cmbCostCenter, sQry)
    End Sub
    ''' <summary>
    ''' F10 moves the global working date on by one day, writes it to Master_Parameter for the
    ''' current unit and shows it; F8 unlocks the box for typing.
    ''' </summary>
    Private Sub txtDate_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtDate.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.F10 Then

            Global_Working_Date = Global_Working_Date.Date.AddDays(1)
            sQry = "Update Master_Parameter Set WorkingDate='" & Format(Global_Working_Date, "MM/dd/yyyy") & "' Where Unit_Id=" & Current_Unit_ID
            ConName.Execute(sQry)
            txtDate.Text = Global_Working_Date
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F8 Then
            txtDate.ReadOnly = False
        End If
    End Sub
    ''' <summary>
    ''' An invalid date keeps focus in the box with a message; a valid one locks the box again, so
    ''' each change needs F8 first.
    ''' </summary>
    Private Sub txtDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate.LostFocus
        If IsDate(txtDate.Text) = False Then
            MsgBox("Date Is Not Valid", MsgBoxStyle.Information)
            txtDate.Focus()
            Exit Sub
        End If
        txtDate.ReadOnly = True
    End Sub

    Private Sub lstVoucher_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstVoucher.KeyDown
        If lstVoucher.Items.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            If lstVoucher.SelectedItems.Count = 0 Then Exit Sub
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

    Private Sub txtAmount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAmount.Load

    End Sub

    ''' <summary>
    ''' Ctrl here stores the current account so that a later key press on cmdSearch can reload it.
    ''' </summary>
    Private Sub cmbCostCenter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCostCenter.KeyDown
        If e.KeyCode = Keys.ControlKey Then
            LastAccountID = Selected_Account_Id
        End If
    End Sub

    ''' <summary>
    ''' Reloads the reference combo from LinkedTo of the chosen cost-centre head, so a cost centre
    ''' with its own link replaces the account's reference list.
    ''' </summary>
    Private Sub cmbCostCenter_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCostCenter.Leave
        Dim SelectVal As String
        If cmbCostCenter.Text = "" Then Exit Sub
        ' Exits when SelectedValue is still a DataRowView rather than the bound code, as can
        ' happen while the combo is being bound.
        If cmbCostCenter.SelectedValue.ToString = "System.Data.DataRowView" Then
            Exit Sub
        End If
        sQry = "Select * From HeadMaster Where CombinedCode='" & Replace(Trim(CStr(cmbCostCenter.SelectedValue)), "'", "''") & "' "

        RS_Account_Detail = Nothing
        RS_Account_Detail = New ADODB.Recordset
        RS_Account_Detail.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        If RS_Account_Detail.EOF = False Then
            ' When no head has this code, LinkedID keeps its earlier value, and the list is
            ' reloaded for that value if it is not 0.
            LinkedID = Val(RS_Account_Detail.Fields("LinkedTo").Value.ToString)
        End If
        If LinkedID = 0 Then Exit Sub
        cmbReferenceHead.DataSource = Nothing
        Object_Common_Function = New Common_Function()
        sQry = "Where   HeadType='Reference' And ParentID=" & LinkedID & " And (UnitID=" & Current_Unit_ID & " or Headcode1=0 ) Order By HeadName "
        Object_Common_Function.Fill_Combo("HeadMaster", "HeadName", "HeadID", cmbReferenceHead, sQry)

    End Sub

    ''' <summary>
    ''' Any key pressed on the search button reloads the account remembered by Ctrl in cmbCostCenter
    ''' and moves focus to the cost-centre combo; with none remembered, Display_Account_Information
    ''' returns at once.
    ''' </summary>
    Private Sub cmdSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdSearch.KeyDown
        Selected_Account_Id = LastAccountID
        Call Display_Account_Information()
        cmbCostCenter.Focus()
    End Sub


    ''' <summary>
    ''' F8 unlocks the voucher number only for an opened voucher; LostFocus locks it again.
    ''' </summary>
    Private Sub txtVoucherNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVoucherNo.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.F8 Then
            If ActionType = True Then
                txtVoucherNo.ReadOnly = False
            End If
        End If
    End Sub

    Private Sub txtVoucherNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVoucherNo.LostFocus
        txtVoucherNo.ReadOnly = True
    End Sub
    ''' <summary>
    ''' An empty narration is filled with the text of the chosen reference head.
    ''' </summary>
    Private Sub cmbReferenceHead_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbReferenceHead.Leave

        If txtNarration.Text = "" Then
            txtNarration.Text = cmbReferenceHead.Text
        End If

    End Sub

    ''' <summary>
    ''' Both number fields run the duplicate check when focus leaves them.
    ''' </summary>
    Private Sub txtVoucherNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVoucherNo.Leave
        chkVoucherExist()
        txtVoucherNo.ReadOnly = False

    End Sub

    Private Sub txtVNo1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVNo1.Leave
        chkVoucherExist()
        txtVoucherNo.ReadOnly = False
    End Sub

    ''' <summary>
    ''' Counts stored receipts of this unit in the FDateFrom to FDateTo period with the number and
    ''' VNo1 now typed. Any match shows a message and calls ResetForm, which proposes a fresh number
    ''' but leaves the grid rows. An opened voucher whose number and VNo1 are unchanged is skipped,
    ''' since those stored rows are its own. For example, voucher 12 with VNo1 A, opened and left as
    ''' 12/A, exits at once; changed to 13/A while 13/A exists in the period, the form is reset.
    ''' </summary>
    Private Sub chkVoucherExist()
        If ActionType = True And Val(txtVoucherNo.Text) = Local_Voucher_No And Trim(txtVNo1.Text) = Trim(Local_Vno1) Then Exit Sub
        sQry = "Select count(*) From Voucher_Entry "
        sQry = sQry & " Where Voucher_No=@VoucherNo  "
        sQry = sQry & " And Voucher_Type1='R'"
        sQry = sQry & " And Voucher_Unit_ID=" & Current_Unit_ID & " and vno1=@VNo1"
        sQry = sQry & " And Voucher_Date between  '" & Format(DateValue(FDateFrom), "MM/dd/yyyy") & "' and '" & Format(DateValue(FDateTo), "MM/dd/yyyy") & "'"
        
        Dim CountCmd As New SqlCommand(sQry, ConnectionName)
        CountCmd.Parameters.AddWithValue("@VoucherNo", txtVoucherNo.Text)
        CountCmd.Parameters.AddWithValue("@VNo1", txtVNo1.Text)
        If CountCmd.ExecuteScalar > 0 Then
            MessageBox.Show("This voucher already exist, Please try another voucher no", "Receipt Vocher", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ResetForm()
            txtVoucherNo.Focus()
        End If
    End Sub

    Private Sub txtDate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate.Leave
        ' Text that is not a date is left to LostFocus.
        If Not IsDate(txtDate.Text) Then
            Exit Sub
        End If
        ' A date outside the financial year is replaced by gDate, the date set by ResetForm.
        If Check_Financial_Date() = False Then
            MsgBox("Date Is Out-Of Financial Year", MsgBoxStyle.Information)
            txtDate.Focus()
            txtDate.Text = gDate
            
        Else
        End If
    End Sub
    ''' <summary>
    ''' Returns False when txtDate lies before FYearDateFrom or after FYearDateTo and True
    ''' otherwise, so both ends count as inside. It expects txtDate to hold a date, which
    ''' txtDate_Leave checks first.
    ''' </summary>
    Private Function Check_Financial_Date()
        If DateValue(txtDate.Text) < FYearDateFrom Then Return (False)
        If DateValue(txtDate.Text) > FYearDateTo Then Return (False)

        If DateValue(txtDate.Text) < FYearDateFrom Then
            Return (False)
        ElseIf DateValue(txtDate.Text) > FYearDateTo Then
            Return (False)
        Else
            Return (True)
        End If
    End Function

    ''' <summary>
    ''' The menu items run the same handlers as the buttons.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        cmdSaveUpdate_Click(sender, e)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        cmdExit_Click(sender, e)


    End Sub

    ''' <summary>
    ''' For users whose rights are not A the date box is made editable again once it has validated.
    ''' </summary>
    Private Sub txtDate_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate.Validated
        If CStr(gUserRights) <> "A" Then
            txtDate.ReadOnly = False
            If Format(gDate.Month, "0#") <> Mid(txtDate.Text, 4, 2) Or gDate.Year <> Mid(txtDate.Text, 7, 4) Then
            End If
        End If
    End Sub
End Class
