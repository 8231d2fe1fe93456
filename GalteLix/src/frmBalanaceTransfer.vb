' Builds a trial balance of the previous financial year from voucher entries and stored opening
' balances, then writes each selected row's closing balance as the opening balance for the current
' financial year. Load derives the previous year's bounds from FinacialYear. View runs
' trailNewUpdate, which fills GridTrialBalance unit by unit for the ids in gUnitId, with opening,
' period and closing amounts per ledger head, and then enables Transfer. Transfer replaces each
' checked row's UnitOpeningBalance record for FinacialYear, using the shared ConnectionName that
' the fill left open. trailUpdate performs the same per-head steps for Current_Unit_ID alone and
' sets no unit column, while Select all and Clear all set the Check column that Transfer reads.
Imports System.Data.SqlClient
Public Class frmBalanaceTransfer
    ''' <summary>
    ''' Previous-year bounds, set on Load and read by both grid fills. sYear and eYear together form
    ''' the Fyear key used to read opening balances, and sDate and eDate bound the voucher date
    ''' range.
    ''' </summary>
    Dim sDate, eDate, sYear, eYear As String

    Private Sub frmBalanaceTransfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' FinacialYear is read as two four-character year parts. Mid returns a string, subtracting
        ' 1 coerces it to a number, and the result is stored back as a string, so each part
        ' becomes the preceding year.
        sYear = Mid(FinacialYear, 1, 4) - 1
        eYear = Mid(FinacialYear, 5, 4) - 1
        ' The dates are built day-first. DateValue later parses them with the current culture and
        ' they are reformatted to MM/dd/yyyy for SQL, so the culture must read this layout as
        ' day/month for the April-to-March range to come out.
        sDate = "01/04/" & sYear
        eDate = "31/03/" & eYear
    End Sub
    ''' <summary>
    ''' Adds up columns 8 and 9 of every grid row by position, not by name. Val makes blank or
    ''' non-numeric cells count as zero, and reordering the grid columns changes which amounts are
    ''' summed.
    ''' </summary>
    Private Sub Calculate_Amount()
        Dim debitTotal As Double
        Dim creditTotal As Double

        debitTotal = 0
        creditTotal = 0

        For I = 0 To GridTrialBalance.Rows.Count - 1
            debitTotal = debitTotal + Val(GridTrialBalance.Item(8, I).Value)
            creditTotal = creditTotal + Val(GridTrialBalance.Item(9, I).Value)
        Next
    End Sub
    ''' <summary>
    ''' Fills the grid for Current_Unit_ID alone, with one row per ledger head of the chosen ledger
    ''' type. With the L option it then adds a cash-in-hand row and hides income and expenditure
    ''' heads.
    ''' </summary>
    Private Sub trailUpdate()
        Dim rowcount As Integer = 0

        '//PROCESS FOR RECORDING BALANCE AMOUNT OF GROUP AND UNDERGROUP 
        Dim Daadapter As SqlDataAdapter
        Dim Reader As SqlDataReader
        Dim Data_Set As New DataSet
        Dim Drow As DataRow
        Dim TDrAdd As Double = 0
        Dim TCrAdd As Double = 0
        Dim TClAdd As Double = 0
        ' ConnectionName is shared across the form; a new open connection replaces it here, and
        ' every later query in this method runs on it.
        ConnectionName = New SqlConnection

        rowcount = 0
        ConnectionName.ConnectionString = Global_DataSet_Connection
        ConnectionName.Open()

        ' The two radio buttons choose LedgerType L or R. The cash-in-hand head is left out of
        ' both lists because, for L, it gets a row of its own after the loop.
        If rdbOthers.Checked = True Then

            sQry = "Select HeadID as Group_ID,HeadTYpe,HeadName as Group_Name,HeadCode1 as Group_Code,CombinedCode From HeadMaster as H "
            sQry = sQry & " Where (LedgerType='L' ) And  (UnitId=0 or UnitID is Null or UnitID In (" & Current_Unit_ID & ")) "
            sQry = sQry & " And CombinedCode<>'41.1.000.0.00'"
            sQry = sQry & " order by headname"
        End If
        If rdbRef.Checked = True Then

            sQry = "Select HeadID as Group_ID,HeadTYpe,HeadName as Group_Name,HeadCode1 as Group_Code,CombinedCode From HeadMaster as H "
            sQry = sQry & " Where (LedgerType='R' ) And  (UnitId=0 or UnitID is Null or UnitID In (" & Current_Unit_ID & ")) "
            sQry = sQry & " And CombinedCode<>'41.1.000.0.00'"
            sQry = sQry & " order by headname"
        End If
        'FOR TAKING Closing BALANCE OF GROUP HERE
        Daadapter = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        Daadapter.Fill(Data_Set)

        ' The bar's Maximum is the number of heads, and the guard below keeps Value from passing
        ' Maximum, which ProgressBar would reject.
        PG.Maximum = Data_Set.Tables(0).Rows.Count
        GridTrialBalance.Rows.Clear()

        For I = 0 To Data_Set.Tables(0).Rows.Count - 1

            If PG.Value < PG.Maximum Then
                PG.Value = PG.Value + 1
            End If
            Drow = Data_Set.Tables(0).Rows(I)
            Dim UDOP As Double = 0
            'Transfer CASH A/c Bal Retaining Contra Entries Transactions
            Dim CASHBal As Object = Val(0)
            ' The head whose CombinedCode equals Cash_Account_Code is totalled over all cash
            ' vouchers (Voucher_Type C) of the unit rather than by account id, with its C amounts
            ' counted as debit and D as credit. Every other head is totalled by
            ' Voucher_Account_ID, with C as credit and D as debit.
            If Cash_Account_Code = Data_Set.Tables(0).Rows(I)("CombinedCode").ToString.Trim Then

                sQry = " Select sum(isnull(DebitAmount,0))-sum(isnull(CreditAmount,0)) From "
                sQry = sQry & "	(Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as DebitAmount,"
                sQry = sQry & "	Case Voucher_Amount_type When 'D' Then sum(Voucher_Amount) end as CreditAmount "
                sQry = sQry & "	From Voucher_entry Where  Voucher_Type='C' and Voucher_Date >= '" & Format(DateValue(sDate), "MM/dd/yyyy") & "' and Voucher_Date < '" & Format(DateValue(sDate), "MM/dd/yyyy") & "'  And Voucher_Unit_Id IN (" & Current_Unit_ID & ")"
                sQry = sQry & " Group By Voucher_Amount_type ) as Temp1"

                Cmd = New SqlClient.SqlCommand()
                Cmd.Connection = ConnectionName
                Cmd.CommandText = sQry
                ' The outer SUM has no GROUP BY, so the query returns one row even when no voucher
                ' matches. Its NULL becomes an empty string, which Val turns into 0.
                CASHBal = Val(Cmd.ExecuteScalar.ToString)

                ' Period totals for the previous year; BETWEEN includes both end dates. The query
                ' is filled into Data_SetC after the branch.
                sQry = " Select sum(isnull(Debit,0)) as Debit,Sum(isnull(Credit,0)) as Credit From "
                sQry = sQry & " (Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Debit,"
                sQry = sQry & "	Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Credit"
                sQry = sQry & " From Voucher_Entry "
                sQry = sQry & " Where Voucher_Type='C' And Voucher_Unit_Id IN (" & Current_Unit_ID & ") And Voucher_Date Between '" & Format(DateValue(sDate), "MM/dd/yyyy") & "'   And  '" & Format(DateValue(eDate), "MM/dd/yyyy") & "'"
                sQry = sQry & " Group By Voucher_Amount_Type"
                sQry = sQry & " ) as Temp1"


            Else
                sQry = " Select sum(isnull(DebitAmount,0))-sum(isnull(CreditAmount,0)) From "
                sQry = sQry & "	(Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as CreditAmount,"
                sQry = sQry & "	Case Voucher_Amount_type When 'D' Then sum(Voucher_Amount) end as DebitAmount "
                sQry = sQry & "	From Voucher_entry Where  Voucher_Account_ID=" & Data_Set.Tables(0).Rows(I)("Group_ID") & "  and Voucher_Date >= '" & Format(DateValue(sDate), "MM/dd/yyyy") & "' and Voucher_Date < '" & Format(DateValue(sDate), "MM/dd/yyyy") & "'  And Voucher_Unit_Id IN (" & Current_Unit_ID & ")"
                sQry = sQry & " Group By Voucher_Amount_type ) as Temp1"

                Cmd = New SqlClient.SqlCommand()
                Cmd.Connection = ConnectionName
                Cmd.CommandText = sQry
                CASHBal = Val(Cmd.ExecuteScalar.ToString)

                sQry = " Select sum(isnull(Debit,0)) as Debit,Sum(isnull(Credit,0)) as Credit From "
                sQry = sQry & " (Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Credit,"
                sQry = sQry & "	Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Debit"
                sQry = sQry & " From Voucher_Entry "
                sQry = sQry & " Where Voucher_Account_ID=" & Data_Set.Tables(0).Rows(I)("Group_ID") & " And Voucher_Unit_Id IN (" & Current_Unit_ID & ") And Voucher_Date Between '" & Format(DateValue(sDate), "MM/dd/yyyy") & "'   And  '" & Format(DateValue(eDate), "MM/dd/yyyy") & "'"
                sQry = sQry & " Group By Voucher_Amount_Type"
                sQry = sQry & " ) as Temp1"
            End If

            Dim Data_SetC As New DataSet
            Dim DaadapterC As SqlDataAdapter
            DaadapterC = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
            DaadapterC.Fill(Data_SetC)
            Dim CR, DR As Double
            ' CR is the period's net movement, debit minus credit. For example, Debit 800 and
            ' Credit 300 give CR 500. Rows(0) always exists for the same reason as in the scalar
            ' query.
            CR = Val(Data_SetC.Tables(0).Rows(0)("Debit").ToString) - Val(Data_SetC.Tables(0).Rows(0)("Credit").ToString)

            Dim ODP As Double = 0
            ' Reads the opening balance stored for this head and unit under the previous year's
            ' key, sYear followed by eYear. This is the same table Transfer writes for the current
            ' year under FinacialYear.
            sQry = "Select sum(OBalance) From UnitOpeningBalance Where UnitID in (" & Current_Unit_ID & ") And AccountID=" & Val(Data_Set.Tables(0).Rows(I)("Group_ID").ToString) & ""
            ''''''''''''' for getting openining amount 
            sQry = sQry & " And Fyear='" & sYear & eYear & "'"
            Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)

            ' The scalar is executed a second time only when it is non-zero. A NULL sum from no
            ' matching record leaves ODP at 0.
            If Val(Cmd.ExecuteScalar.ToString) <> 0 Then
                ODP = Val(Cmd.ExecuteScalar.ToString)
            End If


            'FOR TAKING OPENING BALANCE OF GROUP HERE
            UDOP = UDOP + Val(ODP) + CASHBal
            ' TDrAdd and TCrAdd hold only this head's period debit and credit. They are reset
            ' after each row, so the grid shows per-head figures rather than running totals.
            TDrAdd = TDrAdd + Val(Data_SetC.Tables(0).Rows(0)("Debit").ToString)
            TCrAdd = TCrAdd + Val(Data_SetC.Tables(0).Rows(0)("Credit").ToString)

            ' Closing equals the stored opening plus CASHBal plus the period net. Example: ODP
            ' 1000, CASHBal 0, Debit 200 and Credit 700 give CR -500 and TClAdd 500, shown as
            ' ClosingDebit 500.00. With Credit 1500 instead, TClAdd is -300 and ClosingCredit
            ' shows 300.00.
            TClAdd = TClAdd + Val(ODP) + CR + CASHBal
            GridTrialBalance.Rows.Add()
            ' Each row starts checked, so Transfer includes it unless the user clears it or the
            ' income and expenditure pass below unchecks it.
            GridTrialBalance.Item("Check", rowcount).Value = "True"
            GridTrialBalance.Item("GroupId", rowcount).Value = Data_Set.Tables(0).Rows(I)("group_id")
            GridTrialBalance.Item("SrNo", rowcount).Value = rowcount + 1
            GridTrialBalance.Item("GroupCode", rowcount).Value = Data_Set.Tables(0).Rows(I)("CombinedCode")
            GridTrialBalance.Item("HeadName", rowcount).Value = Data_Set.Tables(0).Rows(I)("group_name").ToString

            ' A zero opening goes to the debit column. A zero closing goes to the credit column,
            ' because that test is strictly greater than zero. Only one cell of each pair is
            ' filled and the other stays empty.
            If UDOP >= 0 Then
                GridTrialBalance.Item("OpeningDebit", rowcount).Value = Format(UDOP, "0.00")
            Else
                GridTrialBalance.Item("OpeningCredit", rowcount).Value = Format(Math.Abs(UDOP), "0.00")
            End If
            GridTrialBalance.Item("TransactionDebit", rowcount).Value = Format(TDrAdd, "0.00")
            GridTrialBalance.Item("TransactionCredit", rowcount).Value = Format(TCrAdd, "0.00")

            If TClAdd > 0 Then
                GridTrialBalance.Item("ClosingDebit", rowcount).Value = Format(TClAdd, "0.00")
            Else
                GridTrialBalance.Item("ClosingCredit", rowcount).Value = Format(Math.Abs(TClAdd), "0.00")
            End If
           
            GridTrialBalance.Item("SNo", rowcount).Value = rowcount + 1
            ' HEADTYPE is kept on each row so the pass after the loop can hide INCOME and
            ' EXPENDITURE heads.
            GridTrialBalance.Item("HEADTYPE", rowcount).Value = Drow("headType")

            TDrAdd = 0
            UDOP = 0
            TCrAdd = 0
            TClAdd = 0

            rowcount = rowcount + 1
            Drow = Nothing
        Next

        ' For the L ledger type, one cash-in-hand row is appended, keyed by the fixed CombinedCode
        ' that the head query excluded. Its closing is the net of the unit's cash vouchers over
        ' the previous year, with C as debit and D as credit.
        If rdbOthers.Checked = True Then
            Dim Cr As Double
            Dim Dr As Double
            Dim CCR As Double = 0
            ConnectionName = New SqlClient.SqlConnection
            ConnectionName.ConnectionString = Global_DataSet_Connection
            ConnectionName.Open()
            Dim ODP As Double = 0
            sQry = "Select sum(isnull(OBalance,0)) From UnitOpeningBalance Where UnitID in (" & Current_Unit_ID & ") And AccountID=(Select HeadID From HeadMaster Where CombinedCode='41.1.000.0.00')"
            sQry = sQry & " And Fyear='" & sYear & eYear & "'"
            Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
            If Val(Cmd.ExecuteScalar.ToString) <> 0 Then
                ODP = Val(Cmd.ExecuteScalar.ToString)
            End If

            sQry = " Select sum(isnull(Debit,0))-Sum(isnull(Credit,0)) as Credit From "
            sQry = sQry & " (Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Debit,"
            sQry = sQry & "	Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Credit"
            sQry = sQry & " From Voucher_Entry "
            sQry = sQry & " Where Voucher_Type='C' And Voucher_Unit_Id IN (" & Current_Unit_ID & ") "
            sQry = sQry & " And Voucher_Date Between '" & Format(DateValue(sDate), "MM/dd/yyyy") & "' And '" & Format(DateValue(eDate), "MM/dd/yyyy") & "'"
            sQry = sQry & " Group By Voucher_Amount_Type"
            sQry = sQry & " ) as Temp1"

            Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
            CR = Val(Cmd.ExecuteScalar.ToString)

            ' Lets the form process pending window messages before the grid grows again.
            Application.DoEvents()

            GridTrialBalance.Rows.Add()
            GridTrialBalance.Item("Check", rowcount).Value = "True"
            Cmd = New SqlClient.SqlCommand("SELECT hEADID FROM HEADMASTER WHERE COMBINEDCODE='41.1.000.0.00'", ConnectionName)
            ' GroupId is looked up in HeadMaster at run time. If no head has this code,
            ' ExecuteScalar gives Nothing and the cell stays empty.
            GridTrialBalance.Item("GroupId", rowcount).Value = Cmd.ExecuteScalar
            GridTrialBalance.Item("SrNo", rowcount).Value = rowcount + 1
            GridTrialBalance.Item("GroupCode", rowcount).Value = "41.1.000.0.00"
            GridTrialBalance.Item("HeadName", rowcount).Value = "Cash In Hand"
            If CR > 0 Then
                GridTrialBalance.Item("ClosingDebit", rowcount).Value = Format(CR, "0.00")
            Else
                GridTrialBalance.Item("ClosingCredit", rowcount).Value = Format(CR, "0.00")
            End If
            GridTrialBalance.Item("SNo", rowcount).Value = rowcount + 1
            rowcount = rowcount + 1

            ' Runs after every data row, including the cash-in-hand row, has been added.
            Call Calculate_Amount()

            Dim SrNo As Integer = 0
            ' Income and expenditure heads are hidden and unchecked, so Transfer skips them. The
            ' remaining rows get SrNo renumbered in grid order, skipping the hidden ones; for
            ' example, rows of types X, INCOME and Y get 1, hidden and 2. Column names are matched
            ' without regard to case, so hEADtYPE and cHECK find the HEADTYPE and Check columns.
            For I = 0 To GridTrialBalance.Rows.Count - 1

                Dim xRow As DataGridViewRow = GridTrialBalance.Rows(I)

                If Trim(xRow.Cells("hEADtYPE").Value) = "EXPENDITURE" Or Trim(xRow.Cells("hEADtYPE").Value) = "INCOME" Then
                    xRow.Visible = False
                    xRow.Cells("cHECK").Value = False
                Else
                    SrNo = SrNo + 1
                    xRow.Cells("sRNO").Value = SrNo
                End If

                xRow = Nothing

            Next

        End If

        ' Resets the bar once the fill is done.
        PG.Value = 0

    End Sub
    ''' <summary>
    ''' Multi-unit fill run by View. For each id in gUnitId it repeats trailUpdate's per-head steps
    ''' with that unit in every query, appending rows so the grid holds every unit's heads one block
    ''' after another. Each row is tagged with colUnitId and the unit name, and heads with HeadCode1
    ''' 51 to 67 are left out of the list.
    ''' </summary>
    Private Sub trailNewUpdate()
        '//PROCESS FOR RECORDING BALANCE AMOUNT OF GROUP AND UNDERGROUP 

        Dim rowcount As Integer = 0
        Dim Daadapter As SqlDataAdapter
        Dim Reader As SqlDataReader
        Dim Data_Set As New DataSet
        Dim Drow As DataRow
        ' Opens the shared ConnectionName that Transfer later uses. Transfer is enabled only after
        ' View has run this method.
        ConnectionName = New SqlConnection

        rowcount = 0
        ConnectionName.ConnectionString = Global_DataSet_Connection
        ConnectionName.Open()

        GridTrialBalance.Rows.Clear()
        'FOR TAKING Closing BALANCE OF GROUP HERE
        For ii = 0 To gUnitId.Length - 1
            ' These totals are declared inside the unit loop, so each unit starts from zero. UDOP
            ' is an Object, so the arithmetic on it and the >= 0 test below are late-bound.
            Dim UDOP As Object = Val(0)
            Dim TDrAdd As Double = 0
            Dim TCrAdd As Double = 0
            Dim TClAdd As Double = 0
            Dim ODP As Double = 0
            ' The first entry equal to Nothing ends the units: later units are skipped and the
            ' progress bar is reset.
            If gUnitId(ii) = Nothing Then
                PG.Value = 0

                Exit For
            Else

                ' Maximum is set to the unit count here and then replaced by the unit's head count
                ' once the heads are loaded, so the bar ends up tracking heads within the current
                ' unit.
                PG.Maximum = gUnitId.Length
                If PG.Value < PG.Maximum Then
                    PG.Value = PG.Value + 1
                End If

                If rdbOthers.Checked = True Then

                    sQry = "Select HeadID as Group_ID,HeadTYpe,HeadName as Group_Name,HeadCode1 as Group_Code,CombinedCode From HeadMaster as H "
                    sQry = sQry & " Where  (HeadCode1 NOT IN (51, 52, 53,54,55,56,57,58,59,60,61,62,63,64,65,66,67))and (LedgerType='L' ) And  (UnitId=0 or UnitID is Null or UnitID In (" & gUnitId(ii) & ") )  "
                    sQry = sQry & " And CombinedCode<>'41.1.000.0.00'"
                    sQry = sQry & " order by headname"
                End If
                If rdbRef.Checked = True Then

                    sQry = "Select HeadID as Group_ID,HeadTYpe,HeadName as Group_Name,HeadCode1 as Group_Code,CombinedCode From HeadMaster as H "
                    sQry = sQry & " Where (HeadCode1 NOT IN (51, 52, 53,54,55,56,57,58,59,60,61,62,63,64,65,66,67))and  (LedgerType='R' ) And  (UnitId=0 or UnitID is Null or UnitID In (" & gUnitId(ii) & ") ) "
                    sQry = sQry & " And CombinedCode<>'41.1.000.0.00'"
                    sQry = sQry & " order by headname"
                End If
                Daadapter = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
                Data_Set = New DataSet
                Daadapter.Fill(Data_Set)

                ' Setting Maximum to 0 first also pulls Value down to 0, since ProgressBar clamps
                ' Value to Maximum, so the bar restarts for every unit.
                PG.Maximum = 0
                PG.Maximum = Data_Set.Tables(0).Rows.Count
                ' rowcount restarts for each unit and only numbers SrNo and SNo within that unit.
                ' Cells are addressed by RowCount - 1, the row just added, because earlier units'
                ' rows sit above it.
                rowcount = 0

                For I = 0 To Data_Set.Tables(0).Rows.Count - 1

                    If PG.Value < PG.Maximum Then
                        PG.Value = PG.Value + 1
                    End If
                    Drow = Data_Set.Tables(0).Rows(I)
                    Dim UDOPc As Double = 0
                    'Transfer CASH A/c Bal Retaining Contra Entries Transactions
                    Dim CASHBal As Object = Val(0)
                    ' Same cash/non-cash split as in trailUpdate, scoped to gUnitId(ii) instead of
                    ' Current_Unit_ID.
                    If Cash_Account_Code = Data_Set.Tables(0).Rows(I)("CombinedCode").ToString.Trim Then

                        sQry = " Select sum(isnull(DebitAmount,0))-sum(isnull(CreditAmount,0)) From "
                        sQry = sQry & "	(Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as DebitAmount,"
                        sQry = sQry & "	Case Voucher_Amount_type When 'D' Then sum(Voucher_Amount) end as CreditAmount "
                        sQry = sQry & "	From Voucher_entry Where  Voucher_Type='C' and Voucher_Date >= '" & Format(DateValue(sDate), "MM/dd/yyyy") & "' and Voucher_Date < '" & Format(DateValue(sDate), "MM/dd/yyyy") & "'  And Voucher_Unit_Id IN (" & gUnitId(ii) & ") "
                        sQry = sQry & " Group By Voucher_Amount_type ) as Temp1"

                        Cmd = New SqlClient.SqlCommand()
                        Cmd.Connection = ConnectionName
                        Cmd.CommandText = sQry
                        CASHBal = Val(Cmd.ExecuteScalar.ToString)

                        sQry = " Select sum(isnull(Debit,0)) as Debit,Sum(isnull(Credit,0)) as Credit From "
                        sQry = sQry & " (Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Debit,"
                        sQry = sQry & "	Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Credit"
                        sQry = sQry & " From Voucher_Entry "
                        sQry = sQry & " Where Voucher_Type='C' And Voucher_Unit_Id IN (" & gUnitId(ii) & ") " & " And Voucher_Date Between '" & Format(DateValue(sDate), "MM/dd/yyyy") & "'   And  '" & Format(DateValue(eDate), "MM/dd/yyyy") & "'"
                        sQry = sQry & " Group By Voucher_Amount_Type"
                        sQry = sQry & " ) as Temp1"

                    Else

                        sQry = " Select sum(isnull(DebitAmount,0))-sum(isnull(CreditAmount,0)) From "
                        sQry = sQry & "	(Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as CreditAmount,"
                        sQry = sQry & "	Case Voucher_Amount_type When 'D' Then sum(Voucher_Amount) end as DebitAmount "
                        sQry = sQry & "	From Voucher_entry Where  Voucher_Account_ID=" & Data_Set.Tables(0).Rows(I)("Group_ID") & "  and Voucher_Date >= '" & Format(DateValue(sDate), "MM/dd/yyyy") & "' and Voucher_Date < '" & Format(DateValue(sDate), "MM/dd/yyyy") & "'  And Voucher_Unit_Id IN (" & gUnitId(ii) & ") "
                        sQry = sQry & " Group By Voucher_Amount_type ) as Temp1"

                        Cmd = New SqlClient.SqlCommand()
                        Cmd.Connection = ConnectionName
                        Cmd.CommandText = sQry
                        CASHBal = Val(Cmd.ExecuteScalar.ToString)

                        sQry = " Select sum(isnull(Debit,0)) as Debit,Sum(isnull(Credit,0)) as Credit From "
                        sQry = sQry & " (Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Credit,"
                        sQry = sQry & "	Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Debit"
                        sQry = sQry & " From Voucher_Entry "
                        sQry = sQry & " Where Voucher_Account_ID=" & Data_Set.Tables(0).Rows(I)("Group_ID") & " And Voucher_Unit_Id IN (" & gUnitId(ii) & ") and Voucher_Date Between '" & Format(DateValue(sDate), "MM/dd/yyyy") & "'   And  '" & Format(DateValue(eDate), "MM/dd/yyyy") & "'"
                        sQry = sQry & " Group By Voucher_Amount_Type"
                        sQry = sQry & " ) as Temp1"
                    End If

                    Dim Data_SetC As New DataSet
                    Dim DaadapterC As SqlDataAdapter
                    DaadapterC = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
                    DaadapterC.Fill(Data_SetC)
                    Dim CR, DR As Double
                    ' Rows(0) exists because the outer SUM has no GROUP BY, and missing sums read
                    ' as 0 through Val.
                    CR = Val(Data_SetC.Tables(0).Rows(0)("Debit").ToString) - Val(Data_SetC.Tables(0).Rows(0)("Credit").ToString)

                    Dim ODPc As Double = 0
                    ' The opening balance is looked up under the previous year's key for this unit
                    ' only, so each unit's row reflects that unit's own stored balance.
                    sQry = "Select sum(OBalance) From UnitOpeningBalance Where UnitID in (" & gUnitId(ii) & ")  And AccountID=" & Val(Data_Set.Tables(0).Rows(I)("Group_ID").ToString) & ""
                    ''''''''''''' for getting openining amount 
                    sQry = sQry & " And Fyear='" & sYear & eYear & "'"
                    Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)

                    If Val(Cmd.ExecuteScalar.ToString) <> 0 Then
                        ODPc = Val(Cmd.ExecuteScalar.ToString)
                    End If
                    'FOR TAKING OPENING BALANCE OF GROUP HERE
                    UDOP = UDOP + Val(ODPc) + CASHBal
                    TDrAdd = TDrAdd + Val(Data_SetC.Tables(0).Rows(0)("Debit").ToString)
                    TCrAdd = TCrAdd + Val(Data_SetC.Tables(0).Rows(0)("Credit").ToString)

                    ' Same closing rule as in trailUpdate: stored opening plus CASHBal plus period
                    ' debit minus credit. A positive result goes to ClosingDebit; zero or negative
                    ' goes to ClosingCredit as an absolute value.
                    TClAdd = TClAdd + Val(ODPc) + CR + CASHBal
                    GridTrialBalance.Rows.Add()
                    GridTrialBalance.Item("Check", GridTrialBalance.RowCount - 1).Value = "True"
                    GridTrialBalance.Item("GroupId", GridTrialBalance.RowCount - 1).Value = Data_Set.Tables(0).Rows(I)("group_id")
                    GridTrialBalance.Item("SrNo", GridTrialBalance.RowCount - 1).Value = rowcount + 1
                    GridTrialBalance.Item("GroupCode", GridTrialBalance.RowCount - 1).Value = Data_Set.Tables(0).Rows(I)("CombinedCode")
                    GridTrialBalance.Item("HeadName", GridTrialBalance.RowCount - 1).Value = Data_Set.Tables(0).Rows(I)("group_name").ToString

                    If UDOP >= 0 Then
                        GridTrialBalance.Item("OpeningDebit", GridTrialBalance.RowCount - 1).Value = Format(UDOP, "0.00")
                    Else
                        GridTrialBalance.Item("OpeningCredit", GridTrialBalance.RowCount - 1).Value = Format(Math.Abs(UDOP), "0.00")
                    End If
                    GridTrialBalance.Item("TransactionDebit", GridTrialBalance.RowCount - 1).Value = Format(TDrAdd, "0.00")
                    GridTrialBalance.Item("TransactionCredit", GridTrialBalance.RowCount - 1).Value = Format(TCrAdd, "0.00")


                    If TClAdd > 0 Then
                        GridTrialBalance.Item("ClosingDebit", GridTrialBalance.RowCount - 1).Value = Format(TClAdd, "0.00")
                    Else
                        GridTrialBalance.Item("ClosingCredit", GridTrialBalance.RowCount - 1).Value = Format(Math.Abs(TClAdd), "0.00")
                    End If

                    GridTrialBalance.Item("SNo", GridTrialBalance.RowCount - 1).Value = rowcount + 1
                    GridTrialBalance.Item("HEADTYPE", GridTrialBalance.RowCount - 1).Value = Drow("headType")
                    ' Transfer uses colUnitId as the UnitId of the balance it writes, so each
                    ' unit's rows update that unit's opening record.
                    GridTrialBalance.Item("colUnitId", GridTrialBalance.RowCount - 1).Value = gUnitId(ii)
                    sQry = "select unit_name from master_region_unit where unit_id=" & gUnitId(ii) & ""
                    Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
                    ' The unit name is fetched for each row. If the unit id has no entry,
                    ' ExecuteScalar returns Nothing and the cell is left blank.
                    GridTrialBalance.Item("colUnit", GridTrialBalance.RowCount - 1).Value = Cmd.ExecuteScalar
                    TDrAdd = 0
                    UDOP = 0
                    TCrAdd = 0
                    TClAdd = 0

                    rowcount = rowcount + 1
                    Drow = Nothing
                Next
            End If
        Next
        ' The cash-in-hand row is added once, after all units. It is computed for Current_Unit_ID,
        ' not for the units in gUnitId.
        If rdbOthers.Checked = True Then
            Dim Cr As Double
            Dim Dr As Double
            Dim CCR As Double = 0
            ConnectionName = New SqlClient.SqlConnection
            ConnectionName.ConnectionString = Global_DataSet_Connection
            ConnectionName.Open()
            Dim ODP As Double = 0
            sQry = "Select sum(isnull(OBalance,0)) From UnitOpeningBalance Where UnitID in (" & Current_Unit_ID & ") And AccountID=(Select HeadID From HeadMaster Where CombinedCode='41.1.000.0.00')"
            sQry = sQry & " And Fyear='" & sYear & eYear & "'"
            Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
            If Val(Cmd.ExecuteScalar.ToString) <> 0 Then
                ODP = Val(Cmd.ExecuteScalar.ToString)
            End If

            sQry = " Select sum(isnull(Debit,0))-Sum(isnull(Credit,0)) as Credit From "
            sQry = sQry & " (Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Debit,"
            sQry = sQry & "	Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Credit"
            sQry = sQry & " From Voucher_Entry "
            sQry = sQry & " Where Voucher_Type='C' And Voucher_Unit_Id IN (" & Current_Unit_ID & ") "
            sQry = sQry & " And Voucher_Date Between '" & Format(DateValue(sDate), "MM/dd/yyyy") & "' And '" & Format(DateValue(eDate), "MM/dd/yyyy") & "'"
            sQry = sQry & " Group By Voucher_Amount_Type"
            sQry = sQry & " ) as Temp1"

            Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
            CR = Val(Cmd.ExecuteScalar.ToString)
            Application.DoEvents()

            GridTrialBalance.Rows.Add()
            ' rowcount is re-derived from the grid because, after the unit loop, it only counts
            ' the last unit's heads. The new row is the last one in the grid.
            rowcount = GridTrialBalance.RowCount - 1
            GridTrialBalance.Item("Check", rowcount).Value = "True"
            Cmd = New SqlClient.SqlCommand("SELECT hEADID FROM HEADMASTER WHERE COMBINEDCODE='41.1.000.0.00'", ConnectionName)
            GridTrialBalance.Item("GroupId", rowcount).Value = Cmd.ExecuteScalar
            GridTrialBalance.Item("SrNo", rowcount).Value = rowcount + 1
            GridTrialBalance.Item("GroupCode", rowcount).Value = "41.1.000.0.00"
            GridTrialBalance.Item("HeadName", rowcount).Value = "Cash In Hand"
            ' The row is tagged with Current_Unit_ID, so Transfer writes the cash-in-hand opening
            ' for that unit whatever units gUnitId held.
            GridTrialBalance.Item("colUnitId", rowcount).Value = Current_Unit_ID
            If CR > 0 Then
                GridTrialBalance.Item("ClosingDebit", rowcount).Value = Format(CR, "0.00")
            Else
                GridTrialBalance.Item("ClosingCredit", rowcount).Value = Format(CR, "0.00")
            End If
            GridTrialBalance.Item("SNo", rowcount).Value = rowcount + 1
            rowcount = rowcount + 1

            Call Calculate_Amount()

            Dim SrNo As Integer = 0
            ' Hiding and renumbering run over all units' rows together, so SrNo becomes one
            ' sequence across units and replaces the per-unit numbers, while SNo keeps the
            ' per-unit values.
            For I = 0 To GridTrialBalance.Rows.Count - 1

                Dim xRow As DataGridViewRow = GridTrialBalance.Rows(I)

                If Trim(xRow.Cells("hEADtYPE").Value) = "EXPENDITURE" Or Trim(xRow.Cells("hEADtYPE").Value) = "INCOME" Then
                    xRow.Visible = False
                    xRow.Cells("cHECK").Value = False
                Else
                    SrNo = SrNo + 1
                    xRow.Cells("sRNO").Value = SrNo
                End If

                xRow = Nothing

            Next

        End If
        ' Maximum goes to 0 first, so Value is pulled down to 0 as well.
        PG.Maximum = 0
        PG.Value = 0
    End Sub
    
    ''' <summary>
    ''' Writes each checked row's closing balance as the opening balance for FinacialYear. The
    ''' existing UnitOpeningBalance record for that unit, account and year is deleted and then one
    ''' is inserted, so running Transfer twice leaves one record per checked row rather than two.
    ''' The commands run on ConnectionName as the last View left it.
    ''' </summary>
    Private Sub btnTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransfer.Click
        Dim I As Integer
        Dim sQry As String

        For I = 0 To GridTrialBalance.Rows.Count - 1

            Dim xRow As DataGridViewRow = GridTrialBalance.Rows(I)

            ' Income and expenditure rows were unchecked by the fill and are skipped here unless
            ' the user checked them again.
            If xRow.Cells("check").Value = True Then

                sQry = "delete from unitOpeningBalance where unitid=@UnitId and accountId=@AccountId and fYear=@FYear"
                Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
                ' The "" & prefix turns the cell value into a string, so an empty cell becomes an
                ' empty string.
                Cmd.Parameters.AddWithValue("@UnitId", "" & GridTrialBalance.Rows(I).Cells("colUnitId").Value)
                Cmd.Parameters.AddWithValue("@AccountId", "" & xRow.Cells("GroupId").Value)
                Cmd.Parameters.AddWithValue("@FYear", FinacialYear)
                Cmd.ExecuteNonQuery()

                ' A credit balance is stored negative and a debit balance positive, which is the
                ' sign the fill reads back as opening: ClosingCredit 150.00 is stored as -150, and
                ' ClosingDebit 150.00 as 150. A zero closing, such as ClosingCredit 0.00, takes
                ' the debit branch.
                If Math.Abs(Val(xRow.Cells("ClosingCredit").Value)) > 0 Then
                    sQry = "Insert into UnitOpeningBalance (Unitid,accountId,oBalance,Fyear) values( "
                    sQry = sQry & "@UnitId,@AccountId,@OBalance,@FYear )"

                    Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
                    Cmd.Parameters.AddWithValue("@UnitId", "" & GridTrialBalance.Rows(I).Cells("colUnitId").Value)
                    Cmd.Parameters.AddWithValue("@AccountId", "" & xRow.Cells("GroupId").Value)
                    Cmd.Parameters.AddWithValue("@OBalance", Val(-xRow.Cells("closingCredit").Value))
                    Cmd.Parameters.AddWithValue("@FYear", FinacialYear)
                    Cmd.ExecuteNonQuery()
                Else
                    sQry = "Insert into UnitOpeningBalance (Unitid,accountId,oBalance,Fyear) values( "
                    sQry = sQry & "@UnitId,@AccountId,@OBalance,@FYear )"

                    Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
                    Cmd.Parameters.AddWithValue("@UnitId", "" & GridTrialBalance.Rows(I).Cells("colUnitId").Value)
                    Cmd.Parameters.AddWithValue("@AccountId", "" & xRow.Cells("GroupId").Value)
                    Cmd.Parameters.AddWithValue("@OBalance", Val(xRow.Cells("closingDebit").Value))
                    Cmd.Parameters.AddWithValue("@FYear", FinacialYear)
                    Cmd.ExecuteNonQuery()
                End If

            End If

            xRow = Nothing

        Next
        ' The message is shown after the loop whatever number of rows were checked.
        MessageBox.Show("Balance Transfered Successfully ", "Balance Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Checks every row, including hidden income and expenditure rows, so Transfer will include
    ''' those as well.
    ''' </summary>
    Private Sub btnSelectall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectall.Click

        For I = 0 To GridTrialBalance.Rows.Count - 1

            GridTrialBalance.Rows(I).Cells("Check").Value = True

        Next

    End Sub

    ''' <summary>
    ''' Unchecks every row, so Transfer writes nothing until rows are checked again.
    ''' </summary>
    Private Sub btnClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll.Click

        For I = 0 To GridTrialBalance.Rows.Count - 1

            GridTrialBalance.Rows(I).Cells("Check").Value = False

        Next

    End Sub


    ''' <summary>
    ''' Fills the grid for the units in gUnitId and only then enables Transfer, which depends on the
    ''' grid's colUnitId values and on the connection the fill opened.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        Call trailNewUpdate()
        MessageBox.Show("Transactions compelted...", "Balance Transfer...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        btnTransfer.Enabled = True
    End Sub
End Class
