' Builds a two-section balance sheet in SearchGrid from voucher totals, then prints it as a text
' file, as a Crystal report, or as per-head schedules. Balance_Sheet_New works through the scratch
' table Tran_Trading_Account in two passes. The first pass covers income and expenditure heads and
' yields the period's profit or loss. The second pass reads asset and liability rows into the
' grid, each with current and last-year amounts. The text and Crystal printouts are built from the
' grid rows, so its layout is the contract between builder and printers: name in column 0,
' schedule number in 1, current amount in 2, last-year amount in 4, and section headings and TOTAL
' rows found by exact text. Schedule printing fills TempHeadNameSchedule through
' Show_Account_Group_Wise and SchedulePrinting, which share the RecordID counter, and
' Open_Crystal_Report then reads that table back in RecordID order.
Imports ADODB
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
''' <summary>
''' cmdReset_Click must build the grid before any print handler runs. Printing reads the rows of the
''' last build, but takes the period text in headings afresh from DateFrom and DateTo.
''' </summary>
Public Class frm_Acc_Balance_Sheet

    Private Rs_Trading_Account As ADODB.Recordset
    Private CountCol As Integer
    ''' <summary>
    ''' Reused by the balance builders and by Show_Account_Group_Wise, which opens a new recordset
    ''' for each level and closes it before the next.
    ''' </summary>
    Private rsTemp As ADODB.Recordset
    Private rsTemp1 As ADODB.Recordset
    ''' <summary>
    ''' Scratch row shared by Fill_Data_Table and Open_Crystal_Report; each fills it completely
    ''' before adding it to its table.
    ''' </summary>
    Dim Dr As DataRow
    ''' <summary>
    ''' Current-period income minus expenditure. Each builder sets it before writing the profit/loss
    ''' row and the section total that depends on it.
    ''' </summary>
    Dim NetProfitLoss As Double
    ''' <summary>
    ''' Holds the AmountType 'A' rows, and rsExpense below holds the 'L' rows; go by the query, not
    ''' by the name.
    ''' </summary>
    Private rsIncome As Recordset
    Private rsExpense As Recordset
    Dim TotalRows As Integer
    ''' <summary>
    ''' Index of the grid row being written. Each Rows.Add is followed by writes at CountRow and
    ''' then an increment, so the two must stay in step.
    ''' </summary>
    Private CountRow As Integer
    ''' <summary>
    ''' Running section totals, summed from the formatted grid text, so every addend is already
    ''' rounded to two decimals.
    ''' </summary>
    Private TotalIncome, TotalExpenses, ReturnAmount As Double
    ''' <summary>
    ''' Running key for TempHeadNameSchedule inserts. ContextMenuStrip1_Click resets it to 1, and
    ''' both that handler and Show_Account_Group_Wise advance it, so ordering by it reproduces
    ''' insertion order.
    ''' </summary>
    Dim RecordID As Integer
    Dim SrNo As Integer
    ''' <summary>
    ''' Set by SearchGrid_CellClick and read by context menu item 1 to look up a single head.
    ''' </summary>
    Dim Account_Name, Account_Code As String
    ''' <summary>
    ''' Passed to the schedule report as its ScheduleName parameter. It is set by the menu items and
    ''' by cell clicks.
    ''' </summary>
    Dim ScheduleName As String
    ''' <summary>
    ''' cmdPrintOption_Click sets this from optHor (checked gives True), and DOS printing forces it
    ''' to True. Fill_Data_Table and Crystal_Report_Printing read it to choose one-column or
    ''' two-sided output.
    ''' </summary>
    Dim Flag_Report_Type As Boolean 'True For Landscape False For Portrait
    ''' <summary>
    ''' Continues across both sections, so schedule numbers never restart in section II.
    ''' </summary>
    Dim ScheduleNo As Integer
    ''' <summary>
    ''' Last-year result of SchedulePrinting, paired with ReturnAmount for the current period.
    ''' </summary>
    Dim returnAmount1 As Double

    ''' <summary>
    ''' Fills SearchGrid with section I, which holds the 'L' rows, a profit/loss row and a total.
    ''' Section II follows with the 'A' rows and a total. Every row carries the selected range and
    ''' the same range one year earlier. The profit figure must be derived first because the scratch
    ''' table is wiped and refilled between the passes. The method leaves early, before touching the
    ''' grid, when Check_Account_Code does not return True.
    ''' </summary>
    Private Sub Balance_Sheet_New()
        Dim Table_Opening As DataTable
        Dim Adapter_Opening As New SqlClient.SqlDataAdapter
        Dim PreviousIncome As Double = 0
        Dim PreviousExpenditure As Double = 0
        Dim Income As Double = 0
        Dim Expenditure As Double = 0
        Dim LastYearPLA As Double = 0
        Dim Total_Opening As Decimal
        ' Check Cash Account Code Exist or not
        PG.Value = 15
        If Not Check_Account_Code() = True Then
            MsgBox("Please Enter Cash Account Code", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Tran_Trading_Account is scratch space. It is emptied here and again after the profit
        ' figure is read, so rows from an earlier run or pass never mix into the sums.
        ConName.Execute("Delete From Tran_Trading_Account")
        ' Each inserted row is one INCOME or EXPENDITURE head, holding debit minus credit for the
        ' range and for the year-earlier range. AmountType keeps only the first letter of HeadType
        ' ('I' or 'E'), which is what the two sums below filter on.
        sQry = " Insert Into Tran_Trading_Account (RecordID,Cr_Group_ID,Cr_Group_Name,Cr_Amount,LastYearAmount,AmountType) "
        sQry += " Select row_number() over (order by Group_Code) as SrNo,H.HeadID,H.HeadName,"
        sQry += " Sum(isnull(Debit,0)) -Sum(isnull(Credit,0)) as PresentBalance,"
        sQry += " Sum(isnull(LDebit,0)) -Sum(isnull(LCredit,0)) as LastBalance,"
        sQry += " substring(headtype,1,1) as Type"
        sQry += " From ("
        sQry += " Select "
        sQry += " HeadCode1 as Group_Code, "
        ' Grouping by Voucher_Amount_Type splits each head into a credit row and a debit row, with
        ' the other column NULL. The outer isnull and Sum merge them back into one balance.
        sQry += " Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Credit,"
        sQry += " Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Debit,"
        sQry += " 0 as LCredit,0 as LDebit"
        sQry += " from voucher_entry as V Inner join HeadMaster as H"
        ' Dates are embedded as MM/dd/yyyy literals, and Between includes both end days.
        ' Report_Unit_ID goes inside IN, so it must already be a comma-separated list.
        sQry += " On H.HeadID=V.Voucher_account_ID  Where Voucher_date Between '" & Format(DateFrom.Value, "MM/dd/yyyy") & "' And '" & Format(DateTo.Value, "MM/dd/yyyy") & "' And"
        sQry += " Voucher_Unit_ID in (" & Report_Unit_ID & ") group by Voucher_Amount_Type,HeadID,HeadCode1"
        sQry += " Union All "
        sQry += " Select HeadCode1 as Group_Code, "
        sQry += " 0 as Credit,0 as Debit,"
        sQry += " Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as LCredit,"
        sQry += " Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as LDebit "
        sQry += " from voucher_entry as V Inner join HeadMaster as H"
        ' The second branch uses the same day range shifted back with AddYears(-1) and fills only
        ' the L columns. After the outer Group By, each head therefore shows both periods side by
        ' side.
        sQry += " On H.HeadID=V.Voucher_account_ID  Where Voucher_date Between '" & Format(DateFrom.Value.AddYears(-1), "MM/dd/yyyy") & "' And '" & Format(DateTo.Value.AddYears(-1), "MM/dd/yyyy") & "' And"
        sQry += " Voucher_Unit_ID in (" & Report_Unit_ID & ") group by Voucher_Amount_Type,HeadCode1"
        sQry += " ) "
        sQry += " as C"
        ' The head-code sums are joined to the HeadMaster row whose CombinedCode equals that code,
        ' which supplies HeadName and HeadType. Having drops heads whose two balances are both
        ' zero.
        sQry += " Inner join HeadMaster as H On C.Group_Code=H.CombinedCode"
        sQry += " Where (HeadType='EXPENDITURE' or HeadType='INCOME')"
        sQry += " Group By HeadID,HeadName,Group_Code,headtype Having "
        sQry += " Sum(isnull(Debit,0))-Sum(isnull(Credit,0))<>0 "
        sQry += " or Sum(isnull(LDebit,0))-Sum(isnull(LCredit,0))<>0"
        Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
        Cmd.ExecuteNonQuery()
        'Previous Balance Calculation From Trading Account
        sQry = "Select Sum(abs(isnull(Cr_Amount,0))) as Income,sum(abs(isnull(LastYearAmount,0))) as LastYearAmount From Tran_Trading_Account   Where  ( AmountType='I')"
        ' Sum(abs(...)) takes each head's magnitude, so a credit balance of -500 adds 500, the
        ' same as a debit of 500. A sum over no rows still returns one NULL row, which Val turns
        ' into 0.
        rsTemp = New ADODB.Recordset
        rsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If Not rsTemp.EOF = True Then
            Income = Val(rsTemp.Fields("Income").Value.ToString)
            PreviousIncome = Val(rsTemp.Fields("LastYearAmount").Value.ToString)
        End If
        rsTemp.Close()
        sQry = "Select Sum(abs(isnull(Cr_Amount,0))) as Expenditure,sum(abs(isnull(LastYearAmount,0))) as LastYearAmount From Tran_Trading_Account  Where  ( AmountType='E')"
        rsTemp1 = New ADODB.Recordset
        rsTemp1.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If Not rsTemp1.EOF = True Then
            Expenditure = Val(rsTemp1.Fields("Expenditure").Value.ToString)
            PreviousExpenditure = Val(rsTemp1.Fields("LastYearAmount").Value.ToString)
        End If
        rsTemp1.Close()
        NetProfitLoss = 0
        ' Example: income heads of 800 and 200 against expenditure of 700 give NetProfitLoss 300.
        ' The last-year columns give LastYearPLA in the same way.
        NetProfitLoss = Income - Expenditure
        LastYearPLA = PreviousIncome - PreviousExpenditure
        PG.Value = 35

        ' Second pass: the table is cleared again. The 'L' and 'A' rows read below are expected to
        ' come from these two Head_Wise_Amount calls for the selected range.
        ConName.Execute("Delete From Tran_Trading_Account")

        Head_Wise_Amount("Assets", DateFrom.Value, DateTo.Value)
        Head_Wise_Amount("Liabilities", DateFrom.Value, DateTo.Value)
        PG.Value += 10
        'Expense (Liabilites)

        sQry = "Select Cr_Group_ID as GroupID,Cr_Group_Name as Group_Name,Cr_Amount as Amount,LastYearAmount as LastYearAmount From Tran_Trading_Account  "
        sQry += " Where   AmountType='L' Order By RecordID "
        rsExpense = Nothing
        rsExpense = New ADODB.Recordset
        rsExpense.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        I = 0
        'Income (Assests)
        sQry = "Select Cr_Group_ID as GroupID,Cr_Group_Name as Group_Name,Cr_Amount as Amount,LastYearAmount as LastYearAmount From Tran_Trading_Account  "
        sQry += " Where AmountType='A' Order By RecordID"
        rsIncome = Nothing
        rsIncome = New ADODB.Recordset
        rsIncome.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        ' The grid is rebuilt from empty, and schedule numbering starts at 1.
        ScheduleNo = 1
        CountRow = 0
        TotalIncome = 0
        TotalExpenses = 0
        PreviousExpenditure = 0
        PreviousIncome = 0
        SearchGrid.Rows.Clear()
        SearchGrid.Rows.Add()
        SearchGrid.Item(0, CountRow).Value = "I - SOURCES OF FUNDS"
        SearchGrid.Rows(CountRow).DefaultCellStyle.BackColor = Color.AliceBlue
        CountRow += 1

        While Not rsExpense.EOF

            ' A row named exactly "Liabilities" is skipped, so the top-level group is not listed
            ' as a line of its own.
            If Not rsExpense.Fields("Group_Name").Value.ToString = "Liabilities" Then

                SearchGrid.Rows.Add()
                SearchGrid.Item(0, CountRow).Value = rsExpense.Fields("Group_Name").Value.ToString
                ' A profit/loss head read from the table gets no schedule number and does not
                ' advance ScheduleNo, so the next head takes the number it would otherwise have
                ' had.
                If Not SearchGrid.Item(0, CountRow).Value.ToString.ToUpper = "Profit/Loss For The Year".ToUpper Then
                    SearchGrid.Item(1, CountRow).Value = ScheduleNo
                End If
                SearchGrid.Item(2, CountRow).Value = Format(Val(rsExpense.Fields("Amount").Value.ToString), "0.00")
                SearchGrid.Item(4, CountRow).Value = Format(Val(rsExpense.Fields("LastYearAmount").Value.ToString), "0.00")
                TotalExpenses += Val(SearchGrid.Item(2, CountRow).Value)
                PreviousExpenditure += Val(SearchGrid.Item(4, CountRow).Value)
                If Not SearchGrid.Item(0, CountRow).Value.ToString.ToUpper = "Profit/Loss For The Year".ToUpper Then
                    ScheduleNo += 1
                End If
                CountRow += 1
            End If
            rsExpense.MoveNext()
        End While
        rsExpense.Close()
        SearchGrid.Rows.Add()
        SearchGrid.Item(0, CountRow).Value = "PROFIT/LOSS FOR THE YEAR"
        ' This row carries the derived profit figure rather than a table row, and it has no
        ' schedule number.
        SearchGrid.Item(2, CountRow).Value = Format(NetProfitLoss, "0.00")
        SearchGrid.Item(4, CountRow).Value = Format(LastYearPLA, "0.00")
        SearchGrid.Rows(CountRow).DefaultCellStyle.BackColor = Color.AliceBlue
        PG.Value += 10
        CountRow += 1
        SearchGrid.Rows.Add()
        SearchGrid.Item(0, CountRow).Value = "TOTAL"
        ' The section total subtracts the profit figure and shows the magnitude. Example:
        ' liabilities summing to -1200 (credit balances) with a profit of 300 give Abs(-1200 -
        ' 300) = 1500.
        SearchGrid.Item(2, CountRow).Value = Format(Math.Abs(TotalExpenses - NetProfitLoss), "0.00")
        SearchGrid.Item(4, CountRow).Value = Format(Math.Abs(PreviousExpenditure - LastYearPLA), "0.00")
        SearchGrid.Rows(CountRow).DefaultCellStyle.BackColor = Color.AliceBlue
        CountRow += 1
        ' One empty row separates the sections. The next Rows.Add creates the row that receives
        ' the section II heading.
        SearchGrid.Rows.Add()
        CountRow += 1
        SearchGrid.Rows.Add()
        ' Reads the opening balance of the single account id '363' across the selected units.
        ' FYear is the start year and end year of the financial year joined with no separator. Sum
        ' without Group By always returns one row, and a NULL sum becomes 0 through Val.
        sQry = "select sum(OBalance) as OBalance  from   UnitOpeningBalance WHERE  FYear = '" & FYearDateFrom.Year & FYearDateTo.Year & "' AND UnitID in ( " & Report_Unit_ID & ") and accountId='363'"
        Adapter_Opening = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        Table_Opening = New DataTable
        Adapter_Opening.Fill(Table_Opening)
        If Table_Opening.Rows.Count > 0 Then
            Total_Opening = Val(Table_Opening.Rows(0).Item("OBalance").ToString)

        Else
            Total_Opening = 0
        End If
        SearchGrid.Item(0, CountRow).Value = "II - APPLICATION OF FUNDS"
        SearchGrid.Rows(CountRow).DefaultCellStyle.BackColor = Color.AliceBlue
        CountRow += 1
        PG.Value += 10
        While Not rsIncome.EOF

            ' The top-level "Assets" row is skipped. Every other asset row gets a schedule number;
            ' unlike section I, there is no profit/loss exception here.
            If Not rsIncome.Fields("Group_Name").Value.ToString = "Assets" Then
                SearchGrid.Rows.Add()
                SearchGrid.Item(0, CountRow).Value = rsIncome.Fields("Group_Name").Value.ToString
                SearchGrid.Item(1, CountRow).Value = ScheduleNo
                ' The match is exact and case-sensitive. Matching signs are added. Opposite signs
                ' subtract the opening balance, which still grows the magnitude: 500 and -200 give
                ' 700. When either value is zero, the two are added.
                If rsIncome.Fields("Group_Name").Value = "CASH & BANK BALANCES" Then
                    If (rsIncome.Fields("Amount").Value >= 0 And Total_Opening >= 0) Or (rsIncome.Fields("Amount").Value <= 0 And Total_Opening <= 0) Then
                        SearchGrid.Item(2, CountRow).Value = CDbl(Format(Val(rsIncome.Fields("Amount").Value.ToString), "0.00")) + Total_Opening
                    ElseIf (rsIncome.Fields("Amount").Value > 0 And Total_Opening < 0) Or (rsIncome.Fields("Amount").Value < 0 And Total_Opening > 0) Then
                        SearchGrid.Item(2, CountRow).Value = CDbl(Format(Val(rsIncome.Fields("Amount").Value.ToString), "0.00")) - Total_Opening
                    End If
                Else

                    SearchGrid.Item(2, CountRow).Value = Format(Val(rsIncome.Fields("Amount").Value.ToString), "0.00")
                End If


                SearchGrid.Item(4, CountRow).Value = Format(Val(rsIncome.Fields("LastYearAmount").Value.ToString), "0.00")
                ' Because the cell is summed, CASH & BANK BALANCES enters TotalIncome with its
                ' opening balance already included.
                TotalIncome += Val(SearchGrid.Item(2, CountRow).Value)
                PreviousIncome += Val(SearchGrid.Item(4, CountRow).Value)
                CountRow += 1
                ScheduleNo += 1
            End If
            rsIncome.MoveNext()

        End While
        rsIncome.Close()
        PG.Value = 1000
        SearchGrid.Rows.Add()
        SearchGrid.Item(0, CountRow).Value = "TOTAL"
        SearchGrid.Item(2, CountRow).Value = Format(TotalIncome, "0.00")
        SearchGrid.Item(4, CountRow).Value = Format(PreviousIncome, "0.00")
        SearchGrid.Rows(CountRow).DefaultCellStyle.BackColor = Color.AliceBlue
        CountRow += 1
        ' Fill_Data_Table needs this trailing empty row. It stops one row before the end, and the
        ' empty row ensures that what it keeps includes this section's TOTAL.
        SearchGrid.Rows.Add()
        CountRow += 1
        PG.Value = 0
    End Sub

    ''' <summary>
    ''' Builds the sheet with the sections the other way round: the 'A' rows with their TOTAL form
    ''' section I, and the 'L' rows with the profit/loss row and its adjusted total form section II.
    ''' The 'I' and 'E' rows for the profit figure come from Head_Wise_Amount calls instead of an
    ''' inline query. No opening balance is added to cash, and no empty row follows the last TOTAL.
    ''' </summary>
    Private Sub Balance_Sheet()
        Dim PreviousIncome As Double = 0
        Dim PreviousExpenditure As Double = 0
        Dim Income As Double = 0
        Dim Expenditure As Double = 0
        Dim LastYearPLA As Double = 0

        ' Check Cash Account Code Exist or not

        If Not Check_Account_Code() = True Then
            MsgBox("Please Enter Cash Account Code", MsgBoxStyle.Information)
            Exit Sub
        End If

        ConName.Execute("Delete From Tran_Trading_Account")
        PG.Value = 10
        ' The 'I' and 'E' rows summed below are expected from these two calls, whose results fill
        ' the scratch table that was just emptied.
        Head_Wise_Amount("Income", DateFrom.Value, DateTo.Value)
        Head_Wise_Amount("Expenditure", DateFrom.Value, DateTo.Value)
        PG.Value = 20
        'Previous Balance Calculation From Trading Account
        sQry = "Select Sum(abs(isnull(Cr_Amount,0))) as Income,sum(abs(isnull(LastYearAmount,0))) as LastYearAmount From Tran_Trading_Account   Where  ( AmountType='I')"
        rsTemp = New ADODB.Recordset
        rsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If Not rsTemp.EOF = True Then
            Income = Val(rsTemp.Fields("Income").Value.ToString)
            PreviousIncome = Val(rsTemp.Fields("LastYearAmount").Value.ToString)
        End If
        sQry = "Select Sum(abs(isnull(Cr_Amount,0))) as Expenditure,sum(abs(isnull(LastYearAmount,0))) as LastYearAmount From Tran_Trading_Account  Where  ( AmountType='E')"
        rsTemp1 = New ADODB.Recordset
        rsTemp1.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If Not rsTemp1.EOF = True Then
            Expenditure = Val(rsTemp1.Fields("Expenditure").Value.ToString)
            PreviousExpenditure = Val(rsTemp1.Fields("LastYearAmount").Value.ToString)
        End If
        NetProfitLoss = 0
        NetProfitLoss = Income - Expenditure
        LastYearPLA = PreviousIncome - PreviousExpenditure
        PG.Value = 30

        ConName.Execute("Delete From Tran_Trading_Account")

        Head_Wise_Amount("Assets", DateFrom.Value, DateTo.Value)
        Head_Wise_Amount("Liabilities", DateFrom.Value, DateTo.Value)
        PG.Value = 40

        'Expense (Liabilites)
        sQry = "Select Cr_Group_ID as GroupID,Cr_Group_Name as Group_Name,Cr_Amount as Amount,LastYearAmount as LastYearAmount From Tran_Trading_Account  "
        sQry += " Where   AmountType='L' Order By RecordID "

        rsExpense = Nothing
        rsExpense = New ADODB.Recordset
        rsExpense.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        I = 0
        'Income (Assests)
        sQry = "Select Cr_Group_ID as GroupID,Cr_Group_Name as Group_Name,Cr_Amount as Amount,LastYearAmount as LastYearAmount From Tran_Trading_Account  "
        sQry += " Where AmountType='A' Order By RecordID"
        rsIncome = Nothing
        rsIncome = New ADODB.Recordset
        rsIncome.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        ScheduleNo = 1
        CountRow = 0
        TotalIncome = 0
        TotalExpenses = 0
        PreviousExpenditure = 0
        PreviousIncome = 0

        SearchGrid.Rows.Clear()
        SearchGrid.Rows.Add()

        SearchGrid.Item(0, CountRow).Value = "I - SOURCES OF FUNDS"
        SearchGrid.Rows(CountRow).DefaultCellStyle.BackColor = Color.AliceBlue
        CountRow += 1

        While Not rsIncome.EOF

            If Not rsIncome.Fields("Group_Name").Value.ToString = "Assets" Then
                SearchGrid.Rows.Add()
                SearchGrid.Item(0, CountRow).Value = rsIncome.Fields("Group_Name").Value.ToString
                SearchGrid.Item(1, CountRow).Value = ScheduleNo
                SearchGrid.Item(2, CountRow).Value = Format(Val(rsIncome.Fields("Amount").Value.ToString), "0.00")
                SearchGrid.Item(4, CountRow).Value = Format(Val(rsIncome.Fields("LastYearAmount").Value.ToString), "0.00")
                TotalIncome += Val(SearchGrid.Item(2, CountRow).Value)
                PreviousIncome += Val(SearchGrid.Item(4, CountRow).Value)
                CountRow += 1
                ScheduleNo += 1
            End If
            rsIncome.MoveNext()

        End While
        SearchGrid.Rows.Add()
        SearchGrid.Item(0, CountRow).Value = "TOTAL"
        SearchGrid.Item(2, CountRow).Value = Format(TotalIncome, "0.00")
        SearchGrid.Item(4, CountRow).Value = Format(PreviousIncome, "0.00")
        SearchGrid.Rows(CountRow).DefaultCellStyle.BackColor = Color.AliceBlue
        CountRow += 1
        SearchGrid.Rows.Add()
        CountRow += 1
        SearchGrid.Rows.Add()

        SearchGrid.Item(0, CountRow).Value = "II - APPLICATION OF FUNDS"
        SearchGrid.Rows(CountRow).DefaultCellStyle.BackColor = Color.AliceBlue

        CountRow += 1
        While Not rsExpense.EOF
            If Not rsExpense.Fields("Group_Name").Value.ToString = "Liabilities" Then
                SearchGrid.Rows.Add()
                SearchGrid.Item(0, CountRow).Value = rsExpense.Fields("Group_Name").Value.ToString
                If Not SearchGrid.Item(0, CountRow).Value.ToString.ToUpper = "Profit/Loss For The Year".ToUpper Then
                    SearchGrid.Item(1, CountRow).Value = ScheduleNo
                End If
                SearchGrid.Item(2, CountRow).Value = Format(Val(rsExpense.Fields("Amount").Value.ToString), "0.00")
                SearchGrid.Item(4, CountRow).Value = Format(Val(rsExpense.Fields("LastYearAmount").Value.ToString), "0.00")
                TotalExpenses += Val(SearchGrid.Item(2, CountRow).Value)
                PreviousExpenditure += Val(SearchGrid.Item(4, CountRow).Value)
                If Not SearchGrid.Item(0, CountRow).Value.ToString.ToUpper = "Profit/Loss For The Year".ToUpper Then
                    ScheduleNo += 1
                End If
                CountRow += 1
            End If
            rsExpense.MoveNext()
        End While
        PG.Value = 100
        SearchGrid.Rows.Add()
        SearchGrid.Item(0, CountRow).Value = "PROFIT/LOSS FOR THE YEAR"
        SearchGrid.Item(2, CountRow).Value = Format(NetProfitLoss, "0.00")
        SearchGrid.Item(4, CountRow).Value = Format(LastYearPLA, "0.00")
        SearchGrid.Rows(CountRow).DefaultCellStyle.BackColor = Color.AliceBlue
        CountRow += 1
        SearchGrid.Rows.Add()
        SearchGrid.Item(0, CountRow).Value = "TOTAL"
        ' Same rule as in Balance_Sheet_New: the profit figure is subtracted from the liabilities
        ' sum and the magnitude is shown.
        SearchGrid.Item(2, CountRow).Value = Format(Math.Abs(TotalExpenses - NetProfitLoss), "0.00")
        SearchGrid.Item(4, CountRow).Value = Format(Math.Abs(PreviousExpenditure - LastYearPLA), "0.00")
        SearchGrid.Rows(CountRow).DefaultCellStyle.BackColor = Color.AliceBlue

        PG.Value = 0
    End Sub

    ''' <summary>
    ''' Shows the current and last financial-year labels, and starts the date range as the whole
    ''' financial year held in FYearDateFrom and FYearDateTo.
    ''' </summary>
    Private Sub frm_Acc_Balance_Sheet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label3.Text = FinYear
        Label4.Text = FinYearLast
        DateFrom.Text = FYearDateFrom
        DateTo.Text = FYearDateTo
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True only when both dates lie within FYearDateFrom..FYearDateTo, ends included; any
    ''' date outside gives False. The return type is undeclared, so callers receive an Object
    ''' holding a Boolean.
    ''' </summary>
    Private Function Check_Financial_Date()
        If DateFrom.Value < FYearDateFrom Then
            Return False
        End If
        If DateFrom.Value > FYearDateTo Then
            Return False
        End If
        If DateTo.Value < FYearDateFrom Then
            Return False
        End If
        If DateTo.Value > FYearDateTo Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' The grid is cleared first, so a rejected range leaves it empty. Date order is checked before
    ''' the financial-year bounds, and only a range passing both reaches Balance_Sheet_New.
    ''' </summary>
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        SearchGrid.Rows.Clear()
        If DateFrom.Value > DateTo.Value Then
            MsgBox("From Date Cannot Be Greater Than To Date", MsgBoxStyle.Information)
            DateFrom.Focus()
            Exit Sub
        End If
        If Check_Financial_Date() = False Then
            MsgBox("Date Is Out-Of Financial Year", MsgBoxStyle.Information)
            Exit Sub
        End If
        Balance_Sheet_New()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Only reveals the print options panel; cmdPrintOption_Click does the printing and hides
        ' the panel again.
        GroupBox5.Visible = True
    End Sub

    ''' <summary>
    ''' Writes the grid as a fixed-width text file in the application folder and sends it to
    ''' PrinterName. Forcing Flag_Report_Type to True makes Fill_Data_Table emit one row per grid
    ''' row, with name, schedule, current amount and last-year amount in columns 0 to 3.
    ''' </summary>
    Private Sub DOS_Report_Printing()
        Dim OpenFlag As Boolean
        Dim Table As DataTable
        Dim dsXRpt As New DS_Cash_Book_Table.ProfitLossAccountDataTable
        Table = dsXRpt.Copy
        Flag_Report_Type = True
        Fill_Data_Table(Table)

        TextLine = ""
        Dim CurrentRow As Integer = 1
        Dim LineCount As Integer = 1
        Dim Printfile As String = Application.StartupPath & "\PrintReport.txt"
        ' This is the only call that receives the file path, together with "O". The matching "C"
        ' call comes after the loop.
        pStr(CurrentRow, 1, "", "Yes", "O", Printfile)
        CurrentRow += 1

        Dim PageNo As Integer = 1
        Dim Str_len As String

        For J = 0 To Table.Rows.Count - 1
            CurrentRow += 1
            LineCount += 1

            ' A header block is written before the first row and again once more than 62 rows have
            ' passed since the last one. From the second header onward, Chr(12) is sent first to
            ' start a new page, and LineCount restarts at 1.
            If LineCount > 62 Or Not OpenFlag = True Then
                OpenFlag = True
                If PageNo > 1 Then pStr(CurrentRow, 1, Chr(12), "Yes", "", "")
                PageNo += 1
                pStr(CurrentRow, 1, Heading1, "Yes", "", "")
                CurrentRow += 1
                pStr(CurrentRow, 1, Heading2, "Yes", "", "")
                CurrentRow += 1
                pStr(CurrentRow, 1, Heading3, "Yes", "", "")
                CurrentRow += 1
                pStr(CurrentRow, 1, "Unit Name : " & GlobalReportType, "Yes", "", "")
                pStr(CurrentRow, 50, "Balance Sheet", "Yes", "", "")
                pStr(CurrentRow, 50, FinYear, "Yes", "", "")
                CurrentRow += 1
                pStr(CurrentRow, 1, "For the Period :-" & DateFrom.Text & " - " & DateTo.Text, "Yes", "", "")
                CurrentRow += 2
                pStr(CurrentRow, 1, StrDup(80, "-"), "Yes", "", "")
                CurrentRow += 1
                pStr(CurrentRow, 1, "Particular", "", "", "")
                pStr(CurrentRow, 38, "Schedule No.", "", "", "")
                pStr(CurrentRow, 51, FinYear, "", "", "")
                pStr(CurrentRow, 66, FinYearLast, "Yes", "", "")
                CurrentRow += 1
                pStr(CurrentRow, 52, "(Amt In Rs.)", "", "", "")
                pStr(CurrentRow, 67, "(Amt In Rs.)", "Yes", "", "")
                CurrentRow += 1
                pStr(CurrentRow, 1, StrDup(80, "-"), "Yes", "", "")
                CurrentRow += 1
                LineCount = 1
            End If
            ' DBNull names are printed as empty text.
            pStr(CurrentRow, 1, IIf(IsDBNull(Table.Rows(J)(0)) = True, "", Table.Rows(J)(0)), "", "", "")

            ' A schedule number of 0 is left blank; that covers headings, totals, empty rows and
            ' the profit/loss row.
            If Val(Table.Rows(J)(1)) <> 0 Then pStr(CurrentRow, 48, Table.Rows(J)(1), "", "", "")

            ' A zero current amount prints as blank; a non-zero amount goes through Pad into a
            ' 14-wide field at column 50.
            If Val(Table.Rows(J)(2)) <> 0 Then
                Str_len = IIf(IsDBNull(Table.Rows(J)(2)) = True, "", Table.Rows(J)(2))
                Str_len = Pad(Str_len, 14, 2, "")
            Else
                Str_len = ""
            End If
            pStr(CurrentRow, 50, Str_len, "", "", "")

            If Val(Table.Rows(J)(3)) <> 0 Then
                Str_len = IIf(IsDBNull(Table.Rows(J)(3)) = True, "", Table.Rows(J)(3))
                Str_len = Pad(Str_len, 12, 2, "")
            Else
                ' In the last-year column a zero still prints as 0.00 on TOTAL rows, whereas every
                ' zero in the current-year column is blank.
                If Table.Rows(J)(0).ToString.ToUpper = "Total".ToUpper Then
                    Str_len = Format(IIf(IsDBNull(Table.Rows(J)(3)) = True, "", Table.Rows(J)(3)), "0.00")
                    Str_len = Pad(Str_len, 12, 2, "")
                Else

                    Str_len = ""
                End If
            End If
            pStr(CurrentRow, 65, Str_len, "Yes", "", "")
        Next J
        ' A closing rule line is written, then the "C" call, before Print_Report sends the same
        ' file path.
        pStr(CurrentRow, 1, StrDup(80, "-"), "Yes", "", "")
        pStr(CurrentRow, 1, " ", "Yes", "C", "")
        Print_Report(Application.StartupPath & "\PrintReport.txt", PrinterName)
    End Sub

    ''' <summary>
    ''' Flag_Report_Type picks both the table shape and the report. False fills the two-sided
    ''' BalanceSheetHor table and shows rpt_Balance_Sheet. True fills the one-column BalanceSheet
    ''' table and shows rpt_Balance_Sheet_Port.
    ''' </summary>
    Private Sub Crystal_Report_Printing()
        Dim Table As DataTable
        Dim ds As New DataSet
        Dim dsXRpt As New DS_Cash_Book_Table.BalanceSheetDataTable
        Dim HorSta As New DS_Cash_Book_Table.BalanceSheetHorDataTable
        If Flag_Report_Type = False Then
            Table = HorSta.Copy
        Else
            Table = dsXRpt.Copy
        End If
        Fill_Data_Table(Table)

        Dim RptName As String
        Dim RegionName As String
        Dim RPTPos As rpt_Balance_Sheet_Port
        Dim RPT As rpt_Balance_Sheet
        ' Unit and region names for the headings come from Current_Unit_ID, with the global names
        ' used when the lookup returns no row. For a region-wide report, RegionSelected replaces
        ' the region with GlobalReportType and blanks the unit.
        sQry = "Select Unit_Name,Region_Name From Master_Region_Unit Inner Join Master_Region On Unit_Region_ID=Region_ID Where Unit_ID=" & Current_Unit_ID
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(ds)
        If ds.Tables(0).Rows.Count > 0 Then
            RptName = ds.Tables(0).Rows(0).Item("Unit_Name")
            RegionName = ds.Tables(0).Rows(0).Item("Region_Name")
        Else
            RptName = Global_Unit_Name
            RegionName = Global_Zone_Name
        End If
        If RegionSelected = True Then
            RegionName = GlobalReportType
            RptName = ""
        End If
        If Flag_Report_Type = True Then
            RPTPos = New rpt_Balance_Sheet_Port
            RPTPos.SetDataSource(Table)
            RPTPos.SetParameterValue("UnitName", RptName)
            RPTPos.SetParameterValue("RegionName", RegionName)
            RPTPos.SetParameterValue("Heading1", Heading1)
            RPTPos.SetParameterValue("Heading2", Heading2)
            RPTPos.SetParameterValue("Heading3", Heading3)
            RPTPos.SetParameterValue("FinYear", FinYear)
            RPTPos.SetParameterValue("FinYear1", FinYearLast)
            RPTPos.SetParameterValue("Period", "For The Period " & DateFrom.Text & " - " & DateTo.Text)

            ' The viewer form's default instance receives the report source before it is shown and
            ' maximised.
            frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = RPTPos

            frm_Crystal_Report_Viewer.Show()
            frm_Crystal_Report_Viewer.WindowState = FormWindowState.Maximized
        Else
            RPT = New rpt_Balance_Sheet
            RPT.SetDataSource(Table)
            RPT.SetParameterValue("UnitName", RptName)
            RPT.SetParameterValue("RegionName", RegionName)
            RPT.SetParameterValue("Heading1", Heading1)
            RPT.SetParameterValue("Heading2", Heading2)
            RPT.SetParameterValue("Heading3", Heading3)
            RPT.SetParameterValue("FinYear", FinYear)
            RPT.SetParameterValue("FinYear1", FinYearLast)
            RPT.SetParameterValue("Period", "For The Period " & DateFrom.Text & " - " & DateTo.Text)

            frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = RPT

            frm_Crystal_Report_Viewer.Show()
            frm_Crystal_Report_Viewer.WindowState = FormWindowState.Maximized
        End If
    End Sub


    Private Sub Fill_Data_Table(ByVal dtable As DataTable)
        Dim GIndex, PrevIndex As Integer
        Dim FilledCount As Integer

        If Flag_Report_Type = False Then
            For J = 0 To SearchGrid.Rows.Count - 1
                If Not SearchGrid.Item(0, J).Value Is Nothing Then
                    If SearchGrid.Item(0, J).Value.ToString.ToUpper = "II - APPLICATION OF FUNDS".ToUpper Then
                        PrevIndex = J + 1
                        Exit For
                    End If
                End If
            Next J

            ' The first Total row ends section I. Every row up to it holds text, so ToString is
            ' reached on no empty cell.
            For J = 0 To SearchGrid.Rows.Count - 1
                If SearchGrid.Item(0, J).Value.ToString.ToUpper = "Total".ToUpper Then
                    GIndex = J
                    Exit For
                End If
            Next J
            FilledCount = 0
            For I = 0 To SearchGrid.Rows.Count - 1
                Dr = dtable.NewRow
                FilledCount = 0

                ' The bound of Count - 1 drops the final empty row but keeps section II's TOTAL.
                If I + PrevIndex < SearchGrid.Rows.Count - 1 Then
                    Dr.Item(0) = SearchGrid.Item(0, I + PrevIndex).Value.ToString
                    Dr.Item(1) = Val(SearchGrid.Item(1, I + PrevIndex).Value)
                    Dr.Item(2) = Val(SearchGrid.Item(2, I + PrevIndex).Value)
                    Dr.Item(7) = Val(SearchGrid.Item(4, I + PrevIndex).Value)
                    FilledCount += 1
                End If

                ' The condition I + 1 < GIndex keeps section I's heading and its TOTAL out, so
                ' that side carries only heads and the profit/loss row.
                If I < GIndex - 1 Then

                    Dr.Item(3) = SearchGrid.Item(0, I + 1).Value.ToString
                    Dr.Item(4) = Val(SearchGrid.Item(1, I + 1).Value)
                    Dr.Item(5) = Val(SearchGrid.Item(2, I + 1).Value)
                    Dr.Item(6) = Val(SearchGrid.Item(4, I + 1).Value)
                    FilledCount += 1
                End If
                ' A row is added only when at least one side was filled, so the loop's tail adds
                ' nothing.
                If FilledCount > 0 Then dtable.Rows.Add(Dr)


            Next I
        Else
            ' One output row per grid row, empty rows included. Val turns empty cells into 0.
            For I = 0 To SearchGrid.Rows.Count - 1
                Dr = dtable.NewRow

                Dr.Item(0) = IIf(IsDBNull(SearchGrid.Item(0, I).Value) = True, "", SearchGrid.Item(0, I).Value)
                Dr.Item(1) = Val(SearchGrid.Item(1, I).Value)
                Dr.Item(2) = Val(SearchGrid.Item(2, I).Value)
                Dr.Item(3) = Val(SearchGrid.Item(4, I).Value)
                dtable.Rows.Add(Dr)

            Next I
        End If
    End Sub

    ''' <summary>
    ''' Fills TempHeadNameSchedule for the chosen menu item and opens the schedule report. Each grid
    ''' row whose text matches a HeadMaster.HeadName gets a header row 'Schedule-N', with N taken
    ''' from column 1 and 0 when the row has no number. The head's sub-heads from
    ''' Show_Account_Group_Wise follow it. The table is emptied and RecordID restarted first, so
    ''' each click prints only its own selection.
    ''' </summary>
    Private Sub ContextMenuStrip1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuStrip1.Click
        Dim I As Integer
        Dim rsTemp1 As ADODB.Recordset
        sQry = "Delete From TempHeadNameSchedule"
        ConName.Execute(sQry)
        RecordID = 1
        SrNo = 1

        ' Item 0 scans every grid row, and rows whose text matches no HeadName are skipped.
        If ContextMenuStrip1.Items(0).Selected = True Then 'Print All Schedule
            ScheduleName = "Liabilities & Assets"
            For I = 0 To SearchGrid.Rows.Count - 1
                If Not SearchGrid.Item(0, I).Value Is Nothing Then
                    sQry = "Select HeadCode1 From HeadMaster Where HeadName='" & Replace(SearchGrid.Item(0, I).Value.ToString, "'", "''") & "'"
                    rsTemp1 = New ADODB.Recordset
                    rsTemp1.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
                    If Not rsTemp1.EOF = True Then
                        Account_Code = rsTemp1.Fields(0).Value.ToString
                        sQry = "Insert into TempHeadNameSchedule (RecordID,Code1,Debit,sno) Values ("
                        sQry &= " " & RecordID & ",'Schedule-" & Val(SearchGrid.Item(1, I).Value) & "',0,'" & Account_Code & "')"
                        ConName.Execute(sQry)
                        RecordID += 1
                        Show_Account_Group_Wise(Account_Code)
                    End If
                End If
            Next I
        ElseIf ContextMenuStrip1.Items(1).Selected = True Then
            ' Account_Name holds whatever SearchGrid_CellClick last stored, and the schedule
            ' number comes from the current grid row. When no head matches, the handler leaves
            ' without opening the report.
            sQry = "Select HeadCode1 From HeadMaster Where HeadName='" & Replace(Account_Name, "'", "''") & "'"
            rsTemp1 = New ADODB.Recordset
            rsTemp1.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
            If Not rsTemp1.EOF = True Then
                Account_Code = rsTemp1.Fields(0).Value.ToString

                sQry = "Insert into TempHeadNameSchedule (RecordID,Code1,Debit,sno) Values ("
                sQry &= " " & RecordID & ",'Schedule-" & Val(SearchGrid.Item(1, SearchGrid.CurrentRow.Index).Value) & "',0,'" & Account_Code & "')"
                ConName.Execute(sQry)
                RecordID += 1
                Show_Account_Group_Wise(Account_Code)
            Else
                Exit Sub
            End If

        ElseIf ContextMenuStrip1.Items(3).Selected = True Then 'Only Assets
            ScheduleName = "Assets"
            Dim GIndex As Integer
            ' Section II begins after its heading row. If the heading is not found, GIndex stays 0
            ' and the scan starts at the top.
            For J = 0 To SearchGrid.Rows.Count - 1
                If Not SearchGrid.Item(0, J).Value Is Nothing Then
                    If SearchGrid.Item(0, J).Value.ToString.ToUpper = "II - APPLICATION OF FUNDS".ToUpper Then
                        GIndex = J + 1
                        Exit For
                    End If
                End If
            Next J
            For I = GIndex To SearchGrid.Rows.Count - 1
                If Not SearchGrid.Item(0, I).Value Is Nothing Then
                    sQry = "Select HeadCode1 From HeadMaster Where HeadName='" & Replace(SearchGrid.Item(0, I).Value.ToString, "'", "''") & "'"
                    rsTemp1 = New ADODB.Recordset
                    rsTemp1.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
                    ' The first name with no HeadMaster match ends the whole scan, so reaching the
                    ' section's TOTAL row stops it.
                    If rsTemp1.EOF = True Then
                        Exit For
                    End If
                    If Not rsTemp1.EOF = True Then
                        Account_Code = rsTemp1.Fields(0).Value.ToString
                        sQry = "Insert into TempHeadNameSchedule (RecordID,Code1,Debit,sno) Values ("
                        sQry &= " " & RecordID & ",'Schedule-" & Val(SearchGrid.Item(1, I).Value) & "',0,'" & Account_Code & "')"
                        ConName.Execute(sQry)
                        RecordID += 1
                        Show_Account_Group_Wise(Account_Code)
                    End If
                End If
            Next I

        ElseIf ContextMenuStrip1.Items(2).Selected = True Then 'Only Liabilities
            ScheduleName = "Liabilities"
            Dim TotIndex As Integer
            ' The scan runs from the top through the first Total row inclusive. The heading and
            ' TOTAL rows find no match and are skipped.
            For J = 0 To SearchGrid.Rows.Count - 1
                If SearchGrid.Item(0, J).Value.ToString.ToUpper = "Total".ToUpper Then
                    TotIndex = J
                    Exit For
                End If
            Next J

            For I = 0 To TotIndex
                If Not SearchGrid.Item(0, I).Value Is Nothing Then
                    sQry = "Select HeadCode1 From HeadMaster Where HeadName='" & Replace(SearchGrid.Item(0, I).Value.ToString, "'", "''") & "'"
                    rsTemp1 = New ADODB.Recordset
                    rsTemp1.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
                    If Not rsTemp1.EOF = True Then
                        Account_Code = rsTemp1.Fields(0).Value.ToString
                        sQry = "Insert into TempHeadNameSchedule (RecordID,Code1,Debit,sno) Values ("
                        sQry &= " " & RecordID & ",'Schedule-" & Val(SearchGrid.Item(1, I).Value) & "',0,'" & Account_Code & "')"
                        ConName.Execute(sQry)
                        RecordID += 1
                        Show_Account_Group_Wise(Account_Code)
                    End If
                End If
            Next I
        End If
        ' Runs for every item except a failed item 1 lookup. When nothing was inserted,
        ' Open_Crystal_Report shows its no-record message.
        Open_Crystal_Report()
    End Sub

    ''' <summary>
    ''' Loads TempHeadNameSchedule rows that have Debit or Credit text into a SubLedger table, in
    ''' RecordID order. It then shows them through SubLedgerGroup with heading parameters, and shows
    ''' nothing when no row qualifies.
    ''' </summary>
    Private Sub Open_Crystal_Report()
        'Open CR File
        Dim Table As DataTable
        Dim ds As DataSet
        Dim rpt As New SubLedgerGroup
        Dim RsTrialBalance As ADODB.Recordset
        Dim dsXRpt As New DS_Cash_Book_Table.SubLedgerDataTable
        Table = dsXRpt.Copy
        RsTrialBalance = New ADODB.Recordset
        ' Show_Account_Group_Wise writes empty strings rather than NULL, so a head with only a
        ' last-year amount has both current columns empty and is left out here.
        sQry = "Select * From TempHeadNameSchedule Where (Debit <>'' or Credit <>'') Order By RecordID"

        RsTrialBalance.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If Not RsTrialBalance.EOF = True Then
            Do Until RsTrialBalance.EOF
                Dr = Table.NewRow
                Dr.Item(0) = Convert.ToString(RsTrialBalance.Fields("Name1").Value)
                Dr.Item(1) = Convert.ToString(RsTrialBalance.Fields("Code1").Value)
                Dr.Item(2) = Convert.ToString(RsTrialBalance.Fields("Debit").Value)
                Dr.Item(3) = Convert.ToString(RsTrialBalance.Fields("Credit").Value)
                Dr.Item(4) = Convert.ToString(RsTrialBalance.Fields("DebitLastYear").Value)
                Dr.Item(5) = Convert.ToString(RsTrialBalance.Fields("CreditLastYear").Value)
                Dr.Item(6) = Convert.ToString(RsTrialBalance.Fields("SrNo").Value)
                ' Type goes through Val, so a non-numeric LedgerType becomes 0.
                Dr.Item(7) = Val(Convert.ToString(RsTrialBalance.Fields("Type").Value))
                Table.Rows.Add(Dr)
                RsTrialBalance.MoveNext()
            Loop
        Else
            MsgBox("No Record To Print", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim RptName As String
        Dim RegionName As String
        ' Same unit and region heading rule as in Crystal_Report_Printing.
        ds = New DataSet
        sQry = "Select Unit_Name,Region_Name From Master_Region_Unit Inner Join Master_Region On Unit_Region_ID=Region_ID Where Unit_ID=" & Current_Unit_ID
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(ds)
        If ds.Tables(0).Rows.Count > 0 Then
            RptName = ds.Tables(0).Rows(0).Item("Unit_Name")
            RegionName = ds.Tables(0).Rows(0).Item("Region_Name")
        Else
            RptName = Global_Unit_Name
            RegionName = Global_Zone_Name
        End If
        If RegionSelected = True Then
            RegionName = GlobalReportType
            RptName = ""
        End If
        rpt.SetDataSource(Table)
        rpt.SetParameterValue("UnitName", RptName)
        rpt.SetParameterValue("RegionName", RegionName)
        rpt.SetParameterValue("Heading1", Heading1)
        rpt.SetParameterValue("Heading2", Heading2)
        rpt.SetParameterValue("Heading3", Heading3)
        rpt.SetParameterValue("FinYear", FinYear)
        rpt.SetParameterValue("FinYear1", FinYearLast)
        rpt.SetParameterValue("ReportName", "Balance Sheet")
        rpt.SetParameterValue("ScheduleName", ScheduleName)
        rpt.SetParameterValue("ForThePeriod", "For the Period :-" & DateFrom.Text & " - " & DateTo.Text)

        frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = rpt

        frm_Crystal_Report_Viewer.Show()
        frm_Crystal_Report_Viewer.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' A click in column 0 or 2 stores that cell's value in Account_Name for menu item 1. It also
    ''' sets ScheduleName to Liabilities for column 0 or Assets for column 2. Clicks in other
    ''' columns change neither.
    ''' </summary>
    Private Sub SearchGrid_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles SearchGrid.CellClick
        If e.ColumnIndex = 0 Then
            ScheduleName = "Liabilities"
        ElseIf e.ColumnIndex = 2 Then
            ScheduleName = "Assets"
        End If
        If e.ColumnIndex = 0 Or e.ColumnIndex = 2 Then
            Account_Name = SearchGrid.Item(SearchGrid.CurrentCell.ColumnIndex, SearchGrid.CurrentRow.Index).Value
        End If
    End Sub

    ''' <summary>
    ''' Expands one head into its sub-heads for the schedule. Heads under Account_Code are read
    ''' level by level, SrNo 0 to 4, so every level-0 row is inserted before any level-1 row and the
    ''' RecordID order groups the report by level. Each head with a non-zero current or last-year
    ''' balance gets one row, indented three spaces per level.
    ''' </summary>
    Private Sub Show_Account_Group_Wise(ByVal Account_Code As String)
        Dim Code1 As String
        Dim FinYear As String
        Dim J As Integer
        For J = 0 To 4
            sQry = "Select * From HeadMaster Where  "
            sQry += "  CombinedCode Like '" & Account_Code & "%' And SrNo=" & J
            sQry += "  Order By CombinedCode"
            rsTemp = New ADODB.Recordset
            rsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
            ' The query filters on SrNo = J, so exactly one branch matches. Code1 joins HeadCode1
            ' through HeadCode(J+1) with dots; for example, level 2 with codes 4, 1 and 3 gives
            ' "4.1.3".
            Do Until rsTemp.EOF
                If rsTemp.Fields("SrNo").Value.ToString = "0" Then
                    Code1 = rsTemp.Fields("Headcode1").Value.ToString
                ElseIf rsTemp.Fields("SrNo").Value.ToString = "1" Then
                    Code1 = rsTemp.Fields("HeadCode1").Value.ToString & "." & rsTemp.Fields("HeadCode2").Value.ToString
                ElseIf rsTemp.Fields("SrNo").Value.ToString = "2" Then
                    Code1 = rsTemp.Fields("HeadCode1").Value.ToString & "." & rsTemp.Fields("HeadCode2").Value.ToString & "." & rsTemp.Fields("HeadCode3").Value.ToString

                ElseIf rsTemp.Fields("SrNo").Value.ToString = "3" Then
                    Code1 = rsTemp.Fields("HeadCode1").Value.ToString & "." & rsTemp.Fields("HeadCode2").Value.ToString & "." & rsTemp.Fields("HeadCode3").Value.ToString & "." & rsTemp.Fields("HeadCode4").Value.ToString
                ElseIf rsTemp.Fields("SrNo").Value.ToString = "4" Then
                    Code1 = rsTemp.Fields("HeadCode1").Value.ToString & "." & rsTemp.Fields("HeadCode2").Value.ToString & "." & rsTemp.Fields("HeadCode3").Value.ToString & "." & rsTemp.Fields("HeadCode4").Value.ToString & "." & rsTemp.Fields("HeadCode5").Value.ToString
                End If
                ReturnAmount = 0
                returnAmount1 = 0

                ' This local FinYear hides the form-level FinYear used in report headings. The key
                ' is both years joined, as in Balance_Sheet_New.
                FinYear = CStr(FYearDateFrom.Year) & CStr(FYearDateTo.Year)
                ReturnAmount = SchedulePrinting(Code1, I, rsTemp.Fields("CombinedCode").Value.ToString, J, FinYear, DateFrom.Value, DateTo.Value)
                ' Minus binds tighter than &, so each year is reduced by one before joining. The
                ' dates also move back one year for the comparison column.
                FinYear = FYearDateFrom.Year - 1 & FYearDateTo.Year - 1
                returnAmount1 = SchedulePrinting(Code1, I, rsTemp.Fields("CombinedCode").Value.ToString, J, FinYear, DateFrom.Value.AddYears(-1), DateTo.Value.AddYears(-1))

                ' A head is skipped only when both periods are exactly zero.
                If Not ReturnAmount = 0 Or Not returnAmount1 = 0 Then
                    sQry = "Insert into TempHeadNameSchedule (SrNo,Code1,Name1,RecordID,Debit,Credit,DebitLastYear,CreditLastYear,sno,Type) Values (" & J & ",'',"
                    sQry &= "'" & Space(3 * J) & Replace(rsTemp.Fields("HeadName").Value.ToString, "'", "''") & " (" & rsTemp.Fields("CombinedCode").Value.ToString & ")'," & RecordID
                    ' A positive balance goes into Debit and a negative one, as its magnitude,
                    ' into Credit; zero leaves both empty. The amount text carries the same
                    ' indentation as the name.
                    If ReturnAmount > 0 Then
                        sQry &= ",'" & Space(3 * J) & Format(Math.Abs(ReturnAmount), "0.00") & "'" & ",''"
                    ElseIf ReturnAmount < 0 Then
                        sQry &= ",''" & ",'" & Space(3 * J) & Format(Math.Abs(ReturnAmount), "0.00") & "'"
                    Else
                        sQry &= ",''" & ",''"
                    End If
                    If returnAmount1 > 0 Then
                        sQry &= ",'" & Space(3 * J) & Format(Math.Abs(returnAmount1), "0.00") & "'" & ",''"
                    ElseIf returnAmount1 < 0 Then
                        sQry &= ",''" & ",'" & Space(3 * J) & Format(Math.Abs(returnAmount1), "0.00") & "'"
                    Else
                        sQry &= ",''" & ",''"
                    End If
                    ' sno receives the dotted code and Type the head's LedgerType.
                    sQry &= ",'" & Code1 & "','" & rsTemp.Fields("LedgerType").Value.ToString & "')"
                    ConName.Execute(sQry)
                    RecordID += 1
                End If
                rsTemp.MoveNext()
            Loop
            rsTemp.Close()
        Next J
    End Sub

    ''' <summary>
    ''' FileName is set before frm_Print_Option is shown modally. PrintingType is read after the
    ''' dialog closes: "DOS" gives the text printout, "Crystal" the report, and any other value
    ''' prints nothing.
    ''' </summary>
    Private Sub cmdPrintOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintOption.Click
        FileName = "BalanceSheet.txt"
        frm_Print_Option.ShowDialog()
        If optHor.Checked = True Then
            Flag_Report_Type = True
        Else
            Flag_Report_Type = False
        End If
        ' An empty grid, such as after a rejected range, prints nothing.
        If SearchGrid.Rows.Count > 0 Then
            If PrintingType = "DOS" Then
                DOS_Report_Printing()
            ElseIf PrintingType = "Crystal" Then
                Crystal_Report_Printing()
            End If
        Else
            MsgBox("No Record To Print", MsgBoxStyle.Information)
        End If
        GroupBox5.Visible = False
    End Sub

    ''' <summary>
    ''' Returns one period's balance: the opening balance for fYear plus the voucher movement
    ''' between the two dates. It covers every head whose CombinedCode starts with Code and every
    ''' unit in Report_Unit_ID.
    ''' </summary>
    Private Function SchedulePrinting(ByVal Code As String, ByVal SrNo As Integer, ByVal FullCode As String, ByVal Level As Integer, ByVal fYear As String, ByVal dateFromTemp As Date, ByVal dateToTemp As Date) As Double
        Dim ds As New DataSet
        ' fYear is compared unquoted. Sum without Group By returns one row, so a head with no
        ' opening balance yields 0.
        sQry = "Select sum(OBalance) AS OBalance From UnitOpeningBalance Inner Join HeadMaster On HeadId=AccountID Where combinedcode like '" & Code & "%'"
        sQry &= " And UnitOpeningBalance.UnitID in (" & Report_Unit_ID & ") And Fyear=" & fYear
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(ds)
        Dim ReturnValue, ReturnAmount As Double
        ReturnAmount = 0
        If ds.Tables(0).Rows.Count > 0 Then
            ReturnValue = Val(ds.Tables(0).Rows(0).Item("OBalance").ToString)
        End If
        ' The cash account's movement comes only from vouchers of type 'C', with the D and C
        ' aliases swapped, so it reads C totals minus D totals. Example: C vouchers of 900 and D
        ' vouchers of 400 give 500.
        If FullCode = Cash_Account_Code Then
            sQry = "Select sum(isnull(Debit,0))-sum(isnull(Credit,0)) from ("
            sQry &= " Select case voucher_amount_type when 'D' then sum(voucher_amount) end as Credit,"
            sQry &= " Case voucher_amount_type when 'C' then sum(voucher_amount) end as Debit"
            sQry &= " From voucher_entry  where Voucher_type='C'"
            sQry &= " And Voucher_Date Between '" & Format(dateFromTemp, "MM/dd/yyyy") & "' and '" & Format(dateToTemp, "MM/dd/yyyy") & "'"
            sQry &= " And Voucher_unit_Id in (" & Report_Unit_ID & ")"
            sQry &= " Group by voucher_amount_type ) as C "
        Else
            ' The double negative means Code begins with "41" and this is level 0. That head gets
            ' the swapped cash-voucher figure added to its opening balance before its own movement
            ' is computed.
            If Not Mid(Code, 1, 2) <> "41" And Level = 0 Then
                sQry = "Select sum(isnull(Debit,0))-sum(isnull(Credit,0)) from ("
                sQry &= " Select case voucher_amount_type when 'D' then sum(voucher_amount) end as Credit,"
                sQry &= " Case voucher_amount_type when 'C' then sum(voucher_amount) end as Debit"
                sQry &= " From voucher_entry  where Voucher_type='C'"
                sQry &= " And Voucher_unit_Id in (" & Report_Unit_ID & ")"
                sQry &= " And Voucher_Date Between '" & Format(dateFromTemp, "MM/dd/yyyy") & "' and '" & Format(dateToTemp, "MM/dd/yyyy") & "'"
                sQry &= " Group by voucher_amount_type ) as C "
                Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
                ReturnValue += IIf(IsDBNull(Cmd.ExecuteScalar) = True, 0, Cmd.ExecuteScalar)
            End If

            ' The ordinary movement is debits minus credits over all vouchers posted to heads
            ' under Code.
            sQry = "Select sum(isnull(debit,0))-sum(isnull(credit,0)) from ("
            sQry &= " Select case voucher_amount_type when 'c' then sum(voucher_amount) end as Credit,"
            sQry &= " Case voucher_amount_type when 'D' then sum(voucher_amount) end as Debit"
            sQry &= " From voucher_entry inner join headmaster on voucher_entry.voucher_account_id =headid where combinedcode like '" & Code & "%'"
            sQry &= " And Voucher_unit_Id in (" & Report_Unit_ID & ")"
            sQry &= " And Voucher_Date Between '" & Format(dateFromTemp, "MM/dd/yyyy") & "' and '" & Format(dateToTemp, "MM/dd/yyyy") & "'"
            sQry &= " Group by voucher_amount_type ) as C "
        End If
        Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
        ' When no voucher matches, the outer Sum returns NULL. Its text is empty and Val gives 0,
        ' so the result is the opening balance alone.
        ReturnAmount = Val(Cmd.ExecuteScalar.ToString)
        Return ReturnValue + ReturnAmount
    End Function

End Class
