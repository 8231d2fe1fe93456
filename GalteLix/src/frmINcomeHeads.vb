Public Class frmINcomeHeads
    Dim ds As DataSet
    Dim i As Integer
    Dim index As Integer
    Private Sub frmINcomeHeads_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ds = New DataSet
        ' Loads every headMaster row whose combinedcode starts with "61.0." and whose grouptype is
        ' 'S'; the '%' wildcard after the literal prefix limits the match to codes under that
        ' prefix.
        ADP = New SqlClient.SqlDataAdapter("select * from headMaster where combinedcode like '61.0.%' and grouptype='S'", ConnectionName)
        ADP.Fill(ds, "HeadMaster")
        For i = 0 To ds.Tables(0).Rows.Count - 1
            ' The item's own text (SubItems(0)) holds the head name and SubItems(1) holds its
            ' combined code; btnView_Click reads both positions by index, so this column order
            ' must stay in step with it.
            Dim lvItem As New ListViewItem(ds.Tables(0).Rows(i).Item("headName").ToString)
            lvItem.SubItems.Add(ds.Tables(0).Rows(i).Item("combinedcode").ToString)
            lvIncomes.Items.Add(lvItem)
        Next
    End Sub

    ''' <summary>
    ''' ItemCheck fires before the check state changes, so this records which item the user is
    ''' toggling for ItemChecked to undo if needed.
    ''' </summary>
    Private Sub lvIncomes_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lvIncomes.ItemCheck
        index = e.Index

    End Sub

    ''' <summary>
    ''' ItemChecked fires after the change, so a fifth check pushes the count to 5 and the recorded
    ''' item is flipped back. The flip fires both events again with the count at 4, which stops the
    ''' cycle, so at most four heads stay checked.
    ''' </summary>
    Private Sub lvIncomes_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvIncomes.ItemChecked
        If lvIncomes.CheckedItems.Count > 4 Then
            lvIncomes.Items(index).Checked = Not lvIncomes.Items(index).Checked
        End If
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click


        ' All four columns are made visible first because the branches below only hide the unused
        ' ones, and the report grid keeps the visibility set by any earlier run.
        If lvIncomes.CheckedItems.Count > 0 Then
            frmPerfRpt.Grid.Columns("colINcome1").Visible = True
            frmPerfRpt.Grid.Columns("colIncome2").Visible = True
            frmPerfRpt.Grid.Columns("colIncome3").Visible = True
            frmPerfRpt.Grid.Columns("colIncome4").Visible = True
        End If
        ' CheckedItems is ordered by list position, so the topmost checked head fills colINcome1
        ' and code1, and later ones fill the following slots. Any unused code variable is set to
        ' "".
        If lvIncomes.CheckedItems.Count = 4 Then

            ' The header is the first letter uppercased plus the next eight letters lowercased, at
            ' most nine characters. For example, "SALES INCOME" gives "S" & "ales inc", which is
            ' "Sales inc".
            frmPerfRpt.Grid.Columns("colINcome1").HeaderText = Mid(lvIncomes.CheckedItems(0).SubItems(0).Text, 1, 1).ToUpper & Mid(lvIncomes.CheckedItems(0).SubItems(0).Text, 2, 8).ToLower
            frmPerfRpt.Grid.Columns("colIncome2").HeaderText = Mid(lvIncomes.CheckedItems(1).SubItems(0).Text, 1, 1).ToUpper & Mid(lvIncomes.CheckedItems(1).SubItems(0).Text, 2, 8).ToLower
            frmPerfRpt.Grid.Columns("colIncome3").HeaderText = Mid(lvIncomes.CheckedItems(2).SubItems(0).Text, 1, 1).ToUpper & Mid(lvIncomes.CheckedItems(2).SubItems(0).Text, 2, 8).ToLower
            frmPerfRpt.Grid.Columns("colIncome4").HeaderText = Mid(lvIncomes.CheckedItems(3).SubItems(0).Text, 1, 1).ToUpper & Mid(lvIncomes.CheckedItems(3).SubItems(0).Text, 2, 8).ToLower
            code1 = lvIncomes.CheckedItems(0).SubItems(1).Text
            code2 = lvIncomes.CheckedItems(1).SubItems(1).Text
            code3 = lvIncomes.CheckedItems(2).SubItems(1).Text
            code4 = lvIncomes.CheckedItems(3).SubItems(1).Text

        ElseIf lvIncomes.CheckedItems.Count = 3 Then

            frmPerfRpt.Grid.Columns("colINcome1").HeaderText = Mid(lvIncomes.CheckedItems(0).SubItems(0).Text, 1, 1).ToUpper & Mid(lvIncomes.CheckedItems(0).SubItems(0).Text, 2, 8).ToLower
            frmPerfRpt.Grid.Columns("colIncome2").HeaderText = Mid(lvIncomes.CheckedItems(1).SubItems(0).Text, 1, 1).ToUpper & Mid(lvIncomes.CheckedItems(1).SubItems(0).Text, 2, 8).ToLower
            frmPerfRpt.Grid.Columns("colIncome3").HeaderText = Mid(lvIncomes.CheckedItems(2).SubItems(0).Text, 1, 1).ToUpper & Mid(lvIncomes.CheckedItems(2).SubItems(0).Text, 2, 8).ToLower
            frmPerfRpt.Grid.Columns("colIncome4").Visible = False
            code1 = lvIncomes.CheckedItems(0).SubItems(1).Text
            code2 = lvIncomes.CheckedItems(1).SubItems(1).Text
            code3 = lvIncomes.CheckedItems(2).SubItems(1).Text
            code4 = ""
        ElseIf lvIncomes.CheckedItems.Count = 2 Then

            frmPerfRpt.Grid.Columns("colINcome1").HeaderText = Mid(lvIncomes.CheckedItems(0).SubItems(0).Text, 1, 1).ToUpper & Mid(lvIncomes.CheckedItems(0).SubItems(0).Text, 2, 8).ToLower
            frmPerfRpt.Grid.Columns("colIncome2").HeaderText = Mid(lvIncomes.CheckedItems(1).SubItems(0).Text, 1, 1).ToUpper & Mid(lvIncomes.CheckedItems(1).SubItems(0).Text, 2, 8).ToLower
            frmPerfRpt.Grid.Columns("colIncome3").Visible = False
            frmPerfRpt.Grid.Columns("colIncome4").Visible = False
            code1 = lvIncomes.CheckedItems(0).SubItems(1).Text
            code2 = lvIncomes.CheckedItems(1).SubItems(1).Text
            code3 = ""
            code4 = ""
        ElseIf lvIncomes.CheckedItems.Count = 1 Then

            frmPerfRpt.Grid.Columns("colINcome1").HeaderText = Mid(lvIncomes.CheckedItems(0).SubItems(0).Text, 1, 1).ToUpper & Mid(lvIncomes.CheckedItems(0).SubItems(0).Text, 2, 8).ToLower
            frmPerfRpt.Grid.Columns("colIncome2").Visible = False
            frmPerfRpt.Grid.Columns("colIncome3").Visible = False
            frmPerfRpt.Grid.Columns("colIncome4").Visible = False
            code1 = lvIncomes.CheckedItems(0).SubItems(1).Text
            code2 = ""
            code3 = ""
            code4 = ""
        ElseIf lvIncomes.CheckedItems.Count = 0 Then

            MessageBox.Show("Please select at least one head", "Income Head select...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' This is reached only when one to four heads are checked. The report form is then shown
        ' as an MDI child of GalteLix with the headers and codes set above.
        Me.Close()
        frmPerfRpt.Show()
        frmPerfRpt.MdiParent = GalteLix
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
