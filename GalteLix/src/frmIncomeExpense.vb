''' <summary>
''' Builds a region-by-unit income and expenditure statement for a chosen date range in a grid, then
''' prints it either through a Crystal report or as a text file for a dot-matrix printer. View reads
''' the regions, then each region's units. For every unit it runs an opening-balance query plus a
''' credit and a debit voucher query for each income or expense category, nets them and writes a
''' unit row, and it brackets each region's units with a pink heading row and a green Total row
''' before ending with a Grand Total row. Running sums live in class fields: the Tot* fields are
''' cleared at the start of each region and the gTot* fields at the start of each View. Both print
''' paths read their figures back from the grid cells, so they print whatever the last View
''' produced, and View enables Print when it finishes.
''' </summary>
Public Class frmIncomeExpense
    ''' <summary>
    ''' Holds the single HeadMaster row looked up by exact code for the first income column; its
    ''' Account_ID feeds that column's opening-balance and voucher queries.
    ''' </summary>
    Dim ds As DataSet
    Dim TotalIncome As Decimal
    Dim TotalExpenses As Decimal
    Dim NetProfitLoss As Decimal
    ''''--------- For Income --------------------
    Dim MiscIncome As Decimal
    ''' <summary>
    ''' Per-unit working values: each IncomeN or MiscIncome ends as opening balance plus credits
    ''' minus debits for one column, and its twin with the doubled digit or trailing 1 holds that
    ''' debit total; both are zeroed before each unit's queries.
    ''' </summary>
    Dim MiscIncome1 As Decimal
    Dim Income1 As Decimal
    Dim Income11 As Decimal
    Dim INcome2 As Decimal
    Dim income22 As Decimal
    Dim Income3 As Decimal
    Dim income33 As Decimal
    Dim Income4 As Decimal
    Dim income44 As Decimal
    Dim Income5 As Decimal
    Dim income55 As Decimal
    ''' <summary>
    ''' Per-region subtotals of the unit figures, cleared at the start of every region and written
    ''' to that region's Total row; the per-column ones are added to before the unit figures are
    ''' rounded.
    ''' </summary>
    Dim TotIncome1 As Decimal
    Dim TotIncome2 As Decimal
    Dim TotIncome3 As Decimal
    Dim TotIncome4 As Decimal
    Dim TotIncome5 As Decimal
    Dim TotlMisc As Decimal
    Dim TotTot As Decimal
    ''''For Grand Total
    Dim gTotIncome1 As Decimal
    ''' <summary>
    ''' Grand totals across all regions, cleared once per View and written to the final Grand Total
    ''' row; the per-column ones collect unrounded values, while gTotTot collects rounded unit
    ''' totals.
    ''' </summary>
    Dim gTotIncome2 As Decimal
    Dim gTotIncome3 As Decimal
    Dim gTotIncome4 As Decimal
    Dim gTotIncome5 As Decimal
    Dim gTotlMisc As Decimal
    Dim gTotTot As Decimal
    '''For Expenses
    Dim Expenses1 As Decimal
    ''' <summary>
    ''' Per-unit expense pairs shaped like the income ones, but each column ends as debits minus the
    ''' opening balance and credits; the doubled-digit twin, or MiscExps1, holds the debit total.
    ''' </summary>
    Dim Expenses11 As Decimal
    Dim Expenses2 As Decimal
    Dim Expenses22 As Decimal
    Dim Expenses3 As Decimal
    Dim Expenses33 As Decimal
    Dim MiscExps As Decimal
    Dim MiscExps1 As Decimal
    Dim TotExps As Decimal
    ''' <summary>
    ''' Per-region expense subtotals, cleared together with the income subtotals at the start of
    ''' each region.
    ''' </summary>
    Dim TotExp1 As Decimal
    Dim TotExp2 As Decimal
    Dim TotExp3 As Decimal
    Dim TotMisExp As Decimal
    Dim TotTotExps As Decimal
    ''''For grand Total
    Dim gTotExp1 As Decimal
    ''' <summary>
    ''' Expense grand totals across every region, cleared only at the start of View.
    ''' </summary>
    Dim gTotExp2 As Decimal
    Dim gTotExp3 As Decimal
    Dim gTotMisExp As Decimal
    Dim gTotTotExps As Decimal

    Dim TotBal As Decimal
    Dim gTotBal As Decimal
    ''' <summary>
    ''' dsRegion holds the region list for the whole run; dsUnit is refilled with one region's units
    ''' on each pass of the outer loop.
    ''' </summary>
    Dim dsUnit As DataSet
    Dim dsRegion As DataSet
    ''' <summary>
    ''' Region name of the grid row most recently printed by dosRpt, kept so that a page break can
    ''' repeat it under the new page's column headings.
    ''' </summary>
    Dim RegionN As String

    ''' <summary>
    ''' Sets both pickers to the global range and limits them to it, then lists the installed
    ''' printers for the dot-matrix path.
    ''' </summary>
    Private Sub frmIncomeExpense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Text = FDateFrom
        dtpTo.Text = FDateTo
        ' Both pickers share the same bounds, so neither date can leave the FDateFrom–FDateTo
        ' range that View also uses to build the opening-balance year.
        dtpFrom.MinDate = FDateFrom
        dtpFrom.MaxDate = FDateTo
        dtpTo.MinDate = FDateFrom
        dtpTo.MaxDate = FDateTo
        Fill_Printer_Name()
    End Sub
    ''' <summary>
    ''' Refills the printer combo box from the printers installed on the machine;
    ''' cmbPrinterName.Text later names the target printer for Print_Report.
    ''' </summary>
    Private Sub Fill_Printer_Name()
        cmbPrinterName.Items.Clear()
        For Each PrinterName In Printing.PrinterSettings.InstalledPrinters
            cmbPrinterName.Items.Add(PrinterName)
            ' Setting index 0 inside the loop leaves the first printer selected however many
            ' printers there are; with no printer installed the body never runs and nothing is
            ' selected.
            cmbPrinterName.SelectedIndex = 0
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the whole grid from the database in nested loops: regions, then units, then ten
    ''' categories per unit. Each category needs an opening-balance query and two voucher queries,
    ''' so every unit costs more than thirty round trips.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        ' Rejects an inverted range before anything is cleared, so the grid keeps the previous
        ' result.
        If dtpTo.Value < dtpFrom.Value Then
            MessageBox.Show("To Date can not be less than From Date")
            Return
        End If
        ' Each row below is appended and then filled through Grid.Rows(Grid.Rows.Count - 1), so
        ' nothing may add rows between an Add and the cell assignments that follow it.
        Grid.Rows.Clear()
        ' Exit stays disabled for the run because Application.DoEvents inside the unit loop lets
        ' clicks be processed while the grid is still being filled.
        btnExit.Enabled = False
        ' Regions whose Region_Code is 7, 8 or 9 are left out; the rest come in region_name order,
        ' which is the order their blocks appear in the grid.
        Dim StrSql As String = "select  * from Master_Region where Region_Code not in(7,8,9)  order by region_name"
        dsRegion = New DataSet
        ADP = New SqlClient.SqlDataAdapter(StrSql, ConnectionName)
        ADP.Fill(dsRegion)
        ' Grand totals are cleared here, once per View, so a repeated run does not add onto the
        ' earlier result.
        gTotIncome1 = 0
        gTotIncome2 = 0
        gTotIncome3 = 0
        gTotIncome4 = 0
        gTotIncome5 = 0
        gTotlMisc = 0
        gTotTot = 0
        'Group Expenses
        gTotExp1 = 0
        gTotExp2 = 0
        gTotExp3 = 0

        gTotMisExp = 0
        gTotTotExps = 0
        gTotBal = 0
        ' One pass per region: a heading row, one row per unit, then a Total row. A region with no
        ' units still gets its heading and a Total row of zeros.
        For A As Integer = 0 To dsRegion.Tables(0).Rows.Count - 1
            ' Heading row: colUnit and Regionname both carry the region name, the income cells are
            ' set to empty strings, and the expense cells are left unset.
            Grid.Rows.Add()
            Grid.Rows(Grid.Rows.Count - 1).Cells("colUnit").Value = CapitalLetter(dsRegion.Tables(0).Rows(A).Item("region_name").ToString)
            Grid.Rows(Grid.Rows.Count - 1).Cells("Regionname").Value = CapitalLetter(dsRegion.Tables(0).Rows(A).Item("region_name").ToString)
            ' Region "Yes" marks a heading row; dosRpt tests this flag to leave a blank line after
            ' it.
            Grid.Rows(Grid.Rows.Count - 1).Cells("Region").Value = "Yes"
            Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightPink
            Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome1").Value = ""
            Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome2").Value = ""
            Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome3").Value = ""
            Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome4").Value = ""
            Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome5").Value = ""
            Grid.Rows(Grid.Rows.Count - 1).Cells("colMisc").Value = ""
            Grid.Rows(Grid.Rows.Count - 1).Cells("colTotal").Value = ""
            ' Units are fetched per region through the @RegionID parameter, which is bound to the
            ' region's Region_id rather than to the Region_Code used in the filter above.
            StrSql = "select * from Master_Region_unit where unit_region_id=@RegionID " & _
                     " order by unit_name"

            dsUnit = New DataSet
            ADP = New SqlClient.SqlDataAdapter(StrSql, ConnectionName)
            ADP.SelectCommand.Parameters.AddWithValue("@RegionID", dsRegion.Tables(0).Rows(A).Item("Region_id"))
            ADP.Fill(dsUnit)
            ' The bar measures progress within the current region only: Maximum is the unit count
            ' and each unit sets Value to its 1-based position, so Value stays within range.
            ProgressBar1.Minimum = 0
            ProgressBar1.Maximum = dsUnit.Tables(0).Rows.Count
            ' Region subtotals restart here, so each Total row covers only this region's units.
            TotIncome1 = 0
            TotIncome2 = 0
            TotIncome3 = 0
            TotIncome4 = 0
            TotIncome5 = 0
            TotlMisc = 0
            TotTot = 0


            Income1 = 0
            Income11 = 0
            INcome2 = 0
            income22 = 0
            Income3 = 0
            income33 = 0
            Income4 = 0
            income44 = 0
            Income5 = 0
            income55 = 0
            MiscIncome = 0
            MiscIncome1 = 0

            'Expenses
            TotExp1 = 0
            TotExp2 = 0
            TotExp3 = 0

            TotMisExp = 0
            TotTotExps = 0
            TotBal = 0
            ' Per unit, each of the six income and four expense columns follows the same pattern:
            ' opening balance for the financial year, credits in the picked range, and debits in
            ' the same range, netted in the column's direction.
            For i As Integer = 0 To dsUnit.Tables(0).Rows.Count - 1
                ProgressBar1.Value = i + 1
                Dim f As Double = 0
                Income1 = 0
                Income11 = 0
                ''''Income Catagory
                StrSql = "Select HeadName as Account_Name,HeadID as Account_ID,Opening_Balance as Account_Opening_Balance,CombinedCode From  HeadMaster"
                ' The first income column is one exact account code; Rows(0) below requires
                ' HeadMaster to hold a row with this code.
                StrSql = StrSql & " Where CombinedCode ='61.0.001.0.00' "

                ds = New DataSet
                ADP = New SqlClient.SqlDataAdapter(StrSql, ConnectionName)
                ADP.Fill(ds)
                ' FYear is compared with the two years of the global range joined as text,
                ' from-year first, so two four-digit years give an eight-digit key. The year comes
                ' from FDateFrom and FDateTo, not from the pickers. The account id is written into
                ' the SQL, while the unit id is a parameter.
                StrSql = "Select sum(OBalance) From UnitOpeningBalance Where UnitID =@UnitID And AccountID=" & Val(ds.Tables(0).Rows(0).Item("Account_ID").ToString) & " And Fyear=" & DateValue(FDateFrom).Year & DateValue(FDateTo).Year
                ' Unlike the adapters, whose Fill opens and closes the connection as needed,
                ' ExecuteScalar requires ConnectionName to be an open SqlConnection already.
                Cmd = New SqlClient.SqlCommand(StrSql, ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                ' This SUM has no ISNULL, so a unit with no opening row returns DBNull; its
                ' ToString is an empty string, and Val of that is 0.
                f = Val(Cmd.ExecuteScalar.ToString)
                Income1 = f

                ' Credit ('C') total for the account and unit over the picked range; ISNULL makes
                ' the sum 0 rather than NULL when no voucher matches.
                StrSql = " SELECT  isnull(SUM(Voucher_Amount),0) AS Voucher_Amount FROM   dbo.Voucher_Entry where  voucher_Unit_ID =@UnitID"
                ' Dates go into the SQL as month-first text whatever display format the pickers
                ' use, and BETWEEN includes both end dates.
                StrSql = StrSql & "  And voucher_Account_id=@AccountID And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "'"
                StrSql = StrSql & "  And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'C') "
                Dim CMD1 As New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                CMD1.Parameters.AddWithValue("@AccountID", ds.Tables(0).Rows(0).Item("Account_ID"))
                If CMD1.ExecuteScalar <> Nothing Then
                    Income1 = Income1 + Val(CMD1.ExecuteScalar)
                End If
                ' Same query for debits ('D'); its total is kept apart in Income11 so that it can
                ' be subtracted.
                StrSql = " SELECT  isnull(SUM(Voucher_Amount),0) AS Voucher_Amount FROM   dbo.Voucher_Entry where  voucher_Unit_ID =@UnitID"
                StrSql = StrSql & "  And voucher_Account_id=@AccountID And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "'"
                StrSql = StrSql & "  And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'D') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                CMD1.Parameters.AddWithValue("@AccountID", ds.Tables(0).Rows(0).Item("Account_ID"))
                If CMD1.ExecuteScalar <> Nothing Then
                    Income11 = Val(CMD1.ExecuteScalar)
                End If
                ' Income columns net as opening plus credits minus debits: opening 1,000, credits
                ' 5,000 and debits 800 give 5,200. The subtotal and grand total below take this
                ' unrounded value.
                Income1 = Income1 - Income11

                TotIncome1 = TotIncome1 + Income1
                gTotIncome1 = gTotIncome1 + Income1
                '''======================================================================================================================
                f = 0
                INcome2 = 0
                income22 = 0
                ' The second column combines five account codes, so its opening balance is a
                ' single SUM over a join to HeadMaster rather than a lookup by id; ISNULL gives 0
                ' when none of them has an opening row.
                StrSql = "SELECT ISNULL(SUM(dbo.UnitOpeningBalance.OBalance), 0) AS OBalance" & _
                        " FROM    dbo.UnitOpeningBalance INNER JOIN" & _
                        "  dbo.HeadMaster ON dbo.UnitOpeningBalance.AccountID = dbo.HeadMaster.HeadID"
                StrSql = StrSql & " WHERE  ((dbo.HeadMaster.CombinedCode = '61.0.002.0.00')" & _
                        " OR (dbo.HeadMaster.CombinedCode = '61.0.006.0.00') OR " & _
                        "  (dbo.HeadMaster.CombinedCode = '61.0.007.0.00') OR"
                StrSql = StrSql & "(dbo.HeadMaster.CombinedCode = '61.0.009.0.00') OR " & _
                         " (dbo.HeadMaster.CombinedCode = '65.0.009.0.00')) AND dbo.UnitOpeningBalance.UnitID = @UnitID" & _
                        " AND dbo.UnitOpeningBalance.FYear = " & DateValue(FDateFrom).Year & DateValue(FDateTo).Year
                Cmd = New SqlClient.SqlCommand(StrSql, ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                f = Val(Cmd.ExecuteScalar.ToString)
                INcome2 = INcome2 + f

                ' Voucher sums reach the same five codes through the join on Voucher_Account_Id.
                ' The code lists in these three queries must stay identical, and the miscellaneous
                ' income queries exclude the same five codes.
                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " WHERE  (dbo.HeadMaster.CombinedCode = '61.0.002.0.00' OR dbo.HeadMaster.CombinedCode = '61.0.006.0.00' OR dbo.HeadMaster.CombinedCode = '61.0.007.0.00' OR" & _
                                " dbo.HeadMaster.CombinedCode = '61.0.009.0.00' OR dbo.HeadMaster.CombinedCode = '65.0.009.0.00') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'C') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                INcome2 = INcome2 + Val(CMD1.ExecuteScalar)

                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " WHERE  (dbo.HeadMaster.CombinedCode = '61.0.002.0.00' OR dbo.HeadMaster.CombinedCode = '61.0.006.0.00' OR dbo.HeadMaster.CombinedCode = '61.0.007.0.00' OR" & _
                                " dbo.HeadMaster.CombinedCode = '61.0.009.0.00' OR dbo.HeadMaster.CombinedCode = '65.0.009.0.00') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'D') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                income22 = Val(CMD1.ExecuteScalar)

                ' Nets the second column the same way as the first: opening plus credits minus
                ' debits.
                INcome2 = INcome2 - income22
                TotIncome2 = TotIncome2 + INcome2
                gTotIncome2 = gTotIncome2 + INcome2

                '''======================================================================================================================
                f = 0
                Income3 = 0
                income33 = 0
                ' Third column: two exact codes, '61.0.003.0.00' and '61.0.004.0.00', in the same
                ' three-query shape.
                StrSql = "SELECT ISNULL(SUM(dbo.UnitOpeningBalance.OBalance), 0) AS OBalance" & _
                        " FROM    dbo.UnitOpeningBalance INNER JOIN" & _
                        "  dbo.HeadMaster ON dbo.UnitOpeningBalance.AccountID = dbo.HeadMaster.HeadID"
                StrSql = StrSql & " WHERE  (dbo.HeadMaster.CombinedCode ='61.0.003.0.00' or dbo.HeadMaster.combinedcode='61.0.004.0.00') "
                StrSql = StrSql & " AND dbo.UnitOpeningBalance.UnitID = @UnitID" & _
                        " AND dbo.UnitOpeningBalance.FYear = " & DateValue(FDateFrom).Year & DateValue(FDateTo).Year
                Cmd = New SqlClient.SqlCommand(StrSql, ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                f = Val(Cmd.ExecuteScalar.ToString)
                Income3 = Income3 + f

                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " WHERE  (dbo.HeadMaster.CombinedCode ='61.0.003.0.00' or dbo.HeadMaster.combinedcode='61.0.004.0.00') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'C') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                Income3 = Income3 + Val(CMD1.ExecuteScalar)

                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " WHERE  (dbo.HeadMaster.CombinedCode ='61.0.003.0.00' or dbo.HeadMaster.combinedcode='61.0.004.0.00') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'D') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                income33 = Val(CMD1.ExecuteScalar)

                Income3 = Income3 - income33
                TotIncome3 = TotIncome3 + Income3
                gTotIncome3 = gTotIncome3 + Income3

                '''======================================================================================================================
                f = 0
                Income4 = 0
                income44 = 0
                ' Fourth column: every head whose code starts with '63.0.', matched with LIKE in
                ' all three queries.
                StrSql = "SELECT ISNULL(SUM(dbo.UnitOpeningBalance.OBalance), 0) AS OBalance" & _
                         " FROM    dbo.UnitOpeningBalance INNER JOIN" & _
                         "  dbo.HeadMaster ON dbo.UnitOpeningBalance.AccountID = dbo.HeadMaster.HeadID"
                StrSql = StrSql & " WHERE  (  dbo.HeadMaster.CombinedCode like '63.0.%') "
                StrSql = StrSql & " AND dbo.UnitOpeningBalance.UnitID = @UnitID" & _
                         " AND dbo.UnitOpeningBalance.FYear = " & DateValue(FDateFrom).Year & DateValue(FDateTo).Year
                Cmd = New SqlClient.SqlCommand(StrSql, ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                f = Val(Cmd.ExecuteScalar.ToString)
                Income4 = Income4 + f

                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " WHERE  (  dbo.HeadMaster.CombinedCode like '63.0.%') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'C') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                Income4 = Income4 + Val(CMD1.ExecuteScalar)

                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " WHERE  ( dbo.HeadMaster.CombinedCode like '63.0.%') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'D') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                income44 = Val(CMD1.ExecuteScalar)

                Income4 = Income4 - income44
                TotIncome4 = TotIncome4 + Income4
                gTotIncome4 = gTotIncome4 + Income4
                '''======================================================================================================================
                f = 0
                Income5 = 0
                income55 = 0
                ' Fifth column: every head whose code starts with '62.', a wider prefix than the
                ' other patterns, matched the same way.
                StrSql = "SELECT ISNULL(SUM(dbo.UnitOpeningBalance.OBalance), 0) AS OBalance" & _
                         " FROM    dbo.UnitOpeningBalance INNER JOIN" & _
                         "  dbo.HeadMaster ON dbo.UnitOpeningBalance.AccountID = dbo.HeadMaster.HeadID"
                StrSql = StrSql & " WHERE  ( dbo.HeadMaster.CombinedCode like '62.%') "
                StrSql = StrSql & " AND dbo.UnitOpeningBalance.UnitID = @UnitID" & _
                         " AND dbo.UnitOpeningBalance.FYear = " & DateValue(FDateFrom).Year & DateValue(FDateTo).Year
                Cmd = New SqlClient.SqlCommand(StrSql, ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                f = Val(Cmd.ExecuteScalar.ToString)
                Income5 = Income5 + f

                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " WHERE  ( dbo.HeadMaster.CombinedCode like '62.%') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'C') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                Income5 = Income5 + Val(CMD1.ExecuteScalar)

                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " WHERE  ( dbo.HeadMaster.CombinedCode like '62.%') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'D') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                income55 = Val(CMD1.ExecuteScalar)

                Income5 = Income5 - income55
                TotIncome5 = TotIncome5 + Income5
                gTotIncome5 = gTotIncome5 + Income5
                '''======================================================================================================================
                f = 0
                MiscIncome = 0
                MiscIncome1 = 0
                ' Miscellaneous income covers heads typed 'INCOME' that none of the five columns
                ' above claims. The exclusions repeat the same exact codes and LIKE patterns, so
                ' an INCOME head lands in at most one income column, and adding a code to a named
                ' column means excluding it here as well.
                StrSql = "SELECT ISNULL(SUM(dbo.UnitOpeningBalance.OBalance), 0) AS OBalance" & _
                         " FROM    dbo.UnitOpeningBalance INNER JOIN" & _
                         "  dbo.HeadMaster ON dbo.UnitOpeningBalance.AccountID = dbo.HeadMaster.HeadID"
                StrSql = StrSql & " WHERE  dbo.HeadMaster.HeadType='INCOME' and (dbo.HeadMaster.CombinedCode <> '61.0.001.0.00' " & _
                         "and dbo.HeadMaster.CombinedCode <> '61.0.002.0.00' and dbo.HeadMaster.CombinedCode <> '61.0.006.0.00' and dbo.HeadMaster.CombinedCode <> '61.0.007.0.00' " & _
                         "and dbo.HeadMaster.CombinedCode <> '61.0.009.0.00' and dbo.HeadMaster.CombinedCode <> '65.0.009.0.00'"
                StrSql = StrSql & " and dbo.HeadMaster.CombinedCode <> '61.0.003.0.00' and dbo.HeadMaster.CombinedCode <> '61.0.004.0.00' and dbo.HeadMaster.CombinedCode not like '63.0.%' and dbo.HeadMaster.CombinedCode not like '62.%')"
                StrSql = StrSql & " AND dbo.UnitOpeningBalance.UnitID = @UnitID" & _
                         " AND dbo.UnitOpeningBalance.FYear = " & DateValue(FDateFrom).Year & DateValue(FDateTo).Year
                Cmd = New SqlClient.SqlCommand(StrSql, ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                f = Val(Cmd.ExecuteScalar.ToString)
                MiscIncome = MiscIncome + f

                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " WHERE  dbo.HeadMaster.HeadType='INCOME' and (dbo.HeadMaster.CombinedCode <> '61.0.001.0.00' " & _
                         "and dbo.HeadMaster.CombinedCode <> '61.0.002.0.00' and dbo.HeadMaster.CombinedCode <> '61.0.006.0.00' and dbo.HeadMaster.CombinedCode <> '61.0.007.0.00' " & _
                         "and dbo.HeadMaster.CombinedCode <> '61.0.009.0.00' and dbo.HeadMaster.CombinedCode <> '65.0.009.0.00'"
                StrSql = StrSql & " and dbo.HeadMaster.CombinedCode <> '61.0.003.0.00' and dbo.HeadMaster.CombinedCode <> '61.0.004.0.00' and dbo.HeadMaster.CombinedCode not like '63.0.%' and dbo.HeadMaster.CombinedCode not like '62.%') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'C') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                MiscIncome = MiscIncome + Val(CMD1.ExecuteScalar)

                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " WHERE  dbo.HeadMaster.HeadType='INCOME' and (dbo.HeadMaster.CombinedCode <> '61.0.001.0.00' " & _
                         "and dbo.HeadMaster.CombinedCode <> '61.0.002.0.00' and dbo.HeadMaster.CombinedCode <> '61.0.006.0.00' and dbo.HeadMaster.CombinedCode <> '61.0.007.0.00' " & _
                         "and dbo.HeadMaster.CombinedCode <> '61.0.009.0.00' and dbo.HeadMaster.CombinedCode <> '65.0.009.0.00'"
                StrSql = StrSql & " and dbo.HeadMaster.CombinedCode <> '61.0.003.0.00' and dbo.HeadMaster.CombinedCode <> '61.0.004.0.00' and dbo.HeadMaster.CombinedCode not like '63.0.%' and dbo.HeadMaster.CombinedCode not like '62.%') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'D') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                MiscIncome1 = Val(CMD1.ExecuteScalar)

                ' Same netting as the named income columns: opening plus credits minus debits.
                MiscIncome = MiscIncome - MiscIncome1
                TotlMisc = TotlMisc + MiscIncome
                gTotlMisc = gTotlMisc + MiscIncome
                ' END INCOME

                'Expenses
                f = 0
                Expenses1 = 0
                Expenses11 = 0
                ' Expense columns take only heads with HeadType 'EXPENDITURE'; this first one
                ' matches codes beginning '51.1.'.
                StrSql = "SELECT ISNULL(SUM(dbo.UnitOpeningBalance.OBalance), 0) AS OBalance" & _
                         " FROM    dbo.UnitOpeningBalance INNER JOIN" & _
                         "  dbo.HeadMaster ON dbo.UnitOpeningBalance.AccountID = dbo.HeadMaster.HeadID"
                StrSql = StrSql & " Where dbo.HeadMaster.HeadType='EXPENDITURE' and (dbo.HeadMaster.combinedcode like '51.1.%')"
                StrSql = StrSql & " AND dbo.UnitOpeningBalance.UnitID = @UnitID" & _
                         " AND dbo.UnitOpeningBalance.FYear = " & DateValue(FDateFrom).Year & DateValue(FDateTo).Year
                Cmd = New SqlClient.SqlCommand(StrSql, ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                f = Val(Cmd.ExecuteScalar.ToString)
                Expenses1 = Expenses1 + f

                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " Where dbo.HeadMaster.HeadType='EXPENDITURE' and (dbo.HeadMaster.combinedcode like '51.1.%') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'C') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                Expenses1 = Expenses1 + Val(CMD1.ExecuteScalar)

                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " Where dbo.HeadMaster.HeadType='EXPENDITURE' and (dbo.HeadMaster.combinedcode like '51.1.%') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'D') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                Expenses11 = Val(CMD1.ExecuteScalar)

                ' Expenses net the other way round, as debits minus opening and credits: opening
                ' 200, credits 100 and debits 3,000 give 3,000 − 300 = 2,700.
                Expenses1 = Expenses11 - Expenses1
                TotExp1 = TotExp1 + Expenses1
                gTotExp1 = gTotExp1 + Expenses1
                ''''----------------------------------------------------------------------------
                f = 0
                Expenses2 = 0
                Expenses22 = 0
                ' Second expense column: 'EXPENDITURE' heads with codes beginning '53.0.', netted
                ' as debits minus opening and credits.
                StrSql = "SELECT ISNULL(SUM(dbo.UnitOpeningBalance.OBalance), 0) AS OBalance" & _
                        " FROM    dbo.UnitOpeningBalance INNER JOIN" & _
                        "  dbo.HeadMaster ON dbo.UnitOpeningBalance.AccountID = dbo.HeadMaster.HeadID"
                StrSql = StrSql & " Where dbo.HeadMaster.HeadType='EXPENDITURE' and (dbo.HeadMaster.combinedcode like '53.0.%')"
                StrSql = StrSql & " AND dbo.UnitOpeningBalance.UnitID = @UnitID" & _
                         " AND dbo.UnitOpeningBalance.FYear = " & DateValue(FDateFrom).Year & DateValue(FDateTo).Year
                Cmd = New SqlClient.SqlCommand(StrSql, ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                f = Val(Cmd.ExecuteScalar.ToString)
                Expenses2 = Expenses2 + f

                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " Where dbo.HeadMaster.HeadType='EXPENDITURE' and (dbo.HeadMaster.combinedcode like '53.0.%') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'C') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                Expenses2 = Expenses2 + Val(CMD1.ExecuteScalar)

                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " Where dbo.HeadMaster.HeadType='EXPENDITURE' and (dbo.HeadMaster.combinedcode like '53.0.%') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'D') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                Expenses22 = Val(CMD1.ExecuteScalar)

                Expenses2 = Expenses22 - Expenses2
                TotExp2 = TotExp2 + Expenses2
                gTotExp2 = gTotExp2 + Expenses2
                ''-----------------------------------------------------------------------------
                f = 0
                Expenses3 = 0
                Expenses33 = 0
                ' Third expense column: 'EXPENDITURE' codes beginning '52.0.', later written to
                ' the colPayEmp cell.
                StrSql = "SELECT ISNULL(SUM(dbo.UnitOpeningBalance.OBalance), 0) AS OBalance" & _
                         " FROM    dbo.UnitOpeningBalance INNER JOIN" & _
                         "  dbo.HeadMaster ON dbo.UnitOpeningBalance.AccountID = dbo.HeadMaster.HeadID"
                StrSql = StrSql & " Where dbo.HeadMaster.HeadType='EXPENDITURE' and (dbo.HeadMaster.combinedcode like '52.0.%')"
                StrSql = StrSql & " AND dbo.UnitOpeningBalance.UnitID = @UnitID" & _
                         " AND dbo.UnitOpeningBalance.FYear = " & DateValue(FDateFrom).Year & DateValue(FDateTo).Year
                Cmd = New SqlClient.SqlCommand(StrSql, ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                f = Val(Cmd.ExecuteScalar.ToString)
                Expenses3 = Expenses3 + f

                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " Where dbo.HeadMaster.HeadType='EXPENDITURE' and (dbo.HeadMaster.combinedcode like '52.0.%') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'C') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                Expenses3 = Expenses3 + Val(CMD1.ExecuteScalar)

                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " Where dbo.HeadMaster.HeadType='EXPENDITURE' and (dbo.HeadMaster.combinedcode like '52.0.%') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'D') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                Expenses33 = Val(CMD1.ExecuteScalar)
                Expenses3 = Expenses33 - Expenses3
                TotExp3 = TotExp3 + Expenses3
                gTotExp3 = gTotExp3 + Expenses3

                '----------------------------------------------------======================================================
                f = 0
                MiscExps = 0
                MiscExps1 = 0
                ' Miscellaneous expenses are the 'EXPENDITURE' heads outside the three patterns
                ' above, so each such head is counted in exactly one expense column; a new expense
                ' column needs its pattern excluded here too.
                StrSql = "SELECT ISNULL(SUM(dbo.UnitOpeningBalance.OBalance), 0) AS OBalance" & _
                         " FROM    dbo.UnitOpeningBalance INNER JOIN" & _
                         "  dbo.HeadMaster ON dbo.UnitOpeningBalance.AccountID = dbo.HeadMaster.HeadID"
                StrSql = StrSql & " Where dbo.HeadMaster.HeadType='EXPENDITURE' and (dbo.HeadMaster.combinedcode not like '52.0.%'and dbo.HeadMaster.combinedcode not like '53.0.%' and dbo.HeadMaster.combinedcode not like '51.1.%')"
                StrSql = StrSql & " AND dbo.UnitOpeningBalance.UnitID = @UnitID" & _
                         " AND dbo.UnitOpeningBalance.FYear = " & DateValue(FDateFrom).Year & DateValue(FDateTo).Year
                Cmd = New SqlClient.SqlCommand(StrSql, ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                f = Val(Cmd.ExecuteScalar.ToString)
                MiscExps = MiscExps + f

                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " Where dbo.HeadMaster.HeadType='EXPENDITURE' and (dbo.HeadMaster.combinedcode not like '52.0.%'and dbo.HeadMaster.combinedcode not like '53.0.%' and dbo.HeadMaster.combinedcode not like '51.1.%') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'C') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                MiscExps = MiscExps + Val(CMD1.ExecuteScalar)

                StrSql = " SELECT isnull(SUM(dbo.Voucher_Entry.Voucher_Amount),0) AS Voucher_Amount FROM  dbo.HeadMaster INNER JOIN dbo.Voucher_Entry ON dbo.HeadMaster.HeadID = dbo.Voucher_Entry.Voucher_Account_Id"
                StrSql = StrSql & " Where dbo.HeadMaster.HeadType='EXPENDITURE' and (dbo.HeadMaster.combinedcode not like '52.0.%'and dbo.HeadMaster.combinedcode not like '53.0.%' and dbo.HeadMaster.combinedcode not like '51.1.%') AND (dbo.Voucher_Entry.Voucher_Unit_ID = @UnitID)"
                StrSql = StrSql & " And Voucher_Date Between '" & Format(DateValue(dtpFrom.Text), "MM/dd/yyyy") & "' And  '" & Format(DateValue(dtpTo.Text), "MM/dd/yyyy") & "' and (Voucher_Amount_Type = 'D') "
                CMD1 = New SqlClient.SqlCommand(StrSql, ConnectionName)
                CMD1.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(i).Item("unit_id"))
                MiscExps1 = Val(CMD1.ExecuteScalar)

                ' Debits minus opening and credits, as for the other expense columns.
                MiscExps = MiscExps1 - MiscExps
                TotMisExp = TotMisExp + MiscExps
                gTotMisExp = gTotMisExp + MiscExps
                ' End Expenses

                Income1 = Math.Round(Income1)
                ' Rounding to whole units happens only now, after the region and grand per-column
                ' subtotals were updated. Math.Round on Decimal rounds halves to even, so 2.5
                ' becomes 2 and 3.5 becomes 4.
                INcome2 = Math.Round(INcome2)
                Income3 = Math.Round(Income3)
                Income4 = Math.Round(Income4)
                Income5 = Math.Round(Income5)
                MiscIncome = Math.Round(MiscIncome)

                Expenses1 = Math.Round(Expenses1)
                Expenses2 = Math.Round(Expenses2)
                Expenses3 = Math.Round(Expenses3)
                MiscExps = Math.Round(MiscExps)

                ' Unit row: Region "No" marks it as neither a heading nor a total, and Regionname
                ' repeats the parent region for the dot-matrix page headings.
                Grid.Rows.Add()
                Grid.Rows(Grid.Rows.Count - 1).Cells("colUnit").Value = CapitalLetter(dsUnit.Tables(0).Rows(i).Item("unit_name").ToString)
                Grid.Rows(Grid.Rows.Count - 1).Cells("Region").Value = "No"
                Grid.Rows(Grid.Rows.Count - 1).Cells("Regionname").Value = CapitalLetter(dsRegion.Tables(0).Rows(A).Item("region_name").ToString)
                Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome1").Value = Income1
                Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome2").Value = INcome2
                Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome3").Value = Income3
                Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome4").Value = Income4
                Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome5").Value = Income5
                Grid.Rows(Grid.Rows.Count - 1).Cells("colMisc").Value = MiscIncome
                ' The row's income total, expense total and balance are all computed from the
                ' rounded values, so they agree with the figures shown in the same row.
                Grid.Rows(Grid.Rows.Count - 1).Cells("colTotal").Value = Income1 + INcome2 + Income3 + Income4 + Income5 + MiscIncome
                ' opExpns gets the '51.1.' column, AdmExp the '53.0.' column and colPayEmp the
                ' '52.0.' column, while TotExp sums all four expense figures.
                Grid.Rows(Grid.Rows.Count - 1).Cells("opExpns").Value = Expenses1
                Grid.Rows(Grid.Rows.Count - 1).Cells("AdmExp").Value = Expenses2
                Grid.Rows(Grid.Rows.Count - 1).Cells("colPayEmp").Value = Expenses3
                Grid.Rows(Grid.Rows.Count - 1).Cells("MiscExp").Value = MiscExps
                Grid.Rows(Grid.Rows.Count - 1).Cells("TotExp").Value = Expenses1 + Expenses2 + Expenses3 + MiscExps
                Grid.Rows(Grid.Rows.Count - 1).Cells("Balance").Value = Income1 + INcome2 + Income3 + Income4 + Income5 + MiscIncome - (Expenses1 + Expenses2 + Expenses3 + MiscExps)

                ' TotTot and TotTotExps, and their grand counterparts, collect rounded unit
                ' totals, while the per-column subtotals collected unrounded values, so a Total
                ' row's columns need not add up to its total. Two units with 10.4 in the first
                ' column show 10 each and add 20 to TotTot, but TotIncome1 holds 20.8 and displays
                ' as 21.
                TotTot = TotTot + Income1 + INcome2 + Income3 + Income4 + Income5 + MiscIncome
                gTotTot = gTotTot + Income1 + INcome2 + Income3 + Income4 + Income5 + MiscIncome


                TotTotExps = TotTotExps + Expenses1 + Expenses2 + MiscExps + Expenses3
                gTotTotExps = gTotTotExps + Expenses1 + Expenses2 + MiscExps + Expenses3
                ' Lets the form repaint the grid and progress bar between units, since the whole
                ' run happens on the UI thread inside this click handler.
                Application.DoEvents()
            Next


            ' Region Total row: the colUnit text "Total" is the marker both print paths test for,
            ' and Region is left blank.
            Grid.Rows.Add()
            Grid.Rows(Grid.Rows.Count - 1).Cells("colUnit").Value = "Total"
            Grid.Rows(Grid.Rows.Count - 1).Cells("Region").Value = ""
            Grid.Rows(Grid.Rows.Count - 1).Cells("Regionname").Value = CapitalLetter(dsRegion.Tables(0).Rows(A).Item("region_name").ToString)

            ' Column subtotals are rounded only for display; the fields keep their unrounded sums.
            Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome1").Value = Math.Round(TotIncome1)
            Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome2").Value = Math.Round(TotIncome2)
            Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome3").Value = Math.Round(TotIncome3)
            Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome4").Value = Math.Round(TotIncome4)
            Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome5").Value = Math.Round(TotIncome5)
            Grid.Rows(Grid.Rows.Count - 1).Cells("colMisc").Value = Math.Round(TotlMisc)
            Grid.Rows(Grid.Rows.Count - 1).Cells("colTotal").Value = Math.Round(TotTot)
            Grid.Rows(Grid.Rows.Count - 1).Cells("opExpns").Value = Math.Round(TotExp1)
            Grid.Rows(Grid.Rows.Count - 1).Cells("AdmExp").Value = Math.Round(TotExp2)
            Grid.Rows(Grid.Rows.Count - 1).Cells("colPayEmp").Value = Math.Round(TotExp3)
            Grid.Rows(Grid.Rows.Count - 1).Cells("MiscExp").Value = Math.Round(TotMisExp)
            Grid.Rows(Grid.Rows.Count - 1).Cells("TotExp").Value = Math.Round(TotTotExps)
            ' Balance is the rounded income total less the rounded expense total, the same two
            ' figures shown in colTotal and TotExp of this row.
            Grid.Rows(Grid.Rows.Count - 1).Cells("Balance").Value = Math.Round(TotTot) - Math.Round(TotTotExps)
            Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGreen
        Next
        '''''''Grand Total

        Grid.Rows.Add()
        ' The Grand Total row leaves Regionname unset, so it carries no region name for a
        ' dot-matrix page heading.
        Grid.Rows(Grid.Rows.Count - 1).Cells("colUnit").Value = "Grand Total"
        Grid.Rows(Grid.Rows.Count - 1).Cells("Region").Value = ""

        Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome1").Value = Math.Round(gTotIncome1)
        Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome2").Value = Math.Round(gTotIncome2)
        Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome3").Value = Math.Round(gTotIncome3)
        Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome4").Value = Math.Round(gTotIncome4)
        Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome5").Value = Math.Round(gTotIncome5)
        Grid.Rows(Grid.Rows.Count - 1).Cells("colMisc").Value = Math.Round(gTotlMisc)
        Grid.Rows(Grid.Rows.Count - 1).Cells("colTotal").Value = Math.Round(gTotTot)
        Grid.Rows(Grid.Rows.Count - 1).Cells("opExpns").Value = Math.Round(gTotExp1)
        Grid.Rows(Grid.Rows.Count - 1).Cells("AdmExp").Value = Math.Round(gTotExp2)
        Grid.Rows(Grid.Rows.Count - 1).Cells("colPayEmp").Value = Math.Round(gTotExp3)
        Grid.Rows(Grid.Rows.Count - 1).Cells("MiscExp").Value = Math.Round(gTotMisExp)
        Grid.Rows(Grid.Rows.Count - 1).Cells("TotExp").Value = Math.Round(gTotTotExps)
        ' Same rule as the region rows: the balance comes from the rounded grand income and
        ' expense totals.
        Grid.Rows(Grid.Rows.Count - 1).Cells("Balance").Value = Math.Round(gTotTot) - Math.Round(gTotTotExps)
        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Wheat
        ' The modal notice comes before the progress bar reset and the button changes, so those
        ' take effect only after the user dismisses it.
        MessageBox.Show("Ok...", "Head-Wise Statement...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ProgressBar1.Value = 0
        ' Print is enabled here, at the end of a completed run; both print paths read only from
        ' the grid.
        btnPrint.Enabled = True
        btnExit.Enabled = True

    End Sub

    ''' <summary>
    ''' Chooses the output from the two radio buttons; each is tested on its own, so the two checks
    ''' are independent.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If rdbLaser.Checked = True Then
            ' The typed table from DataSet1 supplies the column names the report expects; its Copy
            ' carries that schema into a plain DataTable that receives the rows.
            Dim dt As New DataSet1.dtIncomeExpDataTable
            Dim DtRow As DataRow
            Dim copydt As DataTable = dt.Copy()
            ' Every grid row is copied, including region headings and totals. Figures go through
            ' Val, so a blank income cell on a heading row becomes 0.
            For I = 0 To Grid.Rows.Count - 1
                DtRow = copydt.NewRow
                DtRow("unit") = Grid.Rows(I).Cells("colUnit").Value
                DtRow("Lodgin") = Val(Grid.Rows(I).Cells("colIncome1").Value)
                DtRow("Catering") = Val(Grid.Rows(I).Cells("colIncome2").Value)
                DtRow("Bar") = Val(Grid.Rows(I).Cells("colIncome3").Value)
                DtRow("Boating") = Val(Grid.Rows(I).Cells("colIncome4").Value)
                DtRow("TPT") = Val(Grid.Rows(I).Cells("colIncome5").Value)
                DtRow("Misc") = Val(Grid.Rows(I).Cells("colMisc").Value)
                DtRow("Total") = Val(Grid.Rows(I).Cells("coltotal").Value)
                DtRow("OpExp") = Val(Grid.Rows(I).Cells("OpExpns").Value)
                DtRow("AdminExp") = Val(Grid.Rows(I).Cells("AdmExp").Value)
                DtRow("MiscExp") = Val(Grid.Rows(I).Cells("MiscExp").Value)
                DtRow("TotalExp") = Val(Grid.Rows(I).Cells("TotExp").Value)
                DtRow("ProftLoss") = Val(Grid.Rows(I).Cells("Balance").Value)
                DtRow("PayEmp") = Val(Grid.Rows(I).Cells("colPayEmp").Value)
                ' Region copies the "Yes", "No" or blank marker that tells heading, unit and total
                ' rows apart.
                DtRow("Region") = Grid.Rows(I).Cells("Region").Value

                copydt.Rows.Add(DtRow)
                ' After each region Total an empty row is added, leaving a blank line between
                ' region blocks in the report.
                If Grid.Rows(I).Cells("colUnit").Value = "Total" Then
                    DtRow = copydt.NewRow
                    copydt.Rows.Add(DtRow)
                End If
            Next
            ' Parameters are set by position: 0 takes Global_Unit_Name, 1 a fixed title line and 2
            ' the date range, written day-first unlike the month-first dates used in the SQL.
            Dim rpt As New cryIncomeExp
            rpt.SetDataSource(copydt)
            rpt.SetParameterValue(0, Global_Unit_Name)
            rpt.SetParameterValue(2, "Income & Expenditure Statement From Dated : " & Format(DateValue(dtpFrom.Text), "dd/MM/yyyy") + "-" + Format(DateValue(dtpTo.Text), "dd/MM/yyyy"))
            rpt.SetParameterValue(1, "NORTHWIND HOLIDAY RESORTS INC.")
            ' The shared viewer form is given the report and shown without blocking this form.
            frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = rpt
            frm_Crystal_Report_Viewer.Show()

        End If
        If rdbDotMatrix.Checked = True Then
            dosRpt()
        End If

    End Sub

    ''' <summary>
    ''' Writes the grid as fixed-column text to a temporary file through Pstr, then hands the file
    ''' and the selected printer name to Print_Report. Pstr gets the line counter nol, a starting
    ''' column, the text and a "Yes" or empty flag; only the first and last calls pass a mode, "O"
    ''' or "C", together with the file path.
    ''' </summary>
    Private Sub dosRpt()
        Dim JjStrings As String
        Dim Page_No As Integer = 1
        ' A fixed name in the user's temp folder, so each run reuses the same file.
        JjStrings = IO.Path.Combine(IO.Path.GetTempPath(), "IncmExpStmt.txt") '--- This is Temporary file path  for print 
        Dim nol As Integer = 1
        Pstr(nol, 1, Chr(27) + "CH", "Yes", "O", JjStrings)
        nol = nol + 1
        Pstr(nol, 1, Chr(14) + "NORTHWIND HOLIDAY RESORTS INC.", "Yes", "", "")

        nol = nol + 1
        Pstr(nol, 1, Chr(14) + "Income & Expenditure Statement From Dated : " & Format(DateValue(dtpFrom.Text), "dd/MM/yyyy") + "-" + Format(DateValue(dtpTo.Text), "dd/MM/yyyy"), "Yes", "", "")
        nol = nol + 1
        ' Rules are 210 dashes wide, wider than the last value field, which starts at column 184
        ' and spans 12 characters.
        Pstr(nol, 1, Chr(15) & StrDup(210, "-"), "Yes", "", "")

        nol = nol + 1
        ' Headings start 5 columns to the right of their value fields below: values start at 40,
        ' 52 and so on up to 184 in steps of 12, headings at 45, 57 and so on up to 189.
        Pstr(nol, 1, "Unit", "", "", "")
        Pstr(nol, 45, "Lodging", "", "", "")
        Pstr(nol, 57, "Catering", "", "", "")
        Pstr(nol, 69, "Bar Inc.", "", "", "")
        Pstr(nol, 81, "Boating", "", "", "")
        Pstr(nol, 93, "TPT Inc.", "", "", "")
        Pstr(nol, 105, "Misc Inc", "", "", "")
        Pstr(nol, 117, "Total Inc", "", "", "")
        Pstr(nol, 129, "Ope Exp", "", "", "")
        Pstr(nol, 141, "Adm Exp", "", "", "")
        Pstr(nol, 153, "Pay Emp", "", "", "")
        Pstr(nol, 165, "Misc Exp", "", "", "")
        Pstr(nol, 177, "Tot Exp", "", "", "")
        Pstr(nol, 189, "P & L(+/-)", "Yes", "", "")

        nol = nol + 1
        Pstr(nol, 1, StrDup(210, "-"), "Yes", "", "")

        nol = nol + 1
        ' J counts the lines used on the current page; it starts at 8 to cover the heading block,
        ' and the page breaks once it passes 62.
        Dim J As Integer = 8  'no of line within the page

        Dim TotIncome1 As Decimal
        Dim TotIncome2 As Decimal
        Dim TotIncome3 As Decimal
        Dim TotIncome4 As Decimal
        Dim TotIncome5 As Decimal
        Dim TotlMisc As Decimal
        Dim TotTot As Decimal
        ' Rows print in grid order, so the layout follows View's sequence of heading, units and
        ' Total for each region.
        For I = 0 To Grid.Rows.Count - 1
            If Grid.Rows(I).Cells("colUnit").Value = "Total" Or Grid.Rows(I).Cells("colUnit").Value = "Grand Total" Then
                Pstr(nol, 1, "", "Yes", "", "")
            End If
            ' Unit names are cut to 39 characters so they end before the first value field at
            ' column 40.
            Pstr(nol, 1, Mid(Grid.Rows(I).Cells("colUnit").Value, 1, 39), "", "", "")
            ' Each figure is right-aligned in a 12-character field with 0 decimals; the grid
            ' already holds whole numbers.
            Pstr(nol, 40, Pad(Grid.Rows(I).Cells("colIncome1").Value, 12, 0, "R"), "", "", "")
            Pstr(nol, 52, Pad(Grid.Rows(I).Cells("colIncome2").Value, 12, 0, "R"), "", "", "")
            Pstr(nol, 64, Pad(Grid.Rows(I).Cells("colIncome3").Value, 12, 0, "R"), "", "", "")
            Pstr(nol, 76, Pad(Grid.Rows(I).Cells("colIncome4").Value, 12, 0, "R"), "", "", "")
            Pstr(nol, 88, Pad(Grid.Rows(I).Cells("colIncome5").Value, 12, 0, "R"), "", "", "")
            Pstr(nol, 100, Pad(Grid.Rows(I).Cells("colMisc").Value, 12, 0, "R"), "", "", "")
            Pstr(nol, 112, Pad(Grid.Rows(I).Cells("colTotal").Value, 12, 0, "R"), "", "", "")
            Pstr(nol, 124, Pad(Grid.Rows(I).Cells("opExpns").Value, 12, 0, "R"), "", "", "")
            Pstr(nol, 136, Pad(Grid.Rows(I).Cells("AdmExp").Value, 12, 0, "R"), "", "", "")
            Pstr(nol, 148, Pad(Grid.Rows(I).Cells("colpayEmp").Value, 12, 0, "R"), "", "", "")
            Pstr(nol, 160, Pad(Grid.Rows(I).Cells("MiscExp").Value, 12, 0, "R"), "", "", "")
            Pstr(nol, 172, Pad(Grid.Rows(I).Cells("TotExp").Value, 12, 0, "R"), "", "", "")
            Pstr(nol, 184, Pad(Grid.Rows(I).Cells("Balance").Value, 12, 0, "R"), "Yes", "", "")
            ' Remembered for the page-break block, which reprints it as the region of the row just
            ' printed.
            RegionN = Grid.Rows(I).Cells("RegionName").Value
            nol = nol + 1
            J = J + 1
            ' A dashed rule follows each region Total.
            If Grid.Rows(I).Cells("colUnit").Value = "Total" Then
                Pstr(nol, 1, StrDup(210, "-"), "Yes", "", "")
            End If
            ' Page break: nol restarts at 1, and the block writes a rule, a form-feed character
            ' (Chr 12) and the full heading again, followed by the current region name. J is then
            ' set to 12 for the lines this block used.
            If J > 62 Then
                nol = 1
                Pstr(nol, 1, "", "Yes", "", "")
                nol = nol + 2
                Pstr(nol, 1, StrDup(210, "-"), "Yes", "", "")
                nol = nol + 1
                Pstr(nol, 1, Chr(12), "Yes", "", "")
                nol = nol + 1
                Pstr(nol, 1, Chr(14) + "NORTHWIND HOLIDAY RESORTS INC.", "Yes", "", "")
                nol = nol + 1
                Pstr(nol, 1, Chr(14) + "Income & Expenditure Statement From Dated : " & Format(DateValue(dtpFrom.Text), "dd/MM/yyyy") + "-" + Format(DateValue(dtpTo.Text), "dd/MM/yyyy"), "Yes", "", "")
                nol = nol + 1
                Pstr(nol, 1, Chr(15) & StrDup(210, "-"), "Yes", "", "")
                Pstr(nol, 1, "Unit", "", "", "")
                Pstr(nol, 45, "Lodging", "", "", "")
                Pstr(nol, 57, "Catering", "", "", "")
                Pstr(nol, 69, "Bar Inc.", "", "", "")
                Pstr(nol, 81, "Boating", "", "", "")
                Pstr(nol, 93, "TPT Inc.", "", "", "")
                Pstr(nol, 105, "Misc Inc", "", "", "")
                Pstr(nol, 117, "Total Inc", "", "", "")
                Pstr(nol, 129, "Ope Exp", "", "", "")
                Pstr(nol, 141, "Adm Exp", "", "", "")
                Pstr(nol, 153, "Pay Emp", "", "", "")
                Pstr(nol, 165, "Misc Exp", "", "", "")
                Pstr(nol, 177, "Tot Exp", "", "", "")
                Pstr(nol, 189, "P & L(+/-)", "Yes", "", "")
                nol = nol + 1
                Pstr(nol, 1, StrDup(210, "-"), "Yes", "", "")
                nol = nol + 1
                Pstr(nol, 1, RegionN, "Yes", "", "")
                nol = nol + 2
                J = 12
            End If
            ' Totals and the Grand Total get an extra blank line after them, as do region headings
            ' below; nol and J advance together so page counting stays in step with the lines
            ' written.
            If Grid.Rows(I).Cells("colUnit").Value = "Total" Or Grid.Rows(I).Cells("colUnit").Value = "Grand Total" Then
                nol = nol + 1
                J = J + 1
            Else
            End If
            If Grid.Rows(I).Cells("Region").Value = "Yes" Then
                nol = nol + 1
                J = J + 1
            End If
        Next
        ' Closing rule after the last grid row.
        Pstr(nol, 1, StrDup(210, "-"), "Yes", "", "")
        nol = nol + 1
        Dim M As Integer = 41
        Pstr(nol, M, Pad(TotIncome1, 12, 2, "R"), "", "", "")
        Pstr(nol, M, Pad(TotIncome2, 12, 2, "R"), "", "", "")
        Pstr(nol, M, Pad(TotIncome3, 12, 2, "R"), "", "", "")
        Pstr(nol, M, Pad(TotIncome4, 12, 2, "R"), "", "", "")
        Pstr(nol, 1, StrDup(210, "-"), "Yes", "", "")
        nol = nol + 1
        ' The form feed ejects the last page before the file is closed.
        Pstr(nol, 1, Chr(12), "Yes", "", "")
        nol = nol + 1
        ' The final call passes "C" with the same path given in the opening call, finishing the
        ' file before it is printed.
        Pstr(nol, 1, "", "Yes", "C", JjStrings)
        ' cmbPrinterName.Text picks the printer; it is empty when no printer was listed.
        Print_Report(JjStrings, cmbPrinterName.Text)
    End Sub

    ''' <summary>
    ''' Closes the form; the button is disabled while View is running.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
