''' <summary>
''' Builds a payment voucher as a list of debit and credit lines in lstVoucher and writes each line
''' as a row of Voucher_Entry. An account is found in the searchable GridAccountList, which
''' Fill_Account_List fills. Display_Account_Information then loads that account into the entry
''' fields and refills the cost-center and reference combos, and cmdAddEntry_Click appends a grid
''' row or overwrites the selected one. Fill_Voucher_Detail and Fill_Voucher_Detail_OnLeave load an
''' existing voucher and set ActionType, so that saving first copies the old rows into History and
''' deletes them before inserting the grid again. Handlers share module state such as
''' Local_Account_ID, ReferenceID, ActionRowType, Local_Voucher_No and Local_Vno1, and ResetForm
''' restores that state and fetches the next voucher number.
''' </summary>
Public Class frm_Payment_Voucher
    ''' <summary>
    ''' Recordset reused by Display_Account_Information and cmbCostCenter_Leave, each time opened
    ''' forward-only and read-only.
    ''' </summary>
    Dim RS_Account_Detail As ADODB.Recordset
    ''' <summary>
    ''' HeadID of the account in the entry fields. A value of 0 means no account is chosen, which
    ''' cmdAddEntry_Click rejects. Fill_Cost_Center also uses it as the ParentID filter.
    ''' </summary>
    Dim Local_Account_ID As Int32
    Dim RS_Unit_Voucher_Information As ADODB.Recordset
    ''' <summary>
    ''' Id of the Voucher_Entry row being inserted, generated anew for each grid line during save.
    ''' </summary>
    Dim Voucher_ID As Int32
    ''' <summary>
    ''' Either the next number from Check_Voucher_No_In_Table for a new voucher or the number of a
    ''' loaded voucher. The History copy and the delete in cmdSaveUpdate_Click match on it.
    ''' </summary>
    Dim Local_Voucher_No As Int32
    ''' <summary>
    ''' True only after a voucher has been loaded for edit. It makes save move the old rows to
    ''' History and delete them, lets F8 unlock txtVoucherNo, and lets chkVoucherExist skip the
    ''' loaded voucher itself.
    ''' </summary>
    Dim ActionType As Boolean
    ''' <summary>
    ''' Set to "C" on load and replaced by the stored Voucher_Type when a voucher is loaded. It is
    ''' written to the Voucher_Type column, and Add_Edit_rows recalculates totals itself only when
    ''' it is "J".
    ''' </summary>
    Dim Local_Voucher_Type As String
    Dim Total_Debit_Amount As Double
    Dim Total_Credit_Amount As Double
    ''' <summary>
    ''' Set True after a row is added or edited, and False by ResetForm.
    ''' </summary>
    Dim Flag_Count_Entry As Boolean
    ''' <summary>
    ''' Index of the grid row currently being filled. Add_Columns_To_Grid and ResetForm reset it to
    ''' 0, and each appended row advances it by one.
    ''' </summary>
    Dim CountCol As Integer
    Dim RS_Temp As ADODB.Recordset
    ''' <summary>
    ''' True while a grid row is selected for editing. In that state cmdAddEntry_Click overwrites
    ''' the selected row instead of appending a new one.
    ''' </summary>
    Dim ActionRowType As Boolean
    Dim RsTemp As ADODB.Recordset
    ''' <summary>
    ''' Comma-separated Voucher_Id values collected in the first pass of the load methods and used
    ''' in an IN (...) list.
    ''' </summary>
    Dim List_Of_Voucher_ID As String
    Private rsAccountName As ADODB.Recordset
    ''' <summary>
    ''' HeadID picked in GridAccountList. A value of 0 makes Display_Account_Information return at
    ''' once.
    ''' </summary>
    Private Selected_Account_Id As Int32
    ''' <summary>
    ''' SelectedValue of cmbReferenceHead at the time a line is added. It is stored in hidden column
    ''' 8 and saved as ReferenceID.
    ''' </summary>
    Private ReferenceID As Int32
    ''' <summary>
    ''' LinkedTo of the chosen account or cost center, used as the parent of the reference heads
    ''' listed in cmbReferenceHead. A value of 0 means there is no reference list.
    ''' </summary>
    Private LinkedId As Int32
    Dim Con As System.Data.SqlClient.SqlConnection
    Dim DSAccountList As DataSet
    ''' <summary>
    ''' Copied from Selected_Account_Id when Ctrl is pressed in cmbCostCenter. Any key on cmdSearch
    ''' restores it, so the same account can be entered again.
    ''' </summary>
    Dim LastAccountID As Int32
    Dim rptName As String = ""
    Dim DS_VNO As DataSet
    Dim daMain As SqlClient.SqlDataAdapter
    Dim cmdMain As SqlClient.SqlCommand
    ''' <summary>
    ''' Vno1 of the voucher loaded for edit. The delete in save and the self-match in
    ''' chkVoucherExist compare against it.
    ''' </summary>
    Dim Local_Vno1 As String = ""
    ''' <summary>
    ''' Date shown by the last ResetForm. It is put back into txtDate when an entered date falls
    ''' outside the financial year.
    ''' </summary>
    Dim gDate As Date

    ''' <summary>
    ''' Works only while KeyPreview is on, and the GridAccountList focus handlers toggle it. Enter
    ''' (13) is turned into Tab so the entry fields can be walked with Enter. Escape (27) closes the
    ''' account search box.
    ''' </summary>
    Private Sub frm_Acc_Cash_Voucher_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim Ch As String
        Ch = Asc(e.KeyChar)
        If Ch = 13 Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
        If Ch = 27 Then
            GroupBox5.Visible = False
            cmdSearch.Focus()
        End If
    End Sub
    ''' <summary>
    ''' ResetForm must run first so that date and number are set before the grid columns are
    ''' created. Only users whose rights are "A" may open the account master.
    ''' </summary>
    Private Sub frm_Acc_Cash_Entry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ResetForm()
        Local_Voucher_Type = "C"
        Rpt1 = New rptPaymentVoucherPrint
        rptName = "rptPaymentVoucherPrint"
        Add_Columns_To_Grid()

        If gUserRights = "A" Then
            cmbAccountMaster.Enabled = True
        Else
            cmbAccountMaster.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Clears the entry fields and per-voucher flags, including ActionType, but leaves the grid
    ''' rows in place.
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
        ActionType = False
        cmbAmounttype.Text = "Debit"
        Flag_Count_Entry = False
        cmbReferenceHead.DataSource = Nothing
        ActionRowType = False
        CountCol = 0
        GroupBox5.Visible = False
        cmdSearch.Focus()
        ' The date shown comes from WorkingDate in Master_Parameter for the current unit, raised
        ' to FDateFrom if it is earlier.
        sQry = "Select WorkingDate From Master_Parameter Where Unit_Id=" & Current_Unit_ID
        Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
        Dim Working_Date As String
        ' ExecuteScalar runs the query here and again on the next line. With no row, a message
        ' appears and txtDate and gDate keep their earlier values.
        If Cmd.ExecuteScalar <> Nothing Then
            Working_Date = Format(Cmd.ExecuteScalar(), "dd/MM/yyyy")
            ' Both sides are formatted yyyy/MM/dd, zero-padded with the year first, so comparing
            ' them as strings orders them as dates.
            If Format(DateValue(Working_Date), "yyyy/MM/dd") < Format(DateValue(FDateFrom), "yyyy/MM/dd") Then
                txtDate.Text = Format(DateValue(FDateFrom), "dd/MM/yyyy")
            Else
                txtDate.Text = Format(DateValue(Working_Date), "dd/MM/yyyy")
            End If
            gDate = txtDate.Text
        Else
            MsgBox("Please Enter Working Date", MsgBoxStyle.Information)
        End If
        ' Must follow the date step, because Fill_Voucher_No reads txtDate to pick the numbering
        ' period.
        Fill_Voucher_No()

        cmbCostCenter.DataSource = Nothing
        cmbReferenceHead.DataSource = Nothing
        ' A positive Cash_Balance is labelled Dr., and zero or negative is labelled Cr.
        If Cash_Balance > 0 Then
            Label14.Text = Cash_Balance & " ( Dr. ) "
        Else
            Label14.Text = Cash_Balance & " ( Cr. ) "
        End If
        ' A new voucher starts with an empty Vno1, which both the save and the duplicate check
        ' use.
        txtVNo1.Text = ""
    End Sub

    Private Sub txtAccountCode_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAccountCode.GotFocus
        txtAccountCode.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub txtAccountCode_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAccountCode.LostFocus
    End Sub
    ''' <summary>
    ''' Looks up linkedto for the typed account code. If no row is found, LinkedId keeps whatever
    ''' value it had before.
    ''' </summary>
    Private Sub Fill_Reference_Code()
        sQry = "Select linkedto From HeadMaster Where CombinedCode='" & Replace(Trim(txtAccountCode.Text), "'", "''") & "' "
        Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
        If Cmd.ExecuteScalar <> Nothing Then
            LinkedId = Val(Cmd.ExecuteScalar)
        End If
        ' With no link the combo is left as it was, and no reference list is loaded.
        If LinkedId = 0 Then
            Exit Sub
        End If

        cmbReferenceHead.DataSource = Nothing

        Object_Common_Function = New Common_Function
        ' Lists Reference heads under LinkedId that belong to the current unit or have HEADCODE1 =
        ' 0, sorted by name. The HeadID is the combo value.
        Common_Variable.sQry = "Where   HeadType='Reference'" _
                               & " And ParentID=" & LinkedId & " And (UnitID=" _
                               & Current_Unit_ID & " OR HEADCODE1=0)Order By HeadName "
        Object_Common_Function.Fill_Combo("HeadMaster", "HeadName", "HeadID", cmbReferenceHead, Common_Variable.sQry)
    End Sub


    ''' <summary>
    ''' The ChangeTimePayment setting in Master_Parameter picks how far back numbering looks: 0
    ''' restricts the condition to the voucher date, 1 to its month, and any other value to dates
    ''' from FDateFrom. Only 'P' rows of the current unit count.
    ''' </summary>
    Private Sub Fill_Voucher_No()
        'Voucher_No Based On Unit Id ,
        'it is usefull For Same Unit Entry At Diffrent Places
        sQry = "Select * From Master_Parameter Where "
        sQry = sQry & "  Unit_Id=" & Current_Unit_ID


        DS_VNO = New DataSet
        daMain = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        daMain.Fill(DS_VNO, "master_parameter")

        ' With no Master_Parameter row, Local_Voucher_No keeps its current value, which is 0 after
        ' ResetForm, so the box shows 0.
        If DS_VNO.Tables(0).Rows.Count > 0 Then
            With DS_VNO.Tables(0).Rows(0)
                If Val(.Item("ChangeTimePayment").ToString) = 0 Then 'per day
                    sQry = " Where Voucher_Unit_ID=" & Current_Unit_ID & " And Voucher_Type1='P' And Voucher_Date='" & Format(Convert.ToDateTime(txtDate.Text), "MM/dd/yyyy") & "'"
                    Check_Voucher_No_In_Table(sQry)
                ElseIf Val(.Item("ChangeTimePayment").ToString) = 1 Then 'per month
                    sQry = " Where Voucher_Unit_ID=" & Current_Unit_ID & " And Voucher_Type1='P' And Month(Voucher_Date)=" & Month(Convert.ToDateTime(txtDate.Text))
                    Check_Voucher_No_In_Table(sQry)
                Else 'per Year
                    sQry = " Where Voucher_Unit_ID=" & Current_Unit_ID & " And Voucher_Type1='P'" & " and voucher_Date >='" & Format(DateValue(FDateFrom), "yyyy/MM/dd") & "'"
                    Check_Voucher_No_In_Table(sQry)
                End If
            End With
        End If

        txtVoucherNo.Text = Local_Voucher_No
    End Sub
    ''' <summary>
    ''' Cond is a Where clause passed with Voucher_No and Voucher_Entry to
    ''' Common_Function.Generate_Unique_No, whose result becomes Local_Voucher_No.
    ''' </summary>
    Private Sub Check_Voucher_No_In_Table(ByVal Cond As String)
        Object_Common_Function = New Common_Function
        Local_Voucher_No = Object_Common_Function.Generate_Unique_No("Voucher_No", "Voucher_Entry", Cond)

    End Sub


    ''' <summary>
    ''' Checks, in order, for an account, a narration and a non-zero amount. It then either
    ''' overwrites the selected row or checks the code against HeadMaster and appends a row laid out
    ''' as in Add_Columns_To_Grid.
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
        ' When cmbReferenceHead has no list, SelectedValue is Nothing, which becomes 0 when
        ' assigned to the Int32.
        ReferenceID = 0
        ReferenceID = cmbReferenceHead.SelectedValue
        ' After the overwrite, totals are recalculated here for every voucher type, and both
        ' combos are emptied for the next line.
        If ActionRowType = True Then ' when click on grid for edition
            Add_Edit_rows()
            ActionRowType = False
            Calculate_Total_Amount()
            cmbCostCenter.DataSource = Nothing
            cmbReferenceHead.DataSource = Nothing
            Exit Sub
        End If

        ' Only existence matters here: ExecuteScalar returns the first column, HeadId, or Nothing
        ' when the code is not in HeadMaster.
        sQry = "Select HeadId,(HeadCode1 + '.' + HeadCode2 + '.' + HeadCode3 + '.' + HeadCode4 + '.' + HeadCode5 ) as HeadCode,HeadName From HeadMaster"
        sQry = sQry & " Where CombinedCode='" & Replace(txtAccountCode.Text, "'", "''") & "'"
        Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
        If Cmd.ExecuteScalar = Nothing Then
            MessageBox.Show("Account Code Does Not Exists", "Payment voucher", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmdSearch.Focus()
            Exit Sub
        End If

        ' CountCol is taken from the current count so the new item can be addressed by index while
        ' its subitems are added.
        CountCol = lstVoucher.Items.Count
        With lstVoucher
            ' The serial number is the count plus 1: with two rows present, the new row gets 3. It
            ' is saved later as Voucher_Sr_No.
            Dim item = lstVoucher.Items.Add(lstVoucher.Items.Count + 1)
            lstVoucher.Items(CountCol).SubItems.Add(txtAccountCode.Text.Trim)
            lstVoucher.Items(CountCol).SubItems.Add(txtAccount_Name.Text.Trim)
            ' Subitems 3 and 4 are Debit and Credit, and exactly one of them gets the amount. A
            ' debit is formatted "0.00", while a credit keeps the plain Val result.
            If cmbAmounttype.Text = "Credit" Then
                lstVoucher.Items(CountCol).SubItems.Add("")
                lstVoucher.Items(CountCol).SubItems.Add(Val(txtAmount.Value))
            Else
                lstVoucher.Items(CountCol).SubItems.Add(Format(Val(txtAmount.Value), "0.00"))
                lstVoucher.Items(CountCol).SubItems.Add("")
            End If
            lstVoucher.Items(CountCol).SubItems.Add(Trim(txtNarration.Text))
            ' Column 6 (VoucherId) is empty for new lines; only loaded rows carry a stored id.
            lstVoucher.Items(CountCol).SubItems.Add("")
            lstVoucher.Items(CountCol).SubItems.Add(Local_Account_ID)
            lstVoucher.Items(CountCol).SubItems.Add(ReferenceID)

            ' Cost-center code and name go in columns 9 and 10, or two empty strings when no cost
            ' center is chosen.
            If cmbCostCenter.Text <> "" Then
                lstVoucher.Items(CountCol).SubItems.Add(cmbCostCenter.SelectedValue.ToString)
                lstVoucher.Items(CountCol).SubItems.Add(cmbCostCenter.Text)
            Else
                lstVoucher.Items(CountCol).SubItems.Add("")
                lstVoucher.Items(CountCol).SubItems.Add("")
            End If


            CountCol += 1
        End With
        Calculate_Total_Amount()
        txtAccount_Name.Text = ""
        txtAccountCode.Text = ""
        txtAmount.Value = ""
        cmbAmounttype.Text = "Debit"
        cmdSearch.Focus()
        Flag_Count_Entry = True
        txtAccountCode.ReadOnly = False
        ' LastComment keeps the last non-empty narration so that Ctrl in txtNarration can recall
        ' it.
        If txtNarration.Text.Trim <> "" Then
            LastComment = txtNarration.Text.Trim()
        End If
        txtNarration.Text = ""
        cmbCostCenter.DataSource = Nothing
        cmbReferenceHead.DataSource = Nothing
    End Sub
    ''' <summary>
    ''' Requires a selected row, since every write goes through SelectedItems(0). ActionRowType is
    ''' only True after lstVoucher_ItemSelectionChanged has selected one.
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
                .Items(.SelectedItems(0).Index).SubItems(4).Text = Val(txtAmount.Value)
            End If
            .Items(.SelectedItems(0).Index).SubItems(5).Text = Trim(txtNarration.Text)
            ' Writing column 6 back to itself keeps the loaded Voucher_Id unchanged.
            .Items(.SelectedItems(0).Index).SubItems(6).Text = .Items(.SelectedItems(0).Index).SubItems(6).Text 'VoucherID
            .Items(.SelectedItems(0).Index).SubItems(7).Text = Local_Account_ID
            .Items(.SelectedItems(0).Index).SubItems(8).Text = ReferenceID
            .Items(.SelectedItems(0).Index).SubItems(9).Text = cmbCostCenter.SelectedValue
            .Items(.SelectedItems(0).Index).SubItems(10).Text = cmbCostCenter.Text
        End With
        ' Only "J" recalculates here, but cmdAddEntry_Click recalculates right after this call in
        ' every case.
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
        ResetForm()
    End Sub
    ''' <summary>
    ''' Returns True as soon as any row's hidden AccountID column reads as 0 through Val, including
    ''' blank or non-numeric text. It returns False for an empty grid.
    ''' </summary>
    Private Function Check_Account_Head() As Boolean
        For I = 0 To lstVoucher.Items.Count - 1
            If Val(lstVoucher.Items(I).SubItems(7).Text) = 0 Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Rejects an empty grid. In edit mode it archives and removes the stored voucher, inserts
    ''' every grid line with a fresh id, prints if asked, and resets the form.
    ''' </summary>
    Private Sub cmdSaveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveUpdate.Click
        Dim Local_Printer As String
        If lstVoucher.Items.Count = 0 Then
            MessageBox.Show("Please Enter Some Transaction", "Payment Voucher", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmdSearch.Focus()
            Exit Sub
        End If
        If ActionType = True Then
            ' for edit ,Add data In History Table
            sQry = "insert into History select Voucher_Entry.*,'" & Replace(gUserName, "'", "''") & "','" & Format(Now.Date, "yyyy/MM/dd") & "','" & Now.Hour & ":" & Now.Minute & "','M' From Voucher_Entry "
            ' This copy selects on number, 'P' and unit only. The delete below adds Vno1 and the
            ' financial-year range.
            sQry = sQry & " Where Voucher_No=" & Local_Voucher_No & " "
            sQry = sQry & " And Voucher_Type1='P'"
            sQry = sQry & " And Voucher_Unit_Id=" & Current_Unit_ID


            cmdMain = New SqlClient.SqlCommand(sQry, ConnectionName)
            cmdMain.ExecuteNonQuery()


            ' The delete matches on Local_Vno1, the loaded voucher's Vno1, and the financial-year
            ' range.
            sQry = "Delete From Voucher_Entry Where Voucher_no=" & Local_Voucher_No & " and Vno1='" & Replace(Trim(Local_Vno1), "'", "''") & "' And Voucher_Type1='P' And Voucher_Unit_ID=" & Current_Unit_ID & ""
            sQry += " and Voucher_date between '" & Format(DateValue(FDateFrom), "MM/dd/yyyy") & "' And '" & Format(DateValue(FDateTo), "MM/dd/yyyy") & "'"

            cmdMain = New SqlClient.SqlCommand(sQry, ConnectionName)
            cmdMain.ExecuteNonQuery()

        End If
        ' Stored Voucher_Id values in column 6 are not reused; every saved line gets a newly
        ' generated id.
        For I = 0 To lstVoucher.Items.Count - 1
            Object_Common_Function = New Common_Function
            ' The id is generated before the account check below, so skipped rows still call
            ' Generate_Unique_No.
            Voucher_ID = Object_Common_Function.Generate_Unique_No("Voucher_ID", "Voucher_Entry", "")

            ' Rows whose hidden AccountID is 0 are left out of the insert without a message.
            If Val(lstVoucher.Items(I).SubItems(7).Text) > 0 Then
                sQry = "Insert Into Voucher_Entry (Voucher_Id,Voucher_No,Voucher_Sr_No,Voucher_Type,Voucher_Date,Voucher_Account_ID,Voucher_Amount,Voucher_Amount_Type,"
                ' Narration appears in the column list only when the row has one. The value list
                ' at the matching point below follows the same test, so columns and values stay
                ' aligned.
                If lstVoucher.Items(I).SubItems(5).Text = "" Then
                    sQry = sQry & " Voucher_Unit_ID,Voucher_Account_Code,Region_ID,ReferenceID,Voucher_Type1,CostCenterCode,CostCenterName,VNO1) Values ("
                Else
                    sQry = sQry & " Narration,Voucher_Unit_ID,Voucher_Account_Code,Region_ID,ReferenceID,Voucher_Type1,CostCenterCode,CostCenterName,VNO1) Values ("
                End If

                sQry = sQry & " " & Voucher_ID
                ' The number comes from txtVoucherNo, not Local_Voucher_No, so a number edited
                ' after F8 is the one saved.
                sQry = sQry & "," & Val(txtVoucherNo.Text)
                sQry = sQry & "," & Val(lstVoucher.Items(I).SubItems(0).Text)
                sQry = sQry & ",'" & Local_Voucher_Type & "'"
                sQry = sQry & ",'" & Format(Convert.ToDateTime(txtDate.Text), "MM/dd/yyyy") & "'"
                sQry = sQry & ", " & Val(lstVoucher.Items(I).SubItems(7).Text)
                ' A row counts as credit when its Credit column is above 0. Otherwise the Debit
                ' column is saved with 'D', so a row with both columns empty is stored as a debit
                ' of 0.
                If Val(lstVoucher.Items(I).SubItems(4).Text) > 0 Then
                    sQry = sQry & ", " & Val(lstVoucher.Items(I).SubItems(4).Text)
                    sQry = sQry & ",'C'"
                Else
                    sQry = sQry & ", " & Val(lstVoucher.Items(I).SubItems(3).Text)
                    sQry = sQry & ",'D' "
                End If
                If Trim(lstVoucher.Items(I).SubItems(5).Text) <> "" Then
                    sQry = sQry & ",'" & Replace(Trim(lstVoucher.Items(I).SubItems(5).Text), "'", "''") & "'"
                End If
                sQry = sQry & ", " & Current_Unit_ID
                sQry = sQry & ", '" & Replace(lstVoucher.Items(I).SubItems(1).Text, "'", "''") & "'"
                sQry = sQry & ", " & Current_Region_ID

                sQry = sQry & "," & Val(lstVoucher.Items(I).SubItems(8).Text) 'here Add Fields For reference code
                'Here Mid(lblVoucherType.Text, 1, 1) Add For Short Klass

                If Mid(lblVoucherType.Text, 1, 1) = "P" Then
                    sQry = sQry & ",'P'"
                ElseIf Mid(lblVoucherType.Text, 1, 1) = "J" Then
                    sQry = sQry & ",'J'"
                Else
                    sQry = sQry & ",'S'"
                End If


                sQry = sQry & ",'" & Replace(lstVoucher.Items(I).SubItems(9).Text, "'", "''") & "'"
                sQry = sQry & ",'" & Replace(lstVoucher.Items(I).SubItems(10).Text, "'", "''") & "'"

                ' Every line of the voucher gets the same VNO1 from txtVNo1.
                sQry = sQry & ",'" & Replace(txtVNo1.Text.Trim, "'", "''") & "'"

                sQry = sQry & ")"
                cmdMain = New SqlClient.SqlCommand(sQry, ConnectionName)
                cmdMain.ExecuteNonQuery()
            End If
        Next

        MessageBox.Show("Voucher Saved Successfully", "Payment Voucher", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' Printing receives only the first character of Local_Printer, which is "P".
        Local_Printer = "P"

        ' Laser and DOS printing are independent checkboxes, so both can run for one save. The DOS
        ' path then sends the file named by Fname to Print_Report.
        If chkBoxLaser.Checked = True Then
            Print_Voucher(txtVoucherNo.Text, txtDate.Text, Mid(Local_Printer, 1, 1), rptName, "")
        End If

        If chkBOxDos.Checked = True Then
            Print_voucher_Dos(txtVoucherNo.Text, txtDate.Text, Mid(Local_Printer, 1, 1), rptName, "")
            Print_Report(Fname, "Prn")
        End If
        ' ResetForm does not touch the grid, so the rows are cleared separately. ResetForm also
        ' sets ActionType to False, so the next save is a plain insert.
        ResetForm()
        lstVoucher.Items.Clear()
    End Sub
    ''' <summary>
    ''' Sums the Debit and Credit text columns with Val, where a blank counts as 0. Lines of debit
    ''' 100.00 and credit 100 show "100.00" on both labels. Save does not require the totals to
    ''' match.
    ''' </summary>
    Private Sub Calculate_Total_Amount()
        Total_Credit_Amount = 0
        Total_Debit_Amount = 0

        For I = 0 To lstVoucher.Items.Count - 1
            Total_Credit_Amount += Val(lstVoucher.Items(I).SubItems(4).Text)
            Total_Debit_Amount += Val(lstVoucher.Items(I).SubItems(3).Text)


        Next

        lblCreditAmount.Text = Format(Total_Credit_Amount, "0.00")
        lblDebitAmount.Text = Format(Total_Debit_Amount, "0.00")
    End Sub
    ''' <summary>
    ''' Opens the search box with the full account list. The filter text is cleared first, and
    ''' typing then narrows the list through txtSearchAccountName_TextChanged.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        txtSearchAccountName.Text = ""
        Fill_Account_List()
        If GridAccountList.Rows.Count = 0 Then
            Exit Sub
        End If

        txtSearchAccountName.Focus()
    End Sub
    ''' <summary>
    ''' Qry, when given, is appended after the HeadID condition.
    ''' </summary>
    Private Sub Display_Account_Information(Optional ByVal Qry As String = "")
        If Selected_Account_Id = 0 Then
            Exit Sub
        End If
        sQry = "Select HeadId as Account_ID,CombinedCode as Account_Code,HeadName as Account_Name,LinkedTo From HeadMaster "
        sQry = sQry & " Where HeadID=" & Val(Selected_Account_Id)
        sQry = sQry & " " & Qry

        RS_Account_Detail = Nothing
        RS_Account_Detail = New ADODB.Recordset
        RS_Account_Detail.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        ' LinkedId is cleared before the read, so an id with no row leaves it 0 and leaves the
        ' entry fields unchanged.
        LinkedId = 0
        If Not RS_Account_Detail.EOF Then
            txtAccount_Name.Text = RS_Account_Detail.Fields("Account_name").Value
            Local_Account_ID = RS_Account_Detail.Fields("Account_Id").Value
            txtAccountCode.Text = RS_Account_Detail.Fields("Account_Code").Value
            ' A null LinkedTo becomes 0.
            LinkedId = IIf(IsDBNull(RS_Account_Detail.Fields("LinkedTo").Value), 0, RS_Account_Detail.Fields("LinkedTo").Value)

        End If
        GroupBox5.Visible = False

        RS_Account_Detail = Nothing
        ' Fill_Cost_Center depends on Local_Account_ID set above. Fill_Reference_Code reads
        ' txtAccountCode and may replace LinkedId with the value it finds for that code.
        Fill_Cost_Center()
        cmbCostCenter.Focus()
        Fill_Reference_Code()
    End Sub

    ''' <summary>
    ''' The column order fixes the subitem indices used across the form: 0 SrNo, 1 code, 2 name, 3
    ''' Debit, 4 Credit, 5 Narration, 6 VoucherId, 7 AccountID, 8 reference id, 9 and 10 cost
    ''' center. Columns 6 to 8 have width 0 so they stay hidden.
    ''' </summary>
    Private Sub Add_Columns_To_Grid()
        lstVoucher.Columns.Clear()
        lstVoucher.Items.Clear()
        CountCol = 0
        lstVoucher.Columns.Add("SrNo", 40, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("Account Code", 120, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("Account Name", 200, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("Debit", 110, HorizontalAlignment.Right)
        lstVoucher.Columns.Add("Credit", 110, HorizontalAlignment.Right)
        lstVoucher.Columns.Add("Narration", 110, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("VoucherId", 0, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("AccountID", 0, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("LinkedAccountID", 0, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("CostCenterCode", 120, HorizontalAlignment.Left)
        lstVoucher.Columns.Add("CostCenterName", 120, HorizontalAlignment.Left)
    End Sub

    ''' <summary>
    ''' Selecting a row copies it into the entry fields and switches Add to overwrite mode;
    ''' deselecting it switches Add back. The debit or credit type is inferred from whichever amount
    ''' column is above 0. Rows with SrNo 0 are ignored.
    ''' </summary>
    Private Sub lstVoucher_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lstVoucher.ItemSelectionChanged
        If Val(e.Item.Text) = 0 Then Exit Sub
        If e.IsSelected = False Then
            ActionRowType = False
            Exit Sub
        End If

        ' A row without an account code leaves Local_Account_ID at 0, so cmdAddEntry_Click will
        ' refuse it.
        If e.Item.SubItems(1).Text <> "" Then
            Local_Account_ID = Val(e.Item.SubItems(7).Text)
            txtAccountCode.Text = e.Item.SubItems(1).Text
        Else
            Local_Account_ID = 0
        End If

        Fill_Cost_Center()

        ActionRowType = True
        txtAccount_Name.Text = e.Item.SubItems(2).Text
        ' Debit is chosen when the Debit column is above 0. Otherwise the amount is read from
        ' Credit.
        If Val(e.Item.SubItems(3).Text) > 0 Then
            txtAmount.Value = Val(e.Item.SubItems(3).Text)
            cmbAmounttype.Text = "Debit"
        Else
            txtAmount.Value = Val(e.Item.SubItems(4).Text)
            cmbAmounttype.Text = "Credit"
        End If
        txtNarration.Text = e.Item.SubItems(5).Text
        ' Fill_Reference_Code uses the code just put into txtAccountCode, and the stored reference
        ' id is then selected as text. Fill_Cost_Center runs again so the cost-center list is
        ' rebuilt before the stored code is selected.
        Fill_Reference_Code()
        cmbReferenceHead.SelectedValue = Val(e.Item.SubItems(8).Text).ToString
        Fill_Cost_Center()
        cmbCostCenter.SelectedValue = e.Item.SubItems(9).Text

        ' When the code exists in HeadMaster, its HeadID replaces the id taken from hidden column
        ' 7.
        sQry = "Select HeadId as Account_ID From HeadMaster Where CombinedCode='" & Replace(e.Item.SubItems(1).Text, "'", "''") & "'"
        Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
        If Cmd.ExecuteScalar <> Nothing Then
            Local_Account_ID = Cmd.ExecuteScalar
        End If
    End Sub
    ''' <summary>
    ''' Called from outside the form to load a stored voucher for edit. The first pass collects the
    ''' ids of rows matching number, date, type letter and unit. The second reloads those rows
    ''' joined to HeadMaster, sorted by Voucher_Sr_No, so rows whose account has no HeadMaster entry
    ''' do not appear.
    ''' </summary>
    Public Sub Fill_Voucher_Detail(ByVal Edit_Voucher_No As Integer, ByVal Edit_Voucher_Date As Date, ByVal Edit_Voucher_Type As String)
        sQry = "Select * From Voucher_Entry "
        sQry = sQry & " Where Voucher_No=" & Edit_Voucher_No & " And Voucher_Date='" & Format(Edit_Voucher_Date, "MM/dd/yyyy") & "'"
        ' Only the first character of Edit_Voucher_Type is compared with Voucher_Type1.
        sQry = sQry & " And Voucher_Type1='" & Replace(Mid(Edit_Voucher_Type, 1, 1), "'", "''") & "'"
        sQry = sQry & " And Voucher_Unit_Id=" & Current_Unit_ID

        RsTemp = Nothing
        RsTemp = New ADODB.Recordset
        RsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)

        ' With no match, the grid and all edit state stay as they were.
        If RsTemp.EOF Then Exit Sub
        List_Of_Voucher_ID = ""
        While RsTemp.EOF = False
            If List_Of_Voucher_ID = "" Then
                List_Of_Voucher_ID = RsTemp.Fields("Voucher_Id").Value
            Else
                List_Of_Voucher_ID = List_Of_Voucher_ID & "," & RsTemp.Fields("Voucher_Id").Value
            End If
            RsTemp.MoveNext()
        End While
        If List_Of_Voucher_ID = "" Then
            Exit Sub
        End If

        sQry = "Select Voucher_Entry.*,HeadName as Account_Name From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_Id=HeadMaster.HeadID"
        sQry = sQry & " Where Voucher_Id In (" & List_Of_Voucher_ID & ")"
        sQry = sQry & " Order By Voucher_Sr_No"

        RsTemp = Nothing
        RsTemp = New ADODB.Recordset
        RsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)

        ' Add_Columns_To_Grid empties the list and sets CountCol, through which rows are
        ' addressed, back to 0.
        Add_Columns_To_Grid()
        If RsTemp.EOF Then Exit Sub
        I = 1
        ' From here on, save treats the grid as a replacement for the stored voucher.
        ActionType = True
        txtVoucherNo.Text = RsTemp.Fields("Voucher_No").Value
        txtDate.Text = Format(RsTemp.Fields("Voucher_Date").Value, "dd/MM/yyyy")
        txtVNo1.Text = RsTemp.Fields("VNo1").Value.ToString
        ' Local_Vno1 is taken from the loaded row, so the delete in save removes rows with this
        ' Vno1.
        Local_Vno1 = txtVNo1.Text
        While Not RsTemp.EOF
            With lstVoucher
                ' Rows are renumbered 1, 2, 3… in Voucher_Sr_No order rather than keeping the
                ' stored serials.
                Dim item = lstVoucher.Items.Add(I)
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
                ' Type and number are overwritten by each row, so the last row read decides them.
                Local_Voucher_Type = RsTemp.Fields("Voucher_Type").Value
                Local_Voucher_No = RsTemp.Fields("Voucher_No").Value
            End With
            I = I + 1
            RsTemp.MoveNext()
        End While
        Calculate_Total_Amount()
    End Sub
    ''' <summary>
    ''' Same two-pass load as Fill_Voucher_Detail, but it also matches vno1 and requires the date to
    ''' lie between FDateFrom and FDateTo.
    ''' </summary>
    Public Sub Fill_Voucher_Detail_OnLeave(ByVal Edit_Voucher_No As Integer, ByVal Edit_Voucher_Date As Date, ByVal Edit_Voucher_Type As String, ByVal edit_Vno1 As String)
        sQry = "Select * From Voucher_Entry "
        sQry = sQry & " Where Voucher_No=" & Edit_Voucher_No
        sQry = sQry & " And Voucher_Date='" & Format(Edit_Voucher_Date, "MM/dd/yyyy") & "'"
        sQry = sQry & " And Voucher_Type1='" & Replace(Mid(Edit_Voucher_Type, 1, 1), "'", "''") & "'"
        sQry = sQry & " And Voucher_Unit_Id=" & Current_Unit_ID & " and vno1='" & Replace(edit_Vno1, "'", "''") & "'"

        sQry = sQry & "and Voucher_date between '" & Format(DateValue(FDateFrom), "MM/dd/yyyy") & "' And '" & Format(DateValue(FDateTo), "MM/dd/yyyy") & "'"


        RsTemp = Nothing
        RsTemp = New ADODB.Recordset
        RsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)

        If RsTemp.EOF Then Exit Sub
        List_Of_Voucher_ID = ""
        While RsTemp.EOF = False
            If List_Of_Voucher_ID = "" Then
                List_Of_Voucher_ID = RsTemp.Fields("Voucher_Id").Value
            Else
                List_Of_Voucher_ID = List_Of_Voucher_ID & "," & RsTemp.Fields("Voucher_Id").Value
            End If
            RsTemp.MoveNext()
        End While
        If List_Of_Voucher_ID = "" Then
            Exit Sub
        End If

        sQry = "Select Voucher_Entry.*,HeadName as Account_Name From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_Id=HeadMaster.HeadID"
        sQry = sQry & " Where Voucher_Id In (" & List_Of_Voucher_ID & ")"
        sQry = sQry & " Order By Voucher_Sr_No"

        RsTemp = Nothing
        RsTemp = New ADODB.Recordset
        RsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)

        Add_Columns_To_Grid()
        If RsTemp.EOF Then Exit Sub
        I = 1
        ActionType = True
        txtVoucherNo.Text = RsTemp.Fields("Voucher_No").Value
        txtDate.Text = Format(RsTemp.Fields("Voucher_Date").Value, "dd/MM/yyyy")
        txtVNo1.Text = RsTemp.Fields("VNo1").Value.ToString
        ' Local_Vno1 comes from the edit_Vno1 argument rather than from the loaded row.
        Local_Vno1 = edit_Vno1
        While Not RsTemp.EOF
            With lstVoucher
                Dim item = lstVoucher.Items.Add(I)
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
            End With
            I = I + 1
            RsTemp.MoveNext()
        End While
        Calculate_Total_Amount()
    End Sub
    ''' <summary>
    ''' Company_Type decides which master form opens: frm_Account_Master non-modally, or the
    ''' group-wise form as a modal dialog.
    ''' </summary>
    Private Sub cmbAccountMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAccountMaster.Click
        If Not Company_Type Then
            frm_Account_Master.Show()
        Else
            frm_Acc_Group_Master_Group_Wise.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Unions two account sources and excludes Reference heads and non-'L' ledgers. Heads whose
    ''' GroupType is not 'M' take their parent name from HeadMaster, and 'M' heads take it through a
    ''' left join to HeaderMaster. Qry is inserted into both halves so a filter applies to each.
    ''' </summary>
    Private Sub Fill_Account_List(Optional ByVal Qry As String = "")
        Object_Common_Function = New Common_Function
        Common_Variable.sQry = " Select combinedCode + ' ----->   ' + HeadName1 + '   ----->     ' + ParentName  as Account_Name,hEADid,aCCOUNT_ID from"
        Common_Variable.sQry = Common_Variable.sQry & " ("
        Common_Variable.sQry = Common_Variable.sQry & " select A.CombinedCode as CombinedCode,A.HeadName as HeadName1,"
        Common_Variable.sQry = Common_Variable.sQry & " B.HeadName as ParentName,A.HeadID,A.Parentid as Account_ID "
        Common_Variable.sQry = Common_Variable.sQry & " From HeadMaster as A Inner join HeadMaster as B On A.ParentID=B.HeadID Where A.HeadType<>'Reference' And A.LedgerType='L' aND "
        Common_Variable.sQry = Common_Variable.sQry & " A.GroupType<>'M' "
        Common_Variable.sQry = Common_Variable.sQry & " " & Qry
        Common_Variable.sQry = Common_Variable.sQry & " Union All "

        Common_Variable.sQry = Common_Variable.sQry & " select A.combinedCode as CombinedCode,A.HeadName as HeadName1,"
        Common_Variable.sQry = Common_Variable.sQry & " B.HeaderName as ParentName ,A.HeadID,A.Parentid as Account_ID From HeadMaster as A "
        Common_Variable.sQry = Common_Variable.sQry & " Left join HeaderMaster as B On a.ParentID=b.HeaderCode Where A.HeadType<>'Reference' And A.LedgerType='L' And A.GroupType='M'  "
        Common_Variable.sQry = Common_Variable.sQry & " " & Qry
        Common_Variable.sQry = Common_Variable.sQry & " ) as C"
        Common_Variable.sQry = Common_Variable.sQry & " Order By CombinedCode,HeadName1 "

        DSAccountList = New DataSet

        ADP = New SqlClient.SqlDataAdapter(Common_Variable.sQry, ConnectionName)
        ADP.Fill(DSAccountList)
        ' Column 0 is the combined display text, 1 is HeadID and 2 is the parent id. Selection
        ' reads column 1, so the two id columns are hidden.
        GridAccountList.DataSource = DSAccountList.Tables(0)

        GridAccountList.Columns(1).Visible = False
        GridAccountList.Columns(0).Width = 700
        GridAccountList.Columns(2).Visible = False
        GroupBox5.Visible = True
    End Sub
    Private Sub txtNarration_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNarration.GotFocus
        txtNarration.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Ctrl fills the narration with LastComment, prefixed by the chosen reference head name when
    ''' there is one.
    ''' </summary>
    Private Sub txtNarration_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNarration.KeyDown
        If e.KeyCode = Windows.Forms.Keys.ControlKey Then
            If cmbReferenceHead.Text.Trim <> "" Then
                txtNarration.Text = cmbReferenceHead.Text & " " & LastComment
            Else
                txtNarration.Text = LastComment
            End If
        End If
    End Sub

    Private Sub txtNarration_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNarration.LostFocus
        txtNarration.BackColor = Color.White
    End Sub

    Private Sub txtSearchAccountName_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchAccountName.KeyUp
        ' The Down arrow moves from the search text into the grid and selects its first row.
        If e.KeyCode = Windows.Forms.Keys.Down Then
            GridAccountList.Focus()
            If GridAccountList.Rows.Count > 0 Then
                GridAccountList.Rows(0).Selected = True
            End If
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Every keystroke reruns the whole query with a LIKE filter on A.HeadName. Both halves of the
    ''' union alias the head table as A, so the same clause fits both.
    ''' </summary>
    Private Sub txtSearchAccountName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchAccountName.TextChanged
        Fill_Account_List(" And (A.HeadName Like '%" & Replace(Trim(txtSearchAccountName.Text), "'", "''") & "%') ")
    End Sub

    ''' <summary>
    ''' A double-click only records the id; the account is shown when Enter is pressed in the grid.
    ''' </summary>
    Private Sub GridAccountList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAccountList.DoubleClick
        Selected_Account_Id = Val(GridAccountList.Item(1, GridAccountList.CurrentRow.Index).Value)
    End Sub

    ''' <summary>
    ''' Form key preview is turned off while the grid has focus, so Enter reaches
    ''' GridAccountList_KeyDown instead of being converted to Tab.
    ''' </summary>
    Private Sub GridAccountList_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAccountList.GotFocus
        Me.KeyPreview = False
    End Sub

    Private Sub GridAccountList_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAccountList.LostFocus
        Me.KeyPreview = True
    End Sub

    ''' <summary>
    ''' Every branch reads column 1 of the current row. Because this runs on KeyDown, the id comes
    ''' from the row that is current when the key is pressed.
    ''' </summary>
    Private Sub GridAccountList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridAccountList.KeyDown
        If GridAccountList.Rows.Count = 0 Then
            GroupBox5.Visible = False
            Exit Sub
        End If
        If GridAccountList.CurrentRow.Index <> 0 And GridAccountList.CurrentRow.Index <> GridAccountList.Rows.Count - 1 Then
            Selected_Account_Id = Val(GridAccountList.Item(1, GridAccountList.CurrentRow.Index).Value)
        Else
            If GridAccountList.CurrentRow.Index = 0 Then
                Selected_Account_Id = Val(GridAccountList.Item(1, 0).Value)
            Else
                If GridAccountList.CurrentRow.Index = GridAccountList.Rows.Count - 1 Then
                    Selected_Account_Id = Val(GridAccountList.Item(1, GridAccountList.CurrentRow.Index).Value)
                End If
            End If
        End If
        If e.KeyCode = Windows.Forms.Keys.Enter Then

            Display_Account_Information()
            ' Fill_Cost_Center has already run inside Display_Account_Information, and runs again
            ' here.
            Fill_Cost_Center()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Cost centers are HeadMaster rows with LedgerType 'C' whose parent is Local_Account_ID. Their
    ''' CombinedCode is the combo value, which is saved as CostCenterCode.
    ''' </summary>
    Private Sub Fill_Cost_Center()
        cmbCostCenter.DataSource = Nothing
        Object_Common_Function = New Common_Function
        Common_Variable.sQry = "Where   LedgerType='C' And ParentID=" & Local_Account_ID
        Object_Common_Function.Fill_Combo("HeadMaster", "HeadName", "CombinedCode", cmbCostCenter, Common_Variable.sQry)
    End Sub
    Private Sub txtDate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDate.KeyDown
        ' F10 moves Global_Working_Date to the next day from its date part and shows it in
        ' txtDate. F8 unlocks the date box.
        If e.KeyCode = Windows.Forms.Keys.F10 Then
            Dim Edt As Date
            Edt = Global_Working_Date.Date
            Global_Working_Date = Edt.AddDays(1)
            sQry = "Update Master_Parameter" & " Set WorkingDate='" & Format(Global_Working_Date, "MM/dd/yyyy") & "' Where Unit_Id=" & Current_Unit_ID
            ConName.Execute(Common_Variable.sQry)
            txtDate.Text = Global_Working_Date
        ElseIf e.KeyCode = Windows.Forms.Keys.F8 Then
            txtDate.ReadOnly = False
        End If

    End Sub
    ''' <summary>
    ''' An invalid date keeps focus in the box, and a valid one locks it again.
    ''' </summary>
    Private Sub txtDate_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDate.LostFocus
        If Not IsDate(txtDate.Text) Then
            MsgBox("Date Is Not Valid", MsgBoxStyle.Information)
            txtDate.Focus()
            Exit Sub
        Else
            txtDate.ReadOnly = True
        End If
    End Sub
    Private Sub lstVoucher_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstVoucher.KeyDown
        If lstVoucher.Items.Count = 0 Then
            Exit Sub
        End If
        ' Delete removes the first selected row. The remaining SrNo values are not renumbered, so
        ' gaps carry into Voucher_Sr_No on save.
        If e.KeyCode = Windows.Forms.Keys.Delete Then

            lstVoucher.SelectedItems(0).Remove()
            ' Removing the last row resets the whole form. Otherwise only the entry fields and
            ' row-edit mode are cleared.
            If lstVoucher.Items.Count = 0 Then
                ResetForm()
            Else
                txtAccount_Name.Text = ""
                txtAccountCode.Text = ""
                txtAmount.Value = ""
                txtNarration.Text = ""
                ActionRowType = False
            End If
            Calculate_Total_Amount()
            Exit Sub
        End If
    End Sub
    Private Sub GridAccountList_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridAccountList.CellContentClick

    End Sub
    Private Sub cmbCostCenter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCostCenter.KeyDown
        If e.KeyCode = Windows.Forms.Keys.ControlKey Then
            LastAccountID = Selected_Account_Id
        End If
    End Sub

    ''' <summary>
    ''' Any key on the search button reloads the account saved in LastAccountID. When that is 0,
    ''' Display_Account_Information returns early but focus still moves to cost center.
    ''' </summary>
    Private Sub cmdSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdSearch.KeyDown
        Selected_Account_Id = LastAccountID
        Display_Account_Information()
        cmbCostCenter.Focus()
    End Sub

    Private Sub txtVoucherNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVoucherNo.KeyDown
        If e.KeyCode = Keys.F8 Then
            ' The voucher number can be unlocked with F8 only for a loaded voucher.
            If ActionType = True Then txtVoucherNo.ReadOnly = False
        End If
    End Sub

    Private Sub txtVoucherNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVoucherNo.LostFocus
        txtVoucherNo.ReadOnly = True
    End Sub

    ''' <summary>
    ''' An empty narration is filled with the chosen reference head name.
    ''' </summary>
    Private Sub cmbReferenceHead_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbReferenceHead.Leave
        If txtNarration.Text = "" Then
            txtNarration.Text = cmbReferenceHead.Text
        End If
    End Sub

    Private Sub cmbCostCenter_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCostCenter.Leave

        If cmbCostCenter.Text <> "" Then
            ' While a combo is being bound, SelectedValue can be the DataRowView itself, so only a
            ' real code is looked up.
            If cmbCostCenter.SelectedValue.ToString <> "System.Data.DataRowView" Then
                sQry = "Select * From HeadMaster Where CombinedCode='" & Replace(Trim(cmbCostCenter.SelectedValue), "'", "''") & "' "
                RS_Account_Detail = Nothing
                RS_Account_Detail = New ADODB.Recordset
                RS_Account_Detail.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
                If Not RS_Account_Detail.EOF Then
                    ' The reference list follows the cost center's LinkedTo. If no row is found,
                    ' LinkedId keeps its earlier value.
                    LinkedId = Val(RS_Account_Detail.Fields("LinkedTo").Value.ToString)
                End If
                If LinkedId = 0 Then
                    Exit Sub
                End If

                cmbReferenceHead.DataSource = Nothing
                Object_Common_Function = New Common_Function
                Common_Variable.sQry = "Where   HeadType='Reference'" _
                                       & " And ParentID=" & LinkedId & " And ( UnitID=" _
                                       & Current_Unit_ID & " or Headcode1=0 ) Order By HeadName "
                Object_Common_Function.Fill_Combo("HeadMaster", "HeadName", "HeadID", cmbReferenceHead, Common_Variable.sQry)

            End If

        End If
    End Sub

    ''' <summary>
    ''' Leaving either txtVoucherNo or txtVNo1 reruns the duplicate check, because either one
    ''' changes the key being checked.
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
    ''' A number is a duplicate only when voucher number, 'P', unit, Vno1 and a date inside
    ''' FDateFrom..FDateTo all match; a voucher loaded for edit that keeps its number and Vno1 is
    ''' not checked against itself. On a duplicate, ResetForm issues the next free number.
    ''' </summary>
    Private Sub chkVoucherExist()
        If ActionType = True And Val(txtVoucherNo.Text) = Local_Voucher_No And Trim(txtVNo1.Text) = Trim(Local_Vno1) Then Exit Sub
        sQry = "Select count(*) From Voucher_Entry "
        sQry = sQry & " Where Voucher_No=" & Val(txtVoucherNo.Text) & ""
        sQry = sQry & " And Voucher_Type1='P'"
        sQry = sQry & " And Voucher_Unit_ID=" & Current_Unit_ID & " and vno1='" & Replace(txtVNo1.Text, "'", "''") & "'"
        sQry = sQry & "  And Voucher_Date between  '" & Format(DateValue(FDateFrom), "MM/dd/yyyy") & "' and '" & Format(DateValue(FDateTo), "MM/dd/yyyy") & "'"


        Dim Cmd As New SqlClient.SqlCommand(sQry, ConnectionName)
        ' On a duplicate, ResetForm also clears ActionType while the grid rows stay, so a later
        ' save inserts them as a new voucher.
        If Cmd.ExecuteScalar > 0 Then
            MessageBox.Show("This voucher already exist, Please try another voucher no", "Receipt Vocher", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ResetForm()
            txtVoucherNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' An invalid date is left to txtDate_LostFocus. A valid date outside the financial year is
    ''' replaced by gDate.
    ''' </summary>
    Private Sub txtDate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate.Leave
        If Not IsDate(txtDate.Text) Then
            Exit Sub
        End If
        If Check_Financial_Date() = False Then
            MsgBox("Date Is Out-Of Financial Year", MsgBoxStyle.Information)
            txtDate.Focus()
            txtDate.Text = gDate
        End If
    End Sub
    ''' <summary>
    ''' The range is inclusive: a date equal to FYearDateFrom or FYearDateTo passes, and only a date
    ''' strictly outside fails.
    ''' </summary>
    Private Function Check_Financial_Date()
        'date check for within financial Date or not
        If DateValue(txtDate.Text) < Common_Variable.FYearDateFrom Then
            Return False
        ElseIf DateValue(txtDate.Text) > FYearDateTo Then
            Return False
        ElseIf DateValue(txtDate.Text) < Common_Variable.FYearDateFrom Then
            Return False
        ElseIf DateValue(txtDate.Text) > FYearDateTo Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' The menu items reuse the button handlers, so Save, Exit and Refresh behave the same from
    ''' either place.
    ''' </summary>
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
        If gUserRights <> "A" Then
            txtDate.ReadOnly = False
            ' For text in dd/MM/yyyy form, characters 4–5 are the month and 7–10 are the year,
            ' which are compared with gDate.
            If Format(gDate.Month, "0#") <> Mid(txtDate.Text, 4, 2) Or gDate.Year <> Mid(txtDate.Text, 7, 4) Then
            End If
        End If
    End Sub

End Class
