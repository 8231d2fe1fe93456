' Builds a profit-and-loss statement for the chosen date range, side by side with the same range
' one year earlier, and lets the user print it or open sub-ledger schedules for its heads.
' cmdReset_Click checks the dates and calls Trading_AccountNew, which refills the
' Tran_Trading_Account work table with SQL, reads totals and rows back through ADODB recordsets,
' and lays out SearchGrid as income rows, a total, an EXPENDITURE heading, expense rows, a total
' and a profit/loss line. Printing copies SearchGrid into a ProfitLossAccount table through
' Fill_Data_Table, then sends it either to a text file or to a report object. The context menu
' fills TempHeadNameSchedule through Show_Account_Group_Wise and SchedulePrinting and opens it as
' a sub-ledger report. Fields such as RecordID, ScheduleName and Account_Name, together with the
' grid's row labels, carry state between these steps, so the grid must be built before printing or
' drilling down.
Imports ADODB
Public Class frm_Acc_Trading_Account
    Dim Rs_Trading_Account As Recordset
    Dim CountCol As Integer
    Dim rsTemp As Recordset
    Dim Cash_Account_Code As String
    Dim Dr As DataRow
    Dim RsProfitLoss As Recordset
    ''' <summary>
    ''' Current-period totals, filled by the statement builders and used for the total rows and for
    ''' NetProfitLoss.
    ''' </summary>
    Dim TotalExpenses As Double
    Dim TotalIncome As Double
    Dim rsExpense As Recordset
    Dim rsIncome As Recordset
    Dim TotalRows As Integer
    Dim CountRow As Integer
    ''' <summary>
    ''' Account_Code is reassigned on every HeadMaster lookup in the context menu handler;
    ''' Account_Name is set by SearchGrid_CellClick and used only by the single-head menu option.
    ''' </summary>
    Dim Account_Code As String
    Dim Account_Name As String
    ''' <summary>
    ''' Current-year and previous-year balances of one head, returned by SchedulePrinting and reset
    ''' to 0 before each head in Show_Account_Group_Wise.
    ''' </summary>
    Dim ReturnAmount As Double
    Dim returnAmount1 As Double
    'Variables added For Tran_Table
    Dim RecordID As Long = 0
    Dim SrNo As Integer = 1
    ''' <summary>
    ''' Passed to the sub-ledger report as its ScheduleName parameter. It is set by
    ''' SearchGrid_CellClick or by the chosen context menu option.
    ''' </summary>
    Dim ScheduleName As String
    Dim ScheduleNo As Integer
    ''' <summary>
    ''' Current and previous-year result, computed as income minus expenditure, so a positive value
    ''' is a surplus.
    ''' </summary>
    Dim NetProfitLoss As Double
    Dim Net_Profit_Loss_Last_Year As Double = 0

    ''' <summary>
    ''' Current statement builder, run from cmdReset_Click. Balances keep their sign: expenditure
    ''' heads are debit minus credit, and income heads are credit minus debit. Each side's normal
    ''' balance is therefore positive, and a head running the other way shows a negative amount.
    ''' </summary>
    Private Sub Trading_AccountNew()
        Dim RsIncome_Last_Year As Double = 0
        Dim RsExpense_Last_Year As Double = 0

        If Check_Account_Code() = False Then
            MsgBox("Please Enter Cash Account Code", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The work table is emptied first so that rows from an earlier run do not enter the sums.
        ' Each insert below numbers its rows from 1 with row_number, so expenditure and income
        ' rows each have their own RecordID sequence starting at 1.
        ConName.Execute("Delete From Tran_Trading_Account")
        PG.Value = 10
        sQry = " Insert Into Tran_Trading_Account (RecordID,Cr_Group_ID,Cr_Group_Name,Cr_Amount,LastYearAmount,AmountType) "

        ' The inner UNION ALL gives two kinds of row. Current-period rows put their sums in Credit
        ' and Debit and 0 in LCredit and LDebit, and last-year rows do the reverse. The outer
        ' query groups them per head, so both years land on one row. RecordID comes from
        ' row_number over Group_Code, which fixes the display order.
        sQry += " Select row_number() over (order by Group_Code) as SrNo,H.HeadID,H.HeadName,"
        sQry += " Sum(isnull(Debit,0)) -Sum(isnull(Credit,0)) as PresentBalance,"
        sQry += " Sum(isnull(LDebit,0)) -Sum(isnull(LCredit,0)) as LastBalance,"
        sQry += " substring(headtype,1,1) as Type"
        sQry += " From ("
        sQry += " Select "
        sQry += " HeadCode1 as Group_Code, "
        ' The inner query groups by Voucher_Amount_Type, so each row fills only one of Credit or
        ' Debit and leaves the other NULL. The isnull calls in the outer sums turn those NULLs
        ' into 0.
        sQry += " Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Credit,"
        sQry += " Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Debit,"
        sQry += " 0 as LCredit,0 as LDebit"
        sQry += " from voucher_entry as V Inner join HeadMaster as H"
        ' Dates are inlined as MM/dd/yyyy literals, and Between includes both end dates.
        ' Report_Unit_ID is placed inside IN(...), so it must already be a comma-separated list of
        ' unit IDs.
        sQry += " On H.HeadID=V.Voucher_account_ID  Where Voucher_date Between '" & Format(DateFrom.Value, "MM/dd/yyyy") & "' And '" & Format(DateTo.Value, "MM/dd/yyyy") & "' And"
        sQry += " Voucher_Unit_ID in (" & Report_Unit_ID & ") group by Voucher_Amount_Type,HeadID,HeadCode1"

        sQry += " Union All "

        sQry += " Select HeadCode1 as Group_Code, "
        sQry += " 0 as Credit,0 as Debit,"
        sQry += " Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as LCredit,"
        sQry += " Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as LDebit "
        sQry += " from voucher_entry as V Inner join HeadMaster as H"
        ' The comparison window moves both ends back one year with AddYears(-1). For example,
        ' 01/04/2023–31/03/2024 becomes 01/04/2022–31/03/2023. AddYears turns 29 February into 28
        ' February.
        sQry += " On H.HeadID=V.Voucher_account_ID  Where Voucher_date Between '" & Format(DateFrom.Value.AddYears(-1), "MM/dd/yyyy") & "' And '" & Format(DateTo.Value.AddYears(-1), "MM/dd/yyyy") & "' And"
        sQry += " Voucher_Unit_ID in (" & Report_Unit_ID & ") group by Voucher_Amount_Type,HeadCode1"
        sQry += " ) "
        sQry += " as C"
        ' Joining C.Group_Code (HeadCode1) to H.CombinedCode picks the HeadMaster row whose
        ' combined code equals the top-level code. Every voucher is therefore rolled up into its
        ' top-level group.
        sQry += " Inner join HeadMaster as H On C.Group_Code=H.CombinedCode"
        sQry += " Where (HeadType='EXPENDITURE' )"
        sQry += " Group By HeadID,HeadName,Group_Code,headtype Having "
        ' The Having clause drops a head only when both years net to zero. A head with last-year
        ' activity and nothing this year still gets a row, with a current amount of 0.
        sQry += " Sum(isnull(Debit,0))-Sum(isnull(Credit,0))<>0 "
        sQry += " or Sum(isnull(LDebit,0))-Sum(isnull(LCredit,0))<>0"
        Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
        Cmd.ExecuteNonQuery()

        ' The income insert mirrors the expenditure one with the sign reversed. For example,
        ' credits of 5000 and debits of 200 store 4800 in Cr_Amount.
        sQry = " Insert Into Tran_Trading_Account (RecordID,Cr_Group_ID,Cr_Group_Name,Cr_Amount,LastYearAmount,AmountType) "
        sQry += " Select row_number() over (order by Group_Code) as SrNo,H.HeadID,H.HeadName,"
        sQry += " Sum(isnull(credit,0)) -Sum(isnull(debit,0)) as PresentBalance,"
        sQry += " Sum(isnull(Lcredit,0)) -Sum(isnull(Ldebit,0)) as LastBalance,"
        ' AmountType keeps the first letter of HeadType: 'E' for EXPENDITURE and 'I' for INCOME.
        ' Every later query on the work table filters on these letters.
        sQry += " substring(headtype,1,1) as Type"
        sQry += " From ("
        sQry += " Select "
        sQry += " HeadCode1 as Group_Code, "
        sQry += " Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Credit,"
        sQry += " Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Debit,"
        sQry += " 0 as LCredit,0 as LDebit"
        sQry += " from voucher_entry as V Inner join HeadMaster as H"
        sQry += " On H.HeadID=V.Voucher_account_ID  Where Voucher_date Between '" & Format(DateFrom.Value, "MM/dd/yyyy") & "' And '" & Format(DateTo.Value, "MM/dd/yyyy") & "' And"
        sQry += " Voucher_Unit_ID in (" & Report_Unit_ID & ") group by Voucher_Amount_Type,HeadID,HeadCode1"
        sQry += " Union All "
        sQry += " Select HeadCode1 as Group_Code, "
        sQry += " 0 as Credit,0 as Debit,"
        sQry += " Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as LCredit,"
        sQry += " Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as LDebit "
        sQry += " from voucher_entry as V Inner join HeadMaster as H"
        sQry += " On H.HeadID=V.Voucher_account_ID  Where Voucher_date Between '" & Format(DateFrom.Value.AddYears(-1), "MM/dd/yyyy") & "' And '" & Format(DateTo.Value.AddYears(-1), "MM/dd/yyyy") & "' And"
        sQry += " Voucher_Unit_ID in (" & Report_Unit_ID & ") group by Voucher_Amount_Type,HeadCode1"
        sQry += " ) "
        sQry += " as C"
        sQry += " Inner join HeadMaster as H On C.Group_Code=H.CombinedCode"
        sQry += " Where ( HeadType='INCOME')"
        sQry += " Group By HeadID,HeadName,Group_Code,headtype Having "
        sQry += " Sum(isnull(credit,0))-Sum(isnull(debit,0))<>0 "
        sQry += " or Sum(isnull(Lcredit,0))-Sum(isnull(Ldebit,0))<>0"
        Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
        Cmd.ExecuteNonQuery()

        PG.Value = 50

        ' The income sums are read through rsExpense and the expense sums through rsIncome. Both
        ' recordsets are reopened below for the row-by-row queries.
        sQry = "Select SUM((Cr_Amount)) as Amount,SUM((LastYearAmount)) as LastYearAmount From Tran_Trading_Account  "
        sQry += " Where  (AmountType='I' ) "
        rsExpense = Nothing
        rsExpense = New Recordset
        rsExpense.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        ' SUM over no rows returns NULL, whose ToString is empty, and Val("") is 0. A side with no
        ' heads therefore totals 0 instead of failing.
        RsIncome_Last_Year = Val(rsExpense.Fields("LastYearAmount").Value.ToString)
        TotalIncome = Val(rsExpense.Fields("Amount").Value.ToString)
        I = 0
        sQry = "Select SUM((Cr_Amount)) as Amount,SUM((LastYearAmount)) as LastYearAmount From Tran_Trading_Account  "
        sQry += " Where (AmountType='E' ) "
        rsIncome = Nothing
        rsIncome = New Recordset
        rsIncome.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        RsExpense_Last_Year = Val(rsIncome.Fields("LastYearAmount").Value.ToString)
        TotalExpenses = Val(rsIncome.Fields("Amount").Value.ToString)
        ' For example, income of 4800 and expenses of 3000 give 1800. Expenses of 5000 against the
        ' same income give -3200.
        NetProfitLoss = TotalIncome - TotalExpenses
        Net_Profit_Loss_Last_Year = RsIncome_Last_Year - RsExpense_Last_Year

        ' Only LastYearAmount is made absolute, so the last-year column shows magnitudes while the
        ' current column keeps its sign. Rows come back in RecordID order, which is the Group_Code
        ' order set by row_number.
        sQry = "Select Cr_Group_ID as GroupID,Cr_Group_Name as Group_Name,(Cr_Amount) as Amount,abs(LastYearAmount) as LastYearAmount From Tran_Trading_Account  "
        sQry += " Where  ( AmountType='E') Order By RecordID "
        rsExpense = Nothing
        rsExpense = New Recordset
        rsExpense.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        I = 0
        sQry = "Select Cr_Group_ID as GroupID,Cr_Group_Name as Group_Name,(Cr_Amount) as Amount,abs(LastYearAmount) as LastYearAmount From Tran_Trading_Account  "
        sQry += " Where  ( AmountType='I') Order By RecordID "
        rsIncome = Nothing
        rsIncome = New Recordset
        rsIncome.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        ' ScheduleNo keeps counting from the income rows into the expense rows. With three income
        ' heads numbered 1–3, the first expense head gets 4.
        ScheduleNo = 1
        CountRow = 0
        ' CountRow must always equal the index of the row the last Rows.Add appended. Every label
        ' write below addresses cells by that index.
        SearchGrid.Rows.Clear()
        While rsIncome.EOF = False
            ' A head named exactly "Income" is left out of the listing; the comparison is
            ' case-sensitive. Its amount is still part of the total read above.
            If rsIncome.Fields("Group_Name").Value.ToString <> "Income" Then
                SearchGrid.Rows.Add()
                ' Grid layout: column 0 holds the name, 1 the schedule number, 2 the current
                ' amount and 4 the last-year amount. Column 3 is never written, and
                ' Fill_Data_Table reads columns 0, 1, 2 and 4.
                SearchGrid.Item(0, CountRow).Value = rsIncome.Fields("Group_Name").Value.ToString
                SearchGrid.Item(1, CountRow).Value = ScheduleNo
                SearchGrid.Item(2, CountRow).Value = Format(Val(rsIncome.Fields("Amount").Value.ToString), "0.00")
                SearchGrid.Item(4, CountRow).Value = Format(Val(rsIncome.Fields("LastYearAmount").Value.ToString), "0.00")
                CountRow = CountRow + 1
                ScheduleNo = ScheduleNo + 1
                ' DoEvents lets the form repaint during long loops, but it also lets other events
                ' run. cmdReset_Click disables its own button for this reason.
                Application.DoEvents()
            End If
            rsIncome.MoveNext()
        End While
        SearchGrid.Rows.Add()
        ' The "TOTAL INCOME" and "EXPENDITURE" labels are searched for by ContextMenuStrip1_Click
        ' and SearchGrid_CellClick to find the two sections. Renaming them changes how those
        ' handlers split the grid.
        SearchGrid.Item(0, CountRow).Value = "TOTAL INCOME"
        SearchGrid.Item(2, CountRow).Value = Format(TotalIncome, "0.00")
        SearchGrid.Item(4, CountRow).Value = Format(RsIncome_Last_Year, "0.00")
        Application.DoEvents()
        CountRow = CountRow + 1
        ' A blank spacer row is added with no values, and CountRow moves past it.
        SearchGrid.Rows.Add()
        CountRow = CountRow + 1
        SearchGrid.Rows.Add()
        SearchGrid.Item(0, CountRow).Value = "EXPENDITURE"
        SearchGrid.Rows(CountRow).DefaultCellStyle.BackColor = Color.SeaGreen
        SearchGrid.Rows(CountRow).DefaultCellStyle.ForeColor = Color.White

        CountRow = CountRow + 1
        Application.DoEvents()
        While rsExpense.EOF = False
            ' As on the income side, a head named exactly "Expenditure" is left out of the listing
            ' but stays in the total.
            If rsExpense.Fields("Group_Name").Value.ToString <> "Expenditure" Then
                SearchGrid.Rows.Add()
                SearchGrid.Item(0, CountRow).Value = rsExpense.Fields("Group_Name").Value.ToString
                SearchGrid.Item(1, CountRow).Value = ScheduleNo
                SearchGrid.Item(2, CountRow).Value = Format(Val(rsExpense.Fields("Amount").Value.ToString), "0.00")
                SearchGrid.Item(4, CountRow).Value = Format(Val(rsExpense.Fields("LastYearAmount").Value.ToString), "0.00")
                ScheduleNo = ScheduleNo + 1
                CountRow = CountRow + 1
                Application.DoEvents()
            End If
            rsExpense.MoveNext()
        End While
        PG.Value = 100
        SearchGrid.Rows.Add()
        SearchGrid.Item(0, CountRow).Value = "TOTAL EXPENSES"
        SearchGrid.Item(2, CountRow).Value = Format(TotalExpenses, "0.00")
        SearchGrid.Item(4, CountRow).Value = Format(RsExpense_Last_Year, "0.00")

        Application.DoEvents()
        ' Adding 2 skips the blank spacer. The two Rows.Add calls append that spacer and then the
        ' profit/loss row at the new CountRow.
        CountRow = CountRow + 2
        SearchGrid.Rows.Add()
        SearchGrid.Rows.Add()
        SearchGrid.Item(0, CountRow).Value = "PROFIT/LOSS FOR THE YEAR"
        SearchGrid.Item(2, CountRow).Value = Format(NetProfitLoss, "0.00")
        SearchGrid.Item(4, CountRow).Value = Format(Net_Profit_Loss_Last_Year, "0.00")
        Application.DoEvents()
        ' A trailing empty row is added after the result.
        SearchGrid.Rows.Add()
        PG.Value = 0
    End Sub
    ''' <summary>
    ''' Alternative statement builder. It takes rows from Head_Wise_Amount and totals them with
    ''' SUM(ABS(...)), so totals are sums of magnitudes. For example, amounts of -200 and 500 total
    ''' 700, not 300. The rows it shows are also absolute, and the EXPENDITURE heading gets no
    ''' colour.
    ''' </summary>
    Private Sub Trading_Account()
        Dim RsExpense_Last_Year As Double = 0
        Dim RsIncome_Last_Year As Double = 0

        If Check_Account_Code() = False Then
            MsgBox("Please Enter Cash Account Code", MsgBoxStyle.Information)
            Exit Sub
        End If

        ConName.Execute("Delete From Tran_Trading_Account")
        PG.Value = 10
        Head_Wise_Amount("Income", DateFrom.Value, DateTo.Value)
        Head_Wise_Amount("Expenditure", DateFrom.Value, DateTo.Value)

        PG.Value = 50
        sQry = "Select SUM(ABS(Cr_Amount)) as Amount,SUM(abs(LastYearAmount)) as LastYearAmount From Tran_Trading_Account  "
        sQry += " Where  (AmountType='I' ) "
        rsExpense = Nothing
        rsExpense = New Recordset
        rsExpense.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        RsIncome_Last_Year = Val(rsExpense.Fields("LastYearAmount").Value.ToString)
        TotalExpenses = Val(rsExpense.Fields("Amount").Value.ToString)
        I = 0
        sQry = "Select SUM(ABS(Cr_Amount)) as Amount,SUM(abs(LastYearAmount)) as LastYearAmount From Tran_Trading_Account  "
        sQry += " Where (AmountType='E' ) "
        rsIncome = Nothing
        rsIncome = New Recordset
        rsIncome.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        RsExpense_Last_Year = Val(rsIncome.Fields("LastYearAmount").Value.ToString)
        TotalIncome = Val(rsIncome.Fields("Amount").Value.ToString)
        NetProfitLoss = TotalIncome - TotalExpenses
        Net_Profit_Loss_Last_Year = RsExpense_Last_Year - RsIncome_Last_Year

        sQry = "Select Cr_Group_ID as GroupID,Cr_Group_Name as Group_Name,abs(Cr_Amount) as Amount,abs(LastYearAmount) as LastYearAmount From Tran_Trading_Account  "
        sQry += " Where  ( AmountType='E') Order By RecordID "
        rsExpense = Nothing
        rsExpense = New Recordset
        rsExpense.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        I = 0
        sQry = "Select Cr_Group_ID as GroupID,Cr_Group_Name as Group_Name,abs(Cr_Amount) as Amount,abs(LastYearAmount) as LastYearAmount From Tran_Trading_Account  "
        sQry += " Where  ( AmountType='I') Order By RecordID "
        rsIncome = Nothing
        rsIncome = New Recordset
        rsIncome.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        ScheduleNo = 1
        CountRow = 0

        SearchGrid.Rows.Clear()
        While rsIncome.EOF = False
            If rsIncome.Fields("Group_Name").Value.ToString <> "Income" Then
                SearchGrid.Rows.Add()
                SearchGrid.Item(0, CountRow).Value = rsIncome.Fields("Group_Name").Value.ToString
                SearchGrid.Item(1, CountRow).Value = ScheduleNo
                SearchGrid.Item(2, CountRow).Value = Format(Val(rsIncome.Fields("Amount").Value.ToString), "0.00")
                SearchGrid.Item(4, CountRow).Value = Format(Val(rsIncome.Fields("LastYearAmount").Value.ToString), "0.00")
                CountRow = CountRow + 1
                ScheduleNo = ScheduleNo + 1
                Application.DoEvents()
            End If
            rsIncome.MoveNext()
        End While

        SearchGrid.Rows.Add()
        SearchGrid.Item(0, CountRow).Value = "TOTAL INCOME"
        SearchGrid.Item(2, CountRow).Value = Format(TotalIncome, "0.00")
        SearchGrid.Item(4, CountRow).Value = Format(RsExpense_Last_Year, "0.00")
        Application.DoEvents()
        CountRow = CountRow + 1
        SearchGrid.Rows.Add()
        CountRow = CountRow + 1
        SearchGrid.Rows.Add()
        SearchGrid.Item(0, CountRow).Value = "EXPENDITURE"
        CountRow = CountRow + 1
        Application.DoEvents()
        While rsExpense.EOF = False
            If rsExpense.Fields("Group_Name").Value.ToString <> "Expenditure" Then
                SearchGrid.Rows.Add()
                SearchGrid.Item(0, CountRow).Value = rsExpense.Fields("Group_Name").Value.ToString
                SearchGrid.Item(1, CountRow).Value = ScheduleNo
                SearchGrid.Item(2, CountRow).Value = Format(Val(rsExpense.Fields("Amount").Value.ToString), "0.00")
                SearchGrid.Item(4, CountRow).Value = Format(Val(rsExpense.Fields("LastYearAmount").Value.ToString), "0.00")
                ScheduleNo = ScheduleNo + 1
                CountRow = CountRow + 1
                Application.DoEvents()
            End If
            rsExpense.MoveNext()
        End While

        PG.Value = 100

        SearchGrid.Rows.Add()
        SearchGrid.Item(0, CountRow).Value = "TOTAL EXPENSES"
        SearchGrid.Item(2, CountRow).Value = Format(TotalExpenses, "0.00")
        SearchGrid.Item(4, CountRow).Value = Format(RsIncome_Last_Year, "0.00")

        Application.DoEvents()
        CountRow = CountRow + 2
        SearchGrid.Rows.Add()
        SearchGrid.Rows.Add()
        SearchGrid.Item(0, CountRow).Value = "PROFIT/LOSS FOR THE YEAR"
        SearchGrid.Item(2, CountRow).Value = Format(NetProfitLoss, "0.00")
        SearchGrid.Item(4, CountRow).Value = Format(Net_Profit_Loss_Last_Year, "0.00")
        Application.DoEvents()
        SearchGrid.Rows.Add()
        PG.Value = 0
    End Sub

    ''' <summary>
    ''' Fills the year labels and the date pickers from the financial-year globals. The grid stays
    ''' empty until cmdReset is clicked.
    ''' </summary>
    Private Sub frm_Acc_Trading_Account_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Application.DoEvents()
        Label3.Text = FinYear
        Label4.Text = FinYearLast
        DateFrom.Text = FYearDateFrom
        DateTo.Text = FYearDateTo

    End Sub
    ''' <summary>
    ''' Both dates must lie within FYearDateFrom..FYearDateTo, inclusive. For a year of
    ''' 01/04/2023–31/03/2024, a DateTo of 15/04/2024 fails. With no As clause the function returns
    ''' a boxed Boolean, which callers compare with False.
    ''' </summary>
    Private Function Check_Financial_Date()
        If DateFrom.Value < FYearDateFrom Then
            Return (False)
        End If
        If DateFrom.Value > FYearDateTo Then
            Return (False)
        End If
        If DateTo.Value < FYearDateFrom Then
            Return (False)
        End If
        If DateTo.Value > FYearDateTo Then
            Return (False)
        End If
        Return (True)
    End Function
    ''' <summary>
    ''' Writes the grid as fixed-column text to PrintReport.txt in the startup folder through pStr,
    ''' then hands that path to Print_Report. L counts detail lines on the current page. The heading
    ''' block is written before the first row and again whenever L passes 62, with a form feed
    ''' before every page after the first.
    ''' </summary>
    Private Sub DOS_Report_Printing()
        Dim FirstPageFlag As Boolean
        'Objects of Dataset And Datatable
        Dim DsProfitLoss As New DS_Cash_Book_Table.ProfitLossAccountDataTable
        ' Copying the typed table gives an empty DataTable with the ProfitLossAccount columns,
        ' which Fill_Data_Table then fills from the grid.
        Dim DT As DataTable = DsProfitLoss.Copy
        Call Fill_Data_Table(DT)
        Dim strData As String
        '****************************Variable Declaration****************************
        TextLine = ""
        Dim CurrentLine As Integer = 1
        Dim L As Integer = 1
        Dim FileName As String = Application.StartupPath & "\PrintReport.txt"
        ' This first pStr call carries the file name and "O", and the last call in this method
        ' passes "C". Every line written in between falls between those two calls.
        pStr(CurrentLine, 1, "", "Yes", "O", FileName)
        'Title:-
        CurrentLine = CurrentLine + 1
        Dim PageNo As Integer = 1
        For J = 0 To DT.Rows.Count - 1
            CurrentLine = CurrentLine + 1
            L = L + 1
            ' FirstPageFlag starts False, so the first row always triggers the heading block. The
            ' block then resets L to 1, and 62 more rows fit before the next break.
            If L > 62 Or FirstPageFlag = False Then
                FirstPageFlag = True
                If PageNo > 1 Then
                    pStr(CurrentLine, 1, vbFormFeed, "Yes")
                End If
                PageNo = PageNo + 1
                pStr(CurrentLine, 1, Heading1, "Yes")
                CurrentLine = CurrentLine + 1
                pStr(CurrentLine, 1, Heading2, "Yes")
                CurrentLine = CurrentLine + 1
                pStr(CurrentLine, 1, Heading3, "Yes")
                CurrentLine = CurrentLine + 1
                pStr(CurrentLine, 1, GlobalReportType, "Yes")
                pStr(CurrentLine, 50, "Profit & Loss Account ", "Yes")
                pStr(CurrentLine, 53, FinYear, "Yes")
                pStr(CurrentLine, 1, "For the Period " & DateFrom.Text & " - " & DateTo.Text, "Yes")
                CurrentLine = CurrentLine + 2
                pStr(CurrentLine, 1, StrDup(80, "-"), "Yes")
                CurrentLine = CurrentLine + 1
                pStr(CurrentLine, 1, "Particular", "")
                pStr(CurrentLine, 38, "Schedule No.", "")
                pStr(CurrentLine, 51, FinYear, "")
                pStr(CurrentLine, 66, FinYearLast, "Yes")

                CurrentLine = CurrentLine + 1
                pStr(CurrentLine, 52, "(Amt In Rs.)", "")
                pStr(CurrentLine, 67, "(Amt In Rs.)", "Yes")

                CurrentLine = CurrentLine + 1
                pStr(CurrentLine, 1, StrDup(80, "-"), "Yes")
                CurrentLine = CurrentLine + 1
                L = 1
            End If
            ' Text columns are: name at 1, schedule number at 48, current amount at 50 padded to
            ' 14, and last-year amount at 65 padded to 12.
            pStr(CurrentLine, 1, IIf(IsDBNull(DT.Rows(J)(0)) = True, "", DT.Rows(J)(0)), "")
            ' Heading, blank and total rows were given schedule 0 by Fill_Data_Table, so no number
            ' prints for them.
            If Val(DT.Rows(J)(1)) <> 0 Then pStr(CurrentLine, 48, DT.Rows(J)(1), "")
            If Val(DT.Rows(J)(2)) <> 0 Then
                strData = IIf(IsDBNull(DT.Rows(J)(2)) = True, "", DT.Rows(J)(2))
                strData = Pad(strData, 14, 2)
            Else
                strData = ""
            End If
            pStr(CurrentLine, 50, strData, "")
            ' A zero last-year amount prints as blank, except on TOTAL INCOME and TOTAL EXPENSES
            ' rows, which print "0.00" so the total column is never empty.
            If Val(DT.Rows(J)(3)) <> 0 Then
                strData = IIf(IsDBNull(DT.Rows(J)(3)) = True, "", DT.Rows(J)(3))
                strData = Pad(strData, 12, 2)
            Else
                If DT.Rows(J)(0).ToString.ToUpper = "TOTAL INCOME" Or DT.Rows(J)(0).ToString.ToUpper = "TOTAL EXPENSES" Then
                    strData = Format(IIf(IsDBNull(DT.Rows(J)(3)) = True, "", DT.Rows(J)(3)), "0.00")
                    strData = Pad(strData, 12, 2)
                Else
                    strData = ""
                End If
            End If
            pStr(CurrentLine, 65, strData, "Yes")
        Next
        pStr(CurrentLine, 1, StrDup(80, "-"), "Yes")
        pStr(CurrentLine, 1, " ", "Yes", "C")
        ' Print_Report gets the same path that pStr received, so both must keep pointing to the
        ' same file.
        Print_Report(Application.StartupPath & "\PrintReport.txt", PrinterName)
    End Sub

    ''' <summary>
    ''' The option dialog is shown modally before PrintingType is read. Any value other than "DOS"
    ''' or "Crystal" produces no output.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        FileName = "Profit_Loss_Account.txt"

        frm_Print_Option.ShowDialog()


        If SearchGrid.Rows.Count > 0 Then
            If PrintingType = "DOS" Then
                Call DOS_Report_Printing()
            ElseIf PrintingType = "Crystal" Then
                Call Crystal_Report_Printing()
            End If
        Else
            MsgBox("No Record To Print", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The date order is checked first, then the financial-year range. The button stays disabled
    ''' during the build so that a click handled through DoEvents cannot start a second run. Finally
    ''' re-enables it even when the build throws, and the exception still propagates.
    ''' </summary>
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        If DateFrom.Value > DateTo.Value Then
            MsgBox("From Date Cannot Be Greater Than To Date", MsgBoxStyle.Information)
            DateFrom.Focus()
            Exit Sub
        End If
        If Check_Financial_Date() = False Then
            MsgBox("Date Is Out-Of Financial Year", MsgBoxStyle.Information)
            Exit Sub
        End If
        cmdReset.Enabled = False
        Try
            Call Trading_AccountNew()
        Finally
            cmdReset.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Sends the grid contents to a report object. The unit and region names come from
    ''' Master_Region_Unit for Current_Unit_ID and fall back to the global names when no row
    ''' matches. When RegionSelected is set, the region name is replaced by GlobalReportType and the
    ''' unit name is blanked. The parameter names must match those defined in the report.
    ''' </summary>
    Private Sub Crystal_Report_Printing()
        Dim objRpt As New rpt_Profit_Loss_Account
        Dim DsProfitLoss As New DS_Cash_Book_Table.ProfitLossAccountDataTable
        Dim DT As DataTable = DsProfitLoss.Copy
        Call Fill_Data_Table(DT)
        Dim DS_Unit_Header As New DataSet
        sQry = "Select Unit_Name,Region_Name From Master_Region_Unit " _
                        & "Inner Join Master_Region On Unit_Region_ID=Region_ID Where Unit_ID=" & Current_Unit_ID
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DS_Unit_Header)
        Dim Unit_Name As String
        Dim Zone_Name As String
        If DS_Unit_Header.Tables(0).Rows.Count > 0 Then
            Unit_Name = DS_Unit_Header.Tables(0).Rows(0)("Unit_Name")
            Zone_Name = DS_Unit_Header.Tables(0).Rows(0)("Region_Name")
        Else
            Unit_Name = Global_Unit_Name
            Zone_Name = Global_Zone_Name
        End If
        If RegionSelected = True Then
            Zone_Name = GlobalReportType
            Unit_Name = ""
        End If
        objRpt.SetDataSource(DT)
        objRpt.SetParameterValue("UnitName", Unit_Name)
        objRpt.SetParameterValue("RegionName", Zone_Name)
        objRpt.SetParameterValue("Heading1", Heading1)
        objRpt.SetParameterValue("Heading2", Heading2)
        objRpt.SetParameterValue("Heading3", Heading3)
        objRpt.SetParameterValue("FinYear", FinYear)
        objRpt.SetParameterValue("FinYear1", FinYearLast)
        objRpt.SetParameterValue("Period", "For the Period " & DateFrom.Text & " - " & DateTo.Text)
        frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = objRpt
        frm_Crystal_Report_Viewer.Show()
        frm_Crystal_Report_Viewer.WindowState = FormWindowState.Maximized
    End Sub
    ''' <summary>
    ''' Maps grid columns 0, 1, 2 and 4 to table columns 0–3. Val turns the grid's "0.00"-formatted
    ''' strings back into numbers and gives 0 for blank cells, which the text printer relies on to
    ''' suppress zeros.
    ''' </summary>
    Private Sub Fill_Data_Table(ByVal dtable As DataTable)

        For I = 0 To SearchGrid.Rows.Count - 1
            Dr = dtable.NewRow


            Dr(0) = SearchGrid.Item(0, I).Value
            Dr(1) = Val(SearchGrid.Item(1, I).Value)
            Dr(2) = Val(SearchGrid.Item(2, I).Value)
            Dr(3) = Val(SearchGrid.Item(4, I).Value)
            dtable.Rows.Add(Dr)
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds TempHeadNameSchedule for the chosen menu item. Item 0 takes every grid row, item 1
    ''' the head last clicked, item 2 the rows after the EXPENDITURE heading, and item 3 the rows up
    ''' to TOTAL INCOME. Each name found in HeadMaster gets a "Schedule-n" header row, followed by
    ''' its sub-heads from Show_Account_Group_Wise, and the report opens at the end.
    ''' </summary>
    Private Sub ContextMenuStrip1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuStrip1.Click
        Dim ExpenseRowIndex As Integer
        Dim TotalRowIndex As Integer
        sQry = "Delete From TempHeadNameSchedule"
        ConName.Execute(sQry)
        Dim I As Integer
        ' This local rsTemp hides the class field of the same name, so Show_Account_Group_Wise can
        ' reuse the field without replacing the recordset this loop is reading.
        Dim rsTemp As Recordset
        RecordID = 1
        SrNo = 1
        ' The options are tested in order from item 0 to item 3, and only the first selected one
        ' runs.
        If ContextMenuStrip1.Items(0).Selected = True Then
            ScheduleName = "Income & Expenses "
            For I = 0 To SearchGrid.Rows.Count - 1
                If SearchGrid.Item(0, I).Value IsNot Nothing Then
                    ' Heads are found by exact name, with apostrophes doubled so the literal stays
                    ' valid. Label rows such as TOTAL INCOME find no match, and under this option
                    ' they are simply skipped.
                    sQry = "Select HeadCode1 From HeadMaster Where HeadName='" & Replace(SearchGrid.Item(0, I).Value.ToString, "'", "''") & "'"
                    rsTemp = New Recordset
                    rsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
                    If rsTemp.EOF = False Then
                        Account_Code = rsTemp.Fields(0).Value.ToString
                        sQry = "Insert into TempHeadNameSchedule (RecordID,Code1,Debit,sno) Values ("
                        ' The header row stores "Schedule-" plus the grid's schedule number in
                        ' Code1, and the head code in sno. RecordID gives it a place ahead of the
                        ' sub-head rows inserted next.
                        sQry = sQry & " " & RecordID & ",'Schedule-" & Val(SearchGrid.Item(1, I).Value) & "',0,'" & Replace(Account_Code, "'", "''") & "')"
                        ConName.Execute(sQry)
                        RecordID = RecordID + 1
                        Call Show_Account_Group_Wise(Account_Code)
                    End If
                    rsTemp.Close()
                End If
            Next

        ElseIf ContextMenuStrip1.Items(1).Selected = True Then
            ' Uses the name SearchGrid_CellClick stored. If nothing matches, the handler returns
            ' before opening the report.
            sQry = "Select HeadCode1 From HeadMaster Where HeadName='" & Replace(Account_Name, "'", "''") & "'"
            rsTemp = New Recordset
            rsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
            If rsTemp.EOF = False Then
                Account_Code = rsTemp.Fields(0).Value.ToString
                sQry = "Insert into TempHeadNameSchedule (RecordID,Code1,Debit,sno) Values ("
                sQry = sQry & " " & RecordID & ",'Schedule-" & Val(SearchGrid.Item(1, SearchGrid.CurrentRow.Index).Value) & "',0,'" & Replace(Account_Code, "'", "''") & "')"
                ConName.Execute(sQry)
                RecordID = RecordID + 1
                Call Show_Account_Group_Wise(Account_Code)
            Else
                Exit Sub
            End If
        ElseIf ContextMenuStrip1.Items(2).Selected = True Then
            ScheduleName = "Expenses"
            For J = 0 To SearchGrid.Rows.Count - 1
                If SearchGrid.Item(0, J).Value IsNot Nothing Then
                    ' ExpenseRowIndex becomes the row after the heading. For example, a heading at
                    ' row 6 starts the loop at row 7. If no heading is found it stays 0, and the
                    ' scan starts at the top.
                    If SearchGrid.Item(0, J).Value.ToString.ToUpper = "Expenditure".ToUpper Then
                        ExpenseRowIndex = J + 1
                        Exit For
                    End If
                End If
            Next
            For I = ExpenseRowIndex To SearchGrid.Rows.Count - 1
                If SearchGrid.Item(0, I).Value IsNot Nothing Then
                    sQry = "Select HeadCode1 From HeadMaster Where HeadName='" & Replace(SearchGrid.Item(0, I).Value.ToString, "'", "''") & "'"
                    rsTemp = New Recordset
                    rsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
                    ' The first name with no HeadMaster match ends the loop, so the TOTAL EXPENSES
                    ' label stops this option.
                    If rsTemp.EOF = True Then
                        Exit For
                    Else
                        If rsTemp.EOF = False Then
                            Account_Code = rsTemp.Fields(0).Value.ToString
                            sQry = "Insert into TempHeadNameSchedule (RecordID,Code1,Debit,sno) Values ("
                            sQry = sQry & " " & RecordID & ",'Schedule-" & Val(SearchGrid.Item(1, I).Value) & "',0,'" & Replace(Account_Code, "'", "''") & "')"
                            ConName.Execute(sQry)
                            RecordID = RecordID + 1
                            Call Show_Account_Group_Wise(Account_Code)
                        End If
                    End If
                End If
            Next

        ElseIf ContextMenuStrip1.Items(3).Selected = True Then
            ScheduleName = "Income"
            For J = 0 To SearchGrid.Rows.Count - 1
                If SearchGrid.Item(0, J).Value = Nothing Then
                    Continue For
                ElseIf SearchGrid.Item(0, J).Value.ToString.ToUpper = "Total Income".ToUpper Then
                    TotalRowIndex = J
                    Exit For
                End If
            Next
            For I = 0 To TotalRowIndex
                If SearchGrid.Item(0, I).Value IsNot Nothing Then
                    sQry = "Select HeadCode1 From HeadMaster Where HeadName='" & Replace(SearchGrid.Item(0, I).Value.ToString, "'", "''") & "'"
                    rsTemp = New Recordset
                    rsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
                    ' As with the expense option, the first unmatched name stops the loop. Here
                    ' that is the TOTAL INCOME row itself, which is the last row in range.
                    If rsTemp.EOF = True Then
                        Exit For
                    Else
                        Account_Code = rsTemp.Fields(0).Value.ToString
                        sQry = "Insert into TempHeadNameSchedule (RecordID,Code1,Debit,sno) Values ("
                        sQry = sQry & " " & RecordID & ",'Schedule-" & Val(SearchGrid.Item(1, I).Value) & "',0,'" & Replace(Account_Code, "'", "''") & "')"
                        ConName.Execute(sQry)
                        RecordID = RecordID + 1
                        Call Show_Account_Group_Wise(Account_Code)
                    End If
                End If
            Next
        End If
        ' Runs even when nothing was inserted; Open_Crystal_Report then shows "No Record To
        ' Print".
        Call Open_Crystal_Report()
    End Sub
    ''' <summary>
    ''' Loads TempHeadNameSchedule into a SubLedger table in RecordID order and shows it with the
    ''' same unit and region header logic as Crystal_Report_Printing. It also passes the report name
    ''' and ScheduleName. Table column 8 is left unset.
    ''' </summary>
    Private Sub Open_Crystal_Report()
        Dim objRpt As New SubLedgerGroup
        Dim rsReport As Recordset
        Dim ds As New DS_Cash_Book_Table.SubLedgerDataTable
        Dim dt As DataTable = ds.Copy
        rsReport = New Recordset
        ' Rows whose four amount columns are all empty are left out. Show_Account_Group_Wise
        ' writes '' on the side without a balance.
        sQry = "Select * From TempHeadNameSchedule Where (Debit<>'' or Credit<>'' or DebitLastYear<>'' or CreditLastYear<>'') Order By RecordID"
        rsReport.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        If rsReport.EOF = False Then
            While rsReport.EOF = False
                Dr = dt.NewRow
                Dr(0) = (Convert.ToString(rsReport.Fields("Name1").Value))
                Dr(1) = (Convert.ToString(rsReport.Fields("Code1").Value))
                Dr(2) = (Convert.ToString(rsReport.Fields("Debit").Value))
                Dr(3) = (Convert.ToString(rsReport.Fields("Credit").Value))
                Dr(4) = (Convert.ToString(rsReport.Fields("DebitLastYear").Value))
                Dr(5) = (Convert.ToString(rsReport.Fields("CreditLastYear").Value))
                Dr(6) = (Convert.ToString(rsReport.Fields("SrNo").Value))
                ' Type and SNo go through Val, so non-numeric text becomes 0 instead of raising an
                ' error.
                Dr(7) = Val(Convert.ToString(rsReport.Fields("Type").Value))

                Dr(9) = Val(rsReport.Fields("SNo").Value.ToString)
                dt.Rows.Add(Dr)
                rsReport.MoveNext()
            End While
        Else
            MsgBox("No Record To Print", vbInformation)
            Exit Sub
        End If

        Dim DS_Unit_Header As New DataSet
        sQry = "Select Unit_Name,Region_Name From Master_Region_Unit " _
                        & "Inner Join Master_Region On Unit_Region_ID=Region_ID Where Unit_ID=" & Current_Unit_ID
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DS_Unit_Header)
        Dim Unit_Name As String
        Dim Zone_Name As String
        If DS_Unit_Header.Tables(0).Rows.Count > 0 Then
            Unit_Name = DS_Unit_Header.Tables(0).Rows(0)("Unit_Name")
            Zone_Name = DS_Unit_Header.Tables(0).Rows(0)("Region_Name")
        Else
            Unit_Name = Global_Unit_Name
            Zone_Name = Global_Zone_Name
        End If
        If RegionSelected = True Then
            Zone_Name = GlobalReportType
            Unit_Name = ""
        End If
        objRpt.SetDataSource(dt)
        objRpt.SetParameterValue("UnitName", Unit_Name)
        objRpt.SetParameterValue("RegionName", Zone_Name)
        objRpt.SetParameterValue("Heading1", Heading1)
        objRpt.SetParameterValue("Heading2", Heading2)
        objRpt.SetParameterValue("Heading3", Heading3)
        objRpt.SetParameterValue("FinYear", FinYear)
        objRpt.SetParameterValue("FinYear1", FinYearLast)
        objRpt.SetParameterValue("ReportName", "Profit & Loss Account")
        objRpt.SetParameterValue("ScheduleName", ScheduleName)
        objRpt.SetParameterValue("ForThePeriod", "For the Period :-" & DateFrom.Text & " - " & DateTo.Text)
        frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = objRpt
        frm_Crystal_Report_Viewer.Show()
        frm_Crystal_Report_Viewer.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub SearchGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles SearchGrid.CellClick
        ' Clicking column 0 or 2 sets ScheduleName to "Income", unless an EXPENDITURE row appears
        ' at or above the clicked row. For example, with the heading at row 6, a click on row 8
        ' gives "Expenses". Convert.ToString turns empty cells into "".
        If e.ColumnIndex = 0 Or e.ColumnIndex = 2 Then
            ScheduleName = "Income"
            For K As Integer = 0 To e.RowIndex
                If Convert.ToString(SearchGrid.Item(0, K).Value).ToUpper = "EXPENDITURE" Then ScheduleName = "Expenses"
            Next
        End If
        ' Account_Name is taken from the current row's column 0 whichever column was clicked.
        Account_Name = SearchGrid.Item(0, SearchGrid.CurrentRow.Index).Value
    End Sub

    ''' <summary>
    ''' Lists every sub-head whose CombinedCode starts with Account_Code, level by level from SrNo 0
    ''' to 4. All level-0 rows are inserted before any level-1 row, so the RecordID order groups
    ''' heads by level, not under their parents. A head gets a row only when either year's balance
    ''' is non-zero.
    ''' </summary>
    Private Sub Show_Account_Group_Wise(ByVal Account_Code As String)
        Dim FullCode As String
        Dim J As Integer
        For J = 0 To 4
            sQry = "Select * From HeadMaster Where  "
            sQry += "  CombinedCode Like '" & Replace(Account_Code, "'", "''") & "%' And SrNo=" & J
            sQry += "  Order By CombinedCode"
            rsTemp = New Recordset
            ' This is the class field rsTemp, which is closed at the end of each level before the
            ' next query reuses it.
            rsTemp.Open(sQry, ConName, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)
            While rsTemp.EOF = False
                ' The dotted code takes one HeadCode segment per level, plus one. For example,
                ' level 2 joins HeadCode1, HeadCode2 and HeadCode3, giving something like 4.2.1.
                If rsTemp.Fields("SrNo").Value.ToString = "0" Then
                    FullCode = rsTemp.Fields("Headcode1").Value.ToString
                ElseIf rsTemp.Fields("SrNo").Value.ToString = "1" Then
                    FullCode = rsTemp.Fields("HeadCode1").Value.ToString & "." & rsTemp.Fields("HeadCode2").Value.ToString
                ElseIf rsTemp.Fields("SrNo").Value.ToString = "2" Then
                    FullCode = rsTemp.Fields("HeadCode1").Value.ToString & "." & rsTemp.Fields("HeadCode2").Value.ToString _
                                        & "." & rsTemp.Fields("HeadCode3").Value.ToString
                ElseIf rsTemp.Fields("SrNo").Value.ToString = "3" Then
                    FullCode = rsTemp.Fields("HeadCode1").Value.ToString & "." & rsTemp.Fields("HeadCode2").Value.ToString _
                                        & "." & rsTemp.Fields("HeadCode3").Value.ToString & "." & rsTemp.Fields("HeadCode4").Value.ToString
                ElseIf rsTemp.Fields("SrNo").Value.ToString = "4" Then
                    FullCode = rsTemp.Fields("HeadCode1").Value.ToString & "." & rsTemp.Fields("HeadCode2").Value.ToString _
                                        & "." & rsTemp.Fields("HeadCode3").Value.ToString & "." & rsTemp.Fields("HeadCode4").Value.ToString _
                                        & "." & rsTemp.Fields("HeadCode5").Value.ToString
                End If
                ReturnAmount = 0
                returnAmount1 = 0
                Dim FYearLast As String
                ' The year key joins two years as text. For example, 2023 and 2024 give
                ' "20232024". On the next line, subtraction binds tighter than &, giving
                ' "20222023". Both keys come from the financial-year globals, not from the picked
                ' dates.
                FYearLast = FYearDateFrom.Year & FYearDateTo.Year
                ReturnAmount = SchedulePrinting(FullCode, I, rsTemp.Fields("CombinedCode").Value.ToString, J, FYearLast, DateFrom.Value, DateTo.Value)
                FYearLast = FYearDateFrom.Year - 1 & FYearDateTo.Year - 1
                Me.returnAmount1 = Me.SchedulePrinting(FullCode, I, rsTemp.Fields("CombinedCode").Value.ToString, J, FYearLast, DateFrom.Value.AddYears(-1), DateTo.Value.AddYears(-1))
                If ReturnAmount <> 0 Or returnAmount1 <> 0 Then
                    ' The name is indented by three spaces per level, so a level-2 head gets six,
                    ' and the combined code is added in brackets.
                    sQry = "Insert into TempHeadNameSchedule (SrNo,Code1,Name1,RecordID,Debit,Credit,DebitLastYear,CreditLastYear,sno,Type) Values (" & J & ",''," _
                            & "'" & Space(3 * J) & Replace(rsTemp.Fields("HeadName").Value.ToString, "'", "''") & " (" & Replace(rsTemp.Fields("CombinedCode").Value.ToString, "'", "''") & ")'," & RecordID
                    ' A positive balance goes into the debit column and a negative one into the
                    ' credit column as its absolute value, both indented like the name. For
                    ' example, 1500.5 becomes Debit "1500.50" and -200 becomes Credit "200.00".
                    ' Zero leaves both empty.
                    If ReturnAmount > 0 Then
                        sQry = sQry & ",'" & Space(3 * J) & Format(Math.Abs(ReturnAmount), "0.00") & "',''"
                    ElseIf ReturnAmount < 0 Then
                        sQry = sQry & ",'','" & Space(3 * J) & Format(Math.Abs(ReturnAmount), "0.00") & "'"
                    Else
                        sQry = sQry & ",'',''"
                    End If
                    If returnAmount1 > 0 Then
                        sQry = sQry & ",'" & Space(3 * J) & Format(Math.Abs(returnAmount1), "0.00") & "',''"
                    ElseIf returnAmount1 < 0 Then
                        sQry = sQry & ",'','" & Space(3 * J) & Format(Math.Abs(returnAmount1), "0.00") & "'"
                    Else
                        sQry = sQry & ",'',''"
                    End If
                    ' The dotted code is stored in sno and the head's LedgerType in Type, which
                    ' Open_Crystal_Report reads back through Val.
                    sQry = sQry & ",'" & Replace(FullCode, "'", "''") & "','" & Replace(rsTemp.Fields("LedgerType").Value.ToString, "'", "''") & "')"
                    ConName.Execute(sQry)
                    RecordID = RecordID + 1
                End If
                rsTemp.MoveNext()
            End While
            rsTemp.Close()
        Next
    End Sub

    ''' <summary>
    ''' Returns the opening balance for the year key plus debits minus credits in the date window,
    ''' over every head whose combinedcode starts with Code. For example, an opening balance of
    ''' 1000, debits of 700 and credits of 200 give 1500.
    ''' </summary>
    Private Function SchedulePrinting(ByVal Code As String, ByVal SrNo As Integer, ByVal FullCode As String, ByVal Level As Integer, ByVal fYear As String, ByVal dateFromTemp As Date, ByVal dateToTemp As Date) As Double
        Dim RsResult As DataSet
        Dim OBalance As Double
        Dim CloseBalance As Double
        Dim TotalAmount As Double
        RsResult = New DataSet
        'Opening Balance
        sQry = "Select sum(OBalance) AS OBalance" & _
        " From UnitOpeningBalance Inner Join HeadMaster On HeadId=AccountID Where combinedcode like '" & Replace(Code, "'", "''") & "%'"
        ' Fyear is compared without quotes, so fYear must be all digits, like "20232024".
        sQry += " And UnitOpeningBalance.UnitID in (" & Report_Unit_ID & ")" & " And Fyear=" & fYear
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(RsResult)
        ' SUM over no matching rows gives NULL, which Convert.ToString makes empty, so Val leaves
        ' OBalance at 0.
        If RsResult.Tables(0).Rows.Count > 0 Then
            OBalance = Val(Convert.ToString(RsResult.Tables(0).Rows(0)("OBalance")))
        End If
        ' The inner query returns one row per amount type, and the outer one nets them. With no
        ' vouchers the scalar is NULL, which becomes 0 through Convert.ToString and Val.
        sQry = "Select sum(isnull(debit,0))-sum(isnull(credit,0)) from ("
        sQry += " Select case voucher_amount_type when 'c' then sum(voucher_amount) end as Credit,"
        sQry += " Case voucher_amount_type when 'D' then sum(voucher_amount) end as Debit"
        sQry += " From voucher_entry inner join headmaster on voucher_entry.voucher_account_id =headid where combinedcode like '" & Replace(Code, "'", "''") & "%'"
        sQry += " And Voucher_unit_Id in (" & Report_Unit_ID & ")"
        sQry += " And Voucher_Date Between '" & Format(dateFromTemp, "MM/dd/yyyy") & "' and '" & Format(dateToTemp, "MM/dd/yyyy") & "'"
        sQry += " Group by voucher_amount_type ) as C "

        Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
        CloseBalance = Val(Convert.ToString(Cmd.ExecuteScalar))
        TotalAmount = OBalance + CloseBalance
        Return (TotalAmount)
    End Function
End Class
