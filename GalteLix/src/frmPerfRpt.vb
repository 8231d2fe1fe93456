' Builds a per-unit income and expense summary for a chosen date range and prints it either as a
' Crystal report or as a text file for a dot-matrix printer. View queries every unit. For each
' unit it totals up to four configured income heads (code1 to code4), all other income heads as
' miscellaneous, and all expenditure heads. Each head's figure is its opening balance for the
' fiscal year plus the vouchers in the range. Both print paths read their figures back from the
' grid by column name, so View has to fill it first. Blank codes shift columns in the Crystal
' output and drop them from the text output.
Imports System.Data.SqlClient
''' <summary>
''' Grid is the hand-off point: btnView_Click writes one row per unit, and btnPrint_Click and dosRpt
''' only read those rows.
''' </summary>
Public Class frmPerfRpt
    ''' <summary>
    ''' Scratch result reused by every HeadMaster lookup in btnView_Click; each lookup replaces it,
    ''' so Rows(0) and Rows(J) always refer to the latest query.
    ''' </summary>
    Dim ds As DataSet
    Dim TotalIncome, TotalExpenses, NetProfitLoss As Decimal
    Dim LodgingIncome, CateringIncome, MiscIncome As Decimal
    ''' <summary>
    ''' Balances of the four configured heads for the unit being processed. Each is reset on every
    ''' pass, to the opening balance or to 0 when its code is blank, so nothing carries over between
    ''' units.
    ''' </summary>
    Dim Income1, INcome2, Income3, Income4 As Decimal
    ''' <summary>
    ''' Net expenditure of the current unit, rebuilt from 0 for each unit.
    ''' </summary>
    Dim Expenses As Decimal
    ''' <summary>
    ''' Units sorted by name; their order is the row order of the grid and of both printed reports.
    ''' </summary>
    Dim dsUnit As DataSet
    Private Sub frmPerfRpt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both pickers are confined to FDateFrom..FDateTo. The Fyear filter in btnView_Click is
        ' built from the same bounds, so a view cannot span dates outside the year whose opening
        ' balances it adds.
        dtpFrom.Text = FDateFrom
        dtpTo.Text = FDateTo
        dtpFrom.MinDate = CDate(FDateFrom)
        dtpFrom.MaxDate = CDate(FDateTo)
        dtpTo.MinDate = CDate(FDateFrom)
        dtpTo.MaxDate = CDate(FDateTo)
        Fill_Printer_Name()
    End Sub
    ''' <summary>
    ''' Fills the printer list that only the dot-matrix path uses. Setting index 0 inside the loop
    ''' keeps the first printer selected once any exists; with no printers installed, nothing is
    ''' selected.
    ''' </summary>
    Private Sub Fill_Printer_Name()
        cmbPrinterName.Items.Clear()
        For Each item In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            ' PrinterName is overwritten on every pass, so after the loop it holds the last
            ' installed printer.
            PrinterName = item
            cmbPrinterName.Items.Add(PrinterName)
            cmbPrinterName.SelectedIndex = 0
        Next
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Prints whatever the grid currently holds. Laser copies the grid rows into a table with the
    ''' DtPerformace columns and shows it in the Crystal viewer, and dot-matrix calls dosRpt. If
    ''' neither option is checked, nothing happens.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If rdbLaser.Checked = True Then
            Dim apDt As New DataSet1.DtPerformaceDataTable
            ' Copy of the new typed table gives an empty table with the same columns, so the field
            ' names written below must match those columns.
            Dim newDt As DataTable = apDt.Copy()
            Dim NewRows As DataRow
            For I = 0 To Me.Grid.Rows.Count - 1
                NewRows = newDt.NewRow
                NewRows("unit") = Me.Grid.Rows(I).Cells("colUnit").Value
                NewRows("Income1") = Me.Grid.Rows(I).Cells("colIncome1").Value
                NewRows("Misc") = Me.Grid.Rows(I).Cells("colMisc").Value
                NewRows("Total") = Me.Grid.Rows(I).Cells("coltotal").Value
                NewRows("Exps") = Me.Grid.Rows(I).Cells("colExp").Value
                NewRows("Balance") = Me.Grid.Rows(I).Cells("colBal").Value
                ' The report has fixed fields Income1-Income4, Misc, Total, Exps and Balance. When
                ' a code is blank, its else branch moves the later grid values left into the freed
                ' slot and zeros the trailing ones. The blocks run code4, code3, code2, and each
                ' later block overwrites what earlier ones wrote. With code3 and code4 both blank,
                ' the row ends as Income3=Misc, Income4=Total, Misc=Exp, Total=Balance, and Exps
                ' and Balance are 0.
                If code4 <> "" Then
                    NewRows("Income4") = Me.Grid.Rows(I).Cells("colIncome4").Value
                Else
                    NewRows("Income4") = Me.Grid.Rows(I).Cells("colMisc").Value
                    NewRows("Misc") = Me.Grid.Rows(I).Cells("coltotal").Value
                    NewRows("Total") = Me.Grid.Rows(I).Cells("colExp").Value
                    NewRows("Exps") = Me.Grid.Rows(I).Cells("colBal").Value
                    NewRows("Balance") = 0
                End If
                If code3 <> "" Then
                    NewRows("Income3") = Me.Grid.Rows(I).Cells("colIncome3").Value
                Else
                    NewRows("Income3") = Me.Grid.Rows(I).Cells("colMisc").Value
                    NewRows("Income4") = Me.Grid.Rows(I).Cells("coltotal").Value
                    NewRows("Misc") = Me.Grid.Rows(I).Cells("colExp").Value
                    NewRows("Total") = Me.Grid.Rows(I).Cells("colBal").Value
                    NewRows("Exps") = 0
                    NewRows("Balance") = 0
                End If
                ' With code2 blank as well as code3 and code4, this block shifts three places:
                ' Income2=Misc, Income3=Total, Income4=Exp, Misc=Balance, and the remaining fields
                ' are 0. A blank code1 causes no shift: Income1 keeps the grid's 0 and its header
                ' is empty.
                If code2 <> "" Then
                    NewRows("Income2") = Me.Grid.Rows(I).Cells("colIncome2").Value
                Else
                    NewRows("Income2") = Me.Grid.Rows(I).Cells("colMisc").Value
                    NewRows("Income3") = Me.Grid.Rows(I).Cells("coltotal").Value
                    NewRows("Income4") = Me.Grid.Rows(I).Cells("colExp").Value
                    NewRows("Misc") = Me.Grid.Rows(I).Cells("colBal").Value
                    NewRows("Total") = 0
                    NewRows("Exps") = 0
                    NewRows("Balance") = 0
                End If

                newDt.Rows.Add(NewRows)
            Next

            Dim rptPerformance As New cryRptPerformance
            ' The report takes its rows from newDt; the header parameters below label its columns.
            rptPerformance.SetDataSource(newDt)

            ' Parameters 0 to 2 are set by position: the unit name, a title carrying both dates as
            ' dd/MM/yyyy, and a fixed heading text.
            rptPerformance.SetParameterValue(0, Global_Unit_Name)
            rptPerformance.SetParameterValue(1, "Performance of The Hotel/Motel(Prov & As per Cash Book) From Dated : " & Format(DateValue(dtpFrom.Text), "dd/MM/yyyy") & "-" & Format(DateValue(dtpTo.Text), "dd/MM/yyyy"))
            rptPerformance.SetParameterValue(2, "NORTHWIND HOSPITALITY GROUP")
            ' Header parameters income1 to income8 label the eight fields in the same order. Each
            ' branch below shifts the labels by the same amount as the matching data branch above,
            ' with later blocks again overwriting earlier ones. For example, with code2 to code4
            ' blank, income2 to income5 end as Misc., Total, Exp. and Balance, and the rest are
            ' empty.
            If code1 <> "" Then
                rptPerformance.SetParameterValue("income1", Me.Grid.Columns("colINcome1").HeaderText)
            Else
                rptPerformance.SetParameterValue("income1", "")
            End If
            ' The label P&L(+/-) survives only when code4 is blank and code3 is not; every other
            ' layout ends with Balance.
            If code4 <> "" Then
                rptPerformance.SetParameterValue("income4", Me.Grid.Columns("colIncome4").HeaderText)
                rptPerformance.SetParameterValue("income5", "Misc.")
                rptPerformance.SetParameterValue("income6", "Total")
                rptPerformance.SetParameterValue("income7", "Exp.")
                rptPerformance.SetParameterValue("income8", "Balance")
            Else
                rptPerformance.SetParameterValue("income4", "Misc.")
                rptPerformance.SetParameterValue("income5", "Total")
                rptPerformance.SetParameterValue("income6", "Exp.")
                rptPerformance.SetParameterValue("income7", "P&L(+/-)")
                rptPerformance.SetParameterValue("income8", "")

            End If
            If code3 <> "" Then
                rptPerformance.SetParameterValue("income3", Me.Grid.Columns("colIncome3").HeaderText)
            Else
                rptPerformance.SetParameterValue("income3", "Misc.")
                rptPerformance.SetParameterValue("income4", "Total")
                rptPerformance.SetParameterValue("income5", "Exp.")
                rptPerformance.SetParameterValue("income6", "Balance")
                rptPerformance.SetParameterValue("income7", "")
                rptPerformance.SetParameterValue("income8", "")
            End If
            If code2 <> "" Then
                rptPerformance.SetParameterValue("income2", Me.Grid.Columns("colIncome2").HeaderText)
            Else
                rptPerformance.SetParameterValue("income2", "Misc.")
                rptPerformance.SetParameterValue("income3", "Total")
                rptPerformance.SetParameterValue("income4", "Exp.")
                rptPerformance.SetParameterValue("income5", "Balance")
                rptPerformance.SetParameterValue("income6", "")
                rptPerformance.SetParameterValue("income7", "")
                rptPerformance.SetParameterValue("income8", "")
            End If
            ' The viewer is used through its default form instance, and each print assigns the
            ' newly built report as its source before showing it.
            frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = rptPerformance
            frm_Crystal_Report_Viewer.Show()
        End If
        ' Dot-matrix output is built in dosRpt from the same grid rows.
        If rdbDotMatrix.Checked = True Then
            Call dosRpt()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid with one row per unit for the chosen dates. For each unit it runs three
    ''' queries per configured head: a HeadMaster lookup, an opening-balance sum and a voucher
    ''' fetch. It then runs a sum and a fetch for every other income head and every expenditure
    ''' head, so the query count grows with units times heads.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        ' Only the order of the dates is checked here; the allowed range was fixed by MinDate and
        ' MaxDate in Load.
        If dtpTo.Value < dtpFrom.Value Then
            MessageBox.Show("To Date can not be less than From Date")
            Exit Sub
        End If
        ' Clearing first means a repeated View replaces the rows instead of appending to them.
        Grid.Rows.Clear()
        ' Exit and View are disabled while DoEvents lets the form handle input between units, so
        ' the form cannot be closed and no second run can start during the loop.
        btnExit.Enabled = False
        btnView.Enabled = False
        Dim sSql As String
        Dim dsVoucher As DataSet
        sSql = "select * from Master_Region_unit order by unit_name"
        dsUnit = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sSql, ConnectionName)
        ADP.Fill(dsUnit)
        Dim dblOpeningBalance As Double
        ProgressBar1.Minimum = 0
        ' Maximum equals the unit count and Value is set to ncol+1 at the top of each pass, so the
        ' bar is full while the last unit is processed. With no units the loop is skipped and only
        ' the closing message shows.
        ProgressBar1.Maximum = dsUnit.Tables(0).Rows.Count
        For ncol As Integer = 0 To dsUnit.Tables(0).Rows.Count - 1
            ProgressBar1.Value = ncol + 1
            dblOpeningBalance = 0
            ' Income1 is the opening balance for this unit and fiscal year, plus credits and minus
            ' debits on the head within the dates. For example, an opening 1000 with vouchers C
            ' 500 and D 200 gives 1300. A blank code gives 0 with no queries.
            If code1 <> "" Then
                sSql = "Select HeadName as Account_Name,HeadID as Account_ID,Opening_Balance as Account_Opening_Balance,CombinedCode From  HeadMaster"
                sSql &= " Where CombinedCode =@Code"
                ds = New DataSet
                ADP = New SqlClient.SqlDataAdapter(sSql, ConnectionName)
                ADP.SelectCommand.Parameters.AddWithValue("@Code", code1)
                ' Rows(0) takes the first HeadMaster row for the code, so a code with no matching
                ' head raises an error here.
                ADP.Fill(ds)
                ' AccountID is put into the text through Val, so it is numeric. Fyear is the start
                ' year's digits followed by the end year's digits, an eight-digit value, and only
                ' opening balances stored under that value are summed.
                sSql = "Select sum(OBalance) From UnitOpeningBalance Where UnitID =@UnitID And AccountID=" & Val(ds.Tables(0).Rows(0)!Account_ID.ToString) & ""
                sSql &= " And Fyear=" & DateValue(FDateFrom).Year & DateValue(FDateTo).Year & ""
                Cmd = New SqlClient.SqlCommand(sSql, ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(ncol)!unit_id)
                ' SUM over no matching rows returns NULL, which ExecuteScalar returns as DBNull;
                ' Val turns that result into 0, so a unit with no opening balance starts at 0.
                dblOpeningBalance = Val(Cmd.ExecuteScalar.ToString)
                Income1 = dblOpeningBalance
                sSql = "select * from voucher_entry where  voucher_Unit_ID =@UnitID And voucher_Account_id=@AccountID"
                ' BETWEEN includes both end dates.
                sSql &= "  And Voucher_Date Between @FromDate   And  @ToDate"
                dsVoucher = New DataSet
                ADP = New SqlClient.SqlDataAdapter(sSql, ConnectionName)
                ADP.SelectCommand.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(ncol)!unit_id)
                ADP.SelectCommand.Parameters.AddWithValue("@AccountID", ds.Tables(0).Rows(0)!Account_ID)
                ' DateValue drops any time of day from the picker text, so both bounds are whole
                ' dates.
                ADP.SelectCommand.Parameters.AddWithValue("@FromDate", DateValue(dtpFrom.Text))
                ADP.SelectCommand.Parameters.AddWithValue("@ToDate", DateValue(dtpTo.Text))
                ADP.Fill(dsVoucher)
                For I As Integer = 0 To dsVoucher.Tables(0).Rows.Count - 1
                    With dsVoucher.Tables(0).Rows(I)
                        ' Only types C and D count, and any other type leaves the total unchanged.
                        ' For an income head, credits raise the balance and debits lower it.
                        If !voucher_Amount_type = "C" Then Income1 += !voucher_Amount
                        If !voucher_Amount_type = "D" Then Income1 -= !voucher_Amount
                    End With
                Next
            Else
                Income1 = 0
            End If
            ' Same three steps as for code1, accumulated into INcome2; code3 and code4 below
            ' follow the same pattern.
            If code2 <> "" Then
                sSql = "Select HeadName as Account_Name,HeadID as Account_ID,Opening_Balance as Account_Opening_Balance,CombinedCode From  HeadMaster"
                sSql &= " Where CombinedCode =@Code"
                ds = New DataSet
                ADP = New SqlClient.SqlDataAdapter(sSql, ConnectionName)
                ADP.SelectCommand.Parameters.AddWithValue("@Code", code2)
                ADP.Fill(ds)
                dblOpeningBalance = 0
                sSql = "Select sum(OBalance) From UnitOpeningBalance Where UnitID=@UnitID And AccountID=" & Val(ds.Tables(0).Rows(0)!Account_ID.ToString) & ""
                sSql &= " And Fyear=" & DateValue(FDateFrom).Year & DateValue(FDateTo).Year & ""
                Cmd = New SqlClient.SqlCommand(sSql, ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(ncol)!unit_id)
                dblOpeningBalance = Val(Cmd.ExecuteScalar.ToString)
                INcome2 = dblOpeningBalance
                sSql = "select * from voucher_entry where  voucher_Unit_ID=@UnitID And voucher_Account_id=@AccountID"
                sSql &= "  And Voucher_Date Between @FromDate   And  @ToDate"
                dsVoucher = New DataSet
                ADP = New SqlClient.SqlDataAdapter(sSql, ConnectionName)
                ADP.SelectCommand.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(ncol)!unit_id)
                ADP.SelectCommand.Parameters.AddWithValue("@AccountID", ds.Tables(0).Rows(0)!Account_ID)
                ADP.SelectCommand.Parameters.AddWithValue("@FromDate", DateValue(dtpFrom.Text))
                ADP.SelectCommand.Parameters.AddWithValue("@ToDate", DateValue(dtpTo.Text))
                ADP.Fill(dsVoucher)
                For I As Integer = 0 To dsVoucher.Tables(0).Rows.Count - 1
                    With dsVoucher.Tables(0).Rows(I)
                        If !voucher_Amount_type = "C" Then INcome2 += !voucher_Amount
                        If !voucher_Amount_type = "D" Then INcome2 -= !voucher_Amount
                    End With
                Next
            Else
                INcome2 = 0
            End If
            If code3 <> "" Then
                sSql = "Select HeadName as Account_Name,HeadID as Account_ID,Opening_Balance as Account_Opening_Balance,CombinedCode From  HeadMaster"
                sSql &= " Where CombinedCode =@Code"
                ds = New DataSet
                ADP = New SqlClient.SqlDataAdapter(sSql, ConnectionName)
                ADP.SelectCommand.Parameters.AddWithValue("@Code", code3)
                ADP.Fill(ds)
                dblOpeningBalance = 0
                sSql = "Select sum(OBalance) From UnitOpeningBalance Where UnitID=@UnitID And AccountID=" & Val(ds.Tables(0).Rows(0)!Account_ID.ToString) & ""
                sSql &= " And Fyear=" & DateValue(FDateFrom).Year & DateValue(FDateTo).Year & ""
                Cmd = New SqlClient.SqlCommand(sSql, ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(ncol)!unit_id)
                dblOpeningBalance = Val(Cmd.ExecuteScalar.ToString)
                Income3 = dblOpeningBalance
                sSql = "select * from voucher_entry where  voucher_Unit_ID=@UnitID And voucher_Account_id=@AccountID"
                sSql &= "  And Voucher_Date Between @FromDate   And  @ToDate"
                dsVoucher = New DataSet
                ADP = New SqlClient.SqlDataAdapter(sSql, ConnectionName)
                ADP.SelectCommand.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(ncol)!unit_id)
                ADP.SelectCommand.Parameters.AddWithValue("@AccountID", ds.Tables(0).Rows(0)!Account_ID)
                ADP.SelectCommand.Parameters.AddWithValue("@FromDate", DateValue(dtpFrom.Text))
                ADP.SelectCommand.Parameters.AddWithValue("@ToDate", DateValue(dtpTo.Text))
                ADP.Fill(dsVoucher)
                For I As Integer = 0 To dsVoucher.Tables(0).Rows.Count - 1
                    With dsVoucher.Tables(0).Rows(I)
                        If !voucher_Amount_type = "C" Then Income3 += !voucher_Amount
                        If !voucher_Amount_type = "D" Then Income3 -= !voucher_Amount
                    End With
                Next
            Else
                Income3 = 0
            End If
            If code4 <> "" Then
                sSql = "Select HeadName as Account_Name,HeadID as Account_ID,Opening_Balance as Account_Opening_Balance,CombinedCode From  HeadMaster"
                sSql &= " Where CombinedCode =@Code"
                ds = New DataSet
                ADP = New SqlClient.SqlDataAdapter(sSql, ConnectionName)
                ADP.SelectCommand.Parameters.AddWithValue("@Code", code4)
                ADP.Fill(ds)
                dblOpeningBalance = 0
                sSql = "Select sum(OBalance) From UnitOpeningBalance Where UnitID=@UnitID And AccountID=" & Val(ds.Tables(0).Rows(0)!Account_ID.ToString) & ""
                sSql &= " And Fyear=" & DateValue(FDateFrom).Year & DateValue(FDateTo).Year & ""
                Cmd = New SqlClient.SqlCommand(sSql, ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(ncol)!unit_id)
                dblOpeningBalance = Val(Cmd.ExecuteScalar.ToString)
                Income4 = dblOpeningBalance
                sSql = "select * from voucher_entry where  voucher_Unit_ID=@UnitID And voucher_Account_id=@AccountID"
                sSql &= "  And Voucher_Date Between @FromDate   And  @ToDate"
                dsVoucher = New DataSet
                ADP = New SqlClient.SqlDataAdapter(sSql, ConnectionName)
                ADP.SelectCommand.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(ncol)!unit_id)
                ADP.SelectCommand.Parameters.AddWithValue("@AccountID", ds.Tables(0).Rows(0)!Account_ID)
                ADP.SelectCommand.Parameters.AddWithValue("@FromDate", DateValue(dtpFrom.Text))
                ADP.SelectCommand.Parameters.AddWithValue("@ToDate", DateValue(dtpTo.Text))
                ADP.Fill(dsVoucher)
                For I As Integer = 0 To dsVoucher.Tables(0).Rows.Count - 1
                    With dsVoucher.Tables(0).Rows(I)
                        If !voucher_Amount_type = "C" Then Income4 += !voucher_Amount
                        If !voucher_Amount_type = "D" Then Income4 -= !voucher_Amount
                    End With
                Next
            Else
                Income4 = 0
            End If
            'Misc Income
            sSql = "Select HeadName as Account_Name,HeadID as Account_ID,Opening_Balance as Account_Opening_Balance,CombinedCode From  HeadMaster"
            ' Misc income covers every INCOME head whose CombinedCode differs from all four codes.
            ' Codes that are Nothing are sent as "" through If(codeN, ""), so each comparison has
            ' a value. In SQL, a head whose own CombinedCode is NULL fails every <> test and is
            ' not counted.
            sSql &= " Where HeadType='INCOME' and (CombinedCode <> @Code1 and CombinedCode <> @Code2 and CombinedCode <> @Code3 and CombinedCode <> @Code4) "
            ds = New DataSet
            ADP = New SqlClient.SqlDataAdapter(sSql, ConnectionName)
            ADP.SelectCommand.Parameters.AddWithValue("@Code1", If(code1, ""))
            ADP.SelectCommand.Parameters.AddWithValue("@Code2", If(code2, ""))
            ADP.SelectCommand.Parameters.AddWithValue("@Code3", If(code3, ""))
            ADP.SelectCommand.Parameters.AddWithValue("@Code4", If(code4, ""))
            ADP.Fill(ds)
            dblOpeningBalance = 0
            MiscIncome = 0
            ' Each remaining income head adds its opening balance and its period vouchers into the
            ' single MiscIncome total, with the same C/D signs as the configured heads.
            For J = 0 To ds.Tables(0).Rows.Count - 1
                sSql = "Select sum(OBalance) From UnitOpeningBalance Where UnitID=@UnitID And AccountID=" & Val(ds.Tables(0).Rows(J)!Account_ID.ToString) & ""
                sSql &= " And Fyear=" & DateValue(FDateFrom).Year & DateValue(FDateTo).Year & ""
                Cmd = New SqlClient.SqlCommand(sSql, ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(ncol)!unit_id)
                dblOpeningBalance = Val(Cmd.ExecuteScalar.ToString)
                MiscIncome += dblOpeningBalance
                sSql = "select * from voucher_entry where  voucher_Unit_ID=@UnitID And voucher_Account_id=@AccountID"
                sSql &= "  And Voucher_Date Between @FromDate   And  @ToDate"
                dsVoucher = New DataSet
                ADP = New SqlClient.SqlDataAdapter(sSql, ConnectionName)
                ADP.SelectCommand.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(ncol)!unit_id)
                ADP.SelectCommand.Parameters.AddWithValue("@AccountID", ds.Tables(0).Rows(J)!Account_ID)
                ADP.SelectCommand.Parameters.AddWithValue("@FromDate", DateValue(dtpFrom.Text))
                ADP.SelectCommand.Parameters.AddWithValue("@ToDate", DateValue(dtpTo.Text))
                ADP.Fill(dsVoucher)
                For I As Integer = 0 To dsVoucher.Tables(0).Rows.Count - 1
                    With dsVoucher.Tables(0).Rows(I)
                        If !voucher_Amount_type = "C" Then MiscIncome += !voucher_Amount
                        If !voucher_Amount_type = "D" Then MiscIncome -= !voucher_Amount
                    End With
                Next
            Next
            'Expenses
            sSql = "Select HeadName as Account_Name,HeadID as Account_ID,Opening_Balance as Account_Opening_Balance,CombinedCode From  HeadMaster"
            ' Expenses take every EXPENDITURE head, with no exclusion by code.
            sSql &= " Where HeadType='EXPENDITURE'"
            ds = New DataSet
            ADP = New SqlClient.SqlDataAdapter(sSql, ConnectionName)
            ADP.Fill(ds)
            dblOpeningBalance = 0
            Expenses = 0
            For J = 0 To ds.Tables(0).Rows.Count - 1
                sSql = "Select sum(OBalance) From UnitOpeningBalance Where UnitID=@UnitID And AccountID=" & Val(ds.Tables(0).Rows(J)!Account_ID.ToString) & ""
                sSql &= " And Fyear=" & DateValue(FDateFrom).Year & DateValue(FDateTo).Year & ""
                Cmd = New SqlClient.SqlCommand(sSql, ConnectionName)
                Cmd.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(ncol)!unit_id)
                dblOpeningBalance = Val(Cmd.ExecuteScalar.ToString)
                Expenses += dblOpeningBalance
                sSql = "select * from voucher_entry where  voucher_Unit_ID=@UnitID And voucher_Account_id=@AccountID"
                sSql &= "  And Voucher_Date Between @FromDate   And  @ToDate"
                dsVoucher = New DataSet
                ADP = New SqlClient.SqlDataAdapter(sSql, ConnectionName)
                ADP.SelectCommand.Parameters.AddWithValue("@UnitID", dsUnit.Tables(0).Rows(ncol)!unit_id)
                ADP.SelectCommand.Parameters.AddWithValue("@AccountID", ds.Tables(0).Rows(J)!Account_ID)
                ADP.SelectCommand.Parameters.AddWithValue("@FromDate", DateValue(dtpFrom.Text))
                ADP.SelectCommand.Parameters.AddWithValue("@ToDate", DateValue(dtpTo.Text))
                ADP.Fill(dsVoucher)
                For I As Integer = 0 To dsVoucher.Tables(0).Rows.Count - 1
                    With dsVoucher.Tables(0).Rows(I)
                        ' Signs are the reverse of income: debits raise the expense total and
                        ' credits lower it, while the opening balance is still added as stored.
                        If !voucher_Amount_type = "C" Then Expenses -= !voucher_Amount
                        If !voucher_Amount_type = "D" Then Expenses += !voucher_Amount
                    End With
                Next
            Next
            ' Each figure is rounded on its own by Math.Round, which for Decimal rounds halves to
            ' the even neighbour. Total and Balance are summed from the rounded figures, so the
            ' row adds up as displayed. For example, Income1=10.5 and INcome2=0.5 round to 10 and
            ' 0, so Total shows 10, not 11.
            Grid.Rows.Add()
            Grid.Rows(Grid.Rows.Count - 1).Cells("colUnit").Value = CapitalLetter(dsUnit.Tables(0).Rows(ncol)!unit_name.ToString)
            Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome1").Value = Math.Round(Income1)
            Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome2").Value = Math.Round(INcome2)
            Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome3").Value = Math.Round(Income3)
            Grid.Rows(Grid.Rows.Count - 1).Cells("colIncome4").Value = Math.Round(Income4)
            Grid.Rows(Grid.Rows.Count - 1).Cells("colMisc").Value = Math.Round(MiscIncome)
            Grid.Rows(Grid.Rows.Count - 1).Cells("colTotal").Value = Math.Round(Income1) + Math.Round(INcome2) + Math.Round(Income3) + Math.Round(Income4) + Math.Round(MiscIncome)
            Grid.Rows(Grid.Rows.Count - 1).Cells("colExp").Value = Math.Round(Expenses)
            Grid.Rows(Grid.Rows.Count - 1).Cells("colBal").Value = Math.Round(Income1) + Math.Round(INcome2) + Math.Round(Income3) + Math.Round(Income4) + Math.Round(MiscIncome) - Math.Round(Expenses)
            ' DoEvents after each unit lets the new grid row and the progress bar repaint before
            ' the next unit's queries start.
            System.Windows.Forms.Application.DoEvents()
        Next
        MessageBox.Show("Ok...", "Performance Report...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ProgressBar1.Value = 0
        ' Print becomes available here, after a View has run through all units.
        btnPrint.Enabled = True
        btnExit.Enabled = True
        btnView.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes the grid as a fixed-column text report to performance.txt in the temp folder through
    ''' pStr, then passes that file and the chosen printer to Print_Report. ctr holds the current
    ''' output row and J the current column for each pStr call. Columns for blank codes are left out
    ''' entirely rather than shifted, and the last column is always titled P&amp;L(+/-).
    ''' </summary>
    Private Sub dosRpt()
        Dim RowNo As Integer = 0
        Dim Filename As String = IO.Path.Combine(IO.Path.GetTempPath(), "performance.txt")
        Dim J As Integer
        Dim ctr As Integer
        ctr = 1
        ' This first call passes "O" with the file name and the closing call passes "C" with it;
        ' every pStr call in between names no file. Both of the first two calls use row 1.
        Call pStr(ctr, 1, Chr(27) & "CH", "Yes", "O", Filename)
        Call pStr(1, 1, Chr(15) & Chr(14) & Global_Unit_Name, "Yes")
        ctr = ctr + 1
        Call pStr(ctr, 1, Chr(14) & "NORTHWIND HOSPITALITY GROUP", "Yes")
        ctr = ctr + 1
        Call pStr(ctr, 1, Chr(14) & "Performance of The Hotel/Motel(Prov & As per Cash Book) From Dated : " & Format(DateValue(dtpFrom.Text), "dd/MM/yyyy") & "-" & Format(DateValue(dtpTo.Text), "dd/MM/yyyy"), "Yes")
        ctr = ctr + 1
        ' The dashed line and the column titles are written with the same ctr, and ctr advances
        ' only after the last title.
        Call pStr(ctr, 1, Chr(15) & StrDup(165, "-"), "Yes")
        Call pStr(ctr, 1, "S No.")
        Call pStr(ctr, 6, "Unit")
        ' Titles start at column 45 and step by 15. With all four codes present they sit at 45,
        ' 60, 75 and 90, followed by Misc. at 105, Total at 120, Exp. at 135 and P&L at 150. Each
        ' blank code removes its column and pulls the rest left by 15.
        J = 45
        If code1 <> "" Then
            Call pStr(ctr, J, Me.Grid.Columns("colINcome1").HeaderText)
            J = J + 15
        End If
        If code2 <> "" Then
            Call pStr(ctr, J, Me.Grid.Columns("colIncome2").HeaderText)
            J = J + 15
        End If
        If code3 <> "" Then
            Call pStr(ctr, J, Me.Grid.Columns("colIncome3").HeaderText)
            J = J + 15
        End If
        If code4 <> "" Then
            Call pStr(ctr, J, Me.Grid.Columns("colIncome4").HeaderText)
            J = J + 15
        End If
        Call pStr(ctr, J, "Misc.")
        J = J + 15
        Call pStr(ctr, J, "Total")
        J = J + 15
        Call pStr(ctr, J, "Exp.")
        J = J + 15
        Call pStr(ctr, J, "P&L(+/-)", "Yes")
        ctr = ctr + 1
        Call pStr(ctr, 1, StrDup(165, "-"), "Yes")
        ctr = ctr + 1
        ' lin counts lines on the current page, starting at 8 for the header block, and is tested
        ' after each data row. A page therefore holds 55 rows (8+55=63 > 62) before the header is
        ' repeated.
        Dim lin As Integer = 8
        ' The totals add every income column from the grid, even for a blank code whose column
        ' View filled with 0, but only the totals of non-blank codes are printed.
        Dim ttlIncome1, ttlIncome2, ttlIncome3, ttlIncome4, ttlMisc, ttlTotal, ttlExp, ttlBal As Decimal
        ttlIncome1 = 0
        ttlIncome2 = 0
        ttlIncome3 = 0
        ttlIncome4 = 0
        ttlMisc = 0
        ttlTotal = 0
        ttlExp = 0
        ttlBal = 0
        For I = 0 To Me.Grid.Rows.Count - 1
            ' Serial numbers come from RowNo, which keeps counting across pages.
            Call pStr(ctr, 1, RowNo + 1)
            Call pStr(ctr, 6, Me.Grid.Rows(I).Cells("colUnit").Value)
            ' Values start at 41, four columns left of their title's 45, and step by the same 15,
            ' so values and titles advance together. With all four codes present, the last value
            ' starts at 146.
            J = 41
            If code1 <> "" Then
                Call pStr(ctr, J, Pad(Me.Grid.Rows(I).Cells("colIncome1").Value, 12, 0, "R"))
                J = J + 15
            End If
            If code2 <> "" Then
                Call pStr(ctr, J, Pad(Me.Grid.Rows(I).Cells("colIncome2").Value, 12, 0, "R"))
                J = J + 15
            End If
            If code3 <> "" Then
                Call pStr(ctr, J, Pad(Me.Grid.Rows(I).Cells("colIncome3").Value, 12, 0, "R"))
                J = J + 15
            End If
            If code4 <> "" Then
                Call pStr(ctr, J, Pad(Me.Grid.Rows(I).Cells("colIncome4").Value, 12, 0, "R"))
                J = J + 15
            End If
            Call pStr(ctr, J, Pad(Me.Grid.Rows(I).Cells("colMisc").Value, 12, 0, "R"))
            J = J + 15
            Call pStr(ctr, J, Pad(Me.Grid.Rows(I).Cells("coltotal").Value, 12, 0, "R"))
            J = J + 15
            Call pStr(ctr, J, Pad(Me.Grid.Rows(I).Cells("colExp").Value, 12, 0, "R"))
            J = J + 15
            Call pStr(ctr, J, Pad(Me.Grid.Rows(I).Cells("colBal").Value, 12, 0, "R"), "Yes")
            ttlIncome1 += Me.Grid.Rows(I).Cells("colIncome1").Value
            ttlIncome2 += Me.Grid.Rows(I).Cells("colIncome2").Value
            ttlIncome3 += Me.Grid.Rows(I).Cells("colIncome3").Value
            ttlIncome4 += Me.Grid.Rows(I).Cells("colIncome4").Value
            ttlMisc += Me.Grid.Rows(I).Cells("colMisc").Value
            ttlTotal += Me.Grid.Rows(I).Cells("coltotal").Value
            ttlExp += Me.Grid.Rows(I).Cells("colExp").Value
            ttlBal += Me.Grid.Rows(I).Cells("colBal").Value
            ctr = ctr + 1
            lin = lin + 1
            ' When the page is full, ctr restarts at 3 and the header block is written again
            ' without the opening call's control string. Data then resumes at row 8, and lin is
            ' reset to match.
            If lin > 62 Then
                ctr = 3
                Call pStr(ctr, 1, Chr(15) & Global_Unit_Name, "Yes")
                ctr = ctr + 1
                Call pStr(ctr, 1, Chr(14) & "NORTHWIND HOSPITALITY GROUP", "Yes")
                ctr = ctr + 1
                Call pStr(ctr, 1, Chr(14) & "Performance of The Hotel/Motel(Prov & As per Cash Book) From Dated : " & Format(DateValue(dtpFrom.Text), "dd/MM/yyyy") & "-" & Format(DateValue(dtpTo.Text), "dd/MM/yyyy"), "Yes")
                ctr = ctr + 1
                Call pStr(ctr, 1, Chr(15) & StrDup(165, "-"), "Yes")
                Call pStr(ctr, 1, "S No.")
                Call pStr(ctr, 6, "Unit")
                J = 45
                If code1 <> "" Then
                    Call pStr(ctr, J, Me.Grid.Columns("colINcome1").HeaderText)
                    J = J + 15
                End If
                If code2 <> "" Then
                    Call pStr(ctr, J, Me.Grid.Columns("colIncome2").HeaderText)
                    J = J + 15
                End If
                If code3 <> "" Then
                    Call pStr(ctr, J, Me.Grid.Columns("colIncome3").HeaderText)
                    J = J + 15
                End If
                If code4 <> "" Then
                    Call pStr(ctr, J, Me.Grid.Columns("colIncome4").HeaderText)
                    J = J + 15
                End If
                Call pStr(ctr, J, "Misc.")
                J = J + 15
                Call pStr(ctr, J, "Total")
                J = J + 15
                Call pStr(ctr, J, "Exp.")
                J = J + 15
                Call pStr(ctr, J, "P&L(+/-)", "Yes")
                ctr = ctr + 1
                Call pStr(ctr, 1, StrDup(165, "-"), "Yes")
                ctr = ctr + 1
                lin = 8
            End If
            RowNo = RowNo + 1
        Next
        ' Totals row, laid out with the same columns as the data rows and framed by dashed lines.
        Call pStr(ctr, 1, StrDup(165, "-"), "Yes")
        ctr = ctr + 1
        J = 41
        If code1 <> "" Then
            Call pStr(ctr, J, Pad(ttlIncome1, 12, 0, "R"))
            J = J + 15
        End If
        If code2 <> "" Then
            Call pStr(ctr, J, Pad(ttlIncome2, 12, 0, "R"))
            J = J + 15
        End If
        If code3 <> "" Then
            Call pStr(ctr, J, Pad(ttlIncome3, 12, 0, "R"))
            J = J + 15
        End If
        If code4 <> "" Then
            Call pStr(ctr, J, Pad(ttlIncome4, 12, 0, "R"))
            J = J + 15
        End If
        Call pStr(ctr, J, Pad(ttlMisc, 12, 0, "R"))
        J = J + 15
        Call pStr(ctr, J, Pad(ttlTotal, 12, 0, "R"))
        J = J + 15
        Call pStr(ctr, J, Pad(ttlExp, 12, 0, "R"))
        J = J + 15
        Call pStr(ctr, J, Pad(ttlBal, 12, 0, "R"), "Yes")
        ctr = ctr + 1
        Call pStr(ctr, 1, StrDup(165, "-"), "Yes")
        ctr = ctr + 1
        ' Chr(12) is the ASCII form-feed character, written once after the totals.
        Call pStr(ctr, 1, Chr(12), "Yes")
        ctr = ctr + 1
        ' The call with "C" comes after all other output and before the file is handed to
        ' Print_Report.
        Call pStr(ctr, 1, "", "Yes", "C", Filename)
        ' The printer is whatever cmbPrinterName shows; the list is enabled only after the
        ' dot-matrix option is clicked.
        Call Print_Report(Filename, cmbPrinterName.Text)
    End Sub

    ''' <summary>
    ''' Printer choice matters only for the text output, so the list is enabled here.
    ''' </summary>
    Private Sub rdbDotMatrix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbDotMatrix.Click
        cmbPrinterName.Enabled = True
    End Sub

    ''' <summary>
    ''' The laser path shows the Crystal viewer instead of printing directly, so the printer list is
    ''' disabled.
    ''' </summary>
    Private Sub rdbLaser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbLaser.Click
        cmbPrinterName.Enabled = False
    End Sub
End Class
