' Sets up the voucher form on load and maps keys to navigation. Load reads the unit's working
' date, builds and clears the grid, then sets the mode from Global_Voucher_Type; any value other
' than Cash or Journal runs daily sale updation.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports NumbarTextBox

Partial Public Class frm_Acc_Cash_Voucher
    Inherits System.Windows.Forms.Form

    Private Sub frm_Acc_Cash_Voucher_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim k As String
        ' Asc gives the character code, held as text in k; the comparisons with 13 (Enter) and 27
        ' (Escape) convert it back to a number.
        k = Asc(e.KeyChar)
        If k = 13 Then
            SendKeys.Send("{TAB}")
        End If
        If k = 27 Then
            GroupBox5.Visible = False
            cmdSearch.Focus()
        End If
    End Sub

    Private Sub frm_Acc_Cash_Entry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sQry = "Select WorkingDate From Master_Parameter Where Unit_Id=" & Current_Unit_ID
        Cmd = New SqlCommand(sQry, ConnectionName)
        ' The query runs twice, once to test and once to format; with no matching row txtDate
        ' keeps its value.
        If Cmd.ExecuteScalar <> Nothing Then
            txtDate.Text = Format(Cmd.ExecuteScalar, "dd/MM/yyyy")
        End If
        Add_Columns_To_Grid()
        ResetForm()

        If Global_Voucher_Type = "Cash" Then
            Local_Voucher_Type = "C"
            lblVoucherType.Text = "Cash Voucher"
        ElseIf Global_Voucher_Type = "Journal" Then
            Local_Voucher_Type = "J"
            lblVoucherType.Text = "Journal Voucher"
        Else
            Dim rs As ADODB.Recordset
            rs = New ADODB.Recordset

            ' The date is sent month first, e.g. 05/03 for 5 March; any type S voucher that day
            ' means sales are already posted.
            sQry = "Select * From Voucher_Entry Where Voucher_Type1='S' And Voucher_Date='" & Format(Global_Working_Date, "MM/dd/yyyy") & "'"
            rs.Open(sQry, ConName, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)

            If rs.RecordCount > 0 Then
                MsgBox("Sale Already Updated", MsgBoxStyle.Information)
                Global_Voucher_Type = "Sale"
                Local_Voucher_Type = "C"
                lblVoucherType.Text = "Daily Sale Updation"
                ResetForm()
            Else
                Local_Voucher_Type = "C"
                lblVoucherType.Text = "Daily Sale Updation"
                Daily_Updation()
            End If
            rs.Close()
        End If
        Rpt1 = New rptPotVoucherPrint
        rptName = "rptPotVoucherPrint"
        ' Only rights code A may pick the account.
        If gUserRights = "A" Then
            cmbAccountMaster.Enabled = True
        Else
            cmbAccountMaster.Enabled = False
        End If
    End Sub
End Class
