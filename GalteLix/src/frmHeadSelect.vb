' Lists the ledger heads of one head type and passes up to eight of them to frmHeadStatement.
' fillList reads headMaster rows for the type whose radio button is checked into ds and shows each
' head's name, with its combined code as a sub-item, in lvHeads. It runs on load and again on
' every radio click. The two check events of lvHeads work together to hold the checked count at
' eight or fewer. btnView writes the type and the checked codes into variables declared outside
' this class, sets the statement grid's column titles, then closes this form and opens the
' statement.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Public Class frmHeadSelect
    ''' <summary>
    ''' Holds only the result of the latest fillList call; each call replaces it with a new DataSet,
    ''' so older rows are not kept.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' The list is filled once as the form opens, using whichever radio button is checked at that
    ''' moment.
    ''' </summary>
    Private Sub frmHeadSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fillList()
    End Sub
    ''' <summary>
    ''' Clears lvHeads and rebuilds it, so any checks made earlier are dropped. Column 0 gets
    ''' headName and sub-item 1 gets combinedcode; btnView reads the name from SubItems(0) and the
    ''' code from SubItems(1), so the two must stay in this order.
    ''' </summary>
    Private Sub fillList()
        Dim items As ListViewItem
        lvHeads.Items.Clear()

        ' Each branch differs only in the head type, taken from the checked button's Text, so that
        ' caption must match the Headtype values stored in headMaster. If no button is checked,
        ' sQry is not assigned here and keeps whatever it held before.
        If rdbAssets.Checked = True Then
            sQry = "select * from headMaster where Headtype='" & rdbAssets.Text & "' and grouptype='S' AND LEDGERTYPE='L' order by combinedcode,headname"
        End If

        If rdbIncome.Checked = True Then
            sQry = "select * from headMaster where Headtype='" & rdbIncome.Text & "' and grouptype='S' AND LEDGERTYPE='L' order by combinedcode,headname"
        End If

        If rdbExp.Checked = True Then
            sQry = "select * from headMaster where Headtype='" & rdbExp.Text & "' and grouptype='S' AND LEDGERTYPE='L' order by combinedcode,headname"
        End If

        If rdbLib.Checked = True Then
            sQry = "select * from headMaster where Headtype='" & rdbLib.Text & "' and grouptype='S' AND LEDGERTYPE='L' order by combinedcode,headname"
        End If

        ' A new DataSet is built before each fill; otherwise Fill would add rows to the existing
        ' HeadMaster table and the list would show duplicates.
        ds = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(ds, "HeadMaster")
        ' Rows arrive ordered by combinedcode and then headname, and the list keeps that order. An
        ' empty result leaves lvHeads with no items.
        With ds.Tables(0)
            For I = 0 To .Rows.Count - 1
                items = New ListViewItem(.Rows(I)("headName").ToString)
                items.SubItems.Add(.Rows(I)("combinedcode").ToString)
                lvHeads.Items.Add(items)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Each of the four radio handlers reloads the list for the newly chosen type, which also
    ''' clears any checks made so far.
    ''' </summary>
    Private Sub rdbExp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbExp.Click
        fillList()
    End Sub

    Private Sub rdbLib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbLib.Click
        fillList()
    End Sub

    Private Sub rdbAssets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbAssets.Click
        fillList()
    End Sub

    Private Sub rdbIncome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbIncome.Click
        fillList()
    End Sub

    ''' <summary>
    ''' Set by ItemCheck and read by ItemChecked, so it refers to the item whose check state changed
    ''' most recently.
    ''' </summary>
    Private index As Integer
    ''' <summary>
    ''' ItemCheck is raised before the new check state is applied, so this only records which item
    ''' is changing.
    ''' </summary>
    Private Sub lvHeads_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lvHeads.ItemCheck
        index = e.Index
    End Sub

    ''' <summary>
    ''' ItemChecked is raised after the state has changed, so CheckedItems already includes the new
    ''' check.
    ''' </summary>
    Private Sub lvHeads_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvHeads.ItemChecked
        ' A ninth check is undone by toggling that item back. Example: with eight heads checked,
        ' checking another makes the count 9, the item is unchecked again, and the count returns
        ' to 8. The toggle raises both events again, but the count is then 8, so nothing more is
        ' reverted. This limit means btnView only has to handle one to eight checked heads.
        If lvHeads.CheckedItems.Count > 8 Then
            lvHeads.Items.Item(index).Checked = Not lvHeads.Items.Item(index).Checked
        End If
    End Sub

    ''' <summary>
    ''' Writes gHeadType and code1 to code8, sets up frmHeadStatement's grid, then shows that form.
    ''' CheckedItems lists checked heads in list order, so code1 and colINcome1 belong to the
    ''' checked head that sits highest in lvHeads.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        If rdbAssets.Checked = True Then gHeadType = rdbAssets.Text
        If rdbIncome.Checked = True Then gHeadType = rdbIncome.Text
        If rdbExp.Checked = True Then gHeadType = rdbExp.Text
        If rdbLib.Checked = True Then gHeadType = rdbLib.Text
        ' code7 and code8 are only set in the seven and eight branches, so they are cleared here
        ' first. With six or fewer heads checked, they stay empty.
        code7 = "" : code8 = ""
        ' A statement still open from an earlier choice is closed, so that a new one loads the heads, columns and title
        ' of this choice.
        If lvHeads.CheckedItems.Count > 0 AndAlso frmHeadStatement.Visible Then frmHeadStatement.Close()
        ' Each column title is the head name with its first letter upper-cased and the next eight
        ' lower-cased, so at most nine characters are shown. Example: "ELECTRICITY" gives "E" &
        ' "lectrici" = "Electrici". A shorter name is kept whole, because Mid returns only the
        ' characters that exist.
        If lvHeads.CheckedItems.Count = 8 Then
            frmHeadStatement.Grid.Columns.Item("colINcome1").HeaderText = Mid(lvHeads.CheckedItems(0).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(0).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome2").HeaderText = Mid(lvHeads.CheckedItems(1).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(1).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome3").HeaderText = Mid(lvHeads.CheckedItems(2).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(2).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome4").HeaderText = Mid(lvHeads.CheckedItems(3).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(3).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome5").HeaderText = Mid(lvHeads.CheckedItems(4).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(4).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome6").HeaderText = Mid(lvHeads.CheckedItems(5).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(5).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome7").HeaderText = Mid(lvHeads.CheckedItems(6).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(6).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome8").HeaderText = Mid(lvHeads.CheckedItems(7).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(7).SubItems(0).Text, 2, 8).ToLower

            ' Each code comes from the same checked item as the column title above it, so codeN
            ' and colINcomeN always refer to the same head.
            code1 = lvHeads.CheckedItems(0).SubItems(1).Text
            code2 = lvHeads.CheckedItems(1).SubItems(1).Text
            code3 = lvHeads.CheckedItems(2).SubItems(1).Text
            code4 = lvHeads.CheckedItems(3).SubItems(1).Text
            code5 = lvHeads.CheckedItems(4).SubItems(1).Text
            code6 = lvHeads.CheckedItems(5).SubItems(1).Text
            code7 = lvHeads.CheckedItems(6).SubItems(1).Text
            code8 = lvHeads.CheckedItems(7).SubItems(1).Text
        End If
        ' With seven heads checked, code8 stays at the empty value set before these branches.
        If lvHeads.CheckedItems.Count = 7 Then
            frmHeadStatement.Grid.Columns.Item("colINcome1").HeaderText = Mid(lvHeads.CheckedItems(0).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(0).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome2").HeaderText = Mid(lvHeads.CheckedItems(1).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(1).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome3").HeaderText = Mid(lvHeads.CheckedItems(2).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(2).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome4").HeaderText = Mid(lvHeads.CheckedItems(3).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(3).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome5").HeaderText = Mid(lvHeads.CheckedItems(4).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(4).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome6").HeaderText = Mid(lvHeads.CheckedItems(5).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(5).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome7").HeaderText = Mid(lvHeads.CheckedItems(6).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(6).SubItems(0).Text, 2, 8).ToLower

            code1 = lvHeads.CheckedItems(0).SubItems(1).Text
            code2 = lvHeads.CheckedItems(1).SubItems(1).Text
            code3 = lvHeads.CheckedItems(2).SubItems(1).Text
            code4 = lvHeads.CheckedItems(3).SubItems(1).Text
            code5 = lvHeads.CheckedItems(4).SubItems(1).Text
            code6 = lvHeads.CheckedItems(5).SubItems(1).Text
            code7 = lvHeads.CheckedItems(6).SubItems(1).Text
        End If
        If lvHeads.CheckedItems.Count = 6 Then
            frmHeadStatement.Grid.Columns.Item("colINcome1").HeaderText = Mid(lvHeads.CheckedItems(0).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(0).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome2").HeaderText = Mid(lvHeads.CheckedItems(1).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(1).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome3").HeaderText = Mid(lvHeads.CheckedItems(2).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(2).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome4").HeaderText = Mid(lvHeads.CheckedItems(3).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(3).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome5").HeaderText = Mid(lvHeads.CheckedItems(4).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(4).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome6").HeaderText = Mid(lvHeads.CheckedItems(5).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(5).SubItems(0).Text, 2, 8).ToLower

            code1 = lvHeads.CheckedItems(0).SubItems(1).Text
            code2 = lvHeads.CheckedItems(1).SubItems(1).Text
            code3 = lvHeads.CheckedItems(2).SubItems(1).Text
            code4 = lvHeads.CheckedItems(3).SubItems(1).Text
            code5 = lvHeads.CheckedItems(4).SubItems(1).Text
            code6 = lvHeads.CheckedItems(5).SubItems(1).Text
        End If
        ' From five heads down, each branch hides the colINcome columns it does not use, up to
        ' colINcome6, and clears the matching code variables.
        If lvHeads.CheckedItems.Count = 5 Then
            frmHeadStatement.Grid.Columns.Item("colINcome1").HeaderText = Mid(lvHeads.CheckedItems(0).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(0).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome2").HeaderText = Mid(lvHeads.CheckedItems(1).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(1).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome3").HeaderText = Mid(lvHeads.CheckedItems(2).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(2).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome4").HeaderText = Mid(lvHeads.CheckedItems(3).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(3).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome5").HeaderText = Mid(lvHeads.CheckedItems(4).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(4).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome6").Visible = False

            code1 = lvHeads.CheckedItems(0).SubItems(1).Text
            code2 = lvHeads.CheckedItems(1).SubItems(1).Text
            code3 = lvHeads.CheckedItems(2).SubItems(1).Text
            code4 = lvHeads.CheckedItems(3).SubItems(1).Text
            code5 = lvHeads.CheckedItems(4).SubItems(1).Text
            ' Clearing code6 here means a code left over from an earlier, larger selection is not
            ' carried into this statement.
            code6 = ""
        End If
        If lvHeads.CheckedItems.Count = 4 Then
            frmHeadStatement.Grid.Columns.Item("colINcome1").HeaderText = Mid(lvHeads.CheckedItems(0).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(0).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome2").HeaderText = Mid(lvHeads.CheckedItems(1).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(1).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome3").HeaderText = Mid(lvHeads.CheckedItems(2).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(2).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome4").HeaderText = Mid(lvHeads.CheckedItems(3).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(3).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome5").Visible = False
            frmHeadStatement.Grid.Columns.Item("colINcome6").Visible = False

            code1 = lvHeads.CheckedItems(0).SubItems(1).Text
            code2 = lvHeads.CheckedItems(1).SubItems(1).Text
            code3 = lvHeads.CheckedItems(2).SubItems(1).Text
            code4 = lvHeads.CheckedItems(3).SubItems(1).Text
            code5 = ""
            code6 = ""
        End If
        If lvHeads.CheckedItems.Count = 3 Then
            frmHeadStatement.Grid.Columns.Item("colINcome1").HeaderText = Mid(lvHeads.CheckedItems(0).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(0).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome2").HeaderText = Mid(lvHeads.CheckedItems(1).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(1).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome3").HeaderText = Mid(lvHeads.CheckedItems(2).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(2).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome4").Visible = False
            frmHeadStatement.Grid.Columns.Item("colINcome5").Visible = False
            frmHeadStatement.Grid.Columns.Item("colINcome6").Visible = False

            code1 = lvHeads.CheckedItems(0).SubItems(1).Text
            code2 = lvHeads.CheckedItems(1).SubItems(1).Text
            code3 = lvHeads.CheckedItems(2).SubItems(1).Text
            code4 = ""
            code5 = ""
            code6 = ""

        End If
        If lvHeads.CheckedItems.Count = 2 Then
            frmHeadStatement.Grid.Columns.Item("colINcome1").HeaderText = Mid(lvHeads.CheckedItems(0).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(0).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome2").HeaderText = Mid(lvHeads.CheckedItems(1).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(1).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome3").Visible = False
            frmHeadStatement.Grid.Columns.Item("colINcome4").Visible = False
            frmHeadStatement.Grid.Columns.Item("colINcome5").Visible = False
            frmHeadStatement.Grid.Columns.Item("colINcome6").Visible = False

            code1 = lvHeads.CheckedItems(0).SubItems(1).Text
            code2 = lvHeads.CheckedItems(1).SubItems(1).Text
            code3 = ""
            code4 = ""
            code5 = ""
            code6 = ""
        End If
        If lvHeads.CheckedItems.Count = 1 Then
            frmHeadStatement.Grid.Columns.Item("colINcome1").HeaderText = Mid(lvHeads.CheckedItems(0).SubItems(0).Text, 1, 1).ToUpper & Mid(lvHeads.CheckedItems(0).SubItems(0).Text, 2, 8).ToLower
            frmHeadStatement.Grid.Columns.Item("colINcome2").Visible = False
            frmHeadStatement.Grid.Columns.Item("colINcome3").Visible = False
            frmHeadStatement.Grid.Columns.Item("colINcome4").Visible = False
            frmHeadStatement.Grid.Columns.Item("colINcome5").Visible = False
            frmHeadStatement.Grid.Columns.Item("colINcome6").Visible = False

            code1 = lvHeads.CheckedItems(0).SubItems(1).Text
            code2 = ""
            code3 = ""
            code4 = ""
            code5 = ""
            code6 = ""

        End If
        ' This check runs after the branches, so gHeadType has already been set and code7 and
        ' code8 cleared when the message is shown. The form stays open so the user can check a
        ' head.
        If lvHeads.CheckedItems.Count = 0 Then
            MessageBox.Show("Please select at least one head", "Income Head select...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' This form is closed before the statement is shown, so only the statement remains open
        ' for the chosen heads.
        Me.Close()
        ' The head type is appended to the statement's existing title, for example "( Income )" if
        ' that is the checked button's caption.
        frmHeadStatement.Text += "( " & gHeadType & " )"
        frmHeadStatement.Show()
        ' MdiParent is set after Show, which places the statement inside the GalteLix main window.
        frmHeadStatement.MdiParent = My.Forms.GalteLix
    End Sub

    ''' <summary>
    ''' Closes the form without changing gHeadType or any code variable.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
