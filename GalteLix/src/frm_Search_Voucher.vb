''' <summary>
''' Lets the user search the current unit's vouchers by one chosen column, list the matching voucher
''' lines, and then print, open or delete the row last clicked. Load builds the list columns and
''' search choices and creates the HISTORY table when no object of that name exists.
''' Fill_Voucher_Entry builds a grouped query from the chosen column, operator and text, runs it,
''' and refills the list. Clicking a row copies its number, date, type label and VNO into form
''' fields, and the print, edit and delete handlers act on those fields, so a row must be clicked
''' first. Deleting copies the voucher's rows into HISTORY, removes them from Voucher_Entry and then
''' re-runs the search, while Button1 sends the list's current contents to a report.
''' </summary>
Public Class frm_Search_Voucher
    Dim RsTemp As ADODB.Recordset
    ''' <summary>
    ''' Index of the next list item during a fill. It is reset to 0 before each fill and has to stay
    ''' equal to Items.Count, because sub-items are added through Items(CountCol).
    ''' </summary>
    Dim CountCol As Int32
    ''' <summary>
    ''' These fields are set only by the list click handler and keep their values after the list is
    ''' refilled, so later actions use the last clicked row.
    ''' </summary>
    Dim Voucher_No As Long
    Dim Voucher_Date As Date
    Dim Voucher_Type As String
    Dim Voucher_Type1 As String
    Dim VNO1 As String
    ''' <summary>
    ''' Clears the items as well as the columns, so it also serves to blank the list. The column
    ''' order here fixes the SubItems indexes 0 to 8 that the click handler and Button1 read, and
    ''' reordering it would shift both.
    ''' </summary>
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
        Me.lstSearchVoucher.Columns.Add("Account Code", 100, HorizontalAlignment.Left)
        Me.lstSearchVoucher.Columns.Add("Account Head", 150, HorizontalAlignment.Left)
    End Sub
    Private Sub frm_Search_Voucher_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ReSetForm()
        ' upper(name) makes the existence check case-insensitive. A count of 0 leads to the table
        ' being created.
        Dim cmd As New SqlClient.SqlCommand("select count(*) from sysobjects where upper(name)='HISTORY'", ConnectionName)
        If cmd.ExecuteScalar = 0 Then
            Dim sq As String
            ' The delete handler inserts Voucher_Entry.* followed by user, date, time and 'D' with
            ' no column list, so values land by position: the first nineteen columns here must
            ' match Voucher_Entry's in count and order, and Staff, HDate, hTime and Flag take the
            ' four audit values.
            sq = "   CREATE TABLE HISTORY ("
            sq = sq & "  [Voucher_Id] [int],"
            sq = sq & " [Voucher_No] [int]  ,"
            sq = sq & " [Voucher_Sr_No] [int]  ,"
            sq = sq & " [Voucher_Type] [varchar] (2)  ,"
            sq = sq & " [Voucher_Date] [datetime]  ,"
            sq = sq & " [Voucher_Account_Id] [int] ,"
            sq = sq & " [Voucher_Amount] [decimal](18, 2)  ,"
            sq = sq & " [Voucher_Amount_Type] [varchar] (1)  ,"
            sq = sq & " [Voucher_Cheque_No] [varchar] (15)  ,"
            sq = sq & " [Voucher_Cheque_Date] [datetime]  ,"
            sq = sq & " [Voucher_Unit_ID] [int]  ,"
            sq = sq & " [Narration] [varchar] (200) ,"
            sq = sq & " [Voucher_Account_Code] [varchar] (20)  ,"
            sq = sq & " [Region_Id] [int]  ,"
            sq = sq & " [ReferenceID] [varchar] (15)  ,"
            sq = sq & " [Voucher_Type1] [varchar] (1)  ,"
            sq = sq & " [CostCenterCode] [varchar] (20) ,"
            sq = sq & " [CostCenterName] [varchar] (100)  ,"
            sq = sq & " [VNo1] [varchar] (2), [Staff] [varchar] (15), [HDate] [datetime], [hTime] [varchar] (5),Flag [varchar] (1) ) "
            cmd = New SqlClient.SqlCommand(sq, ConnectionName)
            cmd.ExecuteNonQuery()
        End If
    End Sub
    Private Sub ReSetForm()
        Call Add_Columns_To_ListView()
        Call Fill_Column_Name()
        ' Selects the first comparison operator. The Voucher_Amount search pastes this text
        ' directly in front of the number.
        Me.cmbOperation.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Each entry's text picks a query branch in Fill_Voucher_Entry, and for the amount, narration
    ''' and number branches it is also pasted in as the SQL column name, so it must match a real
    ''' column name exactly.
    ''' </summary>
    Private Sub Fill_Column_Name()
        Me.cmbSearch.Items.Add("Voucher_No")
        Me.cmbSearch.Items.Add("Voucher_Date")
        Me.cmbSearch.Items.Add("Voucher_Type")
        Me.cmbSearch.Items.Add("Voucher_Amount")
        Me.cmbSearch.Items.Add("Narration")
    End Sub
    ''' <summary>
    ''' The inner query groups by voucher, amount type and account, so each row carries either a
    ''' Debit or a Credit sum with the other NULL. The outer query sums again per voucher line to
    ''' merge them. Example: one account with D rows of 500 and C rows of 200 gives inner rows (500,
    ''' NULL) and (NULL, 200), which become a single row with Debit 500 and Credit 200. Any runtime
    ''' error jumps to L0.
    ''' </summary>
    Private Sub Fill_Voucher_Entry()
        On Error GoTo L0
        Dim Ds As DataSet
        Dim I As Int16
        Dim Lvi As ListViewItem
        ' With no search column chosen, nothing runs and the list is left as it is.
        If Me.cmbSearch.Text = "" Then Return
        Me.PG.Value = 0
        Me.PG.Maximum = 100
        sQry = " Select VNO1,Voucher_No,Voucher_Date,Voucher_Type, Sum(Debit) as Debit,Sum(Credit) as Credit,Narration,CombinedCode,HeadName From (  "
        sQry = sQry & " Select VNO1,Voucher_No,Voucher_Date,Narration,CombinedCode,HeadName, "

        ' Only the first letter of these labels (C, J, D, R, P) is tested by the print, edit and
        ' delete handlers. A stored code outside this case yields a NULL label.
        sQry = sQry & " case Voucher_Type1 When 'C' then 'Cash' when 'J' then 'Journal' When 'S' then"
        sQry = sQry & " 'Daily Sale Updation ' When 'R' then 'Receipt' When 'P' then 'Payment' end as Voucher_Type,"

        sQry = sQry & " Case Voucher_Amount_Type when 'D' then sum(voucher_amount) end as Debit,"
        sQry = sQry & " Case Voucher_Amount_Type when 'C' then sum(voucher_amount) end as Credit"
        sQry = sQry & " From HeadMaster Inner Join Voucher_Entry On HeadMaster.HeadID=Voucher_entry.Voucher_Account_ID "

        If Me.cmbSearch.Text = "Voucher_Date" Then
            If txtEnterText.Text = "" Then Call Add_Columns_To_ListView() : Return
            ' Text that cannot be parsed makes DateValue raise, which sends control to L0 and
            ' shows the date-format message. The date is sent to the query as MM/dd/yyyy.
            If IsDate(DateValue(Me.txtEnterText.Text)) Then
                sQry = sQry & " Where Voucher_Date='" & Format(DateValue(Me.txtEnterText.Text), "MM/dd/yyyy") & "' and voucher_unit_id ='" & Current_Unit_ID & "'"
            End If
        ElseIf Me.cmbSearch.Text = "Voucher_Type" Then
            ' This matches the stored one-letter code, which is why the text box is limited to one
            ' character. For example, Daily Sale lines are found by typing S, not D.
            sQry = sQry & " Where Voucher_type1 Like @SearchText + '%' and voucher_unit_id ='" & Current_Unit_ID & "'"
        ElseIf Me.cmbSearch.Text = "Voucher_Amount" Then
            ' Val reads only the leading number and gives 0 for non-numeric text, so ">" with
            ' "1,500" becomes "Voucher_Amount >1". The comparison applies to individual rows
            ' before any grouping.
            sQry = sQry & " Where " & Trim(Me.cmbSearch.Text) & " " & Me.cmbOperation.Text & Val(Me.txtEnterText.Text) & " and voucher_unit_id ='" & Current_Unit_ID & "'"
        ElseIf Me.cmbSearch.Text = "Narration" Then
            sQry = sQry & " Where " & Trim(Me.cmbSearch.Text) & " Like '%' + @SearchText + '%' and voucher_unit_id ='" & Current_Unit_ID & "'"
        ElseIf Me.cmbSearch.Text = "Voucher_No" Then
            sQry = sQry & " Where " & Trim(Me.cmbSearch.Text) & " =@SearchText and voucher_unit_id ='" & Current_Unit_ID & "'"
        Else
            ' Any other column name is matched as a prefix of the search text.
            sQry = sQry & " Where " & Trim(Me.cmbSearch.Text) & " Like @SearchText + '%' and voucher_unit_id ='" & Current_Unit_ID & "'"
        End If
        ' Every branch is further limited to the global FDateFrom to FDateTo range.
        sQry = sQry & " and Voucher_date between '" & Format(DateValue(FDateFrom), "MM/dd/yyyy") & "' And '" & Format(DateValue(FDateTo), "MM/dd/yyyy") & "'"
        sQry = sQry & " group by VNO1,voucher_Amount_type,Voucher_Date,Voucher_No,Voucher_Type1,Narration,CombinedCode,HeadName ) as C"
        sQry = sQry & " Group By  VNO1,Voucher_No,Voucher_Date,Voucher_Type,Narration,CombinedCode,HeadName order by Voucher_No,Voucher_date"
        ' This check covers every branch, so each search needs non-empty text. With empty text the
        ' list is cleared and no query runs.
        If txtEnterText.Text = "" Then Call Add_Columns_To_ListView() : Return
        Ds = New DataSet
        Dim SearchCmd As New SqlClient.SqlCommand(sQry, ConnectionName)
        ' The text is trimmed. The parameter is added even for the date and amount branches, whose
        ' SQL does not reference it.
        SearchCmd.Parameters.AddWithValue("@SearchText", Trim(Me.txtEnterText.Text))
        ADP = New SqlClient.SqlDataAdapter(SearchCmd)
        ADP.Fill(Ds, "Voucher_entry")
        Call Add_Columns_To_ListView()
        CountCol = 0
        PG.Value = 20
        ' The progress bar is set to fixed values per row rather than a proportional one. DoEvents
        ' lets the form repaint during the loop, but it also lets other handlers run mid-fill.
        For I = 0 To Ds.Tables(0).Rows.Count - 1
            With Ds.Tables(0).Rows(I)
                PG.Value = 40
                Lvi = lstSearchVoucher.Items.Add(.Item("Voucher_No").ToString(), 1)
                ' The date is shown as dd/MM/yyyy, and the click handler parses this text back
                ' with CDate.
                lstSearchVoucher.Items(CountCol).SubItems.Add(Format(.Item("Voucher_Date"), "dd/MM/yyyy"))
                lstSearchVoucher.Items(CountCol).SubItems.Add(.Item("Voucher_Type").ToString())
                ' The Receipts column shows the Credit sum and Payments shows the Debit sum. A
                ' NULL sum appears as empty text.
                lstSearchVoucher.Items(CountCol).SubItems.Add(.Item("Credit").ToString())
                lstSearchVoucher.Items(CountCol).SubItems.Add(.Item("Debit").ToString())
                lstSearchVoucher.Items(CountCol).SubItems.Add(.Item("VNO1").ToString())
                lstSearchVoucher.Items(CountCol).SubItems.Add(.Item("Narration").ToString())
                lstSearchVoucher.Items(CountCol).SubItems.Add(.Item("CombinedCode").ToString())
                lstSearchVoucher.Items(CountCol).SubItems.Add(.Item("HeadName").ToString())
                Me.CountCol = CountCol + 1
                PG.Value = 60
                Application.DoEvents()
            End With
        Next I
        PG.Value = 100
        Exit Sub
L0:
        ' A failure while searching by date with non-empty text is reported as a bad date format.
        ' Any other error shows its own description.
        If Me.cmbSearch.Text.ToUpper = "Voucher_Date".ToUpper And txtEnterText.Text <> "" Then
            MsgBox("Please Enter Valid Date Format dd/MM/yyyy", MsgBoxStyle.Information)
        Else
            MsgBox(Err.Description)
        End If
    End Sub
    Private Sub txtEnterText_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEnterText.LostFocus
        ' Date searches run when the text box loses focus. btnSearch deliberately skips them.
        If Me.cmbSearch.Text.ToUpper = "Voucher_Date".ToUpper Then Call Fill_Voucher_Entry()
    End Sub

    Private Sub txtEnterText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEnterText.TextChanged

    End Sub
    Private Sub lstSearchVoucher_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSearchVoucher.Click
        ' All values are read from the first selected row, using the column positions set in
        ' Add_Columns_To_ListView.
        Voucher_No = CLng(lstSearchVoucher.SelectedItems.Item(0).SubItems(0).Text)
        Voucher_Date = CDate(lstSearchVoucher.SelectedItems.Item(0).SubItems(1).Text)
        Voucher_Type = lstSearchVoucher.SelectedItems.Item(0).SubItems(2).Text
        Voucher_Type1 = lstSearchVoucher.SelectedItems.Item(0).SubItems(5).Text
        VNO1 = lstSearchVoucher.SelectedItems.Item(0).SubItems(5).Text
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If lstSearchVoucher.Items.Count > 0 Then
            Dim sFileName As String
            If lstSearchVoucher.SelectedItems.Count = 0 Then
                MessageBox.Show("Please Select Voucher from List to print", "Search Voucher...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            PG.Value = 20
            PG.Maximum = 100
            sFileName = ""
            ' The report is chosen by the type label's first letter: P and R get their own
            ' reports, and every other label, including an empty one, uses the pot voucher report.
            If Mid(Voucher_Type, 1, 1) = "P" Then
                Rpt1 = New rptPaymentVoucherPrint
                sFileName = "rptPaymentVoucherPrint"
            ElseIf Mid(Voucher_Type, 1, 1) = "R" Then
                Rpt1 = New rptReceiptVoucherPrint
                sFileName = "rptReceiptVoucherPrint"
            Else
                Rpt1 = New rptPotVoucherPrint
                sFileName = "rptPotVoucherPrint"
            End If
            PG.Value = 40
            ' Print_Voucher receives only the label's first letter, together with Voucher_Type1,
            ' which the click handler filled from the VNO column.
            Call Print_Voucher(Voucher_No, Voucher_Date, Mid(Voucher_Type, 1, 1), sFileName, Voucher_Type1)
            PG.Value = 100
            ' The short pause keeps the full progress bar visible before it resets to 0.
            Threading.Thread.Sleep(200)
            PG.Value = 0
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub frm_Search_Voucher_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is turned into Tab, so it moves focus to the next control.
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub cmbSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSearch.SelectedIndexChanged
        If Me.cmbSearch.Text = "Voucher_Type" Then
            ' One character because a Voucher_Type search matches the stored one-letter code.
            Me.txtEnterText.MaxLength = 1
        Else
            Me.txtEnterText.MaxLength = 50
        End If
    End Sub

    Private Sub lstSearchVoucher_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSearchVoucher.SelectedIndexChanged

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Both dates are reduced to the first of their month, and users without rights "A" are
        ' blocked when the voucher's month is earlier. Example: a voucher dated 15 March with a
        ' working date of 2 April compares 1 March with 1 April and is refused.
        Dim VDate As Date = CDate("01/" & Voucher_Date.Month & "/" & Voucher_Date.Year)
        Dim CDate1 As Date = CDate("01/" & Global_Working_Date.Month & "/" & Global_Working_Date.Year)

        If gUserRights <> "A" Then
            If VDate < CDate1 Then
                MessageBox.Show("Closed Month Data Can't be Changed")
                Exit Sub
            End If
        End If

        ' Receipt and Payment use single shared form instances. Journal and Daily Sale dispose of
        ' any previous frm_Acc_Cash_Voucher and create a new one, setting Global_Voucher_Type
        ' before it is created and shown. A Cash label matches no branch, so nothing opens.
        If Mid(Voucher_Type, 1, 1) = "R" Then
            frm_Receipt_Voucher.Show()
            frm_Receipt_Voucher.MdiParent = GalteLix
            ' The receipt form is not passed the voucher date, unlike the other three branches.
            frm_Receipt_Voucher.Fill_Voucher_Detail_0nLeave(Voucher_No, Voucher_Type, VNO1)
        ElseIf Mid(Voucher_Type, 1, 1) = "P" Then
            frm_Payment_Voucher.Show()
            frm_Payment_Voucher.MdiParent = GalteLix
            frm_Payment_Voucher.Fill_Voucher_Detail_OnLeave(Voucher_No, Voucher_Date, Voucher_Type, VNO1)
        ElseIf Mid(Voucher_Type, 1, 1) = "J" Then
            If Not Object_Acc_Journal_Voucher Is Nothing Then
                Object_Acc_Journal_Voucher.Dispose()
                Object_Acc_Journal_Voucher = Nothing
            End If
            Global_Voucher_Type = "Journal"
            Object_Acc_Journal_Voucher = New frm_Acc_Cash_Voucher
            Object_Acc_Journal_Voucher.MdiParent = GalteLix
            Object_Acc_Journal_Voucher.Show()
            Object_Acc_Journal_Voucher.Fill_Voucher_Detail_Onleave(Voucher_No, Voucher_Date, Voucher_Type, VNO1)

        ElseIf Mid(Voucher_Type, 1, 1) = "D" Then
            If Not Object_Acc_Journal_Voucher Is Nothing Then
                Object_Acc_Journal_Voucher.Dispose()
                Object_Acc_Journal_Voucher = Nothing
            End If
            Global_Voucher_Type = "Sale"
            Object_Acc_Journal_Voucher = New frm_Acc_Cash_Voucher
            Object_Acc_Journal_Voucher.MdiParent = GalteLix
            Object_Acc_Journal_Voucher.Show()
            Object_Acc_Journal_Voucher.Fill_Voucher_Detail_Onleave(Voucher_No, Voucher_Date, Voucher_Type, VNO1)
        End If
    End Sub

    Private Sub DeleteVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteVoucherToolStripMenuItem.Click
        Dim VDate As Date = CDate("01/" & Voucher_Date.Month & "/" & Voucher_Date.Year)
        Dim CDate1 As Date = CDate("01/" & Global_Working_Date.Month & "/" & Global_Working_Date.Year)
        If gUserRights <> "A" Then
            If VDate < CDate1 Then
                MessageBox.Show("Closed Month Data Can't be Changed")
                Exit Sub
            End If
        End If
        If MsgBox("Do You Want To Delete This Voucher", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            ' The stored type code: a Daily Sale's label begins with D, its rows carry S.
            Dim Type1 As String = IIf(Mid(Voucher_Type, 1, 1) = "D", "S", Mid(Voucher_Type, 1, 1))
            ' Copies the voucher's rows into HISTORY with user, date, time and flag 'D' before
            ' they are deleted, using the same filter as the delete. The apostrophe in the user
            ' name is doubled. Hour and minute are not zero-padded, so 9:05 is stored as 9:5.
            sQry = "insert into History select Voucher_Entry.*,'" & Replace(gUserName, "'", "''") & "','" & Format(Now.Date, "yyyy/MM/dd") & "','" & Now.Hour & ":" & Now.Minute & "','D' From Voucher_Entry "
            sQry = sQry & " Where Voucher_No=" & Voucher_No & " and vNo1='" & Replace(VNO1, "'", "''") & "' And Voucher_Date='" & Format(Voucher_Date, "MM/dd/yyyy") & "'"
            sQry = sQry & " And Voucher_Type1='" & Type1 & "'"
            sQry = sQry & " And Voucher_Unit_Id=" & Current_Unit_ID
            ConName.Execute(sQry)
            'Delete Main
            sQry = "Delete From Voucher_Entry "
            ' The filter is identical to the archive insert, so exactly the archived rows are
            ' removed.
            sQry = sQry & " Where Voucher_No=" & Voucher_No & " and vNo1='" & Replace(VNO1, "'", "''") & "' And Voucher_Date='" & Format(Voucher_Date, "MM/dd/yyyy") & "'"
            sQry = sQry & " And Voucher_Type1='" & Type1 & "'"
            sQry = sQry & " And Voucher_Unit_Id=" & Current_Unit_ID

            ConName.Execute(sQry)
            MsgBox("Voucher Deleted Successfully", MsgBoxStyle.Information)
            ' Refreshes the list with the same search. The form fields still hold the deleted
            ' voucher until another row is clicked.
            Call Fill_Voucher_Entry()
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Date searches are skipped here because they run from the text box's LostFocus handler.
        If Me.cmbSearch.Text.ToUpper <> "Voucher_Date".ToUpper Then
            Call Fill_Voucher_Entry()
            Me.PG.Value = 0
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ListData As DataTable
        Dim NewRow As DataRow
        Dim lvi As ListViewItem
        Dim Printvoucher As rptSearchVoucherList
        Dim SearchVoucherList As New DataSet1.dtSearchVoucherListDataTable
        ' Copying the empty typed table gives an empty table with the report's schema, ready to
        ' take the list rows.
        ListData = SearchVoucherList.Copy
        Printvoucher = New rptSearchVoucherList

        For I = 0 To lstSearchVoucher.Items.Count - 1
            lvi = lstSearchVoucher.Items(I)
            NewRow = ListData.NewRow
            NewRow("VNo") = lvi.SubItems(0).Text
            ' The list date is parsed with DateValue and reformatted to a two-digit year for the
            ' report.
            NewRow("Vdate") = Format(DateValue(lvi.SubItems(1).Text), "dd/MM/yy")
            NewRow("Vtype") = lvi.SubItems(2).Text
            NewRow("Receipts") = lvi.SubItems(3).Text
            NewRow("Payments") = lvi.SubItems(4).Text
            NewRow("Vno1") = lvi.SubItems(5).Text
            NewRow("Narration") = lvi.SubItems(6).Text
            NewRow("Acode") = lvi.SubItems(7).Text
            NewRow("AHead") = lvi.SubItems(8).Text
            ListData.Rows.Add(NewRow)
        Next
        ' The report shows exactly what the list currently holds, with no new query, and takes its
        ' heading and unit name from global values.
        Printvoucher.SetDataSource(ListData)
        Printvoucher.SetParameterValue("Heading1", Heading1)
        Printvoucher.SetParameterValue("UnitName", Global_Unit_Name)
        frm_Crystal_Report_Viewer.CrystalReportViewer1.ReportSource = Printvoucher
        frm_Crystal_Report_Viewer.Show()

    End Sub
End Class
