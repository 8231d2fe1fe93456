Imports System.IO
Imports Program = GalteLix

''' <summary>Vouchers (jobs V1-V3, V6, U2, U3), entered from the main window.</summary>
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

    ''' <summary>V1: a receipt is added line by line and saved as Voucher_Entry rows of type C/R, numbered from 1.</summary>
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
End Class
