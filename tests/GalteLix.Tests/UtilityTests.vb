Imports System.IO
Imports Program = GalteLix

''' <summary>Utilities.</summary>
Public Class UtilityTests
    ''' <summary>The report heading is saved and reaches the reports' Heading1-3.</summary>
    <Fact>
    Public Sub ReportHeadingReachesTheReports()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 main.ReportHeadingToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Report_Heading
                 ' The DataGridView indexer takes the column first and then the row, so column 1
                 ' of rows 0 and 1 receives the first two headings.
                 form.SearchGrid(1, 0).Value = "GALTE HOTELS"
                 form.SearchGrid(1, 1).Value = "Main Road"
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Report Heading Saved Successfully", Messages.Last())
                 Assert.Equal("GALTE HOTELS", Scalar("Select Heading1 From ReportHeading"))
                 ' The shared Common_Variable fields are checked as well as the ReportHeading
                 ' table, so a save must refresh these shared values too, not only the table.
                 Assert.Equal("GALTE HOTELS", Program.Common_Variable.Heading1)
                 Assert.Equal("Main Road", Program.Common_Variable.Heading2)
                 ' Reset empties the three headings, which then save.
                 form.cmdClear.PerformClick()
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Report Heading Saved Successfully", Messages.Last())
                 ' An empty Heading1 shows that the cleared values, and not the ones from before,
                 ' were saved and copied to the shared fields.
                 Assert.Equal("", Program.Common_Variable.Heading1)
             End Sub)
    End Sub

    ''' <summary>The report scope is all regions, one region or one unit.</summary>
    <Fact>
    Public Sub ReportTypeSetsTheScope()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 ' A second unit, ID 2, is added to region 1, so All Region must yield both IDs 1
                 ' and 2.
                 Scalar("Insert Into Master_Region_Unit (Unit_ID, Unit_Name, Unit_Code, Unit_Region_ID) Values (2, 'Lake Hotel', '102', 1)")
                 main.ReportyTypeToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Report_Type
                 form.optAllRegion.Checked = True
                 ' A LinkLabel has no PerformClick, so the click handler is reached by its name,
                 ' with link arguments that hold no link.
                 Raise(form, "LinkOK_LinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
                 Assert.Equal("All Region Selected", Messages.Last())
                 ' Report_Unit_ID is a comma list; trimming and sorting the entries makes the
                 ' check ignore order and spaces, so "2, 1" also passes as {"1", "2"}.
                 Assert.Equal({"1", "2"}, Program.Common_Variable.Report_Unit_ID.Split(","c).Select(Function(u) u.Trim()).OrderBy(Function(u) u).ToArray())
                 form.optSelectedUnit.Checked = True
                 ' With the single-unit option, the value 2 chosen in cmbRegionName is expected
                 ' back alone as Report_Unit_ID, with Trim allowing for padding.
                 form.cmbRegionName.SelectedValue = "2"
                 Raise(form, "LinkOK_LinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
                 Assert.Equal("2", Program.Common_Variable.Report_Unit_ID.Trim())
             End Sub)
    End Sub

    ''' <summary>The backup writes a copy of the database that holds its rows.</summary>
    <Fact>
    Public Sub BackUpWritesTheDatabase()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 main.BackUpDatabaseToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_BackUp
                 ' The file name offered lies in the program's BackUp folder.
                 Dim target = Path.Combine(Application.StartupPath, "BackUp", Path.GetFileName(form.txtFileName.Text.Replace("\", "/")))
                 ' A file left from an earlier run is removed first, so the size and content
                 ' checks below can pass only on what this backup wrote.
                 If File.Exists(target) Then File.Delete(target)
                 form.cmdBackUp.PerformClick()
                 Assert.Equal("BackUp Completed Successfully", Messages.Last())
                 Assert.True(New FileInfo(target).Length > 0)
                 ' Reading the copy as ASCII and finding "Main Hotel", text held in the database's
                 ' rows, shows that the copy carries data and is not merely non-empty.
                 Assert.Contains("Main Hotel", File.ReadAllText(target, Text.Encoding.ASCII))
             End Sub)
    End Sub

    ''' <summary>The control form opens only for the right password; it saves the unit's numbering, cash account and working date.</summary>
    <Fact>
    Public Sub ControlFormSavesTheUnitsParameters()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 Dim saved As Boolean
                 ' The frm_Pwd entry drives the password dialog when it is shown: one refused try
                 ' with a wrong password and then the right one, so one menu click exercises both
                 ' outcomes.
                 Dialogs("frm_Pwd") = Sub(f)
                                          Dim pwd = CType(f, Program.frm_Pwd)
                                          pwd.txtPassword.Text = "wrong"
                                          pwd.cmdOk.PerformClick()
                                          ' The parameter form's entry is stored only after the
                                          ' refused try and before the second OK, so it is in
                                          ' place by the time the right password can open that
                                          ' form.
                                          Dialogs("frm_Parameter_Initilization") = Sub(p)
                                                                                       Dim parameters = CType(p, Program.frm_Parameter_Initilization)
                                                                                       ' Clearing the selection first makes the next
                                                                                       ' assignment a change even when unit 1 is already
                                                                                       ' selected, so the combo's selection events fire.
                                                                                       parameters.cmbUnit.SelectedIndex = -1
                                                                                       parameters.cmbUnit.SelectedValue = "1"
                                                                                       parameters.txtCashAccountCode.Text = "41.1.000.0.00"
                                                                                       ' Monthly receipt numbering is expected back below
                                                                                       ' as ChangeTimeReceipt = 1.
                                                                                       parameters.optRMonthly.Checked = True
                                                                                       parameters.cmdSaveUpdate.PerformClick()
                                                                                       ' saved is set only after Save returns inside the
                                                                                       ' handler, so the later check proves that the
                                                                                       ' parameter form was opened and driven.
                                                                                       saved = True
                                                                                       parameters.cmdExit.PerformClick()
                                                                                   End Sub
                                          pwd.txtPassword.Text = "admin123"
                                          Raise(pwd, "cmdOk_Click")
                                      End Sub
                 main.ControlFormToolStripMenuItem.PerformClick()
                 ' On failure the assertion message lists every message shown, joined by "|", to
                 ' show where the flow stopped.
                 Assert.True(saved, String.Join("|", Messages))
                 Assert.Contains("Password is not correct", Messages)
                 Assert.Equal("Information Saved Successfully", Messages.Last())
                 ' A count of 1 means the save left a single parameter row for unit 1, holding the
                 ' cash account code and the monthly setting entered above.
                 Dim unit = Rows("Select * From Master_Parameter Where Unit_ID=1")
                 Assert.Equal(1, unit.Count)
                 Assert.Equal("41.1.000.0.00", unit(0)("CashAccountCode"))
                 Assert.Equal(1, CInt(unit(0)("ChangeTimeReceipt")))
             End Sub)
    End Sub

    ''' <summary>The period's vouchers go to ExportImport.mdb; a period already exported is refused; Import puts them back.</summary>
    <Fact>
    Public Sub ExportWritesTheVouchersOnce()
        OnUi(Sub()
                 Dim main = ReportTests.StartWithBooks()
                 main.ExportDataToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.ExportData
                 form.cmdView.PerformClick()
                 ' The grid's new-row placeholder is skipped, so 4 counts only the vouchers found
                 ' for the period.
                 Assert.Equal(4, form.GridVoucher.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                 form.cmdSave.PerformClick()
                 Assert.Equal("Data Export Completed", Messages.Last())
                 Dim access As New ADODB.Connection
                 ' The export is read back from ExportImport.mdb in the program's folder, through
                 ' ADODB with the Jet 4.0 provider.
                 access.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path.Combine(Application.StartupPath, "ExportImport.mdb"))
                 Dim data As New ADODB.Recordset
                 data.Open("Select * From Data Where Narration='room sales'", access)
                 ' The room sales voucher must arrive in the Data table with its amount of 700.
                 Assert.Equal(700D, CDec(data.Fields("Voucher_Amount").Value))
                 access.Close()
                 ' Viewing the same period a second time is refused once its vouchers have been
                 ' exported.
                 form.cmdView.PerformClick()
                 Assert.Equal("Data already exported for the specified period", Messages.Last())
                 ' So is a range that lies inside the exported period.
                 form.DateFrom.Value = form.DateFrom.Value.AddDays(1)
                 form.dtpTo.Value = form.dtpTo.Value.AddDays(-1)
                 ' Clearing the messages lets Single prove that the refusal is the only message
                 ' this view shows.
                 Messages.Clear()
                 form.cmdView.PerformClick()
                 Assert.Equal("Data already exported for the specified period", Messages.Single())
                 ' Import puts a deleted voucher back, on its own day where dates are read month first too; a
                 ' line whose head is unknown here is listed instead.
                 Dim day = CDate(Scalar("Select Voucher_Date From Voucher_Entry Where Narration='room sales'"))
                 ' Removing the voucher here lets its return after the import be seen below.
                 Scalar("Delete From Voucher_Entry Where Narration='room sales'")
                 ' Open with no arguments reuses the connection string given before; renaming one
                 ' line's head in the export to GONE gives the import a head it cannot match.
                 access.Open()
                 access.Execute("Update Data Set HeadName='GONE' Where Narration='salary paid'")
                 access.Close()
                 main.ImportDataToolStripMenuItem.PerformClick()
                 Dim import = Program.My.MyProject.Forms.ImportData
                 Dim culture = Threading.Thread.CurrentThread.CurrentCulture
                 ' Under en-US, dates are read month first, yet the grid must still show the
                 ' voucher's own day in dd/MM/yyyy form; for example, day 5 of month 3 must appear
                 ' as 05/03 and not as 03/05.
                 Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                 ' Finally puts the thread's culture back even when an assertion inside fails, so
                 ' later code on this thread keeps its culture.
                 Try
                     import.cmdView.PerformClick()
                     Assert.Equal("Main Hotel", import.Label2.Text)
                     ' Index 4 of the grid row holding room sales must equal the deleted voucher's
                     ' date, formatted day first.
                     Assert.Equal(Format(day, "dd/MM/yyyy"), ReportTests.RowWith(import.GridVoucher, "room sales")(4))
                     import.cmdSave.PerformClick()
                 Finally
                     Threading.Thread.CurrentThread.CurrentCulture = culture
                 End Try
                 Assert.Equal("Data Imported Completed", Messages.Last())
                 ' The re-imported voucher must land on the date it had before deletion, with its
                 ' amount of 700.
                 Assert.Equal(day, CDate(Scalar("Select Voucher_Date From Voucher_Entry Where Narration='room sales' And Voucher_Amount=700")))
                 ' The line whose head was renamed is listed in GridCode, with GONE in its first
                 ' column.
                 Assert.Equal("GONE", ReportTests.RowWith(import.GridCode, "GONE")(0))
             End Sub)
    End Sub

    ''' <summary>Last year's closing balances, cash in hand included, become this year's openings; only an administrator may transfer.</summary>
    <Fact>
    Public Sub BalanceTransferCarriesLastYearsClosing()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 ' Last year's label is the year of FYearDateFrom less one, followed directly by
                 ' the year of FYearDateTo less one, with no separator.
                 Dim last = (Year(Program.Common_Variable.FYearDateFrom) - 1) & (Year(Program.Common_Variable.FYearDateTo) - 1)
                 ' Unit 1 gets an opening of 5000 on account 4 for last year.
                 Scalar("Insert Into UnitOpeningBalance Values (1, 4, 5000, '" & last & "')")
                 ' A 1200 debit on account 4, dated two months before this year's start, falls in
                 ' last year.
                 Scalar("Insert Into Voucher_Entry (Voucher_Id, Voucher_No, Voucher_Sr_No, Voucher_Type, Voucher_Date, Voucher_Account_Id, Voucher_Amount, Voucher_Amount_Type, Voucher_Unit_ID, Voucher_Account_Code, Voucher_Type1, VNo1) " &
                        "Values (1, 1, 1, 'J', '" & Format(Program.Common_Variable.FYearDateFrom.AddMonths(-2), "MM/dd/yyyy") & "', 4, 1200, 'D', 1, '41.3.001.0.00', 'J', '')")
                 ' Last year's receipt of 300 in cash.
                 Scalar("Insert Into Voucher_Entry (Voucher_Id, Voucher_No, Voucher_Sr_No, Voucher_Type, Voucher_Date, Voucher_Account_Id, Voucher_Amount, Voucher_Amount_Type, Voucher_Unit_ID, Voucher_Account_Code, Voucher_Type1, VNo1) " &
                        "Values (2, 1, 1, 'C', '" & Format(Program.Common_Variable.FYearDateFrom.AddMonths(-2), "MM/dd/yyyy") & "', 4, 300, 'C', 1, '41.3.001.0.00', 'R', '')")
                 main.BalanceTransferToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frmBalanaceTransfer
                 form.btnView.PerformClick()
                 ' Every viewed head is selected, so all of them are transferred.
                 form.btnSelectall.PerformClick()
                 form.btnTransfer.PerformClick()
                 Assert.Equal("Balance Transfered Successfully ", Messages.Last())
                 ' Account 4 closes last year at 5000 + 1200 debit - 300 credit = 5900, which must
                 ' become its opening this year.
                 Assert.Equal(5900D, CDec(Scalar("Select OBalance From UnitOpeningBalance Where AccountID=4 And FYear='" & Program.Common_Variable.FinacialYear & "'")))
                 ' No voucher row names the cash head, yet in unit 1 the head coded 41.1.000.0.00
                 ' must open this year at 300, the cash the receipt took in.
                 Assert.Equal(300D, CDec(Scalar("Select OBalance From UnitOpeningBalance Where UnitID=1 And AccountID=(Select HeadID From HeadMaster Where CombinedCode='41.1.000.0.00') And FYear='" & Program.Common_Variable.FinacialYear & "'")))
             End Sub)
    End Sub

    ''' <summary>The password changes only when the old one is right and the new one is typed twice alike.</summary>
    <Fact>
    Public Sub PasswordChanges()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 main.ChangePasswordToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frmChgPassword
                 form.txtUserPwd.Text = "admin123"
                 form.txtNewPwd1.Text = "new1"
                 form.txtNewPwd2.Text = "new2"
                 form.btnChange.PerformClick()
                 ' Each try changes one input; here the old password is right but the two new
                 ' entries differ.
                 Assert.Equal("Retype password not match with new password; pl try again", Messages.Last())
                 form.txtUserPwd.Text = "bad"
                 form.txtNewPwd1.Text = "new1"
                 form.txtNewPwd2.Text = "new1"
                 form.btnChange.PerformClick()
                 ' Here the new entries agree but the old password is wrong.
                 Assert.Equal("Password is not correct; pl try again", Messages.Last())
                 form.txtUserPwd.Text = "admin123"
                 form.txtNewPwd1.Text = "new1"
                 form.txtNewPwd2.Text = "new1"
                 form.btnChange.PerformClick()
                 Assert.Equal("User password changed successfully", Messages.Last())
                 ' The stored User_Pwd for admin must equal the text typed, so the change is
                 ' written as entered.
                 Assert.Equal("new1", Scalar("Select User_Pwd From Master_User Where User_Name='admin'"))
             End Sub)
    End Sub

    ''' <summary>A reference head's closing balance of last year becomes its opening this year.</summary>
    <Fact>
    Public Sub ReferenceBalanceTransferCarriesLastYearsClosing()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 ' Head 9 is a reference head in unit 1; the journal below points its ReferenceID
                 ' at this head, with a 150 debit dated in last year.
                 Scalar("Insert Into HeadMaster (HeadID, HeadName, HeadType, ParentID, GroupType, CombinedCode, AccountType, UnitID, LedgerType) Values (9, 'RAVI', 'Reference', 2, 'S', 'E00001', 'R', 1, 'R')")
                 Scalar("Insert Into Voucher_Entry (Voucher_Id, Voucher_No, Voucher_Sr_No, Voucher_Type, Voucher_Date, Voucher_Account_Id, Voucher_Amount, Voucher_Amount_Type, Voucher_Unit_ID, Voucher_Account_Code, ReferenceID, Voucher_Type1, VNo1) " &
                        "Values (1, 1, 1, 'J', '" & Format(Program.Common_Variable.FYearDateFrom.AddMonths(-2), "MM/dd/yyyy") & "', 4, 150, 'D', 1, '41.3.001.0.00', 9, 'J', '')")
                 ' A head left in credit keeps its credit side.
                 Scalar("Insert Into HeadMaster (HeadID, HeadName, HeadType, ParentID, GroupType, CombinedCode, AccountType, UnitID, LedgerType) Values (10, 'SITA', 'Reference', 2, 'S', 'E00002', 'R', 1, 'R')")
                 Scalar("Insert Into Voucher_Entry (Voucher_Id, Voucher_No, Voucher_Sr_No, Voucher_Type, Voucher_Date, Voucher_Account_Id, Voucher_Amount, Voucher_Amount_Type, Voucher_Unit_ID, Voucher_Account_Code, ReferenceID, Voucher_Type1, VNo1) " &
                        "Values (2, 1, 2, 'J', '" & Format(Program.Common_Variable.FYearDateFrom.AddMonths(-2), "MM/dd/yyyy") & "', 4, 80, 'C', 1, '41.3.001.0.00', 10, 'J', '')")
                 main.BalanceTransferReferenceToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frmBalancTrnsReference
                 form.btnView.PerformClick()
                 form.btnSelectall.PerformClick()
                 form.btnTransfer.PerformClick()
                 ' Only the size of the debit balance is checked, so either sign passes; the
                 ' credit balance below must come out negative, at -80.
                 Assert.Equal(150D, Math.Abs(CDec(Scalar("Select OBalance From UnitOpeningBalance Where AccountID=9 And FYear='" & Program.Common_Variable.FinacialYear & "'"))))
                 Assert.Equal(-80D, CDec(Scalar("Select OBalance From UnitOpeningBalance Where AccountID=10 And FYear='" & Program.Common_Variable.FinacialYear & "'")))
             End Sub)
    End Sub
End Class
