Imports System.Data.SqlClient
Public Class frm_Search_Information

    Dim Search_Value As String

    Dim DA As SqlDataAdapter
    Dim Con As New SqlConnection
    Dim DS_Search As DataSet
    Dim Search_Column As Int32

    Private Sub SearchGrid_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchGrid.DoubleClick

        'On mouse double Click, it sets proper error_return_code and closes the Search Window
        '
        Global_Return_Code = ""
        If SearchGrid.Rows.Count > 0 Then
            ' Column 0 supplies the returned id and column 1 the code.
            Global_Return_Value = SearchGrid.Item(0, SearchGrid.CurrentRow.Index).Value
            Global_Return_Code = SearchGrid.Item(1, SearchGrid.CurrentRow.Index).Value
        End If
        Me.Close()
    End Sub

    Private Sub SearchGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SearchGrid.KeyDown

        'I CODE FOR NON UP OR DOWN KEY STROKES
        'I AM USING THIS IF/ELSE AS A WAY OF SCROLLING THE DATAGRIDVIEW HAHAHAHAHAAHA
        '

        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
        Else
            Timer1.Enabled = True
            ' The typed character itself is appended in SearchGrid_KeyPress.
        End If
    End Sub

    Private Sub SearchGrid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SearchGrid.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Timer1.Enabled = True
        Search_Value = Search_Value + e.KeyChar
        findDataGridRow(Search_Value.ToUpper)
    End Sub
    Private Sub scrollGrid()

        'Logic for searching and scrolling data in the DataGridview. Plus no flickering with Scrolling

        Dim i As Integer

        ' Rows are scrolled only when the selection leaves the middle band, and then the selection
        ' is placed near the middle. For example, with 20 rows shown, half is 10; if the first
        ' shown row is 100 and row 130 is selected, the first shown row becomes 120.
        Dim gridHalfHeight As Integer = CInt(SearchGrid.DisplayedRowCount(False) / 2)

        If (SearchGrid.FirstDisplayedScrollingRowIndex + gridHalfHeight) > SearchGrid.SelectedRows(0).Index Or _
                    SearchGrid.FirstDisplayedScrollingRowIndex + SearchGrid.DisplayedRowCount(False) - _
                    gridHalfHeight <= SearchGrid.SelectedRows(0).Index Then
            i = SearchGrid.SelectedRows(0).Index
            ' Clamping at 0 keeps rows near the top from giving a negative scroll index.
            i = Math.Max(i - gridHalfHeight, 0)

            SearchGrid.FirstDisplayedScrollingRowIndex = i

        End If
    End Sub
    Sub findDataGridRow(ByVal key As String)
        'For Matching the pattern with the searchgrid
        Dim row As DataGridViewRow
        For Each row In SearchGrid.Rows
            ' This is a case-sensitive prefix match. The first row that matches wins.
            If (CStr(key) = Mid(row.Cells(Search_Column).Value.ToString, 1, Len(CStr(key)))) Then
                row.Selected = True
                scrollGrid() ' ROWS DONT APPEAR AT THE TOP ANYMORE
                'handles to scroll to the row
                SearchGrid.SelectedCells(Search_Column).Selected = True
                Exit Sub
            End If
        Next row
    End Sub

    ''' <summary>
    ''' Each 4-second tick clears the typed buffer, so the next keys start a new search.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'Timer For Incremental Search
        '
        Search_Value = ""
    End Sub

    Private Sub Open_Sql_Data_Connection()

        'Open Sql connection for filling datagridview
        '
        Con.ConnectionString = Global_DataSet_Connection
        Con.Open()
    End Sub

    Private Sub frm_Search_Information_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        'Task It does on Pressing Escape ( Close the Window ) . You if like copy paste this as a standard Routine for you Application
        '
        If Asc(e.KeyChar) = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frm_Search_Information_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'THIS is Part of Application Specific Code. 
        '
        Search_Column = 1

        'This is usually global_query sent from the Iversn_Header Screen where you set the global variables

        On Error Resume Next

        If Global_Query <> "" Then

            ' Con is reused between loads, so it is closed before it is opened again.
            If Con.State = ConnectionState.Open Then
                Con.Close()
            End If
            Open_Sql_Data_Connection()
            DA = New SqlDataAdapter(Global_Query, Con)
            DS_Search = New DataSet
            DA.Fill(DS_Search, "temp")

            'Application Specific : Setting the DATAGRID Column and Column Header LabelTEXT.

            For J = 0 To DS_Search.Tables(0).Columns.Count - 1 Step 1
                ' Query columns come in pairs: an even column holds data and the next odd column
                ' is its visibility flag, so grid column J \ 2 mirrors query column J. For
                ' example, query columns 0 to 5 give grid columns 0, 1 and 2.
                If (J Mod 2 = 0) Then
                    With SearchGrid
                        .Columns.Add(DS_Search.Tables(0).Columns(J).ColumnName.ToString(), DS_Search.Tables(0).Columns(J).ColumnName.ToString())
                        ' Visibility is read from the flag column of the first result row only. A
                        ' flag of 1 also lists the column in cmbSearch.
                        If DS_Search.Tables(0).Rows(0).Item(J + 1) = 1 Then
                            cmbSearch.Items.Add(DS_Search.Tables(0).Columns(J).ColumnName.ToString.ToUpper)
                        Else
                            .Columns(J \ 2).Visible = False
                        End If
                    End With
                End If
            Next

            'Application Specific : Setting the DATAGRID Values.

            With SearchGrid
                For I = 0 To DS_Search.Tables(0).Rows.Count - 1 Step 1
                    .Rows.Add()
                    For J = 0 To .Columns.Count - 1 Step 1
                        ' Grid column J takes its data from query column 2 * J, skipping the flag
                        ' columns. Values are upper-cased here so the prefix match can compare
                        ' against an upper-cased key.
                        .Item(J, I).Value = DS_Search.Tables(0).Rows(I).Item(2 * J).ToString.ToUpper
                    Next
                Next
            End With

            'Application Specific : Setting the DATAGRID Column Width

            For I = 0 To SearchGrid.Columns.Count - 1 Step 1
                If SearchGrid.Columns(I).Visible = True Then
                    SearchGrid.Columns(I).Width = 150
                End If
            Next

            'Application Specific : SEARCH COLUMN for Pattern Matching 

            For I = 0 To SearchGrid.Columns.Count - 1 Step 1
                ' The search column defaults to the first visible column.
                If SearchGrid.Columns(I).Visible = True Then
                    Search_Column = I
                    Exit For
                End If
            Next
        End If
        Con.Close()
    End Sub

    Private Sub txtEnterText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEnterText.TextChanged
        'According to the user selected search column it selects the Corresponding search column, 
        'Timer1 puts the timer on, next user key strolls come to a variable named Search_Value
        'finally the finDataGridRow subroutine does the work of searching through the Grid and setting the select and move pointer to the 
        'matched row

        If cmbSearch.Text = "" Then Exit Sub

        For I = 0 To SearchGrid.Columns.Count - 1 Step 1
            ' Items in cmbSearch are upper-cased, so the column name is upper-cased before
            ' comparing.
            If cmbSearch.Text = SearchGrid.Columns(I).Name.ToUpper Then
                Search_Column = I
                Exit For
            End If
        Next
        Timer1.Enabled = True
        Search_Value = Trim(txtEnterText.Text)
        findDataGridRow(Search_Value.ToUpper)
    End Sub

    Private Sub SearchGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles SearchGrid.CellContentClick

    End Sub
End Class
