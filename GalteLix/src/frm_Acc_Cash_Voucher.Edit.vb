' Loads voucher lines into the lstVoucher list view, either from saved Voucher_Entry rows for
' editing or from the fofastru table. Both edit loaders run two queries. The first collects the
' matching Voucher_Id values into List_Of_Voucher_ID. The second re-reads those rows joined to
' HeadMaster for the account name, ordered by Voucher_Sr_No. Every loader recomputes totals with
' Calculate_Total_Amount after filling. The loaders share form-level state such as sQry, RsTemp,
' CountCol and the Local_ fields, so each call overwrites what the previous one left there.
Partial Public Class frm_Acc_Cash_Voucher
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds the voucher by number, date and unit, then fills the header text boxes and one list
    ''' item per entry line.
    ''' </summary>
    Public Sub Fill_Voucher_Detail(ByVal Edit_Voucher_No As Integer, ByVal Edit_Voucher_Date As Date, ByVal Edit_Voucher_Type As String)
        ' "Daily Sale Updation" vouchers are matched on Voucher_Type1='S'. Every other type is
        ' matched on Voucher_Type equal to its first character, so a type starting with "P"
        ' matches Voucher_Type='P'.
        If Trim(Edit_Voucher_Type) <> "Daily Sale Updation" Then
            sQry = "Select * From Voucher_Entry "
            sQry = sQry & " Where Voucher_No=" & Edit_Voucher_No & " And Voucher_Date='" & Format(Edit_Voucher_Date, "MM/dd/yyyy") & "'"
            sQry = sQry & " And Voucher_Type='" & Replace(Mid(Edit_Voucher_Type, 1, 1), "'", "''") & "'"
            sQry = sQry & " And voucher_unit_id=" & Current_Unit_ID
        Else
            sQry = "Select * From Voucher_Entry "
            sQry = sQry & " Where Voucher_No=" & Edit_Voucher_No & " And Voucher_Date='" & Format(Edit_Voucher_Date, "MM/dd/yyyy") & "'"
            sQry = sQry & " And Voucher_Type1='S'"
            sQry = sQry & " And voucher_unit_id=" & Current_Unit_ID
        End If
        RsTemp = Nothing
        RsTemp = New ADODB.Recordset
        RsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        ' With no match the method returns before Add_Columns_To_Grid, so the list view is left as
        ' it was.
        If RsTemp.EOF = True Then Exit Sub

        ' The IDs are joined with commas, so IDs 14 and 15 become "14,15" for the IN clause below.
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

        ' The inner join drops any entry whose Voucher_Account_Id has no HeadMaster row, so the
        ' list can hold fewer lines than the first query found.
        sQry = "Select Voucher_Entry.*,HeadName as Account_Name From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_Id=HeadMaster.HeadID"
        sQry = sQry & " Where Voucher_Id In (" & List_Of_Voucher_ID & ") Order By Voucher_Sr_No"
        RsTemp = Nothing
        RsTemp = New ADODB.Recordset
        RsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        ' This is called before the EOF check, so the columns are set up even when the join
        ' returns nothing.
        Call Add_Columns_To_Grid()
        If RsTemp.EOF = True Then Exit Sub
        I = 1
        ActionType = True
        txtVoucherNo.Text = RsTemp.Fields("Voucher_No").Value
        txtDate.Text = Format(RsTemp.Fields("Voucher_Date").Value, "dd/MM/yyyy")
        txtVNo1.Text = RsTemp.Fields("VNo1").Value.ToString()
        ' The voucher's VNo1 is kept from the loaded record here; the Onleave variant keeps the
        ' argument instead.
        Local_Vno1 = txtVNo1.Text
        ' Items(CountCol) only addresses the item just added if the list held no items before this
        ' loop.
        CountCol = 0
        Do While RsTemp.EOF = False
            With lstVoucher
                lstVoucher.Items.Add(I)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Voucher_Account_Code").Value)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Account_Name").Value.ToString)
                ' Debit goes in the first amount column and credit in the second. An amount type
                ' other than C or D adds neither, which shifts the later sub-items two columns
                ' left.
                If RsTemp.Fields("Voucher_Amount_Type").Value = "C" Then
                    lstVoucher.Items(CountCol).SubItems.Add("")
                    lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Voucher_Amount").Value)
                ElseIf RsTemp.Fields("Voucher_Amount_Type").Value = "D" Then
                    lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Voucher_Amount").Value)
                    lstVoucher.Items(CountCol).SubItems.Add("")
                End If
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Narration").Value.ToString)
                ' Voucher_Id, account id, ReferenceID and cost centre follow the narration in this
                ' fixed order; Fill_List_Data adds placeholders in the same positions.
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Voucher_Id").Value)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("Voucher_Account_Id").Value)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("ReferenceID").Value.ToString)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("CostCenterCode").Value.ToString)
                lstVoucher.Items(CountCol).SubItems.Add(RsTemp.Fields("CostCenterName").Value.ToString)
                CountCol = CountCol + 1
                ' These are overwritten on every row, so they end up holding the last row's
                ' values.
                Local_Voucher_Type = RsTemp.Fields("Voucher_Type").Value
                Local_Voucher_No = RsTemp.Fields("Voucher_No").Value
            End With
            I = I + 1
            RsTemp.MoveNext()
        Loop
        Call Calculate_Total_Amount()

    End Sub

    ''' <summary>
    ''' Works like Fill_Voucher_Detail, but also requires vno1 to match and Voucher_Date to fall
    ''' between FDateFrom and FDateTo.
    ''' </summary>
    Public Sub Fill_Voucher_Detail_Onleave(ByVal Edit_Voucher_No As Integer, ByVal Edit_Voucher_Date As Date, ByVal Edit_Voucher_Type As String, ByVal edit_vno1 As String)
        If Trim(Edit_Voucher_Type) <> "Daily Sale Updation" Then
            sQry = "Select * From Voucher_Entry "
            sQry = sQry & " Where Voucher_No=" & Edit_Voucher_No & " And Voucher_Date='" & Format(Edit_Voucher_Date, "MM/dd/yyyy") & "'"
            sQry = sQry & " And Voucher_Type='" & Replace(Mid(Edit_Voucher_Type, 1, 1), "'", "''") & "'"
            sQry = sQry & " And voucher_unit_id=" & Current_Unit_ID & " and vno1='" & Replace(edit_vno1, "'", "''") & "'"
            ' The range bounds are parsed with DateValue and then rewritten month-first, like the
            ' voucher date.
            sQry = sQry & "and Voucher_date between '" & Format(DateValue(FDateFrom), "MM/dd/yyyy") & "' And '" & Format(DateValue(FDateTo), "MM/dd/yyyy") & "'"
        Else
            sQry = "Select * From Voucher_Entry "
            sQry = sQry & " Where Voucher_No=" & Edit_Voucher_No & " And Voucher_Date='" & Format(Edit_Voucher_Date, "MM/dd/yyyy") & "'"
            sQry = sQry & " And Voucher_Type1='S'"
            sQry = sQry & " And voucher_unit_id=" & Current_Unit_ID & " and vno1='" & Replace(edit_vno1, "'", "''") & "'"
            sQry = sQry & "and Voucher_date between '" & Format(DateValue(FDateFrom), "MM/dd/yyyy") & "' And '" & Format(DateValue(FDateTo), "MM/dd/yyyy") & "'"
        End If
        RsTemp = Nothing
        RsTemp = New ADODB.Recordset
        RsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        If RsTemp.EOF = True Then
            Exit Sub
        End If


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
        txtVNo1.Text = RsTemp.Fields("VNo1").Value.ToString()
        ' Unlike Fill_Voucher_Detail, Local_Vno1 takes the caller's value rather than the record's
        ' VNo1.
        Local_Vno1 = edit_vno1
        CountCol = 0
        Do While RsTemp.EOF = False
            With lstVoucher
                lstVoucher.Items.Add(I)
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
        Loop
        Call Calculate_Total_Amount()

    End Sub

    ''' <summary>
    ''' Reads fofastru over its own connection and appends one list item per row. VAmt is split into
    ''' a credit or debit column according to VAmtCode.
    ''' </summary>
    Private Sub Fill_List_Data()

        Dim rowIndex As Integer
        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim cs As String

        ' The catalog name is "accounts" followed by the FinacialYear value, so each financial
        ' year reads its own database.
        cs = " Provider=SQLOLEDB.1;Data Source=dbserver.example;Password=;User ID=sa;Initial Catalog=accounts" & FinacialYear & "; Timeout=1000"
        cn.Open(cs)
        Try


        ' Each CASE yields NULL when VAmtCode does not match, so every row has a value in at most
        ' one amount column.
        sQry = "Select  VACode,Head,Case VAmtCode When 'Credit' then VAmt end as CreditAmount,Case VAmtCode When 'Debit' then VAmt end as DebitAmount,VDesc From fofastru "
        rs = Nothing
        rs = New ADODB.Recordset
        rs.Open(sQry, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        rowIndex = 0
        Do While rs.EOF = False
            ' The serial number continues from Items.Count, but rowIndex starts at 0. The
            ' sub-items land on the new item only if the list starts empty.
            lstVoucher.Items.Add(lstVoucher.Items.Count + 1)
            lstVoucher.Items(rowIndex).SubItems.Add(rs.Fields("VACode").Value)
            lstVoucher.Items(rowIndex).SubItems.Add(rs.Fields("Head").Value)
            ' A NULL amount is shown as an empty string, matching the blank opposite column that
            ' edit rows use.
            lstVoucher.Items(rowIndex).SubItems.Add(IIf(IsDBNull(rs.Fields("CreditAmount").Value), "", rs.Fields("CreditAmount").Value))
            lstVoucher.Items(rowIndex).SubItems.Add(IIf(IsDBNull(rs.Fields("DebitAmount").Value), "", rs.Fields("DebitAmount").Value))
            lstVoucher.Items(rowIndex).SubItems.Add(rs.Fields("VDesc").Value)
            ' These fill the columns that edit rows use for Voucher_Id and account id (blank),
            ' ReferenceID ("0") and cost centre code and name (blank).
            lstVoucher.Items(rowIndex).SubItems.Add("")
            lstVoucher.Items(rowIndex).SubItems.Add("")
            lstVoucher.Items(rowIndex).SubItems.Add("0")
            lstVoucher.Items(rowIndex).SubItems.Add("")
            lstVoucher.Items(rowIndex).SubItems.Add("")

            rowIndex = rowIndex + 1
            rs.MoveNext()

        Loop
        Finally
            ' The recordset and connection are closed even if reading throws. cn.Open sits outside
            ' the Try, so a failed connect never reaches this block.
            If rs IsNot Nothing AndAlso rs.State <> ADODB.ObjectStateEnum.adStateClosed Then rs.Close()
            cn.Close()
        End Try
        ' Totals are computed after the connection is closed, from the list contents alone.
        Call Calculate_Total_Amount()

    End Sub

    ''' <summary>
    ''' When Company_Type is False the account master opens modelessly. Otherwise the group-wise
    ''' form opens with ShowDialog, which blocks this form until that form is closed.
    ''' </summary>
    Private Sub cmbAccountMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAccountMaster.Click
        If Company_Type = False Then
            frm_Account_Master.Show()
        Else
            frm_Acc_Group_Master_Group_Wise.ShowDialog()
        End If
    End Sub

End Class
