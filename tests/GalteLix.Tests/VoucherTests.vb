Imports System.IO
Imports Program = GalteLix

''' <summary>Vouchers, entered from the main window.</summary>
Public Class VoucherTests
    ''' <summary>Picks an account in a voucher form's search panel, as the arrow keys and Enter do.</summary>
    Friend Shared Sub PickAccount(ByVal form As Form, ByVal account As String)
        Raise(form, "cmdSearch_Click")
        Dim grid = CType(form.Controls.Find("GridAccountList", True)(0), DataGridView)
        grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value).Contains(account)).Cells(0)
        Raise(form, "GridAccountList_KeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>One voucher line: account, narration and amount, then Add.</summary>
    Friend Shared Sub AddLine(ByVal form As Form, ByVal account As String, ByVal narration As String, ByVal amount As String)
        PickAccount(form, account)
        form.Controls.Find("txtNarration", True)(0).Text = narration
        CType(form.Controls.Find("txtAmount", True)(0), NumbarTextBox.NumbarTextBox).Value = amount
        CType(form.Controls.Find("cmdAddEntry", True)(0), Button).PerformClick()
    End Sub

    ''' <summary>Clicks the first line and then empty space in the list, then presses Add.</summary>
    Friend Shared Sub AddAfterClickingAway(ByVal form As Form)
        Dim list = CType(form.Controls.Find("lstVoucher", True)(0), ListView)
        list.Items(0).Selected = True
        list.Items(0).Selected = False
        CType(form.Controls.Find("cmdAddEntry", True)(0), Button).PerformClick()
    End Sub

    ''' <summary>Leaves the date box holding no date: its LostFocus check, not its Leave, answers.</summary>
    Friend Shared Sub LeaveDateWithNoDate(ByVal form As Form)
        Dim box = form.Controls.Find("txtDate", True)(0), day = box.Text
        box.Text = "31/02/2020"
        Raise(form, "txtDate_Leave")
        Raise(form, "txtDate_LostFocus")
        Assert.Equal("Date Is Not Valid", Messages.Last())
        box.Text = day
    End Sub

    ''' <summary>Finds a voucher by its narration in Search Voucher and chooses Modify.</summary>
    Friend Shared Sub ModifyFromSearch(ByVal main As Program.GalteLix, ByVal narration As String)
        main.SearchVoucherToolStripMenuItem.PerformClick()
        Dim search = Program.My.MyProject.Forms.frm_Search_Voucher
        search.cmbSearch.Text = "Narration"
        search.txtEnterText.Text = narration
        search.btnSearch.PerformClick()
        search.lstSearchVoucher.Items(0).Selected = True
        Raise(search, "lstSearchVoucher_Click")
        Raise(search, "ToolStripMenuItem1_Click")
    End Sub

    ''' <summary>A receipt is added line by line and saved as Voucher_Entry rows of type C/R, numbered from 1.</summary>
    <Fact>
    Public Sub ReceiptIsSaved()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 main.ReceiptVoucherToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Receipt_Voucher
                 Assert.Equal("1", form.txtVoucherNo.Text)
                 form.cmdAddEntry.PerformClick()
                 Assert.Equal("Please Enter Account Code", Messages.Last())
                 PickAccount(form, "BANK")
                 form.cmdAddEntry.PerformClick()
                 Assert.Equal("Please specify the Naration", Messages.Last())
                 form.txtNarration.Text = "cash drawn"
                 form.cmdAddEntry.PerformClick()
                 Assert.Equal("Please Enter The Amount", Messages.Last())
                 form.txtAmount.Value = "700"
                 form.cmdAddEntry.PerformClick()
                 Assert.Equal(1, form.lstVoucher.Items.Count)
                 ' A line clicked and then clicked away from is no longer overwritten: Add appends.
                 AddAfterClickingAway(form)
                 Assert.Equal(2, form.lstVoucher.Items.Count)
                 LeaveDateWithNoDate(form)
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Voucher Saved Successfully", Messages.Last())
                 Dim line = Rows("Select * From Voucher_Entry")(0)
                 Assert.Equal("C", line("Voucher_Type"))
                 Assert.Equal("R", line("Voucher_Type1"))
                 Assert.Equal(700D, CDec(line("Voucher_Amount")))
                 Assert.Equal("C", line("Voucher_Amount_Type"))
                 Assert.Equal("41.3.001.0.00", line("Voucher_Account_Code"))
                 Assert.Equal(CDate(form.txtDate.Text), CDate(line("Voucher_Date")))
                 Assert.Equal("2", form.txtVoucherNo.Text)
             End Sub)
    End Sub

    ''' <summary>A receipt's printing: after saving, the Laser print shows the receipt in the viewer and the Dot Matrix print reaches the printer.</summary>
    <Fact>
    Public Sub ReceiptPrintsOnLaserAndDotMatrix()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 main.ReceiptVoucherToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Receipt_Voucher
                 AddLine(form, "BANK", "deposit returned", "450")
                 form.chkBoxLaser.Checked = True
                 form.chkBoxDos.Checked = True
                 Dim before = Printed().Length
                 Dim report = CatchReport()
                 form.cmdSaveUpdate.PerformClick()
                 Assert.IsType(Of Program.rptReceiptVoucherPrint)(report())
                 Assert.Equal("Receipt Voucher", report().ParameterValues("Voucher_Type"))
                 Assert.Equal(450D, CDec(report().DataSource.Rows(0)("Credit")))
                 Dim page = Printed().Substring(before)
                 Assert.Contains("Receipt Voucher", page)
                 Assert.Contains("deposit returned", page)
                 Assert.Contains("450.00", page)
             End Sub)
    End Sub

    ''' <summary>A payment of two lines is saved as type C/P debits, and the toolbar opens the same form.</summary>
    <Fact>
    Public Sub PaymentIsSaved()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 main.pAYMENTToolStripButton1.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Payment_Voucher
                 AddLine(form, "BANK", "cheque one", "100")
                 AddLine(form, "BANK", "cheque two", "250.50")
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Voucher Saved Successfully", Messages.Last())
                 Dim lines = Rows("Select * From Voucher_Entry Order By Voucher_Sr_No")
                 Assert.Equal(2, lines.Count)
                 Assert.All(lines.Cast(Of DataRow)(), Sub(r)
                                                          Assert.Equal("P", r("Voucher_Type1"))
                                                          Assert.Equal("D", r("Voucher_Amount_Type"))
                                                      End Sub)
                 Assert.Equal(350.5D, CDec(Scalar("Select Sum(Voucher_Amount) From Voucher_Entry")))
                 ' A line clicked and then clicked away from is no longer overwritten: Add appends.
                 AddLine(form, "BANK", "cheque three", "5")
                 AddAfterClickingAway(form)
                 Assert.Equal(2, form.lstVoucher.Items.Count)
                 LeaveDateWithNoDate(form)
                 ' Modify from Search Voucher with those lines still in the form: the saved payment replaces
                 ' them, is not taken for a duplicate of itself on leaving its number, and is saved in place.
                 ModifyFromSearch(main, "CHEQUE ONE")
                 Assert.Equal(2, form.lstVoucher.Items.Count)
                 Raise(form, "txtVoucherNo_Leave")
                 Assert.DoesNotContain(Messages, Function(m) m.Contains("already exist"))
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal(2, CInt(Scalar("Select Count(*) From Voucher_Entry")))
             End Sub)
    End Sub

    ''' <summary>A journal must balance; a balanced one is saved as type J.</summary>
    <Fact>
    Public Sub JournalMustBalance()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 main.JOURNALStripMenuItem.PerformClick()
                 Dim form = Program.Form_Objects.Object_Acc_Journal_Voucher
                 form.cmbAmounttype.Text = "Debit"
                 AddLine(form, "BANK", "transfer", "300")
                 form.cmbAmounttype.Text = "Credit"
                 AddLine(form, "CASH IN HAND", "transfer", "200")
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Debit And Credit Amount Do Not Match", Messages.Last())
                 form.cmbAmounttype.Text = "Credit"
                 AddLine(form, "CASH IN HAND", "transfer", "100")
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Voucher Saved Successfully", Messages.Last())
                 Assert.Equal(3, CInt(Scalar("Select Count(*) From Voucher_Entry Where Voucher_Type='J' And Voucher_Type1='J'")))
                 Assert.Equal(300D, CDec(Scalar("Select Sum(Voucher_Amount) From Voucher_Entry Where Voucher_Amount_Type='C'")))
                 ' The bank took the debit, so its balance is in debit.
                 Assert.Equal("300 ( Dr. ) ", form.Label14.Text)
                 ' A line clicked and then clicked away from is no longer overwritten: Add appends.
                 AddLine(form, "BANK", "spare", "5")
                 AddAfterClickingAway(form)
                 Assert.Equal(2, form.lstVoucher.Items.Count)
                 ' Modify from Search Voucher: leaving the journal's number doesn't find it as a duplicate of itself.
                 ModifyFromSearch(main, "TRANSFER")
                 Assert.Equal(3, Program.Form_Objects.Object_Acc_Journal_Voucher.lstVoucher.Items.Count)
                 Raise(Program.Form_Objects.Object_Acc_Journal_Voucher, "txtVoucherNo_Leave")
                 Assert.DoesNotContain(Messages, Function(m) m.Contains("already exist"))
             End Sub)
    End Sub

    ''' <summary>Numbering: daily numbering starts again on a new day, monthly only in a new month.</summary>
    <Fact>
    Public Sub NumberingFollowsTheUnitsSetting()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 Dim working = CDate(Scalar("Select WorkingDate From Master_Parameter"))
                 Scalar("Insert Into Voucher_Entry (Voucher_Id, Voucher_No, Voucher_Date, Voucher_Unit_ID, Voucher_Type, Voucher_Type1) Values (1, 7, '" & Format(working.AddDays(-1), "MM/dd/yyyy") & "', 1, 'C', 'R')")
                 Scalar("Update Master_Parameter Set ChangeTimeReceipt=0")
                 main.ReceiptVoucherToolStripMenuItem.PerformClick()
                 Dim receipt = Program.My.MyProject.Forms.frm_Receipt_Voucher
                 Assert.Equal("1", receipt.txtVoucherNo.Text)
                 ' After a voucher saved on another day the next number is the working date's again, in
                 ' each voucher form.
                 receipt.txtDate.Text = Format(working.AddDays(-1), "dd/MM/yyyy")
                 AddLine(receipt, "BANK", "yesterday's", "10")
                 receipt.cmdSaveUpdate.PerformClick()
                 Assert.Equal("1", receipt.txtVoucherNo.Text)
                 receipt.Close()
                 Scalar("Update Master_Parameter Set ChangeTimePayment=0, ChangeTimeCash=0")
                 main.pAYMENTToolStripButton1.PerformClick()
                 Dim payment = Program.My.MyProject.Forms.frm_Payment_Voucher
                 payment.txtDate.Text = Format(working.AddDays(-1), "dd/MM/yyyy")
                 AddLine(payment, "BANK", "yesterday's", "10")
                 payment.cmdSaveUpdate.PerformClick()
                 Assert.Equal("1", payment.txtVoucherNo.Text)
                 main.JOURNALStripMenuItem.PerformClick()
                 Dim journal = Program.Form_Objects.Object_Acc_Journal_Voucher
                 journal.txtDate.Text = Format(working.AddDays(-1), "dd/MM/yyyy")
                 journal.cmbAmounttype.Text = "Debit"
                 AddLine(journal, "BANK", "yesterday's", "10")
                 journal.cmbAmounttype.Text = "Credit"
                 AddLine(journal, "CASH IN HAND", "yesterday's", "10")
                 journal.cmdSaveUpdate.PerformClick()
                 Assert.Equal("1", journal.txtVoucherNo.Text)
                 Scalar("Update Master_Parameter Set ChangeTimeReceipt=2")
                 main.ReceiptVoucherToolStripMenuItem.PerformClick()
                 Assert.Equal("8", Program.My.MyProject.Forms.frm_Receipt_Voucher.txtVoucherNo.Text)
                 Program.My.MyProject.Forms.frm_Receipt_Voucher.Close()
                 Scalar("Update Master_Parameter Set ChangeTimeReceipt=1")
                 main.ReceiptVoucherToolStripMenuItem.PerformClick()
                 Assert.Equal(If(working.AddDays(-1).Month = working.Month, "8", "1"), Program.My.MyProject.Forms.frm_Receipt_Voucher.txtVoucherNo.Text)
             End Sub)
    End Sub

    ''' <summary>Search Voucher finds a receipt, prints it and the list, modifies it (History M) and deletes it (History D).</summary>
    <Fact>
    Public Sub SearchFindsPrintsModifiesAndDeletes()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 main.ReceiptVoucherToolStripMenuItem.PerformClick()
                 Dim receipt = Program.My.MyProject.Forms.frm_Receipt_Voucher
                 AddLine(receipt, "BANK", "rent received", "900")
                 receipt.cmdSaveUpdate.PerformClick()
                 main.SearchVoucherToolStripMenuItem.PerformClick()
                 Dim search = Program.My.MyProject.Forms.frm_Search_Voucher
                 search.cmbSearch.Text = "Narration"
                 search.txtEnterText.Text = "RENT"
                 search.btnSearch.PerformClick()
                 Assert.Equal(1, search.lstSearchVoucher.Items.Count)
                 Assert.Equal("Receipt", search.lstSearchVoucher.Items(0).SubItems(2).Text)
                 search.cmdPrint.PerformClick()
                 Assert.Equal("Please Select Voucher from List to print", Messages.Last())
                 search.lstSearchVoucher.Items(0).Selected = True
                 Raise(search, "lstSearchVoucher_Click")
                 Dim report = CatchReport()
                 search.cmdPrint.PerformClick()
                 Assert.IsType(Of Program.rptReceiptVoucherPrint)(report())
                 search.Button1.PerformClick()
                 Dim list = CType(Program.My.MyProject.Forms.frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource, Program.rptSearchVoucherList)
                 Assert.Equal(1, list.DataSource.Rows.Count)
                 ' Modify: the receipt opens in its editor in place of a line still being entered; leaving its
                 ' number doesn't find it as a duplicate of itself; Save rewrites it and keeps the old lines in History.
                 AddLine(receipt, "BANK", "not kept", "5")
                 Raise(search, "ToolStripMenuItem1_Click")
                 Assert.Equal(1, receipt.lstVoucher.Items.Count)
                 Raise(receipt, "txtVoucherNo_Leave")
                 Assert.DoesNotContain(Messages, Function(m) m.Contains("already exist"))
                 receipt.lstVoucher.Items(0).Selected = True
                 receipt.txtNarration.Text = "rent received in full"
                 receipt.txtAmount.Value = "950"
                 receipt.cmdAddEntry.PerformClick()
                 receipt.cmdSaveUpdate.PerformClick()
                 Assert.Equal(950D, CDec(Scalar("Select Voucher_Amount From Voucher_Entry")))
                 Assert.Equal(900D, CDec(Scalar("Select Voucher_Amount From History Where Flag='M'")))
                 ' Delete.
                 search.btnSearch.PerformClick()
                 search.lstSearchVoucher.Items(0).Selected = True
                 Raise(search, "lstSearchVoucher_Click")
                 Raise(search, "DeleteVoucherToolStripMenuItem_Click")
                 Assert.Equal("Voucher Deleted Successfully", Messages.Last())
                 Assert.Equal(0, CInt(Scalar("Select Count(*) From Voucher_Entry")))
                 Assert.Equal(950D, CDec(Scalar("Select Voucher_Amount From History Where Flag='D'")))
             End Sub)
    End Sub

    ''' <summary>Only "Yes Please" closes the day: the working date moves one day on.</summary>
    <Fact>
    Public Sub CloseDayMovesTheWorkingDate()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 Dim working = CDate(Scalar("Select WorkingDate From Master_Parameter"))
                 AnswerInput("yes")
                 main.CloseDayToolStripMenuItem.PerformClick()
                 Assert.Equal(working, CDate(Scalar("Select WorkingDate From Master_Parameter")))
                 AnswerInput("Yes Please")
                 main.CloseDayToolStripMenuItem.PerformClick()
                 Assert.Equal(working.AddDays(1), CDate(Scalar("Select WorkingDate From Master_Parameter")))
             End Sub)
    End Sub
End Class
