Imports Program = GalteLix

''' <summary>Books and statements, over a small set of vouchers and opening balances.</summary>
Public Class ReportTests
    ''' <summary>
    ''' Heads for income and expenditure, the unit's cash account, opening balances (cash 1000, bank 5000) and, in the
    ''' year's first two months: a receipt of 700 room sales into cash, a payment of 200 salary from cash, and a journal
    ''' charging 300 salary to the bank. Returns the main window.
    ''' </summary>
    Friend Shared Function StartWithBooks() As Program.GalteLix
        ' The rows below go straight into the database after the administrator session starts, so
        ' every report opened later in a test reads them.
        Dim main = StartAsAdministrator()
        ' The year key is the start year and the end year joined as text, start first, and the
        ' opening-balance rows below carry it.
        Dim fy = Year(Program.Common_Variable.FYearDateFrom) & Year(Program.Common_Variable.FYearDateTo)
        ' All head rows share this column list. Group rows have GroupType 'M' and LedgerType 'G',
        ' while ledger rows have 'S' and 'L'. A ledger's ParentID is its group's HeadID, so 6 sits
        ' under 5 and 8 under 7.
        Dim head = "Insert Into HeadMaster (HeadID, HeadName, HeadCode1, HeadCode2, HeadCode3, HeadCode4, HeadCode5, HeadType, SrNo, ParentID, GroupType, CombinedCode, Child, Opening_Balance, Status, LinkedTo, AccountType, UnitID, LedgerType) Values "
        ' Each ledger's CombinedCode is the code the vouchers below repeat in
        ' Voucher_Account_Code, so the two must change together. Head 2 gets the 1000 opening, and
        ' head 4, whose code the journal uses, gets the 5000.
        For Each statement In {head & "(5, 'INCOME FROM ROOMS', '61', '0', '000', '0', '00', 'INCOME', 0, 3, 'M', '61', 0, 0, 1, 1, 'G', 0, 'G')",
                         head & "(6, 'ROOM SALES', '61', '0', '001', '0', '00', 'INCOME', 2, 5, 'S', '61.0.001.0.00', 0, 0, 1, 1, 'G', 0, 'L')",
                         head & "(7, 'STAFF COST', '51', '0', '000', '0', '00', 'EXPENDITURE', 0, 4, 'M', '51', 0, 0, 1, 1, 'G', 0, 'G')",
                         head & "(8, 'SALARY', '51', '1', '001', '0', '00', 'EXPENDITURE', 2, 7, 'S', '51.1.001.0.00', 0, 0, 1, 1, 'G', 0, 'L')",
                         "Update Master_Parameter Set CashAccountCode='41.1.000.0.00'",
                         "Insert Into UnitOpeningBalance Values (1, 2, 1000, '" & fy & "')",
                         "Insert Into UnitOpeningBalance Values (1, 4, 5000, '" & fy & "')"}
            Scalar(statement)
        Next
        ' first is the year's tenth day and second is the sixth day of its second month. A report
        ' starting at FYearDateFrom.AddMonths(1) therefore has the receipt before its start and
        ' the other lines after it.
        Dim first = Program.Common_Variable.FYearDateFrom.AddDays(9), second = Program.Common_Variable.FYearDateFrom.AddMonths(1).AddDays(4)
        Dim id = 0
        ' The lambda writes one voucher line and closes over id, so successive calls get
        ' Voucher_Id 1 to 4 while Voucher_No stays what the caller passes. Unit and region are
        ' always 1, and the date is written month first.
        Dim line = Sub(no As Integer, day As Date, type As String, type1 As String, account As Integer, code As String, amount As Integer, side As String, narration As String)
                       id += 1
                       Scalar("Insert Into Voucher_Entry (Voucher_Id, Voucher_No, Voucher_Sr_No, Voucher_Type, Voucher_Date, Voucher_Account_Id, Voucher_Amount, Voucher_Amount_Type, Voucher_Unit_ID, Narration, Voucher_Account_Code, Region_Id, ReferenceID, Voucher_Type1, CostCenterCode, CostCenterName, VNo1) " &
                              "Values (" & id & ", " & no & ", 1, '" & type & "', '" & Format(day, "MM/dd/yyyy") & "', " & account & ", " & amount & ", '" & side & "', 1, '" & narration & "', '" & code & "', 1, 0, '" & type1 & "', '', '', '')")
                   End Sub
        ' Only the room-sales side of the receipt is written, yet the cash book counts it: cash
        ' runs 1000 + 700 − 200 = 1500.
        line(1, first, "C", "R", 6, "61.0.001.0.00", 700, "C", "room sales")
        line(1, second, "C", "P", 8, "51.1.001.0.00", 200, "D", "salary paid")
        ' The journal is two lines under the same Voucher_No, a 300 debit to salary and a 300
        ' credit to head 4, so it balances. The bank ends at 5000 − 300 = 4700, and salary totals
        ' 200 + 300 = 500.
        line(1, second, "J", "J", 8, "51.1.001.0.00", 300, "D", "bank charges")
        line(1, second, "J", "J", 4, "41.3.001.0.00", 300, "C", "bank charges")
        Return main
    End Function

    ''' <summary>When frm_Print_Option opens, picks Dot Matrix or Laser and presses Ok.</summary>
    Friend Shared Sub ChoosePrint(ByVal dotMatrix As Boolean)
        ' The handler is keyed by the dialog's form name and must be in place before the click
        ' that opens frm_Print_Option. Tests assign it again before each print to switch between
        ' Laser and Dot Matrix.
        Dialogs("frm_Print_Option") = Sub(f)
                                           Dim options = CType(f, Program.frm_Print_Option)
                                           ' Both buttons are set, so exactly one is checked
                                           ' whatever state the dialog opened with.
                                           options.rdbDotMatrix.Checked = dotMatrix
                                           options.rdbLaser.Checked = Not dotMatrix
                                           options.cmdOk.PerformClick()
                                       End Sub
    End Sub

    ''' <summary>
    ''' The cast throws if the viewer holds some other source. In these tests it is read after Laser
    ''' prints, while Dot Matrix output is checked through Printed().
    ''' </summary>
    Friend Shared Function Shown() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Return CType(Program.My.MyProject.Forms.frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
    End Function

    Friend Shared Function Cells(ByVal grid As DataGridView) As List(Of String)
        ' Every cell is turned into text, row by row. An empty or DBNull cell becomes "", so the
        ' joined text can be searched with Contains.
        Return grid.Rows.Cast(Of DataGridViewRow)().SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) Convert.ToString(c.Value))).ToList()
    End Function

    ''' <summary>The cash book runs from the opening 1000 through receipts and payments; it prints on both paths.</summary>
    <Fact>
    Public Sub CashBookShowsOpeningReceiptsPaymentsAndClosing()
        OnUi(Sub()
                 Dim main = StartWithBooks()
                 ' DayBook opens frm_Acc_Day_Book, whose grid is CashGrid and whose Laser print is
                 ' Cash_Book.
                 main.DayBook.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Acc_Day_Book
                 form.cmdView.PerformClick()
                 Dim text = String.Join("|", Cells(form.CashGrid))
                 Assert.Contains("1000.00", text)
                 Assert.Contains("700.00", text)
                 Assert.Contains("200.00", text)
                 ' The closing is 1000 opening + 700 receipt − 200 payment = 1500.
                 Assert.Contains("1500.00", text)
                 ChoosePrint(False)
                 form.cmdPrint.PerformClick()
                 Assert.IsType(Of Program.Cash_Book)(Shown())
                 ' The length is taken first, so the check after the next print looks only at text
                 ' printed after this point.
                 Dim before = Printed().Length
                 ChoosePrint(True)
                 form.cmdPrint.PerformClick()
                 Assert.Contains("1500.00", Printed().Substring(before))
                 ' A start one day before FYearDateFrom lies outside the year and must be refused
                 ' with the message checked below.
                 form.DateFrom.Value = Program.Common_Variable.FYearDateFrom.AddDays(-1)
                 form.cmdView.PerformClick()
                 Assert.Equal("Date Is Out-Of Financial Year", Messages.Last())
             End Sub)
    End Sub

    ''' <summary>The cells of the grid row whose cells hold that text.</summary>
    Friend Shared Function RowWith(ByVal grid As DataGridView, ByVal text As String) As List(Of String)
        Dim row = grid.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) Convert.ToString(c.Value).Trim() = text))
        Assert.True(row IsNot Nothing, text & " not in: " & String.Join("|", Cells(grid)))
        Return row.Cells.Cast(Of DataGridViewCell)().Select(Function(c) Convert.ToString(c.Value).Trim()).ToList()
    End Function

    ''' <summary>The day book lists the vouchers of each type, opens one for changing, and prints on Laser and Dot Matrix.</summary>
    <Fact>
    Public Sub DayBookListsEachVoucherType()
        OnUi(Sub()
                 Dim main = StartWithBooks()
                 ' CashBookToolStripMenuItem opens frm_Acc_Cash_Book. Under "Receipt" only the
                 ' room-sales narration may appear, and neither salary line.
                 main.CashBookToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Acc_Cash_Book
                 form.cmbVoucherType.Text = "Receipt"
                 form.cmdView.PerformClick()
                 Dim text = String.Join("|", Cells(form.CashGrid))
                 Assert.Contains("room sales", text.ToLower())
                 Assert.DoesNotContain("salary", text.ToLower())
                 ' Right-click Modify Voucher opens the clicked receipt in its editor.
                 form.CashGrid.CurrentCell = form.CashGrid.Rows.Cast(Of DataGridViewRow)().First(Function(r) Convert.ToString(r.Cells(0).Value) = "1").Cells(0)
                 ' Setting CurrentCell fires no Click event, so the grid's click handler is raised
                 ' by name before the menu item is clicked, in the order a real right-click would
                 ' run them.
                 Raise(form, "CashGrid_Click")
                 form.ModifyVoucherToolStripMenuItem.PerformClick()
                 ' The receipt has a single voucher line, so the editor lists exactly one item.
                 ' The editor is closed before the grid is viewed again.
                 Assert.Equal(1, Program.My.MyProject.Forms.frm_Receipt_Voucher.lstVoucher.Items.Count)
                 Program.My.MyProject.Forms.frm_Receipt_Voucher.Close()
                 form.cmbVoucherType.Text = "All"
                 form.cmdView.PerformClick()
                 ' Under "All" the cash payment and both journal lines join the receipt.
                 text = String.Join("|", Cells(form.CashGrid)).ToLower()
                 Assert.Contains("salary", text)
                 Assert.Contains("bank charges", text)
                 ChoosePrint(False)
                 form.cmdPrint.PerformClick()
                 Assert.IsType(Of Program.Day_Book)(Shown())
                 ' A nonzero row count shows the report received voucher rows and not just an
                 ' empty layout.
                 Assert.True(Shown().DataSource.Rows.Count > 0)
                 Dim before = Printed().Length
                 ChoosePrint(True)
                 form.cmdPrint.PerformClick()
                 Dim page = Printed().Substring(before)
                 ' Besides the narrations, the Dot Matrix page carries the unit's name.
                 Assert.Contains(Program.Common_Variable.Global_Unit_Name, page)
                 Assert.Contains("salary paid", page.ToLower())
             End Sub)
    End Sub

    ''' <summary>The trial balance of the year's transactions agrees on both sides; with opening balances cash closes at 1500, from any date; it shows and prints a ledger, and prints.</summary>
    <Fact>
    Public Sub TrialBalanceAgrees()
        OnUi(Sub()
                 Dim main = StartWithBooks()
                 main.TrialBalanceToolStripMenuItem.PerformClick()
                 ' TrialBalanceToolStripMenuItem opens frm_Acc_Change_Year, which holds the trial
                 ' balance, a ledger grid and the print options.
                 Dim form = Program.My.MyProject.Forms.frm_Acc_Change_Year
                 form.chkOpeningBalance.Checked = False
                 form.cmdView.PerformClick()
                 ' Only rows with text in column 3, where head names such as BANK appear, are
                 ' summed. Columns 8 and 9 are taken as the debit and credit sides, and Val turns
                 ' blanks into 0.
                 Dim rows = form.GridTrialBalance.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Convert.ToString(r.Cells(3).Value) <> "").ToList()
                 Dim debit = rows.Sum(Function(r) Val(Convert.ToString(r.Cells(8).Value)))
                 Dim credit = rows.Sum(Function(r) Val(Convert.ToString(r.Cells(9).Value)))
                 ' Without openings, the debits are cash 700 − 200 = 500 plus salary 500, and the
                 ' credits are room sales 700 plus bank 300, so both sides come to 1000.
                 Assert.True(debit = credit AndAlso debit = 1000, debit & " / " & credit & ": " & String.Join("|", Cells(form.GridTrialBalance)))
                 form.chkOpeningBalance.Checked = True
                 form.cmdView.PerformClick()
                 ' With openings included, cash is 1000 + 500 = 1500.
                 Dim cash = RowWith(form.GridTrialBalance, "Cash In Hand")
                 Assert.True(cash.Contains("1500.00"), String.Join("|", cash))
                 ' From a later date the vouchers before it join the openings, and the closings stay.
                 Dim closings = Function() String.Join("/", {8, 9}.Select(Function(c) form.GridTrialBalance.Rows.Cast(Of DataGridViewRow)().Sum(Function(r) Val(Convert.ToString(r.Cells(c).Value)))))
                 Dim yearClosings = closings()
                 ' The new start falls after the receipt and before the other vouchers. The 700
                 ' moves out of the period into the earlier figures, while the totals must stay
                 ' the same.
                 form.DateFrom.Value = Program.Common_Variable.FYearDateFrom.AddMonths(1)
                 form.cmdView.PerformClick()
                 Assert.Equal(yearClosings, closings())
                 ' Column 5 of ROOM SALES now holds the 700 received before the new start.
                 Assert.Equal("700.00", RowWith(form.GridTrialBalance, "ROOM SALES")(5))
                 ' Right-click Show Ledger on the bank lists its book, and Print Ledger shows it.
                 form.GridTrialBalance.CurrentCell = form.GridTrialBalance.Rows.Cast(Of DataGridViewRow)().First(Function(r) Convert.ToString(r.Cells(3).Value) = "BANK").Cells(3)
                 ' The context-menu handler is raised directly for the current BANK cell, and it
                 ' fills GridLedger.
                 Raise(form, "ContextMenuStrip3_Click")
                 Dim ledger = String.Join("|", Cells(form.GridLedger))
                 ' The bank's ledger shows the journal's narration and the balance 5000 − 300 =
                 ' 4700.
                 Assert.True(ledger.Contains("bank charges") AndAlso ledger.Contains("4700"), ledger)
                 ' The strip is shown and its first item selected before the handler is raised,
                 ' because the raised handler gets no real click on an item.
                 form.ContextMenuStrip2.Show(form, 0, 0)
                 form.ContextMenuStrip2.Items(0).Select()
                 Raise(form, "ContextMenuStrip2_Click")
                 Assert.IsType(Of Program.rpt_Ledger_Book)(Shown())
                 ' After cmdBack leaves the ledger, cmdPrint comes before ChoosePrint. The dialog
                 ' handler only has to be in place by cmdPrintOption, the click that prints.
                 form.cmdBack.PerformClick()
                 form.cmdPrint.PerformClick()
                 ChoosePrint(False)
                 form.cmdPrintOption.PerformClick()
                 Assert.IsType(Of Program.SingleTrial_Balance)(Shown())
                 Dim before = Printed().Length
                 form.cmdPrint.PerformClick()
                 ChoosePrint(True)
                 form.cmdPrintOption.PerformClick()
                 Assert.Contains("ROOM SALES", Printed().Substring(before).ToUpper())
             End Sub)
    End Sub

    ''' <summary>The ledger book of the bank runs from its opening 5000 to 4700, and prints on both paths.</summary>
    <Fact>
    Public Sub LedgerBookRunsTheBalance()
        OnUi(Sub()
                 Dim main = StartWithBooks()
                 main.LedgerBookToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Acc_Ledger_Book
                 form.chkOpBal.Checked = True
                 ' The first item with BANK in its text and no ACCOUNTS is taken, so any head
                 ' whose name holds both words is passed over.
                 Dim bank = form.lvHeads.Items.Cast(Of ListViewItem)().First(Function(i) i.Text.ToUpper().Contains("BANK") AndAlso Not i.Text.ToUpper().Contains("ACCOUNTS"))
                 bank.Checked = True
                 bank.Selected = True
                 ' The item is checked and selected first, the state a user's double-click would
                 ' leave, before the handler is raised.
                 Raise(form, "lvHeads_DoubleClick")
                 Dim text = String.Join("|", Cells(form.GridLedgerBook))
                 Assert.Contains("5000.00", text)
                 ' The bank runs from its 5000 opening to 5000 − 300 = 4700.
                 Assert.Contains("4700.00", text)
                 form.cmdPrint.PerformClick()
                 form.optSelected.Checked = True
                 ChoosePrint(False)
                 form.cmdPrintOption.PerformClick()
                 Assert.IsType(Of Program.rpt_Ledger_Book)(Shown())
                 Dim before = Printed().Length
                 form.cmdPrint.PerformClick()
                 ChoosePrint(True)
                 form.cmdPrintOption.PerformClick()
                 ' The Dot Matrix page ends on the same 4700 the grid shows.
                 Assert.Contains("4700.00", Printed().Substring(before))
             End Sub)
    End Sub

    ''' <summary>Profit and loss shows the income 700, the expenses 500 and the result 200, prints, and prints its schedules.</summary>
    <Fact>
    Public Sub ProfitAndLossShowsIncomeAndExpense()
        OnUi(Sub()
                 Dim main = StartWithBooks()
                 main.TradingAccountToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Acc_Trading_Account
                 ' cmdReset is the click that fills SearchGrid on this form.
                 form.cmdReset.PerformClick()
                 Dim text = String.Join("|", Cells(form.SearchGrid))
                 Assert.Contains("700.00", text)
                 Assert.Contains("200.00", text)
                 ' Income of 700 against expenses of 200 + 300 = 500 leaves a result of 700 − 500
                 ' = 200.
                 Assert.Contains("500.00", text)
                 ChoosePrint(False)
                 form.cmdPrint.PerformClick()
                 Assert.IsType(Of Program.rpt_Profit_Loss_Account)(Shown())
                 ' PrintAll is selected in the shown strip before its handler is raised, and the
                 ' viewer then holds SubLedgerGroup.
                 form.ContextMenuStrip1.Show(form, 0, 0)
                 form.PrintAll.Select()
                 Raise(form, "ContextMenuStrip1_Click")
                 Assert.IsType(Of Program.SubLedgerGroup)(Shown())
             End Sub)
    End Sub

    ''' <summary>The balance sheet shows the assets and the year's result, in both layouts (portrait, then landscape), and prints each side's schedules.</summary>
    <Fact>
    Public Sub BalanceSheetShowsAssetsAndResult()
        OnUi(Sub()
                 Dim main = StartWithBooks()
                 main.BalanceSheetToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Acc_Balance_Sheet
                 form.cmdReset.PerformClick()
                 Dim text = String.Join("|", Cells(form.SearchGrid))
                 ' The assets are cash 1500 plus bank 4700 = 6200.
                 Assert.True(text.Contains("6200.00"), text)
                 ' Each print is cmdPrint, then the choice, then cmdPrintOption. With RadioButton1
                 ' unchecked the portrait layout shows, and checking it gives rpt_Balance_Sheet.
                 form.cmdPrint.PerformClick()
                 ChoosePrint(False)
                 form.cmdPrintOption.PerformClick()
                 Assert.IsType(Of Program.rpt_Balance_Sheet_Port)(Shown())
                 form.cmdPrint.PerformClick()
                 form.RadioButton1.Checked = True
                 ChoosePrint(False)
                 form.cmdPrintOption.PerformClick()
                 Assert.IsType(Of Program.rpt_Balance_Sheet)(Shown())
                 ' The schedules of one side: a capital of 6000 is the liabilities'.
                 Dim head = "Insert Into HeadMaster (HeadID, HeadName, HeadCode1, HeadCode2, HeadCode3, HeadCode4, HeadCode5, HeadType, SrNo, ParentID, GroupType, CombinedCode, Child, Opening_Balance, Status, LinkedTo, AccountType, UnitID, LedgerType) Values "
                 ' Group 9 and ledger 10 under it are added only here, so the liabilities'
                 ' schedule has a ledger line to list.
                 Scalar(head & "(9, 'CAPITAL FUNDS', '11', '0', '000', '0', '00', 'LIABILITIES', 0, 2, 'M', '11', 0, 0, 1, 1, 'G', 0, 'G')")
                 Scalar(head & "(10, 'CAPITAL', '11', '1', '000', '0', '00', 'LIABILITIES', 1, 9, 'S', '11.1.000.0.00', 0, 0, 1, 1, 'G', 0, 'L')")
                 ' The capital opening is written as −6000 for head 10 under the same year key as
                 ' the openings in StartWithBooks. cmdReset then rebuilds the sheet with it.
                 Scalar("Insert Into UnitOpeningBalance Values (1, 10, -6000, '" & Year(Program.Common_Variable.FYearDateFrom) & Year(Program.Common_Variable.FYearDateTo) & "')")
                 form.cmdReset.PerformClick()
                 For Each item In {form.OnlyExpensesToolStripMenuItem, form.OnlyIncomesToolStripMenuItem}
                     form.ContextMenuStrip1.Show(form, 0, 0)
                     item.Select()
                     Raise(form, "ContextMenuStrip1_Click")
                     Dim schedule = String.Join("|", Shown().DataSource.Rows.Cast(Of DataRow)().Select(Function(r) r(0)))
                     ' ScheduleName must equal the menu text without its first five characters.
                     Assert.Equal(item.Text.Substring(5), Shown().ParameterValues("ScheduleName"))
                     ' Each check runs both ways: CAPITAL must be in the Only Expenses schedule
                     ' and absent from the Only Incomes one, and BANK the other way round.
                     Assert.Equal(item Is form.OnlyExpensesToolStripMenuItem, schedule.Contains("CAPITAL (11.1.000.0.00)"))
                     Assert.Equal(item Is form.OnlyIncomesToolStripMenuItem, schedule.Contains("BANK (41.3.001.0.00)"))
                 Next
             End Sub)
    End Sub

    ''' <summary>Journal printing reports the journal's two lines for the year.</summary>
    <Fact>
    Public Sub JournalPrintingReportsTheJournal()
        OnUi(Sub()
                 Dim main = StartWithBooks()
                 main.JournalPrintingToolStripMenuItem1.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frmJournalRegistor
                 ' The Journal filter must leave only the two J lines, so debit and credit each
                 ' sum to 300. The 700 and 200 cash vouchers would change those totals.
                 form.cmbVoucherType.Text = "Journal"
                 form.cmdShow.PerformClick()
                 Assert.IsType(Of Program.rptJournalVoucherPrint)(Shown())
                 Assert.Equal(300D, Shown().DataSource.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r("Debit"))))
                 Assert.Equal(300D, Shown().DataSource.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r("Credit"))))
             End Sub)
    End Sub

    ''' <summary>The reference report lists a voucher line made for an employee's reference head, and prints it.</summary>
    <Fact>
    Public Sub ReferenceReportListsTheEmployeesVoucher()
        OnUi(Sub()
                 Dim main = StartWithBooks()
                 ' Salary is linked to 2 and head 9 is added as a reference head under parent 2.
                 ' The 200 salary payment is then tied to it through ReferenceID.
                 Scalar("Update HeadMaster Set LinkedTo=2 Where HeadID=8")
                 Scalar("Insert Into HeadMaster (HeadID, HeadName, HeadType, ParentID, GroupType, CombinedCode, Child, AccountType, AutoID, UnitID, LedgerType, LinkedTo) Values (9, 'RAVI', 'Reference', 2, 'S', 'E00001', 0, 'R', 1, 1, 'R', 0)")
                 Scalar("Update Voucher_Entry Set ReferenceID=9 Where Narration='salary paid'")
                 main.ReferenceReportToolStripMenuItem1.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Reference_Report
                 form.cmdShow.PerformClick()
                 Dim row = RowWith(form.GridReferenceReport, "RAVI")
                 ' Val reads each trimmed cell, so either "200" or "200.00" matches.
                 Assert.True(row.Any(Function(c) Val(c) = 200), String.Join("|", row))
                 form.cmdPrint.PerformClick()
                 Assert.IsType(Of Program.rptReferenceReport)(Shown())
                 Assert.True(Shown().DataSource.Rows.Count > 0)
             End Sub)
    End Sub

    ''' <summary>The group information of STAFF COST shows its ledger's 500 in the schedule report.</summary>
    <Fact>
    Public Sub GroupInformationShowsTheGroupsLedgers()
        OnUi(Sub()
                 Dim main = StartWithBooks()
                 main.GroupInformationToolStripMenuItem1.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Group_Wise_Detail
                 ' The pick is set before cmdSearch, the click that runs the search.
                 PickInSearch("STAFF COST")
                 form.cmdSearch.PerformClick()
                 form.chkSubDetail.Checked = True
                 form.cmdView.PerformClick()
                 Assert.IsType(Of Program.Group_Wise_Infomation)(Shown())
                 Dim text = String.Join("|", Shown().DataSource.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(",", r.ItemArray)))
                 ' The group's 500 is the salary ledger's 200 payment plus its 300 journal line.
                 Assert.True(text.Contains("SALARY") AndAlso text.Contains("500.00"), text)
             End Sub)
    End Sub
End Class
