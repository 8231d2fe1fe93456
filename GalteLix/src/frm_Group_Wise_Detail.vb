' Builds a group-wise balance report for one account group picked from a search dialog.
' Fill_Group_Information stores the chosen head's level and code parts in fields. cmdView_Click
' joins those parts into a dotted prefix, empties TempHeadNameSchedule and passes the prefix to
' Show_Account_Group_Wise. That method walks HeadMaster level by level under the prefix and asks
' SchedulePrinting for each head's opening balance plus period movement. It writes each non-zero
' result to the temporary table, and Open_Crystal_Report reads the table back into a DataTable
' shown in the report viewer.
Imports ADODB
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Compatibility

Public Class frm_Group_Wise_Detail
    ''' <summary>
    ''' Level (SrNo) of the loaded group; cmdView_Click uses it to decide how many HeadCode parts
    ''' form the starting prefix.
    ''' </summary>
    Dim GroupLevel As Integer
    Dim ReturnAmount As Double

    Dim rsTemp As Recordset
    ''' <summary>
    ''' Row counter for TempHeadNameSchedule inserts. It is reset to 1 on every View and raised
    ''' after each insert, so it keeps insertion order among rows that share the same sno.
    ''' </summary>
    Dim RecordID As Integer

    Dim StartLevel As Integer
    Dim EndLevel As Integer
    ''' <summary>
    ''' "Y" when the sub-detail box is ticked, which extends the level loop up to level 4; "N" keeps
    ''' it to the single start level.
    ''' </summary>
    Dim FlagSubDetail As String
    ''' <summary>
    ''' Code parts of the group last loaded by Fill_Group_Information; they stay set until another
    ''' group is loaded.
    ''' </summary>
    Dim HeadCode1 As String, HeadCode2 As String, HeadCode3 As String, HeadCode4 As String, HeadCode5 As String
    Dim StartingCode As String

    Dim Dr As DataRow
    Dim ScheduleName As String

    ''' <summary>
    ''' Loads the head whose ID the search dialog left in Global_Return_Value.
    ''' </summary>
    Private Sub Fill_Group_Information()
        Dim rsTemp As New Recordset
        ' The left join with UnitOpeningBalance can return several rows for one head; only the
        ' first row is read below.
        sQry = "Select *   from HeadMaster Left Outer Join UnitOpeningBalance On HeadMaster.HeadID=UnitOpeningBalance.AccountID"
        sQry = sQry & " Where HeadID = " & Global_Return_Value

        DS_Common = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DS_Common)

        If DS_Common.Tables(0).Rows.Count > 0 Then

            txtGroupName.Text = DS_Common.Tables(0).Rows(0).Item("HeadName").ToString
            txtGroupCode.Text = DS_Common.Tables(0).Rows(0).Item("CombinedCode").ToString
            ' Val turns a blank or non-numeric SrNo into 0, which cmdView_Click treats as a
            ' top-level group.
            GroupLevel = Val(DS_Common.Tables(0).Rows(0).Item("SrNo").ToString)

            HeadCode1 = DS_Common.Tables(0).Rows(0).Item("HeadCode1").ToString
            HeadCode2 = DS_Common.Tables(0).Rows(0).Item("HeadCode2").ToString
            HeadCode3 = DS_Common.Tables(0).Rows(0).Item("HeadCode3").ToString
            HeadCode4 = DS_Common.Tables(0).Rows(0).Item("HeadCode4").ToString
            HeadCode5 = DS_Common.Tables(0).Rows(0).Item("HeadCode5").ToString

        End If


    End Sub
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        ' Cleared first so that a value still 0 after the dialog closes means nothing was picked.
        Global_Return_Value = 0
        Dim Column_Name As String = " CombinedCode as HeadCode "
        ' Only heads with LedgerType 'G' (groups) are offered. The column layout is the shape
        ' frm_Search_Information reads from Global_Query.
        Global_Query = "Select HeadId,0," & Column_Name & ",1,HeadName,1 From HeadMaster Where  LedgerType='G'"
        Global_Query = Global_Query & " Order By HeadName "
        Object_Search_Information = New frm_Search_Information
        Object_Search_Information.ShowDialog()
        If Global_Return_Value = 0 Then
        Else
            Fill_Group_Information()
        End If
    End Sub
    ''' <summary>
    ''' Clears only the two text boxes; GroupLevel and the HeadCode fields keep their values, so
    ''' View still reports the last group loaded.
    ''' </summary>
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        txtGroupCode.Text = ""
        txtGroupName.Text = ""
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Returns the opening balance plus the period movement for every head whose CombinedCode
    ''' starts with Code, across the units in Report_Unit_ID and the dates FDateFrom to FYearDateTo.
    ''' </summary>
    Private Function SchedulePrinting(ByVal Code As String, ByVal SrNo As Integer, ByVal FullCode As String, ByVal Level As Integer) As Double

        Dim rsTemp1 As New DataSet

        ' Opening Balance Calculations
        sQry = "Select sum(OBalance) AS OBalance From UnitOpeningBalance Inner Join HeadMaster On HeadId=AccountID Where combinedcode like @Code"
        ' Report_Unit_ID is placed into the IN list as text, so it must already be a
        ' comma-separated list of unit IDs.
        sQry = sQry & " And UnitOpeningBalance.UnitID in (" & Report_Unit_ID & ")"
        sQry = sQry & " And FYear=" & FinacialYear
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.SelectCommand.Parameters.AddWithValue("@Code", Code & "%")
        ADP.Fill(rsTemp1)

        SchedulePrinting = 0
        ' SUM with no matching rows still returns one row holding NULL; ToString gives "" and
        ' Val("") gives 0, so a head with no opening balance starts at 0.
        If rsTemp1.Tables(0).Rows.Count > 0 Then
            SchedulePrinting = Val(rsTemp1.Tables(0).Rows(0).Item("OBalance").ToString())
        End If

        ' Current Balance Calculations
        If FullCode = "41.1.000.0.00" Then     ' for Profit and Loss Galance
            ' In this query 'D' amounts fall into Credit and 'C' amounts into Debit, so the result
            ' is the total of 'C' amounts minus the total of 'D' amounts on type 'C' vouchers. It
            ' is not limited by @Code.
            sQry = "Select sum(isnull(Debit,0))-sum(isnull(Credit,0)) from ("
            sQry = sQry & " Select case voucher_amount_type when 'D' then sum(voucher_amount) end as Credit,"
            sQry = sQry & " Case voucher_amount_type when 'C' then sum(voucher_amount) end as Debit"
            sQry = sQry & " From voucher_entry  where Voucher_type='C'"
            sQry = sQry & " And Voucher_unit_Id in (" & Report_Unit_ID & ")"
            sQry = sQry & " And Voucher_Date Between '" & Format(DateValue(FDateFrom), "MM/dd/yyyy") & "' And '" & Format(DateValue(FYearDateTo), "MM/dd/yyyy") & "'"
            sQry = sQry & " Group by voucher_amount_type ) as C "
        Else
            ' For codes starting "41" at level 0, the same type 'C' voucher total is added to the
            ' result. The head's own movement from the query below is then added as well.
            If Mid(Code, 1, 2) = "41" And Level = 0 Then
                sQry = "Select sum(isnull(Debit,0))-sum(isnull(Credit,0)) from ("
                sQry = sQry & " Select case voucher_amount_type when 'D' then sum(voucher_amount) end as Credit,"
                sQry = sQry & " Case voucher_amount_type when 'C' then sum(voucher_amount) end as Debit"
                sQry = sQry & " From voucher_entry  where Voucher_type='C'"
                sQry = sQry & " And Voucher_unit_Id in (" & Report_Unit_ID & ")"
                sQry = sQry & " And Voucher_Date Between '" & Format(DateValue(FDateFrom), "MM/dd/yyyy") & "' And '" & Format(DateValue(FYearDateTo), "MM/dd/yyyy") & "'"
                sQry = sQry & " Group by voucher_amount_type ) as C "
                Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
                SchedulePrinting = SchedulePrinting + Val(Cmd.ExecuteScalar.ToString())
            End If

            ' Here 'D' amounts are Debit and 'c' amounts are Credit, giving debit minus credit for
            ' vouchers posted to heads under Code. For example, D 500 and c 200 add 300 to the
            ' result.
            sQry = "Select sum(isnull(debit,0))-sum(isnull(credit,0)) from ("
            sQry = sQry & " Select case voucher_amount_type when 'c' then sum(voucher_amount) end as Credit,"
            sQry = sQry & " Case voucher_amount_type when 'D' then sum(voucher_amount) end as Debit"
            sQry = sQry & " From voucher_entry inner join headmaster on voucher_entry.voucher_account_id =headid where combinedcode like @Code"
            sQry = sQry & " And Voucher_unit_Id in (" & Report_Unit_ID & ")"
            sQry = sQry & " And Voucher_Date Between '" & Format(DateValue(FDateFrom), "MM/dd/yyyy") & "' And '" & Format(DateValue(FYearDateTo), "MM/dd/yyyy") & "'"
            sQry = sQry & " Group by voucher_amount_type ) as C "
        End If


        Cmd = New SqlClient.SqlCommand(sQry, ConnectionName)
        Cmd.Parameters.AddWithValue("@Code", Code & "%")

        ' As with the opening balance, an empty period yields NULL and Val turns it into 0.
        SchedulePrinting = SchedulePrinting + Val(Cmd.ExecuteScalar.ToString())

    End Function

    ''' <summary>
    ''' Writes one TempHeadNameSchedule row for each head under Account_Code whose balance is
    ''' non-zero, level by level, and then opens the report.
    ''' </summary>
    Private Sub Show_Account_Group_Wise(ByVal Account_Code As String)


        Dim MainGroupCode As String
        If FlagSubDetail = "Y" Then
            EndLevel = 4
        Else
            EndLevel = StartLevel
        End If

        For Level As Integer = StartLevel To EndLevel

            sQry = "Select * From HeadMaster Where  "
            ' Each pass picks only the heads at one level under the prefix. For example, prefix
            ' "A.B" at level 2 finds rows whose CombinedCode starts with "A.B" and whose SrNo is
            ' 2.
            sQry = sQry & "  CombinedCode Like '" & Replace(Account_Code, "'", "''") & "%' And SrNo=" & CStr(Level)
            sQry = sQry & "  Order By CombinedCode"
            rsTemp = New ADODB.Recordset
            rsTemp.Open(sQry, ConName, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)
            Do While rsTemp.EOF = False

                ' Rebuilds the dotted prefix from as many HeadCode parts as the row's level needs.
                ' Level 2 with parts A, B and C gives "A.B.C"; that prefix then selects the head
                ' and all heads below it in SchedulePrinting.
                If rsTemp.Fields("SrNo").Value.ToString = "0" Then
                    MainGroupCode = rsTemp.Fields("Headcode1").Value.ToString
                ElseIf rsTemp.Fields("SrNo").Value.ToString = "1" Then
                    MainGroupCode = rsTemp.Fields("HeadCode1").Value.ToString + "." + rsTemp.Fields("HeadCode2").Value.ToString
                ElseIf rsTemp.Fields("SrNo").Value.ToString = "2" Then
                    MainGroupCode = rsTemp.Fields("HeadCode1").Value.ToString + "." + rsTemp.Fields("HeadCode2").Value.ToString + "." + rsTemp.Fields("HeadCode3").Value.ToString
                ElseIf rsTemp.Fields("SrNo").Value.ToString = "3" Then
                    MainGroupCode = rsTemp.Fields("HeadCode1").Value.ToString + "." + rsTemp.Fields("HeadCode2").Value.ToString + "." + rsTemp.Fields("HeadCode3").Value.ToString + "." + rsTemp.Fields("HeadCode4").Value.ToString
                ElseIf rsTemp.Fields("SrNo").Value.ToString = "4" Then
                    MainGroupCode = rsTemp.Fields("HeadCode1").Value.ToString + "." + rsTemp.Fields("HeadCode2").Value.ToString + "." + rsTemp.Fields("HeadCode3").Value.ToString + "." + rsTemp.Fields("HeadCode4").Value.ToString + "." + rsTemp.Fields("HeadCode5").Value.ToString

                End If

                ReturnAmount = 0

                ReturnAmount = SchedulePrinting(MainGroupCode, I, rsTemp.Fields("CombinedCode").Value.ToString, Level)

                ' Zero balances are not written, so heads with no activity drop out of the report.
                If ReturnAmount <> 0 Then

                    sQry = "Insert into TempHeadNameSchedule (SrNo,Code1,Name1,RecordID,Debit,Credit,sno,Type) Values (" & Level & ",'',"
                    ' Indenting by three spaces per level shows nesting in the Name1 text; level 2
                    ' gets six leading spaces before the name and "(code)".
                    sQry = sQry & "'" & Space(3 * Level) & Replace(rsTemp.Fields("HeadName").Value.ToString, "'", "''") & " (" & Replace(rsTemp.Fields("CombinedCode").Value.ToString, "'", "''") & ")'," & RecordID
                    ' A positive amount goes in Debit and a negative one in Credit, written as its
                    ' absolute value. For example, -1234.5 at level 1 is stored in Credit as "
                    ' 1234.50".
                    If ReturnAmount > 0 Then
                        sQry = sQry & ",'" & Space(3 * Level) & Format(Math.Abs(ReturnAmount), "0.00") & "',''"
                    ElseIf ReturnAmount < 0 Then
                        sQry = sQry & ",'','" & Space(3 * Level) & Format(Math.Abs(ReturnAmount), "0.00") & "'"
                    Else
                        sQry = sQry & ",'',''"
                    End If
                    ' sno holds the dotted prefix. The report sorts on it, so a parent's prefix
                    ' sorts before the longer prefixes of its children.
                    sQry = sQry & ",'" & Replace(MainGroupCode, "'", "''") & "','" & Replace(rsTemp.Fields("LedgerType").Value.ToString, "'", "''") & "')"
                    ConName.Execute(sQry)
                    RecordID = RecordID + 1
                End If
                rsTemp.MoveNext()

            Loop
            rsTemp.Close()

        Next


        ' Print Data on Crystal Report

        Open_Crystal_Report()

    End Sub


    ''' <summary>
    ''' Turns the loaded group into its starting prefix, clears the previous run's rows, and builds
    ''' the report.
    ''' </summary>
    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click


        If chkSubDetail.Checked = True Then
            FlagSubDetail = "Y"
        Else
            FlagSubDetail = "N"
        End If

        If GroupLevel = 0 Then
            StartingCode = HeadCode1
        ElseIf GroupLevel = 1 Then
            StartingCode = HeadCode1 + "." + HeadCode2
        ElseIf GroupLevel = 2 Then
            StartingCode = HeadCode1 + "." + HeadCode2 + "." + HeadCode3
        ElseIf GroupLevel = 3 Then
            StartingCode = HeadCode1 + "." + HeadCode2 + "." + HeadCode3 + "." + HeadCode4
        Else
            StartingCode = HeadCode1 + "." + HeadCode2 + "." + HeadCode3 + "." + HeadCode4 + "." + HeadCode5
        End If

        ' The temporary table is emptied so that the report shows only this run's rows.
        sQry = "Delete From TempHeadNameSchedule"
        ConName.Execute(sQry)

        RecordID = 1

        Show_Account_Group_Wise(StartingCode)

    End Sub
    ''' <summary>
    ''' Copies the saved schedule rows into a SubLedger-shaped table, sets the heading and year
    ''' parameters, and shows the viewer.
    ''' </summary>
    Private Sub Open_Crystal_Report()
        Dim CrObj_Crystal_Report As New Group_Wise_Infomation
        Dim DS_Cash_Book_Table1 As New DS_Cash_Book_Table.SubLedgerDataTable
        Dim DT_Cash_Book_Table As DataTable = DS_Cash_Book_Table1.Copy
        Dim DS_Crystal As DataSet
        Dim rsTemp As Recordset


        rsTemp = New Recordset
        ' Only rows with an amount on one side are read. They come back ordered by code prefix and
        ' then by insertion order.
        sQry = "Select * From TempHeadNameSchedule Where (Debit <>'' or Credit <>'') Order By sno,RecordID"
        rsTemp.Open(sQry, ConName, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)

        If rsTemp.EOF = False Then
            Do While rsTemp.EOF = False

                Dr = DT_Cash_Book_Table.NewRow()
                Dr.Item(0) = CStr(rsTemp.Fields("Name1").Value.ToString())
                Dr.Item(1) = CStr(rsTemp.Fields("Code1").Value.ToString())
                Dr.Item(2) = CStr(rsTemp.Fields("Debit").Value.ToString())
                Dr.Item(3) = CStr(rsTemp.Fields("Credit").Value.ToString())
                Dr.Item(4) = CStr(rsTemp.Fields("SrNo").Value.ToString())
                ' Column 5 is not set and stays empty for every row.
                Dr.Item(6) = CStr(rsTemp.Fields("Type").Value.ToString())

                DT_Cash_Book_Table.Rows.Add(Dr)
                rsTemp.MoveNext()

            Loop
            rsTemp.Close()
        Else
            ' With no rows, the user is told and no viewer is opened.
            MsgBox("No Record To Print", MsgBoxStyle.Information)
            rsTemp.Close()
            Exit Sub
        End If

        DS_Crystal = New DataSet

        sQry = "Select Unit_Name,Region_Name From Master_Region_Unit Inner Join Master_Region On Unit_Region_ID=Region_ID Where Unit_ID=" & Current_Unit_ID
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DS_Crystal)

        Dim DS_Unit_Name, DS_Zone_Name As String

        ' The unit and region names come from the current unit's record. If that record is
        ' missing, the global names are used instead.
        If DS_Crystal.Tables(0).Rows.Count > 0 Then
            DS_Unit_Name = DS_Crystal.Tables(0).Rows(0).Item("Unit_Name")
            DS_Zone_Name = DS_Crystal.Tables(0).Rows(0).Item("Region_Name")
        Else
            DS_Unit_Name = Global_Unit_Name
            DS_Zone_Name = Global_Zone_Name
        End If

        ' For a region-level report, the region parameter carries GlobalReportType and the unit
        ' name is left blank.
        If RegionSelected = True Then
            DS_Zone_Name = GlobalReportType
            DS_Unit_Name = ""
        End If

        CrObj_Crystal_Report.SetDataSource(DT_Cash_Book_Table)


        CrObj_Crystal_Report.SetParameterValue("UnitName", DS_Unit_Name)
        CrObj_Crystal_Report.SetParameterValue("RegionName", DS_Zone_Name)
        CrObj_Crystal_Report.SetParameterValue("Heading1", Heading1)
        CrObj_Crystal_Report.SetParameterValue("Heading2", Heading2)
        CrObj_Crystal_Report.SetParameterValue("Heading3", Heading3)

        CrObj_Crystal_Report.SetParameterValue("FinYear", FinYear)
        CrObj_Crystal_Report.SetParameterValue("FinYear1", FinYearLast)
        CrObj_Crystal_Report.SetParameterValue("ReportName", "Group Wise Detail")


        ScheduleName = "1"

        CrObj_Crystal_Report.SetParameterValue("ScheduleName", ScheduleName)

        ' The shared viewer form gets this report as its source and is shown maximized.
        frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = CrObj_Crystal_Report
        frm_Crystal_Report_Viewer.Show()
        frm_Crystal_Report_Viewer.WindowState = FormWindowState.Maximized

    End Sub


End Class
