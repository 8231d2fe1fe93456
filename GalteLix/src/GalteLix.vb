' Acts as the main MDI window of an accounting application, where nearly every menu, toolbar and
' link handler opens another form as a child of this window. Load stamps the title with the global
' working date, sets the company id, shows or hides menu items by company type, and creates the
' MasterHistory table in SQL Server if it is absent. Voucher handlers share one form class,
' frm_Acc_Cash_Voucher, and tell its instances apart through Global_Voucher_Type, which must be
' set before each instance is created. Close Day moves the shared working date forward and saves
' it, and disposing this window ends the whole application.
Imports GalteLix.Form_Objects
Imports System.Data.SqlClient


Public Class GalteLix

    ''' <summary>
    ''' Setting MdiParent before Show makes the form open inside this window's client area. Most
    ''' handlers below repeat this two-step pattern for their own form.
    ''' </summary>
    Private Sub RegionMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegionMaster.Click
        frm_Region_Master.MdiParent = Me
        frm_Region_Master.Show()
    End Sub

    ''' <summary>
    ''' Runs whenever this window is disposed, including from the Exit item. The login form is
    ''' disposed and its reference cleared, then Application.Exit ends the message loop, so closing
    ''' the main window also ends every other open form.
    ''' </summary>
    Private Sub GalteLix_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        frm_Log_In.Dispose()
        frm_Log_In = Nothing
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Header keeps the caption as it was before the working date is appended, so the plain caption
    ''' stays available after Me.Text changes.
    ''' </summary>
    Private Sub GalteLix_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Header = Me.Text
        Me.Text = Me.Text & " Working Date:- " & Global_Working_Date
        ' The company id is forced to 1 on every load, whatever value it held before.
        Global_Company_ID = 1
        ' When Company_Type is False, the two company-related items are hidden and Daily Sale
        ' Updation is shown. When it is True, only Daily Sale Updation is hidden and the other two
        ' keep their designer visibility.
        If Company_Type = False Then
            Me.ReToolStripMenuItem.Visible = False
            Me.ChangeCompanyToolStripMenuItem.Visible = False
            Me.DailySaleUpdationToolStripMenuItem1.Visible = True
        Else
            Me.DailySaleUpdationToolStripMenuItem1.Visible = False
        End If
        ' sysobjects holds one row per object name, so the count is 0 only when no MasterHistory
        ' object exists yet. ConnectionName must already be open, because ExecuteScalar needs an
        ' open connection.
        Cmd = New SqlCommand("select count(*) from sysobjects where name='MasterHistory'", ConnectionName)
        ' ExecuteScalar returns an Object, and the comparison with 0 is resolved at run time
        ' against the boxed count. A table is created only on a load that finds none, and later
        ' loads skip this block.
        If Cmd.ExecuteScalar = 0 Then
            ' The CREATE TABLE text is built in pieces in the shared sQry string. No column gives
            ' NOT NULL, a key or a default, so the table has only plain typed columns.
            sQry = "CREATE TABLE [dbo].[MasterHistory]([HeadID] [decimal](18, 0), "
            sQry = sQry & " [HeadName] [varchar] (100), [HeadCode1] [varchar] (2),"
            sQry = sQry & " [HeadCode2] [varchar] (1)  ,[HeadCode3] [varchar] (3) ,"
            sQry = sQry & " [HeadCode4] [varchar] (1) ,	[HeadCode5] [varchar] (2),"
            ' SrNo as decimal(1, 0) holds a single whole digit, so its range runs from -9 to 9.
            sQry = sQry & " [HeadType] [varchar] (15), [SrNo] [decimal](1, 0),"
            sQry = sQry & " [ParentID] [decimal](18, 0) ,[GroupType] [varchar] (50) ,"
            sQry = sQry & " [CombinedCode] [varchar] (20), [Child] [int], "
            sQry = sQry & " [Opening_Balance] [decimal](18, 2),[CityID] [int], "
            sQry = sQry & " [CreditLimit] [decimal](18, 2), [CreditDays] [int] , "
            sQry = sQry & " [CSTNo] [varchar] (15), [CSTDate] [datetime],"
            sQry = sQry & " [TinNo] [varchar] (15),[TinDate] [datetime],"
            sQry = sQry & " [PartyType] [bit] ,[CompanyID] [int] ,"
            sQry = sQry & "  [AccountType] [varchar] (2), [AutoID] [int],"
            sQry = sQry & " [AccountMainCode] [varchar] (20),[PANNO] [varchar] (50),"
            sQry = sQry & " [Address] [varchar] (100), [Status] [int],"
            sQry = sQry & " [LinkedTo] [int],[UnitID] [int],"
            sQry = sQry & " [LedgerType] [char] (1), [ManualCode] [char] (10), "
            sQry = sQry & " [Staff] [varchar] (15), [HDate] [datetime], [hTime] [varchar] (5),Flag [varchar] (1) ) "
            ' Cmd is reassigned to the DDL command, replacing the count query that used the same
            ' shared variable.
            Cmd = New SqlCommand(sQry, ConnectionName)
            Cmd.ExecuteNonQuery()
        End If
    End Sub

    Private Sub UnitMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitMaster.Click
        frm_Region_Unit_Master.MdiParent = Me
        frm_Region_Unit_Master.Show()
    End Sub

    Private Sub LedgerMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LedgerMasterToolStripMenuItem.Click
        frm_Account_Master.MdiParent = Me
        frm_Account_Master.Show()
    End Sub

    Private Sub CountryMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CountryMasterToolStripMenuItem.Click
        frm_Country_Master.MdiParent = Me
        frm_Country_Master.Show()
    End Sub

    Private Sub StateMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StateMasterToolStripMenuItem.Click
        frm_State_Master.MdiParent = Me
        frm_State_Master.Show()
    End Sub

    ''' <summary>
    ''' Any earlier cash voucher window is disposed and replaced, so at most one instance sits in
    ''' Object_Acc_Cash_Voucher. Global_Voucher_Type is set before New and Show, so a form that
    ''' reads it during creation or load sees "Cash".
    ''' </summary>
    Public Sub VoucherEntryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Object_Acc_Cash_Voucher IsNot Nothing Then
            Object_Acc_Cash_Voucher.Dispose()
            Object_Acc_Cash_Voucher = Nothing
        End If
        Global_Voucher_Type = "Cash"
        Object_Acc_Cash_Voucher = New frm_Acc_Cash_Voucher
        Object_Acc_Cash_Voucher.MdiParent = Me
        Object_Acc_Cash_Voucher.Show()
    End Sub

    Private Sub CityMasaterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CityMasaterToolStripMenuItem.Click
        frm_City_Master.MdiParent = Me
        frm_City_Master.Show()
    End Sub

    Private Sub UserMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserMasterToolStripMenuItem.Click
        frm_User_Master.MdiParent = Me
        frm_User_Master.Show()
    End Sub

    Private Sub CashBookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CashBookToolStripMenuItem.Click
        frm_Acc_Cash_Book.MdiParent = Me
        frm_Acc_Cash_Book.Show()
    End Sub

    Private Sub SearchVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchVoucherToolStripMenuItem.Click
        frm_Search_Voucher.MdiParent = Me
        frm_Search_Voucher.Show()
    End Sub

    ''' <summary>
    ''' The Trial Balance item opens frm_Acc_Change_Year, not a trial balance form.
    ''' </summary>
    Private Sub TrialBalanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrialBalanceToolStripMenuItem.Click
        frm_Acc_Change_Year.MdiParent = Me
        frm_Acc_Change_Year.Show()
    End Sub

    Private Sub LedgerBookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LedgerBookToolStripMenuItem.Click
        ' A tool window is made an MDI child before it shows: Mono's MDI can't take one that already shows.
        frm_Acc_Ledger_Book.MdiParent = Me
        frm_Acc_Ledger_Book.Show()
    End Sub

    Private Sub TradingAccountToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TradingAccountToolStripMenuItem.Click
        frm_Acc_Trading_Account.MdiParent = Me
        frm_Acc_Trading_Account.Show()
    End Sub

    Private Sub BalanceSheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalanceSheetToolStripMenuItem.Click
        frm_Acc_Balance_Sheet.MdiParent = Me
        frm_Acc_Balance_Sheet.Show()
    End Sub

    ''' <summary>
    ''' The working date moves only when the input box returns exactly "Yes Please". Cancel or any
    ''' other text returns a different string, and nothing happens.
    ''' </summary>
    Private Sub CloseDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseDayToolStripMenuItem.Click
        If InputBox("Type Yes Please for Day Close", "Close Day") = "Yes Please" Then
            ' .Date drops any time part before adding a day. For example, a working date on the
            ' 31st of a 31-day month becomes the 1st of the next month at midnight.
            Global_Working_Date = Global_Working_Date.Date.AddDays(1)
            ' Format writes the date month-first, e.g. the 1st of April as 04/01/yyyy, whatever
            ' the local culture is. The WHERE clause updates only the Master_Parameter row for
            ' Current_Unit_ID.
            sQry = "Update Master_Parameter Set WorkingDate='" & Format(Global_Working_Date, "MM/dd/yyyy") & "' Where Unit_Id=" & Current_Unit_ID
            ' The in-memory date has already advanced before this write runs, so if Execute
            ' throws, memory and database no longer agree. The write goes through ConName, not the
            ' ConnectionName used in Load.
            ConName.Execute(sQry)
        End If
    End Sub

    Private Sub BtAccountMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAccountMaster.Click
        frm_Account_Master.MdiParent = Me
        frm_Account_Master.Show()
    End Sub

    Private Sub GroupMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupMaster.Click
        frm_Acc_Group_Master_Group_Wise.MdiParent = Me
        frm_Acc_Group_Master_Group_Wise.Show()
    End Sub

    Private Sub CashVoucher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CashVoucher.Click
        frm_Receipt_Voucher.MdiParent = Me
        frm_Receipt_Voucher.Show()
    End Sub

    ''' <summary>
    ''' Journal vouchers reuse the frm_Acc_Cash_Voucher class but are held in their own slot,
    ''' Object_Acc_Journal_Voucher. A cash window and a journal window can therefore be open
    ''' together, each told apart by the type set just before it was created.
    ''' </summary>
    Private Sub JournalVoucher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JournalVoucher.Click

        If Object_Acc_Journal_Voucher IsNot Nothing Then
            Object_Acc_Journal_Voucher.Dispose()
            Object_Acc_Journal_Voucher = Nothing
        End If
        Global_Voucher_Type = "Journal"
        Object_Acc_Journal_Voucher = New frm_Acc_Cash_Voucher
        Object_Acc_Journal_Voucher.MdiParent = Me
        Object_Acc_Journal_Voucher.Show()

    End Sub

    Private Sub AuthenticationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuthenticationToolStripMenuItem.Click
        frm_User_Authorization.MdiParent = Me
        frm_User_Authorization.Show()
    End Sub

    Private Sub LinkLedgerMaster_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        frm_Account_Master.MdiParent = Me
        frm_Account_Master.Show()
    End Sub

    ''' <summary>
    ''' Same dispose, set type and recreate sequence as the cash voucher menu item, started from a
    ''' link label instead.
    ''' </summary>
    Private Sub LinkCashVoucher_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        If Object_Acc_Cash_Voucher IsNot Nothing Then
            Object_Acc_Cash_Voucher.Dispose()
            Object_Acc_Cash_Voucher = Nothing
        End If
        Global_Voucher_Type = "Cash"
        Object_Acc_Cash_Voucher = New frm_Acc_Cash_Voucher
        Object_Acc_Cash_Voucher.MdiParent = Me
        Object_Acc_Cash_Voucher.Show()
    End Sub

    ''' <summary>
    ''' Same sequence as the journal menu item, started from a link label.
    ''' </summary>
    Private Sub LinkJournalVoucher_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        If Object_Acc_Journal_Voucher IsNot Nothing Then
            Object_Acc_Journal_Voucher.Dispose()
            Object_Acc_Journal_Voucher = Nothing
        End If
        Global_Voucher_Type = "Journal"
        Object_Acc_Journal_Voucher = New frm_Acc_Cash_Voucher
        Object_Acc_Journal_Voucher.MdiParent = Me
        Object_Acc_Journal_Voucher.Show()
    End Sub

    Private Sub AccountList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccountList.Click
        frm_Account_List.MdiParent = Me
        frm_Account_List.Show()
    End Sub

    Private Sub ReportHeadingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportHeadingToolStripMenuItem.Click
        frm_Report_Heading.MdiParent = Me
        frm_Report_Heading.Show()
    End Sub

    Private Sub GroupMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frm_Acc_Group_Master_Group_Wise.MdiParent = Me
        frm_Acc_Group_Master_Group_Wise.Show()
    End Sub

    ''' <summary>
    ''' The form opens only when Check_User_Right returns True. Otherwise the user is told to select
    ''' a unit, and nothing opens.
    ''' </summary>
    Private Sub ReceiptVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceiptVoucherToolStripMenuItem.Click
        If Check_User_Right() = True Then
            frm_Receipt_Voucher.MdiParent = Me
            frm_Receipt_Voucher.Show()
        Else
            MsgBox("Please Select Unit", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub PaymentVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaymentVoucherToolStripMenuItem.Click
        If Check_User_Right() = True Then
            frm_Payment_Voucher.MdiParent = Me
            frm_Payment_Voucher.Show()
        Else
            MsgBox("Please Select Unit", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Combines the rights check with the journal recreate sequence. When the check fails, the
    ''' existing journal window, if any, is left untouched.
    ''' </summary>
    Private Sub CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JOURNALStripMenuItem.Click
        If Check_User_Right() = True Then
            If Object_Acc_Journal_Voucher IsNot Nothing Then
                Object_Acc_Journal_Voucher.Dispose()
                Object_Acc_Journal_Voucher = Nothing
            End If
            Global_Voucher_Type = "Journal"
            Object_Acc_Journal_Voucher = New frm_Acc_Cash_Voucher
            Object_Acc_Journal_Voucher.MdiParent = Me
            Object_Acc_Journal_Voucher.Show()
        Else
            MsgBox("Please Select Unit", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Combines the rights check with the cash recreate sequence. A failed check disposes nothing.
    ''' </summary>
    Private Sub CashVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CashVoucherToolStripMenuItem.Click
        If Check_User_Right() = True Then
            If Object_Acc_Cash_Voucher IsNot Nothing Then
                Object_Acc_Cash_Voucher.Dispose()
                Object_Acc_Cash_Voucher = Nothing
            End If
            Global_Voucher_Type = "Cash"
            Object_Acc_Cash_Voucher = New frm_Acc_Cash_Voucher
            Object_Acc_Cash_Voucher.MdiParent = Me
            Object_Acc_Cash_Voucher.Show()
        Else
            MsgBox("Please Select Unit", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Uses a third slot and the "Sale" type, with the same form class. Load makes this item
    ''' visible only when Company_Type is False.
    ''' </summary>
    Private Sub DailySaleUpdationToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailySaleUpdationToolStripMenuItem1.Click
        If Object_Acc_Sale_Updation_Voucher IsNot Nothing Then
            Object_Acc_Sale_Updation_Voucher.Dispose()
            Object_Acc_Sale_Updation_Voucher = Nothing
        End If
        Global_Voucher_Type = "Sale"
        Object_Acc_Sale_Updation_Voucher = New frm_Acc_Cash_Voucher
        Object_Acc_Sale_Updation_Voucher.MdiParent = Me
        Object_Acc_Sale_Updation_Voucher.Show()
    End Sub

    Private Sub GroupMasterToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupMasterToolStripMenuItem1.Click
        frm_Acc_Group_Master_Group_Wise.MdiParent = Me
        frm_Acc_Group_Master_Group_Wise.Show()
    End Sub

    Private Sub BackUpDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackUpDatabaseToolStripMenuItem.Click
        frm_BackUp.MdiParent = Me
        frm_BackUp.Show()
    End Sub

    Private Sub ReferenceReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frm_Reference_Report.MdiParent = Me
        frm_Reference_Report.Show()
    End Sub

    Private Sub LinkMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkMasterToolStripMenuItem.Click
        frm_Link_Master.MdiParent = Me
        frm_Link_Master.Show()
    End Sub

    ''' <summary>
    ''' This toolbar button opens the payment voucher without calling Check_User_Right, unlike the
    ''' Payment Voucher menu item.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pAYMENTToolStripButton1.Click
        frm_Payment_Voucher.MdiParent = Me
        frm_Payment_Voucher.Show()
    End Sub

    ''' <summary>
    ''' Location is set after Show, so the form is placed at the top-left corner of the MDI client
    ''' area once it is a visible child.
    ''' </summary>
    Private Sub ChangeCompanyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCompanyToolStripMenuItem.Click
        frm_Change_Company.MdiParent = Me
        frm_Change_Company.Show()
        frm_Change_Company.Location = New Point(0, 0)
    End Sub

    ''' <summary>
    ''' After Show, the form is placed at x 0, y 82 within the client area.
    ''' </summary>
    Private Sub ReportyTypeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportyTypeToolStripMenuItem.Click
        frm_Report_Type.MdiParent = Me
        frm_Report_Type.Show()
        frm_Report_Type.Location = New Point(0, 82)
    End Sub

    Private Sub ControlFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControlFormToolStripMenuItem.Click
        ' ShowDialog opens the form modally and not as an MDI child. This handler blocks until
        ' that form is closed.
        frm_Pwd.ShowDialog()
    End Sub

    Private Sub UnitOpeningBalanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitOpeningBalanceToolStripMenuItem.Click
        frm_Opening_Balance.MdiParent = Me
        frm_Opening_Balance.Show()
    End Sub

    Private Sub LedgerPrintingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LedgerPrintingToolStripMenuItem.Click

    End Sub

    Private Sub JournalPrintingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmJournalRegistor.MdiParent = Me
        frmJournalRegistor.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Dispose raises Disposed, which runs GalteLix_Disposed. The login form is released and
        ' Application.Exit is reached there before the call below.
        Me.Dispose()
        Application.Exit()
    End Sub

    Private Sub GroupInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frm_Group_Wise_Detail.MdiParent = Me
        frm_Group_Wise_Detail.Show()
    End Sub

    Private Sub DayBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DayBook.Click
        frm_Acc_Day_Book.MdiParent = Me
        frm_Acc_Day_Book.Show()
    End Sub

    ''' <summary>
    ''' The Create Financial Year item opens frm_Acc_Forward_Balance.
    ''' </summary>
    Private Sub CreateFinancialYearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateFinancialYearToolStripMenuItem.Click
        frm_Acc_Forward_Balance.MdiParent = Me
        frm_Acc_Forward_Balance.Show()
    End Sub

  
    Private Sub ExportDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportDataToolStripMenuItem.Click
        ExportData.MdiParent = Me
        ExportData.Show()
    End Sub


    Private Sub ImportDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportDataToolStripMenuItem.Click
        ImportData.MdiParent = Me
        ImportData.Show()
    End Sub

    Private Sub ReferenceReportToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceReportToolStripMenuItem1.Click
        frm_Reference_Report.MdiParent = Me
        frm_Reference_Report.Show()
    End Sub

    Private Sub JournalPrintingToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JournalPrintingToolStripMenuItem1.Click
        frmJournalRegistor.MdiParent = Me
        frmJournalRegistor.Show()
    End Sub

    Private Sub GroupInformationToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupInformationToolStripMenuItem1.Click
        frm_Group_Wise_Detail.MdiParent = Me
        frm_Group_Wise_Detail.Show()
    End Sub

    ''' <summary>
    ''' The Performance Report item opens frmINcomeHeads.
    ''' </summary>
    Private Sub PerformanceReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PerformanceReportToolStripMenuItem.Click
        frmINcomeHeads.MdiParent = Me
        frmINcomeHeads.Show()
    End Sub

    Private Sub BalanceTransferToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalanceTransferToolStripMenuItem.Click
        ' Only a gUserRights value of exactly "A" opens the balance transfer form. Any other
        ' value, including an empty one, shows Access Denied.
        If gUserRights = "A" Then
            frmBalanaceTransfer.MdiParent = Me
            frmBalanaceTransfer.Show()
        Else
            MsgBox("Access Denied", MsgBoxStyle.Information)
        End If
       
    End Sub

    ''' <summary>
    ''' Four menu items share frmHeadSelect and differ only in which radio button they check before
    ''' Show. The same instance serves all four, so the item chosen last decides the statement kind
    ''' the form shows.
    ''' </summary>
    Private Sub HeadWiseStatementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeadWiseStatementToolStripMenuItem.Click
        frmHeadSelect.MdiParent = Me
        frmHeadSelect.rdbIncome.Checked = True
        frmHeadSelect.Show()
    End Sub

    ''' <summary>
    ''' Checks the expenses option on the shared frmHeadSelect before showing it.
    ''' </summary>
    Private Sub HeadWiseStatementExpensesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeadWiseStatementExpensesToolStripMenuItem.Click
        frmHeadSelect.MdiParent = Me
        frmHeadSelect.rdbExp.Checked = True
        frmHeadSelect.Show()
    End Sub

    ''' <summary>
    ''' Checks the assets option on the shared frmHeadSelect before showing it.
    ''' </summary>
    Private Sub HeadWiseStatementAssestsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeadWiseStatementAssestsToolStripMenuItem.Click
        frmHeadSelect.MdiParent = Me
        frmHeadSelect.rdbAssets.Checked = True
        frmHeadSelect.Show()
    End Sub

    ''' <summary>
    ''' Checks the rdbLib option on the shared frmHeadSelect before showing it.
    ''' </summary>
    Private Sub HeadWiseStatementLibToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeadWiseStatementLibToolStripMenuItem.Click
        frmHeadSelect.MdiParent = Me
        frmHeadSelect.rdbLib.Checked = True
        frmHeadSelect.Show()
    End Sub

    Private Sub IncomeExpenditureCompareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncomeExpenditureCompareToolStripMenuItem.Click
        frmIncomeExpense.MdiParent = Me
        frmIncomeExpense.Show()
    End Sub

    Private Sub WorkingStatusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkingStatusToolStripMenuItem.Click
        frmWorkingStatus.MdiParent = Me
        frmWorkingStatus.Show()
    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangePasswordToolStripMenuItem.Click
        frmChgPassword.MdiParent = Me
        frmChgPassword.Show()
    End Sub

    ''' <summary>
    ''' Applies the same "A"-only rights rule as Balance Transfer before opening the reference form.
    ''' </summary>
    Private Sub BalanceTransferReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalanceTransferReferenceToolStripMenuItem.Click
        If gUserRights = "A" Then
            frmBalancTrnsReference.MdiParent = Me
            frmBalancTrnsReference.Show()
        Else
            MsgBox("Access Denied", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        frmDeleteList.MdiParent = Me
        frmDeleteList.Show()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Ok")
    End Sub

    Private Sub VoucherHistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VoucherHistoryToolStripMenuItem.Click
        frmHistory.MdiParent = Me
        frmHistory.Show()
    End Sub

    Private Sub ReferenceHeadListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceHeadListToolStripMenuItem.Click
        frmRefreceHead.MdiParent = Me
        frmRefreceHead.Show()
    End Sub

    Private Sub AuditingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuditingToolStripMenuItem.Click
        ' A tool window is made an MDI child before it shows: Mono's MDI can't take one that already shows.
        frmAuditing.MdiParent = Me
        frmAuditing.Show()
    End Sub
End Class
