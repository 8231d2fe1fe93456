' Builds a cash book screen: View checks that the chosen dates fall within the financial year,
' finds the cash account, then loads that unit's vouchers for the date range into CashGrid, one
' row per voucher line. Print offers the grid either as fixed-column text written through pStr and
' sent to PrinterName, or as a Day_Book Crystal report. Both print paths read the grid only, so
' View must run first. Clicking a row stores its voucher number, date and vno1 in form fields,
' which the context menu's Modify command uses to open the matching voucher form. Every query runs
' on the shared ConnectionName, which ReSetForm reopens.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.DataTable
Imports System.Data.SqlClient

Public Class frm_Acc_Cash_Book
    ''' <summary>
    ''' Voucher_No, Voucher_date and vno1 hold the last clicked grid row and are read by
    ''' ModifyVoucherToolStripMenuItem_Click.
    ''' </summary>
    Dim Voucher_No As Integer
    Dim Voucher_date As Date
    ''' <summary>
    ''' Set from the voucher type combo at the end of each View, not from the clicked row.
    ''' </summary>
    Dim Voucher_Type As String
    Dim PageCount As Integer
    Dim AccountID As Integer
    Dim DR As DataRow
    Dim Opening_Balance As Double
    ''' <summary>
    ''' The date range captured by the last successful View; the Crystal report prints these values
    ''' rather than the current pickers.
    ''' </summary>
    Dim DayBookDateFrom As DateTime
    Dim DayBookDateTo As DateTime
    Dim vno1 As String
#Region "  Form Level Variable  "
    ''' <summary>
    ''' True only when both pickers lie within FYearDateFrom..FYearDateTo, bounds included. Whether
    ''' DateFrom comes before DateTo is not checked here.
    ''' </summary>
    Private Function Check_Financial_Date()
        If DateFrom.Value < FYearDateFrom Then
            Return False
        End If
        If DateFrom.Value > FYearDateTo Then
            Return False
        End If
        If DateTo.Value < FYearDateFrom Then
            Return False
        End If
        If DateTo.Value > FYearDateTo Then
            Return False
        End If
        Return True
    End Function
#End Region

#Region " Cash Book BreakUp In Grid "
    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        ' The grid is cleared before the date check, so a rejected range still leaves an empty
        ' grid. Cash_Book relies on this, because it writes rows by index starting at 0.
        CashGrid.Rows.Clear()
        If Check_Financial_Date() = False Then
            MsgBox("Date Is Out-Of Financial Year", MsgBoxStyle.Information)
            Exit Sub
        End If
        DayBookDateFrom = DateFrom.Value
        DayBookDateTo = DateTo.Value
        sQry = "Select CashAccountCode From Master_Parameter "
        ' When Company_Type is False, the parameter row is chosen by the current region and unit.
        ' Otherwise the query reads the table without a filter, and only the first row is used.
        If Company_Type = False Then
            sQry = sQry & " Where Region_Id = " & Current_Region_ID
            sQry = sQry & " And Unit_Id=" & Current_Unit_ID
        End If
        Dim DS As New DataSet
        ADP = New SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DS)
        If DS.Tables(0).Rows.Count > 0 Then
            Dim CashAccountCode As String = DS.Tables(0).Rows(0).Item(0).ToString
            sQry = "Select * from HeadMaster Where CombinedCode=@CombinedCode"
            DS = New DataSet
            ADP = New SqlDataAdapter(sQry, ConnectionName)
            ADP.SelectCommand.Parameters.AddWithValue("@CombinedCode", CashAccountCode)
            ADP.Fill(DS)
            If DS.Tables(0).Rows.Count > 0 Then
                AccountID = DS.Tables(0).Rows(0).Item("HeadID")
            Else
                AccountID = 0
            End If
        Else
            AccountID = 0
        End If

        ' AccountID only decides whether to go on: Cash_Book filters by unit and date, not by this
        ' account. A missing parameter row or head ends View silently, leaving the grid empty.
        If AccountID = 0 Then Exit Sub
        ' The buttons are disabled because Cash_Book calls DoEvents, which would let a second View
        ' or Reset run mid-load. Finally re-enables them even when the query throws.
        cmdView.Enabled = False
        cmdReset.Enabled = False
        Try
            Call Cash_Book()
        Finally
            cmdView.Enabled = True
            cmdReset.Enabled = True
        End Try
        ' Only the first letter is kept, so a selection starting with R gives "R" for the Modify
        ' dispatch.
        Voucher_Type = Mid(cmbVoucherType.Text, 1, 1)

    End Sub
#End Region


#Region " Crystal Printing "
    Private Sub Crystal_Report_Printing()
        Dim DS As DataSet = New DataSet()
        Dim DT As DataTable

        ' Copying the typed Cash_BookDataTable gives an empty table with the schema that Day_Book
        ' expects.
        Dim ObjDS As New DS_Cash_Book_Table.Cash_BookDataTable
        Dim rptDoc As Day_Book

        DT = ObjDS.Copy
        Call Fill_Data_Table(DT)
        rptDoc = New Day_Book
        rptDoc.SetDataSource(DT)

        sQry = "Select Unit_Name,Region_Name From Master_Region_Unit Inner Join Master_Region On Unit_Region_ID=Region_ID Where Unit_ID=" & Current_Unit_ID
        ADP = New SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DS)
        Dim UN, RN As String
        ' Unit and region names come from the unit's row when one exists, otherwise from the
        ' global names. A selected region then replaces the region with GlobalReportType and
        ' blanks the unit.
        If DS.Tables(0).Rows.Count > 0 Then
            UN = DS.Tables(0).Rows(0).Item("Unit_Name")
            RN = DS.Tables(0).Rows(0).Item("Region_Name")
        Else
            UN = Global_Unit_Name
            RN = Global_Zone_Name
        End If

        If RegionSelected = True Then
            RN = GlobalReportType
            UN = ""
        End If
        rptDoc.SetParameterValue("UnitName", UN)
        rptDoc.SetParameterValue("RegionName", RN)
        rptDoc.SetParameterValue("Heading1", Heading1)
        rptDoc.SetParameterValue("Heading2", Heading2)
        rptDoc.SetParameterValue("Heading3", Heading3)
        rptDoc.SetParameterValue("DateFrom", DayBookDateFrom)
        rptDoc.SetParameterValue("DateTo", DayBookDateTo)
        frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = rptDoc
        frm_Crystal_Report_Viewer.Show()
        frm_Crystal_Report_Viewer.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Copies each grid row into dtable by fixed column index: voucher number to 0, account name to
    ''' 1, payment to 2, receipt to 5, date to 7, code to 9 and narration to 10. Val turns a blank
    ''' amount cell into 0, so a receipt-only row gets 0 as its payment. A cell reading "1250.00"
    ''' becomes 1250.
    ''' </summary>
    Private Sub Fill_Data_Table(ByVal dtable As DataTable)
        For I = 0 To CashGrid.Rows.Count - 1
            ' DR is a form-level field, reused for each new row.
            DR = dtable.NewRow
            DR.Item(0) = Val(CashGrid.Item(0, I).Value)
            DR.Item(7) = CashGrid.Item(1, I).Value
            DR.Item(9) = CashGrid.Item(2, I).Value.ToString
            DR.Item(2) = Val(CashGrid.Item(5, I).Value)
            DR.Item(5) = Val(CashGrid.Item(4, I).Value)
            DR.Item(1) = CashGrid.Item(3, I).Value
            DR.Item(10) = CashGrid.Item(7, I).Value.ToString
            dtable.Rows.Add(DR)
        Next
    End Sub
#End Region

#Region " DOS Printing "
    Private Sub DOS_Report_Printing()
        Dim Str As String = ""
        TextLine = ""
        Dim Detail As Boolean
        ' VNo is the running output line passed to pStr, and Line1 counts detail rows on the
        ' current page. The first pStr call passes mode "O" and the file path, and the last one,
        ' at the end, passes "C".
        Dim VNo As Integer = 1
        Dim Line1 As Integer = 1
        Dim PName As String = Application.StartupPath & "\PrintReport.txt"
        pStr(VNo, 1, "", "Yes", "O", PName)
        VNo = VNo + 1
        PageCount = 1
        Dim Narra, VType As String
        For I As Integer = 0 To CashGrid.Rows.Count - 1
            VNo = VNo + 1
            Line1 = Line1 + 1
            VType = CashGrid.Item(2, I).Value
            ' Except on Opening Balance rows, VType takes the grid's column 6 (vno1). The "Closing
            ' Balance" check at the end of the loop compares that same column.
            If VType <> "Opening Balance" Then VType = CashGrid.Item(6, I).Value

            ' A new header starts at the first row, after 62 lines or at any Opening Balance row. A
            ' form feed is sent only from the second page on.
            If Line1 > 62 Or VType = "Opening Balance" Or I = 0 Then
                Detail = True
                If PageCount > 1 Then pStr(VNo, 1, vbFormFeed, "Yes", "", "")
                PageCount = PageCount + 1
                pStr(VNo, 1, Chr(15) & Heading1, "Yes", "", "")
                VNo = VNo + 1
                pStr(VNo, 1, Chr(15) & Heading2, "Yes", "", "")
                VNo = VNo + 1
                pStr(VNo, 1, Chr(15) & Heading3, "Yes", "", "")
                VNo = VNo + 1
                pStr(VNo, 1, Chr(15) & Global_Unit_Name & " (" & Global_Zone_Name & ")", "Yes", "", "")
                ' Str keeps the date of the latest Opening Balance row. A page started by overflow
                ' is titled with it, and any other header uses the current row's column 1.
                If VType = "Opening Balance" Then Str = CashGrid.Item(1, I).Value
                If Line1 > 62 Then
                    pStr(VNo, 1, Chr(14) & "Cash Book ( " & Str & ")", "Yes", "", "")
                Else
                    pStr(VNo, 1, Chr(14) & "Cash Book ( " & CashGrid.Item(1, I).Value & ")", "Yes", "", "")
                End If
                VNo = VNo + 2
                pStr(VNo, 1, "---------------------------------------------------------------------------------------------------------------------------------", "Yes", "", "")
                VNo = VNo + 1
                pStr(VNo, 1, "VNo", "", "", "")
                pStr(VNo, 5, "Account Code", "", "", "")
                pStr(VNo, 23, "Account Head", "", "", "")
                pStr(VNo, 53, "     Receipt", "", "", "")
                pStr(VNo, 66, "VNo", "", "", "")
                pStr(VNo, 70, "Account Code", "", "", "")
                pStr(VNo, 88, "Account Head", "", "", "")
                pStr(VNo, 118, "    Payments", "Yes", "", "")
                VNo = VNo + 1
                pStr(VNo, 1, "---------------------------------------------------------------------------------------------------------------------------------", "Yes", "", "")
                VNo = VNo + 1
                ' Line1 restarts at 1 on the row that printed the header. Later rows count up from
                ' 2, and the row that reaches 63 starts a new page, giving 62 rows per page.
                Line1 = 1
            End If
            pStr(VNo, 1, CashGrid.Item(0, I).Value, "", "", "")
            If VType <> "Opening Balance" Then
                pStr(VNo, 5, CashGrid.Item(1, I).Value, "", "", "")
            Else
                pStr(VNo, 5, "", "", "", "")
            End If
            pStr(VNo, 23, CashGrid.Item(2, I).Value, "", "", "")
            Narra = CashGrid.Item(3, I).Value
            Narra = Pad(Narra, 12, 2, "")
            pStr(VNo, 53, Narra, "", "", "")
            pStr(VNo, 66, CashGrid.Item(4, I).Value, "", "", "")
            pStr(VNo, 70, CashGrid.Item(5, I).Value, "", "", "")
            pStr(VNo, 88, CashGrid.Item(6, I).Value, "", "", "")
            Narra = CashGrid.Item(7, I).Value
            Narra = Pad(Narra, 12, 2, "")
            pStr(VNo, 118, Narra, "Yes", "", "")
            ' Rows whose column 2 or column 6 reads "Closing Balance" are followed by a separator
            ' line.
            If CashGrid.Item(6, I).Value = "Closing Balance" Or CashGrid.Item(2, I).Value = "Closing Balance" Then pStr(VNo, 1, "---------------------------------------------------------------------------------------------------------------------------------", "Yes", "", "")
        Next
        pStr(VNo, 1, " ", "Yes", "C", "")
        ' Prints the same PrintReport.txt file under the startup path that was written above.
        Print_Report(Application.StartupPath & "\PrintReport.txt", PrinterName)
    End Sub
#End Region

#Region "  Form Load Time  "
    Private Sub frm_Acc_Cash_Book_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ReSetForm()
    End Sub
#End Region

#Region "  Clearing Form  "
    Private Sub ReSetForm()

        ' Closes and replaces the shared connection on every load or reset. Queries on this form
        ' run on the new one.
        If ConnectionName IsNot Nothing Then ConnectionName.Close()
        ConnectionName = New SqlConnection(Global_DataSet_Connection)
        ConnectionName.Open()
        DateFrom.Value = Common_Variable.FYearDateFrom
        DateTo.Value = Common_Variable.FYearDateTo
        cmbVoucherType.SelectedIndex = 0
        ' Zero or a negative balance is labelled Cr., and a negative one keeps its minus sign.
        ' Cash_Balance may be called twice, once for the test and once for the text.
        If Cash_Balance() > 0 Then
            Label14.Text = Cash_Balance() & " ( Dr. ) "
        Else
            Label14.Text = Cash_Balance() & " ( Cr. ) "
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        ReSetForm()
    End Sub

#End Region

    ''' <summary>
    ''' Loads every voucher line of the current unit between the two pickers, ordered by date,
    ''' voucher number and serial number. Unless "All" is selected, it also keeps only lines whose
    ''' Voucher_Type1 equals the combo's first letter. Grid columns are: 0 number, 1 date, 2 code, 3
    ''' name, 4 receipt, 5 payment, 6 vno1, 7 narration.
    ''' </summary>
    Private Sub Cash_Book()
        Dim RCc As Integer = 0
        Dim Balance As Double = 0
        Dim R_Balance As Double = 0
        Dim P_Balance As Double = 0
        Dim SR_No As Double = 0

        Dim OP As Double = 0
        RCc = 0


        If cmbVoucherType.Text = "All" Then
            sQry = " Select vno1,Voucher_No,HeadName as Account_Name,(Voucher_Amount),"
            sQry = sQry & " Voucher_Amount_Type"
            sQry = sQry & " ,Narration,CombinedCode as Account_Code,voucher_date From Voucher_entry Inner JOin  "
            sQry = sQry & " HeadMaster On Voucher_Entry.Voucher_Account_Id=HeadMaster.HeadID"
            ' Dates go into the SQL text as MM/dd/yyyy literals, and BETWEEN includes both ends.
            sQry = sQry & " Where  Voucher_Date Between '" & Format(DateFrom.Value, "MM/dd/yyyy") & "' And  '" & Format(DateTo.Value, "MM/dd/yyyy") & "'"
            sQry = sQry & " And Voucher_Unit_Id in (" & Current_Unit_ID & ")"
            sQry = sQry & " Order By  voucher_Date,Voucher_No,voucher_sr_no"
        Else
            sQry = " Select vno1, Voucher_No,HeadName as Account_Name,(Voucher_Amount),"
            sQry = sQry & " Voucher_Amount_Type"
            sQry = sQry & " ,Narration,CombinedCode as Account_Code,voucher_date From Voucher_entry Inner JOin  "
            sQry = sQry & " HeadMaster On Voucher_Entry.Voucher_Account_Id=HeadMaster.HeadID"
            sQry = sQry & " Where  Voucher_Date Between '" & Format(DateFrom.Value, "MM/dd/yyyy") & "' And  '" & Format(DateTo.Value, "MM/dd/yyyy") & "'"
            sQry = sQry & " And Voucher_Unit_Id in (" & Current_Unit_ID & ")"
            sQry = sQry & " And Voucher_Type1='" & Mid(cmbVoucherType.Text, 1, 1) & "'"
            sQry = sQry & "Order By  voucher_Date,Voucher_No,voucher_sr_no"
        End If

        Dim DS As New DataSet
        ADP = New SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DS)
        For I = 0 To DS.Tables(0).Rows.Count - 1
            ' DoEvents keeps the window painting during long loads. That is why cmdView disables
            ' its buttons around this call.
            System.Windows.Forms.Application.DoEvents()

            CashGrid.Rows.Add()
            System.Windows.Forms.Application.DoEvents()
            CashGrid.Item(0, RCc).Value = DS.Tables(0).Rows(I).Item("Voucher_No").ToString
            ' Stored as dd/MM/yyyy text, which CashGrid_Click parses back with ParseExact, so the
            ' two formats must stay the same.
            CashGrid.Item(1, RCc).Value = Format(DateValue(DS.Tables(0).Rows(I).Item("Voucher_Date").ToString), "dd/MM/yyyy")
            CashGrid.Item(2, RCc).Value = DS.Tables(0).Rows(I).Item("Account_Code").ToString
            CashGrid.Item(3, RCc).Value = DS.Tables(0).Rows(I).Item("Account_Name").ToString
            ' Amount type "C" goes to the payment column and any other value to the receipt
            ' column. For example, 1250.5 with type "D" shows as "1250.50" under receipts.
            If DS.Tables(0).Rows(I).Item("Voucher_Amount_Type").ToString = "C" Then
                CashGrid.Item(5, RCc).Value = Format(Val(DS.Tables(0).Rows(I).Item("Voucher_Amount").ToString), "0.00")
                P_Balance = P_Balance + Val(DS.Tables(0).Rows(I).Item("Voucher_Amount").ToString)
            Else
                CashGrid.Item(4, RCc).Value = Format(Val(DS.Tables(0).Rows(I).Item("Voucher_Amount").ToString), "0.00")
                R_Balance = R_Balance + Val(DS.Tables(0).Rows(I).Item("Voucher_Amount").ToString)
            End If

            CashGrid.Item(6, RCc).Value = DS.Tables(0).Rows(I).Item("vno1").ToString
            CashGrid.Item(7, RCc).Value = DS.Tables(0).Rows(I).Item("Narration").ToString
            RCc = RCc + 1
            System.Windows.Forms.Application.DoEvents()
        Next
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        FileName = "PrintReport.txt"
        ' PrintingType is read after the dialog closes. Any value other than "DOS" or "Crystal"
        ' prints nothing and shows no message.
        frm_Print_Option.ShowDialog()
        ' The print option dialog appears before the row check.
        If CashGrid.Rows.Count > 0 Then
            If PrintingType = "DOS" Then
                Call DOS_Report_Printing()
            ElseIf PrintingType = "Crystal" Then
                Call Crystal_Report_Printing()
            End If
        Else
            MsgBox("No Record To Print", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    Private Sub CashGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CashGrid.CellContentClick

    End Sub

    Private Sub CashGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CashGrid.Click
        If CashGrid.CurrentRow Is Nothing Then Exit Sub
        ' CInt and ParseExact throw when the clicked row's number is blank or its date is not
        ' dd/MM/yyyy text.
        Voucher_No = CInt(CashGrid.Item(0, CashGrid.CurrentRow.Index).Value)
        Voucher_date = Date.ParseExact(CStr(CashGrid.Item(1, CashGrid.CurrentRow.Index).Value), "dd/MM/yyyy", System.Globalization.CultureInfo.CurrentCulture)
        vno1 = CashGrid.Item(6, CashGrid.CurrentRow.Index).Value
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub ModifyVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifyVoucherToolStripMenuItem.Click
        ' Compares the first day of the voucher's month with the first day of the working month,
        ' built as culture-parsed strings. A voucher from month 3 viewed with working month 4 is
        ' refused unless gUserRights is "A".
        If CDate("01/" & Voucher_date.Month & "/" & Voucher_date.Year) < CDate("01/" & Global_Working_Date.Month & "/" & Global_Working_Date.Year) Then
            If gUserRights <> "A" Then
                MessageBox.Show("Closed Month Data Can't be Changed")
                Exit Sub
            End If
        End If

        ' The form opened depends on Voucher_Type from the last View, not on the clicked row. A
        ' first letter other than R, P or J opens nothing.
        If Mid(Voucher_Type, 1, 1) = "R" Then
            frm_Receipt_Voucher.Show()
            frm_Receipt_Voucher.MdiParent = My.Forms.GalteLix
            frm_Receipt_Voucher.Fill_Voucher_Detail_0nLeave(Voucher_No, Voucher_Type, vno1)

        ElseIf Mid(Voucher_Type, 1, 1) = "P" Then
            frm_Payment_Voucher.Show()
            frm_Payment_Voucher.MdiParent = My.Forms.GalteLix
            frm_Payment_Voucher.Fill_Voucher_Detail_OnLeave(Voucher_No, Voucher_date, Voucher_Type, vno1)
        ElseIf Mid(Voucher_Type, 1, 1) = "J" Then
            ' The journal form is disposed and rebuilt on each request, so every edit starts from
            ' a fresh instance with Global_Voucher_Type set before it is created.
            If Not (Object_Acc_Journal_Voucher Is Nothing) Then
                Object_Acc_Journal_Voucher.Dispose()
                Object_Acc_Journal_Voucher = Nothing
            End If
            Global_Voucher_Type = "Journal"
            Object_Acc_Journal_Voucher = New frm_Acc_Cash_Voucher
            Object_Acc_Journal_Voucher.MdiParent = My.Forms.GalteLix
            Object_Acc_Journal_Voucher.Show()
            Object_Acc_Journal_Voucher.Fill_Voucher_Detail_Onleave(Voucher_No, Voucher_date, Voucher_Type, vno1)
        End If
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub
End Class
