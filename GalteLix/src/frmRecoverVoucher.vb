''' <summary>
''' Form that lists receipt vouchers found in HISTORY for the current unit but absent from
''' VOUCHER_ENTRY. Choosing the receipt option queries HISTORY, checks each voucher against
''' VOUCHER_ENTRY one at a time and adds unmatched ones to ListView1. It relies on shared state
''' outside the class, namely sQry, ADP, Cmd, ConnectionName and Report_Unit_ID, and each query step
''' overwrites sQry, ADP and Cmd.
''' </summary>
Public Class frmRecoverVoucher

    ''' <summary>
    ''' Index of the next item in lstSearchVoucher, reset to 0 at the start of each fill.
    ''' </summary>
    Dim CountCol As Integer
    Dim ds As DataSet

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick

    End Sub

    Private Sub Add_Columns_To_ListView()

        Me.lstSearchVoucher.Items.Clear()
        Me.lstSearchVoucher.Columns.Clear()

        Me.lstSearchVoucher.Columns.Add("Voucher No", 100, HorizontalAlignment.Right)
        Me.lstSearchVoucher.Columns.Add("Voucher Date", 100, HorizontalAlignment.Right)
        Me.lstSearchVoucher.Columns.Add("Voucher Type", 100, HorizontalAlignment.Right)
        Me.lstSearchVoucher.Columns.Add("Receipts", 100, HorizontalAlignment.Right)
        Me.lstSearchVoucher.Columns.Add("Payments", 100, HorizontalAlignment.Right)
        Me.lstSearchVoucher.Columns.Add("VNO", 50, HorizontalAlignment.Right)
        Me.lstSearchVoucher.Columns.Add("Narration", 400, HorizontalAlignment.Left)

    End Sub


    ''' <summary>
    ''' Runs whatever query sQry holds when called, and the result needs Voucher_No, Voucher_Date,
    ''' Voucher_Type, Credit, Debit, VNO1 and Narration columns. Sub-items are attached through
    ''' Items(CountCol) starting at 0, so the list must be empty beforehand, as after
    ''' Add_Columns_To_ListView, or the sub-items land on older rows.
    ''' </summary>
    Private Sub Fill_Voucher_Entry()

        Dim i As Short

        Dim Varlstitem As ListViewItem

        Dim dsView As New DataSet
        Dim drMain As DataRow

        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(dsView, "Voucher_entry")

        CountCol = 0
        For i = 0 To dsView.Tables(0).Rows.Count - 1

            drMain = dsView.Tables(0).Rows(i)

            Varlstitem = lstSearchVoucher.Items.Add(drMain("Voucher_No").ToString, 1)
            ' The dd/MM/yyyy pattern gives a two-digit day and month and a four-digit year.
            lstSearchVoucher.Items(CountCol).SubItems.Add(Format(drMain("Voucher_Date"), "dd/MM/yyyy"))

            lstSearchVoucher.Items(CountCol).SubItems.Add(drMain("Voucher_Type").ToString)
            lstSearchVoucher.Items(CountCol).SubItems.Add(drMain("Credit").ToString)
            lstSearchVoucher.Items(CountCol).SubItems.Add(drMain("Debit").ToString)
            lstSearchVoucher.Items(CountCol).SubItems.Add(drMain("VNO1").ToString)
            lstSearchVoucher.Items(CountCol).SubItems.Add(drMain("Narration").ToString)

            CountCol += 1

            ' Lets the form repaint and handle other events while a long result set loads.
            Application.DoEvents()
            drMain = Nothing
        Next

    End Sub

    Private Sub frmRecoverVoucher_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Add_Columns_To_ListView()
    End Sub

    Private Sub rdbRcpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbRcpt.Click
        If rdbRcpt.Checked = True Then
            ListView1.Items.Clear()

            sQry = "SELECT DISTINCT voucher_no, voucher_type1,Vno1"
            sQry &= " FROM HISTORY WHERE (flag = 'D' or Flag='M') and voucher_unit_id=@UnitID"
            sQry &= " and voucher_type1='R' ORDER BY voucher_no,voucher_type1"
            ds = New DataSet

            ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
            ' Substitutes String.Empty when Report_Unit_ID is Nothing, so the parameter always
            ' carries a value.
            ADP.SelectCommand.Parameters.AddWithValue("@UnitID", If(Report_Unit_ID, String.Empty))
            ADP.Fill(ds)

            Dim Varitm As ListViewItem
            Dim dr As DataRow

            For I = 0 To ds.Tables(0).Rows.Count - 1
                dr = ds.Tables(0).Rows(I)

                sQry = "SELECT COUNT(*)"
                sQry &= " FROM VOUCHER_ENTRY WHERE voucher_unit_id=@UnitID AND VOUCHER_NO=@VoucherNo"
                sQry = sQry & " and Vno1=@Vno1" & " and voucher_type1='R'"
                Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", If(Report_Unit_ID, String.Empty))
                Cmd.Parameters.AddWithValue("@VoucherNo", dr("voucher_no").ToString)
                Cmd.Parameters.AddWithValue("@Vno1", dr("Vno1").ToString)

                ' ExecuteScalar returns the count of matching VOUCHER_ENTRY rows, and only a zero
                ' count is listed. For example, voucher_no 15 with Vno1 3 appears only when no
                ' receipt row for the unit has both values.
                If Cmd.ExecuteScalar = 0 Then

                    Varitm = New ListViewItem(dr("voucher_type1").ToString)
                    Varitm.SubItems.Add(dr("voucher_no").ToString)

                    ListView1.Items.Add(Varitm)

                End If

                dr = Nothing
            Next

        End If
    End Sub

End Class
