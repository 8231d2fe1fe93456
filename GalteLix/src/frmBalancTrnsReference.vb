' Carries reference-head balances forward one unit at a time. The view step walks the unit IDs in
' gUnitId and lists every head of ledger type R. For each head it reads the unit's opening
' balance, sums the journal and cash vouchers over the previous financial year, and adds a grid
' row for each head whose closing balance is non-zero. The transfer step then rewrites
' UnitOpeningBalance for the current FinacialYear from the checked grid rows, using the unit ID
' and head ID stored in each row. The load handler has to run first, because it sets the date
' range that the voucher query reads.
Imports System.Data.SqlClient

Public Class frmBalancTrnsReference
    ''' <summary>
    ''' Previous financial year's start and end as dd/MM/yyyy text, set once by the load handler.
    ''' </summary>
    Dim sDate, eDate, sYear, eYear As String
    ''' <summary>
    ''' Serial number for grid rows, reset to zero per unit, so numbering starts again at 1 for each
    ''' unit.
    ''' </summary>
    Dim CountGridRow As Short
    Dim DSmainHead As DataSet
    Dim DSLedgerInformation As DataSet
    Dim dsVouchers As DataSet
    ''' <summary>
    ''' Per-head accumulators, cleared at the start of every head, so nothing carries from one head
    ''' to the next.
    ''' </summary>
    Dim Total_Debit_Amount, Total_Credit_Amount, Total_Amount As Decimal
    ''' <summary>
    ''' Class-level counters shared by the view loop and the select/clear handlers; the transfer
    ''' handler declares its own local i.
    ''' </summary>
    Dim i, j As Integer
    Dim Opening_Balance As Decimal

    ''' <summary>
    ''' Rebuilds the grid from scratch by running, for each unit, one head query, then per head one
    ''' ledger query, one voucher query and, for listed rows, one unit-name lookup.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        GridTrialBalance.Rows.Clear()
        For UnitIndex As Integer = 0 To UBound(gUnitId)
            ' An entry equal to Nothing ends the whole scan at once, so any units after it are not
            ' read, and the completion message is shown from here instead of after the loop.
            If gUnitId(UnitIndex) = Nothing Then
                Me.PG.Value = 0
                Me.btnTransfer.Enabled = True
                MessageBox.Show("Transactions Completed...", "Reference Head Balance Transfer", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                ' This per-unit progress setting is short-lived, because Maximum is reset to the
                ' head count just below.
                PG.Maximum = gUnitId.Length
                If PG.Value < PG.Maximum Then
                    PG.Value = PG.Value + 1
                End If
                sQry = "Select HeadID as Group_ID,HeadTYpe,HeadName as Group_Name,HeadCode1 as Group_Code,CombinedCode From HeadMaster as H "
                ' Heads with a null or zero UnitId are shared, so they are listed again under
                ' every unit.
                sQry = sQry & " Where (LedgerType='R' ) And  (UnitId=0 or UnitID is Null or UnitID In (@UnitId))  "
                sQry = sQry & " And CombinedCode<>'41.1.000.0.00'"
                sQry = sQry & " order by headname"
                DSmainHead = New DataSet
                ADP = New SqlDataAdapter(sQry, ConnectionName)
                ADP.SelectCommand.Parameters.AddWithValue("@UnitId", gUnitId(UnitIndex))
                ADP.Fill(DSmainHead)

                ' Restarting the serial here gives each unit its own 1-based numbering.
                CountGridRow = 0
                PG.Maximum = 0
                PG.Maximum = DSmainHead.Tables(0).Rows.Count
                For i = 0 To DSmainHead.Tables(0).Rows.Count - 1
                    With DSmainHead.Tables(0).Rows(i)
                        Total_Debit_Amount = 0 : Total_Credit_Amount = 0 : Total_Amount = 0 : Opening_Balance = 0
                        PG.Value = i
                        sQry = " Select CombinedCode,OBalance as Opening_Balance,HeadName,HeadType,LedgerType From HeadMaster "
                        sQry = sQry & " Left Join UnitOpeningBalance On HeadMaster.HeadID=UnitOpeningBalance.AccountID"
                        ' The unit test is in WHERE on the joined table, so a head whose only
                        ' opening rows belong to other units returns nothing and is skipped. When
                        ' several rows match, only the first is read.
                        sQry = sQry & " Where(HeadId = @GroupId) And (UnitOpeningBalance.UnitID is Null or UnitOpeningBalance.UnitID=0 or UnitOpeningBalance.UnitID =@UnitId) "
                        ADP = New SqlDataAdapter(sQry, ConnectionName)
                        ADP.SelectCommand.Parameters.AddWithValue("@GroupId", .Item("Group_Id"))
                        ADP.SelectCommand.Parameters.AddWithValue("@UnitId", gUnitId(UnitIndex))
                        DSLedgerInformation = New DataSet
                        ADP.Fill(DSLedgerInformation)

                        ' A head with no matching row is skipped, and the scan moves on to this
                        ' unit's next head.
                        If DSLedgerInformation.Tables(0).Rows.Count = 0 Then
                            Continue For
                        End If
                        ' Both sides are upper-cased, so 'r' and 'R' are treated alike.
                        If DSLedgerInformation.Tables(0).Rows(0).Item("LedgerType").ToString.ToUpper() = "R".ToUpper Then
                            ' A null OBalance becomes empty text, which Val turns into 0.
                            Opening_Balance = Val(DSLedgerInformation.Tables(0).Rows(0).Item("Opening_Balance").ToString)
                            ' Unions journal vouchers, joined to the posting account's head, with
                            ' cash vouchers, joined to the reference head under a fixed label.
                            ' Each amount is split into a Credit or a Debit column by its amount
                            ' type, and the rows are ordered by date and voucher number.
                            sQry = " Select * From ("
                            sQry = sQry & " Select VNO1,Voucher_ID,Voucher_Date,Voucher_No,voucher_unit_id,Narration,Case Voucher_Amount_Type When 'C' then"
                            sQry = sQry & " Voucher_Amount else 0 end as Credit,Case Voucher_Amount_Type When 'D' then Voucher_Amount else 0 end as Debit,HeadName,Voucher_Type "
                            sQry = sQry & " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.Voucher_Account_ID=HeadMaster.HeadID"
                            sQry = sQry & " Where ReferenceID=@GroupId And Voucher_Unit_Id =  @UnitId  And Voucher_Type='J' "
                            sQry = sQry & " And Voucher_Date Between @FromDate  And @ToDate"
                            sQry = sQry & " UNION ALL "
                            sQry = sQry & " Select VNO1,Voucher_ID,Voucher_Date,Voucher_No,voucher_unit_id,Narration,Case Voucher_Amount_Type When 'C' then"
                            sQry = sQry & " Voucher_Amount else 0 end as Credit,Case Voucher_Amount_Type When 'D' then Voucher_Amount else 0 end as Debit,'Cash_Account_Name',Voucher_Type "
                            sQry = sQry & " From Voucher_Entry Inner Join HeadMaster On Voucher_Entry.ReferenceID=HeadMaster.HeadID"
                            sQry = sQry & " Where ReferenceID=@GroupId And VOUCHER_TYPE='C' AND Voucher_Unit_Id = @UnitId  And Voucher_Date Between @FromDate  And @ToDate"
                            sQry = sQry & " ) as C  Order By Voucher_Date,voucher_no"
                            dsVouchers = New DataSet
                            ADP = New SqlDataAdapter(sQry, ConnectionName)
                            ADP.SelectCommand.Parameters.AddWithValue("@GroupId", .Item("Group_Id"))
                            ADP.SelectCommand.Parameters.AddWithValue("@UnitId", gUnitId(UnitIndex))
                            ' The dd/MM/yyyy text from load is parsed with DateValue and passed as
                            ' MM/dd/yyyy text.
                            ADP.SelectCommand.Parameters.AddWithValue("@FromDate", Format(DateValue(sDate), "MM/dd/yyyy"))
                            ADP.SelectCommand.Parameters.AddWithValue("@ToDate", Format(DateValue(eDate), "MM/dd/yyyy"))
                            ADP.Fill(dsVouchers)

                            For j = 0 To dsVouchers.Tables(0).Rows.Count - 1
                                Total_Debit_Amount = Total_Debit_Amount + Val(dsVouchers.Tables(0).Rows(j).Item("Debit").ToString)
                                Total_Credit_Amount = Total_Credit_Amount + Val(dsVouchers.Tables(0).Rows(j).Item("Credit").ToString)
                                ' The balance is only recomputed inside this loop, so a head with
                                ' no vouchers keeps Total_Amount at 0 and gets no row, whatever
                                ' its opening balance. Example: opening 500, debits 200 and
                                ' credits 900 give 500 + 200 - 900 = -200.
                                Total_Amount = Opening_Balance + Total_Debit_Amount - Total_Credit_Amount
                            Next
                            If Total_Amount <> 0 Then
                                GridTrialBalance.Rows.Add()
                                GridTrialBalance.Item("Check", GridTrialBalance.RowCount - 1).Value = "True"
                                GridTrialBalance.Item("GroupId", GridTrialBalance.RowCount - 1).Value = DSmainHead.Tables(0).Rows(i).Item("group_id")
                                GridTrialBalance.Item("SrNo", GridTrialBalance.RowCount - 1).Value = CountGridRow + 1
                                GridTrialBalance.Item("GroupCode", GridTrialBalance.RowCount - 1).Value = DSmainHead.Tables(0).Rows(i).Item("CombinedCode")
                                GridTrialBalance.Item("HeadName", GridTrialBalance.RowCount - 1).Value = DSmainHead.Tables(0).Rows(i).Item("group_name").ToString
                                ' A zero or positive opening balance shows as debit; a negative
                                ' one shows its absolute value as credit.
                                If Opening_Balance >= 0 Then GridTrialBalance.Item("OpeningDebit", GridTrialBalance.RowCount - 1).Value = Format(Opening_Balance, "0.00") Else GridTrialBalance.Item("OpeningCredit", GridTrialBalance.RowCount - 1).Value = Format(Math.Abs(Opening_Balance), "0.00")
                                GridTrialBalance.Item("TransactionDebit", GridTrialBalance.RowCount - 1).Value = Format(Total_Debit_Amount, "0.00")
                                GridTrialBalance.Item("TransactionCredit", GridTrialBalance.RowCount - 1).Value = Format(Total_Credit_Amount, "0.00")
                                ' Reached only for non-zero totals, so the Else branch handles
                                ' negatives. The -200 example shows 200.00 under ClosingCredit.
                                If Total_Amount > 0 Then GridTrialBalance.Item("ClosingDebit", GridTrialBalance.RowCount - 1).Value = Format(Total_Amount, "0.00") Else GridTrialBalance.Item("ClosingCredit", GridTrialBalance.RowCount - 1).Value = Format(Math.Abs(Total_Amount), "0.00")
                                GridTrialBalance.Item("SNo", GridTrialBalance.RowCount - 1).Value = CountGridRow + 1
                                GridTrialBalance.Item("HEADTYPE", GridTrialBalance.RowCount - 1).Value = ""
                                ' The hidden unit ID is what the transfer writes back, since one
                                ' head can appear once per unit.
                                GridTrialBalance.Item("colUnitId", GridTrialBalance.RowCount - 1).Value = gUnitId(UnitIndex)

                                sQry = "select unit_name from master_region_unit where unit_id=@UnitId"
                                Cmd = New SqlCommand(sQry, ConnectionName)
                                Cmd.Parameters.AddWithValue("@UnitId", gUnitId(UnitIndex))
                                ' The unit name is looked up again for every listed row, through
                                ' the shared Cmd object on ConnectionName.
                                GridTrialBalance.Item("colUnit", GridTrialBalance.RowCount - 1).Value = Cmd.ExecuteScalar

                                CountGridRow = CountGridRow + 1
                            End If
                        End If
                    End With
                Next
            End If
        Next

        ' Reached only when no Nothing entry stopped the scan earlier.
        btnTransfer.Enabled = True
        MessageBox.Show("Transactions Completed...", "Reference Head Balance Transfer", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub frmBalancTrnsReference_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both halves of FinacialYear are reduced by one. For "20242025" this gives 01/04/2023 to
        ' 31/03/2024, the year whose closing balances become the current year's openings.
        sYear = (Mid(FinacialYear, 1, 4)) - 1
        eYear = (Mid(FinacialYear, 5, 4)) - 1
        sDate = "01/04/" & sYear
        eDate = "31/03/" & eYear
    End Sub
    ''' <summary>
    ''' Marks every grid row for transfer.
    ''' </summary>
    Private Sub btnSelectall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectall.Click

        For i = 0 To GridTrialBalance.Rows.Count - 1
            GridTrialBalance.Rows(i).Cells("Check").Value = True
        Next

    End Sub
    ''' <summary>
    ''' Unmarks every grid row, so the transfer skips them all.
    ''' </summary>
    Private Sub btnClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll.Click

        For i = 0 To GridTrialBalance.Rows.Count - 1
            GridTrialBalance.Rows(i).Cells("Check").Value = False
        Next
    End Sub

    ''' <summary>
    ''' Writes each checked row's closing balance as the opening balance of its unit and head for
    ''' the current FinacialYear, issuing one delete and one insert per row.
    ''' </summary>
    Private Sub btnTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransfer.Click
        Dim sQry As String

        For i As Integer = 0 To GridTrialBalance.Rows.Count - 1

            With GridTrialBalance.Rows(i)
                If .Cells("check").Value = True Then
                    ' Deleting first means that running the transfer again replaces the earlier
                    ' balance instead of adding a second row for the same unit, head and year.
                    sQry = "delete from unitOpeningBalance where unitid=@UnitId and accountId=@AccountId and fYear=@FYear"
                    Cmd = New SqlCommand(sQry, ConnectionName)
                    Cmd.Parameters.AddWithValue("@UnitId", GridTrialBalance.Rows(i).Cells("colUnitId").Value)
                    Cmd.Parameters.AddWithValue("@AccountId", .Cells("GroupId").Value)
                    Cmd.Parameters.AddWithValue("@FYear", FinacialYear)
                    Cmd.ExecuteNonQuery()


                    ' Credit closings are stored as negative amounts, the same sign rule the view
                    ' step uses when it reads OBalance back as credit.
                    If Math.Abs(Val(.Cells("ClosingCredit").Value)) > 0 Then
                        sQry = "Insert into UnitOpeningBalance (Unitid,accountId,oBalance,Fyear) values( "
                        sQry = sQry & "@UnitId,@AccountId,@OBalance,@FYear )"
                        Cmd = New SqlCommand(sQry, ConnectionName)
                        Cmd.Parameters.AddWithValue("@UnitId", GridTrialBalance.Rows(i).Cells("colUnitId").Value)
                        Cmd.Parameters.AddWithValue("@AccountId", .Cells("GroupId").Value)
                        Cmd.Parameters.AddWithValue("@OBalance", -Math.Abs(Val(.Cells("closingCredit").Value)))
                        Cmd.Parameters.AddWithValue("@FYear", FinacialYear)
                        Cmd.ExecuteNonQuery()
                    Else
                        sQry = "Insert into UnitOpeningBalance (Unitid,accountId,oBalance,Fyear) values( "
                        sQry = sQry & "@UnitId,@AccountId,@OBalance,@FYear )"
                        Cmd = New SqlCommand(sQry, ConnectionName)
                        Cmd.Parameters.AddWithValue("@UnitId", GridTrialBalance.Rows(i).Cells("colUnitId").Value)
                        Cmd.Parameters.AddWithValue("@AccountId", .Cells("GroupId").Value)
                        ' An empty ClosingDebit cell gives Val 0, so the insert then stores a zero
                        ' balance.
                        Cmd.Parameters.AddWithValue("@OBalance", Val(.Cells("closingDebit").Value))
                        Cmd.Parameters.AddWithValue("@FYear", FinacialYear)
                        Cmd.ExecuteNonQuery()
                    End If

                End If
            End With
        Next
        ' The message appears even when no row was checked and nothing was written.
        MessageBox.Show("Balance Transfered Successfully ", "Balance Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
