' Provides an auditing screen that lists journal vouchers whose debit and credit totals disagree,
' for a chosen unit and date range. Load fills the unit combo. The search button passes the chosen
' audit option to ChkDrCr, which queries the distinct vouchers, re-queries each voucher's lines,
' sums them and writes unbalanced ones into the grid. The query text, connection and date bounds
' come from shared sQry, ConnectionName, FDateFrom and FDateTo.
Imports System.Data.SqlClient

Public Class frmAuditing

    Dim adpUnit As SqlDataAdapter
    Dim dsUnit As New DataSet
    Dim dsMain As New DataSet
    Dim dsTrn As New DataSet
    Dim daMain As SqlDataAdapter
    ''' <summary>
    ''' i and j are the loop counters in both Load and ChkDrCr, so nothing should rely on their
    ''' values between calls.
    ''' </summary>
    Dim i, j, k As Integer

    Private Sub frmAuditing_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sQry = "Select Unit_ID,Unit_Name From Master_Region_Unit order by unit_Name"
        adpUnit = New SqlDataAdapter(sQry, ConnectionName)
        adpUnit.Fill(dsUnit, "Table1")
        cmbUnit.DataSource = dsUnit

        ' The copy swaps names against contents: column Unit_Name receives each Unit_ID, and
        ' column Unit_ID receives the upper-cased unit name. With the members set below, the combo
        ' shows the upper-cased names while SelectedValue yields the ID.
        Dim dtUnit As New DataTable
        dtUnit.Columns.Add("Unit_Name")
        dtUnit.Columns.Add("Unit_ID")
        Dim dRow As DataRow

        Dim dr As DataRow
        For Me.i = 0 To dsUnit.Tables(0).Rows.Count - 1
            dr = dsUnit.Tables(0).Rows(Me.i)
            dRow = dtUnit.NewRow
            dRow(0) = dr(0).ToString
            dRow(1) = dr(1).ToString.ToUpper
            dtUnit.Rows.Add(dRow)
            dr = Nothing
        Next

        cmbUnit.DataSource = dtUnit
        cmbUnit.DisplayMember = "Unit_ID"
        cmbUnit.ValueMember = "Unit_Name"

        ' Selecting index 0 presets the first audit option and needs the combo to hold at least
        ' one item.
        cmbAudit.SelectedIndex = 0
    End Sub

    Private Sub ChkDrCr()
        Dim Dbt, Crd As Decimal
        Dim lRow As Integer

        ' Columns are cleared on every run so repeated searches start from an empty grid.
        grdAuditing.Columns.Clear()
        grdAuditing.Columns.Add("VoucherDate", "Voucher Date")
        grdAuditing.Columns.Add("VoucherNo", "Voucher No")
        grdAuditing.Columns.Add("Dr", "Debit")
        grdAuditing.Columns.Add("Cr", "Credit")
        grdAuditing.Columns.Add("Diff", "Difference")

        sQry = "select distinct voucher_date,voucher_no from voucher_entry where voucher_type='J' and voucher_unit_id=@UnitId"
        sQry = sQry & " and (voucher_date >=@DateFrom and voucher_date <=@DateTo)"
        sQry = sQry & " order by voucher_date,voucher_no"
        daMain = New SqlDataAdapter(sQry, ConnectionName)
        daMain.SelectCommand.Parameters.AddWithValue("@UnitId", cmbUnit.SelectedValue)
        ' Both date bounds are passed as yyyy/MM/dd strings, inclusive at each end.
        daMain.SelectCommand.Parameters.AddWithValue("@DateFrom", Format(Convert.ToDateTime(FDateFrom), "yyyy/MM/dd"))
        daMain.SelectCommand.Parameters.AddWithValue("@DateTo", Format(Convert.ToDateTime(FDateTo), "yyyy/MM/dd"))
        dsMain = New DataSet
        daMain.Fill(dsMain)

        PG.Value = 0
        PG.Maximum = 100
        For Me.i = 0 To dsMain.Tables(0).Rows.Count - 1
            Dim dr As DataRow = dsMain.Tables(0).Rows(Me.i)
            Dbt = 0 : Crd = 0
            sQry = "select * from voucher_entry where voucher_type='J' and voucher_unit_id=@UnitId"
            sQry = sQry & " and voucher_date =@VoucherDate and voucher_No =@VoucherNo"
            daMain = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
            daMain.SelectCommand.Parameters.AddWithValue("@UnitId", cmbUnit.SelectedValue)
            daMain.SelectCommand.Parameters.AddWithValue("@VoucherDate", Format(dr("voucher_date"), "yyyy/MM/dd"))
            daMain.SelectCommand.Parameters.AddWithValue("@VoucherNo", dr("voucher_no"))
            dsTrn = New DataSet
            daMain.Fill(dsTrn)

            For Me.j = 0 To Me.dsTrn.Tables(0).Rows.Count - 1
                ' Any amount type other than D is counted as credit. For a voucher with lines D
                ' 500 and C 450, Dbt is 500 and Crd is 450, and the row shows a difference of 50.
                If Me.dsTrn.Tables(0).Rows(Me.j).Item("voucher_amount_type") = "D" Then
                    Dbt = Dbt + dsTrn.Tables(0).Rows(Me.j).Item("voucher_amount")
                Else
                    Crd = Crd + dsTrn.Tables(0).Rows(Me.j).Item("voucher_amount")
                End If
            Next
            ' The progress bar is set to fixed values for each voucher rather than advancing with
            ' i, so it only signals activity.
            PG.Value = 30
            If Dbt <> Crd Then
                PG.Value = 50
                ' The row count taken before Add is used as the index of the new row.
                lRow = grdAuditing.Rows.Count
                grdAuditing.Rows.Add()
                grdAuditing.Item(0, lRow).Value = Format(dr("voucher_date"), "dd/MM/yyyy")
                grdAuditing.Item(1, lRow).Value = dr("voucher_no")
                grdAuditing.Item(2, lRow).Value = Dbt
                grdAuditing.Item(3, lRow).Value = Crd
                grdAuditing.Item(4, lRow).Value = Dbt - Crd
            End If
            dr = Nothing
        Next
        PG.Value = 100
        MessageBox.Show("OK", "Audit...", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Only this exact option text triggers a check; any other selection does nothing.
        If cmbAudit.Text = "Check Dr/Cr Totals" Then
            Call ChkDrCr()
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
