' Prepares a carry-forward of balances into a new financial year. On load and on Reset, the latest
' FYear row fills Label4 and moves the date pickers one year ahead. View then walks every voucher
' unit and every asset or liability ledger head. For each pair it adds the unit's opening balance
' for the Label4 year to that year's voucher movement, and lists nonzero results in the grid.
' Label4's text is the shared state that the queries and the opening-balance lookup read, so
' ReSetForm has to run before View; Save inserts a new FYear row built from the picker years and
' closes the form.
Imports System.Data.SqlClient
Imports ADODB
Imports GalteLix.Common_Variable

Public Class frm_Acc_Forward_Balance

    ' Declaration
    Dim cmd As SqlCommand
    Dim RS_Trial_Balance As Recordset = New Recordset()
    Dim CountCol As Integer
    Dim Dr As DataRow
    Dim AccountID As Integer
    Dim rsLedgerBook As Recordset
    Dim rsTemp As Recordset
    Dim List_Of_Voucher_ID As String
    Dim Voucher_ID As Long
    Dim Account_Name As String
    'For Sql Connection
    Dim ConSqlClient As SqlConnection
    Dim DataRead As SqlDataReader
    'End
    Dim ScheduleName As String
    Dim ReturnAmount As Double
    Dim SrNo1 As Integer
    Dim RecordID As Integer
    Dim Account_Code As String
    Dim TotalAmount As Double
    Dim LedgerAccountCode As String
    Dim FlagOpenBal As Boolean


    'is function ka kam ba koi dates select krbay to ye masla janche k ye dates financial year k be2 main to ni han 
    Private Function Check_Financial_Date()
        ' Both pickers must lie inside FYearDateFrom..FYearDateTo, bounds included; a single date
        ' outside the range gives False.
        If DateFrom.Value < FYearDateFrom Then
            Return (False)
        End If
        If DateFrom.Value > FYearDateTo Then
            Return (False)
        End If

        If DateTo.Value < FYearDateFrom Then
            Return (False)
        End If
        If DateTo.Value > FYearDateTo Then
            Return (False)
        End If
        Return (True)
    End Function

    'is say os vaqt Form reset hota hay jab pehly to form ka load hona or dosry Reset btn hit krna par
    Private Sub ReSetForm()
        Dim DS As New DataSet
        ' The shared connection is closed and replaced, so each reset works on a freshly opened
        ' connection.
        If ConnectionName IsNot Nothing Then ConnectionName.Close()
        ConnectionName = New SqlClient.SqlConnection()
        ConnectionName.ConnectionString = Global_DataSet_Connection
        ConnectionName.Open()
        sQry = "Select * From Fyear Order By FID Desc "
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DS)
        ' With an empty FYear table, Label4 and the pickers keep whatever values they had.
        If DS.Tables(0).Rows.Count > 0 Then
            Label4.Text = DS.Tables(0).Rows(0)("FYear").ToString
            ' FYear holds two four-digit years joined together, as cmdSave writes them. For
            ' "20232024", DateFrom becomes 01/04/2024 and DateTo 31/03/2025, one year past the
            ' latest stored year.
            DateFrom.Value = "01/04/" & Val(Mid(DS.Tables(0).Rows(0)("FYear").ToString, 1, 4)) + 1
            DateTo.Value = "31/03/" & Val(Mid(DS.Tables(0).Rows(0)("FYear").ToString, 5, 8)) + 1
        End If

    End Sub

    'YE SF ( SUB FUNCTION) TO TMHARA HAR FORM MAIN JO BND KRNY VALA BUTTON HAY WO HR FORM K YESI B HAY
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()

    End Sub

    'ye esi sf hay jo hr form ka reset btn handle krta hay
    Private Sub cmdReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        ReSetForm()
    End Sub

    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        Trial_Balance()
    End Sub

    Private Sub frm_Acc_Trial_Balance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loading fills Label4 first, and the View queries take their year from it.
        ReSetForm()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid with one pass per distinct voucher unit and, inside it, one pass per
    ''' ledger head. The grid can therefore hold one row for each unit-and-head pair whose balance
    ''' is nonzero.
    ''' </summary>
    Private Sub Trial_Balance()
        Dim DR_OB, DR_VE As DataSet
        Dim SubTotalOpen, GrandTotalOpen, SubTotalCloseDR, SubTotalCloseCR, SubTotalClose, GrandSubTotal As Double
        Dim ADA_OB As SqlClient.SqlDataAdapter
        Dim Count, B As Integer
        Dim dt As New DataSet
        Count = 0
        Dim DR_BSL As DataSet
        Dim ADA_BSL As SqlDataAdapter
        DR_BSL = New DataSet
        If ConnectionName IsNot Nothing Then ConnectionName.Close()
        ConnectionName = New SqlClient.SqlConnection()
        ConnectionName.ConnectionString = Global_DataSet_Connection
        ConnectionName.Open()

        sQry = "Select Distinct Voucher_Unit_Id From Voucher_Entry "
        ADA_BSL = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADA_BSL.Fill(DR_BSL)

        ' The progress bar counts units, not heads; it is stepped once per unit and cleared at the
        ' end.
        PG.Maximum = DR_BSL.Tables(0).Rows.Count
        Dim VALUE As Object
        Dim DiffDebit, ConvetDebit, DiffCredit, ConvetCredit As Double
        Dim Balance As Double
        Dim Diff_Debit, Diff_Credit As Double
        GridTrialBalance.Rows.Clear()
        For J = 0 To DR_BSL.Tables(0).Rows.Count - 1
            Application.DoEvents()
            If PG.Value < PG.Maximum Then
                PG.Value = PG.Value + 1
            End If
            sQry = "Select HeadID as Group_ID,HeadName as Group_Name,HeadCode1 as Group_Code,CombinedCode From HeadMaster as H "
            sQry = sQry & " Where LedgerType='L' and (HeadType='ASSETS' or HeadType='LIABILITIES')"
            sQry = sQry & " order by headname"

            ADA_OB = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
            ' Clearing is needed because Fill on a populated DataSet without a key would append
            ' this unit's heads after the previous unit's.
            dt.Clear()
            ADA_OB.Fill(dt)


            For I = 0 To dt.Tables(0).Rows.Count - 1
                Application.DoEvents()
                Diff_Debit = 0
                Diff_Credit = 0


                'For Amount Balance (Closing)
                Dim OpenAmount As Double = 0
                Dim CloseAmount As Double
                VALUE = 0

                ' The head with this CombinedCode is not filtered by account. It totals every
                ' Voucher_Type 'C' entry of the unit, with C and D mapped the opposite way from
                ' the other branch.
                If dt.Tables(0).Rows(I)("CombinedCode").ToString.Trim = "41.1.000.0.00" Then
                    sQry = " Select sum(isnull(Debit,0)) as Debit,Sum(isnull(Credit,0)) as Credit From " _
                    & " (Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Debit," _
                    & "	Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Credit" _
                    & " From Voucher_Entry "

                    sQry = sQry & " Where Voucher_Type='C' And Voucher_Unit_Id IN (@UnitID)" _
                            & " And Voucher_Date Between @DateFrom" _
                            & "   And  " & "@DateTo"
                    sQry = sQry & " Group By Voucher_Amount_Type"
                    sQry = sQry & " ) as Temp1"
                Else

                    ' The inner query sums per amount type, and the outer SUM folds that into a
                    ' single row. The row exists even when no vouchers match; its NULLs become ""
                    ' and then 0 through Val.
                    sQry = " Select sum(isnull(Debit,0)) as Debit,Sum(isnull(Credit,0)) as Credit From " _
                            & " (Select Case Voucher_Amount_Type When 'C' then sum(Voucher_Amount) end as Credit," _
                            & "	Case Voucher_Amount_Type When 'D' then sum(Voucher_Amount) end as Debit" _
                            & " From Voucher_Entry "

                    sQry = sQry & " Where Voucher_Account_ID=@AccountID And Voucher_Unit_Id IN (@UnitID)" _
                            & " And Voucher_Date Between @DateFrom" _
                            & "   And  " & "@DateTo"
                    sQry = sQry & " Group By Voucher_Amount_Type"
                    sQry = sQry & " ) as Temp1"
                End If
                Dim drvoucher As New DataSet
                ADA_OB = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
                ADA_OB.SelectCommand.Parameters.AddWithValue("@UnitID", DR_BSL.Tables(0).Rows(J)(0))
                ' @AccountID is added in both branches, though the first query text never refers
                ' to it.
                ADA_OB.SelectCommand.Parameters.AddWithValue("@AccountID", dt.Tables(0).Rows(I)("Group_ID"))
                ' Dates are built month-first from Label4, not from the pickers. For "20232024"
                ' the range is 04/01/2023 to 03/31/2024, the year that Label4 names.
                ADA_OB.SelectCommand.Parameters.AddWithValue("@DateFrom", "04/01/" & Mid(Label4.Text, 1, 4))
                ADA_OB.SelectCommand.Parameters.AddWithValue("@DateTo", "03/31/" & Mid(Label4.Text, 5, 4))
                ADA_OB.Fill(drvoucher)

                ' Movement is debit minus credit; 500 debit and 200 credit gives 300.
                Diff_Debit = Val(drvoucher.Tables(0).Rows(0)("Debit").ToString) - Val(drvoucher.Tables(0).Rows(0)("Credit").ToString)

                CloseAmount = 0
                ' Opening balance for the same unit, head and FYear text; a NULL sum becomes ""
                ' and then Val gives 0.
                sQry = "Select sum(OBalance) From UnitOpeningBalance Where UnitID in (@UnitID) " & "And AccountID=@AccountID"
                sQry = sQry + " And Fyear=@FYear"
                cmd = New SqlCommand(sQry, ConnectionName)
                cmd.Parameters.AddWithValue("@UnitID", DR_BSL.Tables(0).Rows(J)(0))
                cmd.Parameters.AddWithValue("@AccountID", Val(dt.Tables(0).Rows(I)("Group_ID").ToString))
                cmd.Parameters.AddWithValue("@FYear", Label4.Text)

                If Val(cmd.ExecuteScalar.ToString) <> 0 Then
                    CloseAmount = Val(cmd.ExecuteScalar.ToString)

                End If

                SubTotalClose = SubTotalClose + Val(CloseAmount)
                ' Opening 1000 plus movement -300 gives 700 on the row. GrandSubTotal is reset
                ' only when a row is written, but a zero balance already leaves it at 0, so each
                ' head starts from zero.
                GrandSubTotal = GrandSubTotal + Val(CloseAmount) + Diff_Debit

                'already balnce of reports ka
                Balance = GrandSubTotal

                If Balance <> 0 Then
                    Application.DoEvents()
                    GridTrialBalance.Rows.Add()
                    GridTrialBalance.Item(0, Count).Value = dt.Tables(0).Rows(I)("group_id")
                    GridTrialBalance.Item(1, Count).Value = Count + 1
                    GridTrialBalance.Item(2, Count).Value = dt.Tables(0).Rows(I)("CombinedCode")
                    GridTrialBalance.Item(3, Count).Value = dt.Tables(0).Rows(I)("group_name")
                    GridTrialBalance.Item(4, Count).Value = Format(Balance, "0.00")
                    GridTrialBalance.Item(5, Count).Value = DR_BSL.Tables(0).Rows(J)(0)

                    ConvetDebit = 0
                    SubTotalClose = 0
                    ConvetCredit = 0
                    GrandSubTotal = 0

                    Count += 1

                End If
                Application.DoEvents()

            Next
        Next J
        PG.Value = 0

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        Dim NewFYearID As Integer
        Object_Common_Function = New Common_Function()


        NewFYearID = Object_Common_Function.Generate_Unique_No("FID", "FYear", "")

        ' The year string joins the two picker years; DateFrom 01/04/2024 and DateTo 31/03/2025
        ' give '20242025'. ReSetForm reads this new row next time as the latest year and moves the
        ' pickers forward again.
        sQry = "Insert into FYear Values ('" & Year(DateFrom.Value) & Year(DateTo.Value) & "'," & NewFYearID & ")"
        ConName.Execute(sQry)
        MsgBox("Financial Year Created Successfully", MsgBoxStyle.Information)
        GridTrialBalance.Rows.Clear()
        ' The form closes right after the insert, so the grid is never reused after saving.
        Me.Close()
        My.Forms.GalteLix.Dispose()
    End Sub
End Class
