<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GalteLix
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GalteLix))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MastersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegionMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.UnitMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.CountryMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StateMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CityMasaterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AccountMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupMasterToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LedgerMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LinkMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UnitOpeningBalanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeCompanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateFinancialYearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ReceiptVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PaymentVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JOURNALStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CashVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DailySaleUpdationToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LedgerPrintingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TransactionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DayBook = New System.Windows.Forms.ToolStripMenuItem
        Me.CashBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TrialBalanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LedgerBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TradingAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BalanceSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReferenceReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.JournalPrintingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupInformationToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PerformanceReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HeadWiseStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HeadWiseStatementExpensesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HeadWiseStatementAssestsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HeadWiseStatementLibToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IncomeExpenditureCompareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WorkingStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReferenceHeadListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UserMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseDayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AuthenticationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AccountList = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportHeadingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackUpDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportyTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ControlFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BalanceTransferToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BalanceTransferReferenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VoucherHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AuditingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AccountMaster = New System.Windows.Forms.ToolStrip
        Me.BtAccountMaster = New System.Windows.Forms.ToolStripButton
        Me.GroupMaster = New System.Windows.Forms.ToolStripButton
        Me.CashVoucher = New System.Windows.Forms.ToolStripButton
        Me.JournalVoucher = New System.Windows.Forms.ToolStripButton
        Me.pAYMENTToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.MenuStrip1.SuspendLayout()
        Me.AccountMaster.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MastersToolStripMenuItem, Me.ToolStripMenuItem1, Me.TransactionToolStripMenuItem, Me.UtilitiesToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1028, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MastersToolStripMenuItem
        '
        Me.MastersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReToolStripMenuItem, Me.AccountMasterToolStripMenuItem, Me.ChangeCompanyToolStripMenuItem, Me.CreateFinancialYearToolStripMenuItem})
        Me.MastersToolStripMenuItem.Name = "MastersToolStripMenuItem"
        Me.MastersToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.MastersToolStripMenuItem.Text = "&Masters"
        '
        'ReToolStripMenuItem
        '
        Me.ReToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegionMaster, Me.UnitMaster, Me.CountryMasterToolStripMenuItem, Me.StateMasterToolStripMenuItem, Me.CityMasaterToolStripMenuItem})
        Me.ReToolStripMenuItem.Name = "ReToolStripMenuItem"
        Me.ReToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.ReToolStripMenuItem.Text = "Location Master"
        '
        'RegionMaster
        '
        Me.RegionMaster.Name = "RegionMaster"
        Me.RegionMaster.Size = New System.Drawing.Size(149, 22)
        Me.RegionMaster.Text = "Region Master"
        '
        'UnitMaster
        '
        Me.UnitMaster.Name = "UnitMaster"
        Me.UnitMaster.Size = New System.Drawing.Size(149, 22)
        Me.UnitMaster.Text = "Unit Master"
        '
        'CountryMasterToolStripMenuItem
        '
        Me.CountryMasterToolStripMenuItem.Name = "CountryMasterToolStripMenuItem"
        Me.CountryMasterToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.CountryMasterToolStripMenuItem.Text = "Country Master"
        '
        'StateMasterToolStripMenuItem
        '
        Me.StateMasterToolStripMenuItem.Name = "StateMasterToolStripMenuItem"
        Me.StateMasterToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.StateMasterToolStripMenuItem.Text = "State Master"
        '
        'CityMasaterToolStripMenuItem
        '
        Me.CityMasaterToolStripMenuItem.Name = "CityMasaterToolStripMenuItem"
        Me.CityMasaterToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.CityMasaterToolStripMenuItem.Text = "City Master"
        '
        'AccountMasterToolStripMenuItem
        '
        Me.AccountMasterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GroupMasterToolStripMenuItem1, Me.LedgerMasterToolStripMenuItem, Me.LinkMasterToolStripMenuItem, Me.UnitOpeningBalanceToolStripMenuItem})
        Me.AccountMasterToolStripMenuItem.Name = "AccountMasterToolStripMenuItem"
        Me.AccountMasterToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.AccountMasterToolStripMenuItem.Text = "Account Master"
        '
        'GroupMasterToolStripMenuItem1
        '
        Me.GroupMasterToolStripMenuItem1.Name = "GroupMasterToolStripMenuItem1"
        Me.GroupMasterToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.GroupMasterToolStripMenuItem1.Size = New System.Drawing.Size(216, 22)
        Me.GroupMasterToolStripMenuItem1.Text = "Group Master"
        '
        'LedgerMasterToolStripMenuItem
        '
        Me.LedgerMasterToolStripMenuItem.Name = "LedgerMasterToolStripMenuItem"
        Me.LedgerMasterToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.LedgerMasterToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.LedgerMasterToolStripMenuItem.Text = "Ledger Master"
        '
        'LinkMasterToolStripMenuItem
        '
        Me.LinkMasterToolStripMenuItem.Name = "LinkMasterToolStripMenuItem"
        Me.LinkMasterToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.LinkMasterToolStripMenuItem.Text = "Link Master"
        Me.LinkMasterToolStripMenuItem.Visible = False
        '
        'UnitOpeningBalanceToolStripMenuItem
        '
        Me.UnitOpeningBalanceToolStripMenuItem.Name = "UnitOpeningBalanceToolStripMenuItem"
        Me.UnitOpeningBalanceToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.UnitOpeningBalanceToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.UnitOpeningBalanceToolStripMenuItem.Text = "Unit Opening Balance"
        '
        'ChangeCompanyToolStripMenuItem
        '
        Me.ChangeCompanyToolStripMenuItem.Name = "ChangeCompanyToolStripMenuItem"
        Me.ChangeCompanyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.ChangeCompanyToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.ChangeCompanyToolStripMenuItem.Text = "Change Company"
        Me.ChangeCompanyToolStripMenuItem.Visible = False
        '
        'CreateFinancialYearToolStripMenuItem
        '
        Me.CreateFinancialYearToolStripMenuItem.Name = "CreateFinancialYearToolStripMenuItem"
        Me.CreateFinancialYearToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.CreateFinancialYearToolStripMenuItem.Text = "Create Financial Year"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReceiptVoucherToolStripMenuItem, Me.PaymentVoucherToolStripMenuItem, Me.JOURNALStripMenuItem, Me.CashVoucherToolStripMenuItem, Me.DailySaleUpdationToolStripMenuItem1, Me.LedgerPrintingToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(80, 20)
        Me.ToolStripMenuItem1.Text = "Transactions"
        '
        'ReceiptVoucherToolStripMenuItem
        '
        Me.ReceiptVoucherToolStripMenuItem.Name = "ReceiptVoucherToolStripMenuItem"
        Me.ReceiptVoucherToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.ReceiptVoucherToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ReceiptVoucherToolStripMenuItem.Text = "Receipt Voucher"
        '
        'PaymentVoucherToolStripMenuItem
        '
        Me.PaymentVoucherToolStripMenuItem.Name = "PaymentVoucherToolStripMenuItem"
        Me.PaymentVoucherToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.PaymentVoucherToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.PaymentVoucherToolStripMenuItem.Text = "Payment Voucher"
        '
        'JOURNALStripMenuItem
        '
        Me.JOURNALStripMenuItem.Name = "JOURNALStripMenuItem"
        Me.JOURNALStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.JOURNALStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.JOURNALStripMenuItem.Text = "Journal Voucher"
        '
        'CashVoucherToolStripMenuItem
        '
        Me.CashVoucherToolStripMenuItem.Name = "CashVoucherToolStripMenuItem"
        Me.CashVoucherToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.CashVoucherToolStripMenuItem.Text = "Cash Voucher"
        Me.CashVoucherToolStripMenuItem.Visible = False
        '
        'DailySaleUpdationToolStripMenuItem1
        '
        Me.DailySaleUpdationToolStripMenuItem1.Name = "DailySaleUpdationToolStripMenuItem1"
        Me.DailySaleUpdationToolStripMenuItem1.Size = New System.Drawing.Size(177, 22)
        Me.DailySaleUpdationToolStripMenuItem1.Text = "Daily Sale Updation"
        '
        'LedgerPrintingToolStripMenuItem
        '
        Me.LedgerPrintingToolStripMenuItem.Name = "LedgerPrintingToolStripMenuItem"
        Me.LedgerPrintingToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.LedgerPrintingToolStripMenuItem.Text = "Ledger Printing"
        Me.LedgerPrintingToolStripMenuItem.Visible = False
        '
        'TransactionToolStripMenuItem
        '
        Me.TransactionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DayBook, Me.CashBookToolStripMenuItem, Me.TrialBalanceToolStripMenuItem, Me.LedgerBookToolStripMenuItem, Me.TradingAccountToolStripMenuItem, Me.BalanceSheetToolStripMenuItem, Me.ReferenceReportToolStripMenuItem1, Me.JournalPrintingToolStripMenuItem1, Me.GroupInformationToolStripMenuItem1, Me.PerformanceReportToolStripMenuItem, Me.HeadWiseStatementToolStripMenuItem, Me.HeadWiseStatementExpensesToolStripMenuItem, Me.HeadWiseStatementAssestsToolStripMenuItem, Me.HeadWiseStatementLibToolStripMenuItem, Me.IncomeExpenditureCompareToolStripMenuItem, Me.WorkingStatusToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.ReferenceHeadListToolStripMenuItem})
        Me.TransactionToolStripMenuItem.Name = "TransactionToolStripMenuItem"
        Me.TransactionToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.TransactionToolStripMenuItem.Text = "&Reports"
        '
        'DayBook
        '
        Me.DayBook.Name = "DayBook"
        Me.DayBook.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.DayBook.Size = New System.Drawing.Size(225, 22)
        Me.DayBook.Text = "Cash Book"
        '
        'CashBookToolStripMenuItem
        '
        Me.CashBookToolStripMenuItem.Name = "CashBookToolStripMenuItem"
        Me.CashBookToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.CashBookToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.CashBookToolStripMenuItem.Text = "Day Book"
        '
        'TrialBalanceToolStripMenuItem
        '
        Me.TrialBalanceToolStripMenuItem.Name = "TrialBalanceToolStripMenuItem"
        Me.TrialBalanceToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.TrialBalanceToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.TrialBalanceToolStripMenuItem.Text = "Trial Balance"
        '
        'LedgerBookToolStripMenuItem
        '
        Me.LedgerBookToolStripMenuItem.Name = "LedgerBookToolStripMenuItem"
        Me.LedgerBookToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.LedgerBookToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.LedgerBookToolStripMenuItem.Text = "Ledger Book"
        '
        'TradingAccountToolStripMenuItem
        '
        Me.TradingAccountToolStripMenuItem.Name = "TradingAccountToolStripMenuItem"
        Me.TradingAccountToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.TradingAccountToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.TradingAccountToolStripMenuItem.Text = "Profit && Loss Account"
        '
        'BalanceSheetToolStripMenuItem
        '
        Me.BalanceSheetToolStripMenuItem.Name = "BalanceSheetToolStripMenuItem"
        Me.BalanceSheetToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.BalanceSheetToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.BalanceSheetToolStripMenuItem.Text = "Balance Sheet"
        '
        'ReferenceReportToolStripMenuItem1
        '
        Me.ReferenceReportToolStripMenuItem1.Name = "ReferenceReportToolStripMenuItem1"
        Me.ReferenceReportToolStripMenuItem1.Size = New System.Drawing.Size(225, 22)
        Me.ReferenceReportToolStripMenuItem1.Text = "Reference Report"
        '
        'JournalPrintingToolStripMenuItem1
        '
        Me.JournalPrintingToolStripMenuItem1.Name = "JournalPrintingToolStripMenuItem1"
        Me.JournalPrintingToolStripMenuItem1.Size = New System.Drawing.Size(225, 22)
        Me.JournalPrintingToolStripMenuItem1.Text = "Journal Printing"
        '
        'GroupInformationToolStripMenuItem1
        '
        Me.GroupInformationToolStripMenuItem1.Name = "GroupInformationToolStripMenuItem1"
        Me.GroupInformationToolStripMenuItem1.Size = New System.Drawing.Size(225, 22)
        Me.GroupInformationToolStripMenuItem1.Text = "Group Information"
        '
        'PerformanceReportToolStripMenuItem
        '
        Me.PerformanceReportToolStripMenuItem.Name = "PerformanceReportToolStripMenuItem"
        Me.PerformanceReportToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.PerformanceReportToolStripMenuItem.Text = "Performance Report"
        '
        'HeadWiseStatementToolStripMenuItem
        '
        Me.HeadWiseStatementToolStripMenuItem.Name = "HeadWiseStatementToolStripMenuItem"
        Me.HeadWiseStatementToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.HeadWiseStatementToolStripMenuItem.Text = "Head-Wise Statement (Income)"
        '
        'HeadWiseStatementExpensesToolStripMenuItem
        '
        Me.HeadWiseStatementExpensesToolStripMenuItem.Name = "HeadWiseStatementExpensesToolStripMenuItem"
        Me.HeadWiseStatementExpensesToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.HeadWiseStatementExpensesToolStripMenuItem.Text = "Head-Wise Statement (Exp.)"
        '
        'HeadWiseStatementAssestsToolStripMenuItem
        '
        Me.HeadWiseStatementAssestsToolStripMenuItem.Name = "HeadWiseStatementAssestsToolStripMenuItem"
        Me.HeadWiseStatementAssestsToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.HeadWiseStatementAssestsToolStripMenuItem.Text = "Head-Wise Statement(Assests)"
        '
        'HeadWiseStatementLibToolStripMenuItem
        '
        Me.HeadWiseStatementLibToolStripMenuItem.Name = "HeadWiseStatementLibToolStripMenuItem"
        Me.HeadWiseStatementLibToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.HeadWiseStatementLibToolStripMenuItem.Text = "Head-Wise Statement (Lib.)"
        '
        'IncomeExpenditureCompareToolStripMenuItem
        '
        Me.IncomeExpenditureCompareToolStripMenuItem.Name = "IncomeExpenditureCompareToolStripMenuItem"
        Me.IncomeExpenditureCompareToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.IncomeExpenditureCompareToolStripMenuItem.Text = "Income/Expenditure Statement"
        '
        'WorkingStatusToolStripMenuItem
        '
        Me.WorkingStatusToolStripMenuItem.Name = "WorkingStatusToolStripMenuItem"
        Me.WorkingStatusToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.WorkingStatusToolStripMenuItem.Text = "Working Status"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.DeleteToolStripMenuItem.Text = "Deleted Voucher List"
        '
        'ReferenceHeadListToolStripMenuItem
        '
        Me.ReferenceHeadListToolStripMenuItem.Name = "ReferenceHeadListToolStripMenuItem"
        Me.ReferenceHeadListToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ReferenceHeadListToolStripMenuItem.Text = "Reference Head List"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserMasterToolStripMenuItem, Me.SearchVoucherToolStripMenuItem, Me.CloseDayToolStripMenuItem, Me.AuthenticationToolStripMenuItem, Me.AccountList, Me.ReportHeadingToolStripMenuItem, Me.BackUpDatabaseToolStripMenuItem, Me.ReportyTypeToolStripMenuItem, Me.ControlFormToolStripMenuItem, Me.ExportDataToolStripMenuItem, Me.ImportDataToolStripMenuItem, Me.BalanceTransferToolStripMenuItem, Me.BalanceTransferReferenceToolStripMenuItem, Me.ChangePasswordToolStripMenuItem, Me.VoucherHistoryToolStripMenuItem, Me.AuditingToolStripMenuItem})
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.UtilitiesToolStripMenuItem.Text = "Utilities"
        '
        'UserMasterToolStripMenuItem
        '
        Me.UserMasterToolStripMenuItem.Name = "UserMasterToolStripMenuItem"
        Me.UserMasterToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.UserMasterToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.UserMasterToolStripMenuItem.Text = "User Master"
        '
        'SearchVoucherToolStripMenuItem
        '
        Me.SearchVoucherToolStripMenuItem.Name = "SearchVoucherToolStripMenuItem"
        Me.SearchVoucherToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SearchVoucherToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.SearchVoucherToolStripMenuItem.Text = "Search Voucher"
        '
        'CloseDayToolStripMenuItem
        '
        Me.CloseDayToolStripMenuItem.Name = "CloseDayToolStripMenuItem"
        Me.CloseDayToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.CloseDayToolStripMenuItem.Text = "Close Day"
        '
        'AuthenticationToolStripMenuItem
        '
        Me.AuthenticationToolStripMenuItem.Name = "AuthenticationToolStripMenuItem"
        Me.AuthenticationToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.AuthenticationToolStripMenuItem.Text = "Authorization"
        Me.AuthenticationToolStripMenuItem.Visible = False
        '
        'AccountList
        '
        Me.AccountList.Name = "AccountList"
        Me.AccountList.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.AccountList.Size = New System.Drawing.Size(213, 22)
        Me.AccountList.Text = "Account List"
        '
        'ReportHeadingToolStripMenuItem
        '
        Me.ReportHeadingToolStripMenuItem.Name = "ReportHeadingToolStripMenuItem"
        Me.ReportHeadingToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.ReportHeadingToolStripMenuItem.Text = "Report Heading"
        '
        'BackUpDatabaseToolStripMenuItem
        '
        Me.BackUpDatabaseToolStripMenuItem.Name = "BackUpDatabaseToolStripMenuItem"
        Me.BackUpDatabaseToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.BackUpDatabaseToolStripMenuItem.Text = "BackUp Database"
        '
        'ReportyTypeToolStripMenuItem
        '
        Me.ReportyTypeToolStripMenuItem.Name = "ReportyTypeToolStripMenuItem"
        Me.ReportyTypeToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ReportyTypeToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.ReportyTypeToolStripMenuItem.Text = "Report Type"
        '
        'ControlFormToolStripMenuItem
        '
        Me.ControlFormToolStripMenuItem.Name = "ControlFormToolStripMenuItem"
        Me.ControlFormToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.ControlFormToolStripMenuItem.Text = "Control Form"
        '
        'ExportDataToolStripMenuItem
        '
        Me.ExportDataToolStripMenuItem.Name = "ExportDataToolStripMenuItem"
        Me.ExportDataToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.ExportDataToolStripMenuItem.Text = "Export Data"
        '
        'ImportDataToolStripMenuItem
        '
        Me.ImportDataToolStripMenuItem.Name = "ImportDataToolStripMenuItem"
        Me.ImportDataToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.ImportDataToolStripMenuItem.Text = "Import Data"
        '
        'BalanceTransferToolStripMenuItem
        '
        Me.BalanceTransferToolStripMenuItem.Name = "BalanceTransferToolStripMenuItem"
        Me.BalanceTransferToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.BalanceTransferToolStripMenuItem.Text = "Balance Transfer Main Heads"
        '
        'BalanceTransferReferenceToolStripMenuItem
        '
        Me.BalanceTransferReferenceToolStripMenuItem.Name = "BalanceTransferReferenceToolStripMenuItem"
        Me.BalanceTransferReferenceToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.BalanceTransferReferenceToolStripMenuItem.Text = "Balance Transfer Reference "
        '
        'ChangePasswordToolStripMenuItem
        '
        Me.ChangePasswordToolStripMenuItem.Name = "ChangePasswordToolStripMenuItem"
        Me.ChangePasswordToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.ChangePasswordToolStripMenuItem.Text = "Change password"
        '
        'VoucherHistoryToolStripMenuItem
        '
        Me.VoucherHistoryToolStripMenuItem.Name = "VoucherHistoryToolStripMenuItem"
        Me.VoucherHistoryToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.VoucherHistoryToolStripMenuItem.Text = "Voucher History"
        '
        'AuditingToolStripMenuItem
        '
        Me.AuditingToolStripMenuItem.Name = "AuditingToolStripMenuItem"
        Me.AuditingToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.AuditingToolStripMenuItem.Text = "Auditing"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'AccountMaster
        '
        Me.AccountMaster.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtAccountMaster, Me.GroupMaster, Me.CashVoucher, Me.JournalVoucher, Me.pAYMENTToolStripButton1})
        Me.AccountMaster.Location = New System.Drawing.Point(0, 24)
        Me.AccountMaster.Name = "AccountMaster"
        Me.AccountMaster.Size = New System.Drawing.Size(1028, 25)
        Me.AccountMaster.TabIndex = 3
        Me.AccountMaster.Text = "Account Master"
        '
        'BtAccountMaster
        '
        Me.BtAccountMaster.Image = My.Resources.Resources.NOTE03
        Me.BtAccountMaster.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtAccountMaster.Name = "BtAccountMaster"
        Me.BtAccountMaster.Size = New System.Drawing.Size(96, 22)
        Me.BtAccountMaster.Text = "Ledger Master"
        '
        'GroupMaster
        '
        Me.GroupMaster.Image = My.Resources.Resources.HANDSHAK
        Me.GroupMaster.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GroupMaster.Name = "GroupMaster"
        Me.GroupMaster.Size = New System.Drawing.Size(128, 22)
        Me.GroupMaster.Text = "Ledger Group Master"
        '
        'CashVoucher
        '
        Me.CashVoucher.Image = My.Resources.Resources.PEN02
        Me.CashVoucher.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CashVoucher.Name = "CashVoucher"
        Me.CashVoucher.Size = New System.Drawing.Size(105, 22)
        Me.CashVoucher.Text = "Receipt Voucher"
        '
        'JournalVoucher
        '
        Me.JournalVoucher.Image = My.Resources.Resources.PEN04
        Me.JournalVoucher.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.JournalVoucher.Name = "JournalVoucher"
        Me.JournalVoucher.Size = New System.Drawing.Size(104, 22)
        Me.JournalVoucher.Text = "Journal Voucher"
        '
        'pAYMENTToolStripButton1
        '
        Me.pAYMENTToolStripButton1.Image = CType(resources.GetObject("pAYMENTToolStripButton1.Image"), System.Drawing.Image)
        Me.pAYMENTToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.pAYMENTToolStripButton1.Name = "pAYMENTToolStripButton1"
        Me.pAYMENTToolStripButton1.Size = New System.Drawing.Size(111, 22)
        Me.pAYMENTToolStripButton1.Text = "Payment Voucher"
        '
        'GalteLix
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.AccountMaster)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "GalteLix"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GalteLix"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.AccountMaster.ResumeLayout(False)
        Me.AccountMaster.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MastersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransactionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegionMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnitMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccountMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LedgerMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CountryMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StateMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CityMasaterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CashBookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrialBalanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LedgerBookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TradingAccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BalanceSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccountMaster As System.Windows.Forms.ToolStrip
    Friend WithEvents BtAccountMaster As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupMaster As System.Windows.Forms.ToolStripButton
    Friend WithEvents CashVoucher As System.Windows.Forms.ToolStripButton
    Friend WithEvents JournalVoucher As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceiptVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaymentVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JOURNALStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CashVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DailySaleUpdationToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupMasterToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pAYMENTToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents LedgerPrintingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnitOpeningBalanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseDayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuthenticationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccountList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportHeadingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackUpDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportyTypeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControlFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DayBook As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateFinancialYearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReferenceReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JournalPrintingToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupInformationToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PerformanceReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BalanceTransferToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeadWiseStatementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeadWiseStatementExpensesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeadWiseStatementAssestsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeadWiseStatementLibToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncomeExpenditureCompareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkingStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangePasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BalanceTransferReferenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VoucherHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReferenceHeadListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuditingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
