' Edits the three report headings kept in the ReportHeading table through a three-row grid, where
' column 0 shows the row number and column 1 holds the heading text. Loading the form fills the
' grid from the table. Saving replaces the table's contents with the grid's text. It then reloads
' the grid and copies the stored headings into the shared Heading1 to Heading3 variables.
Imports ADODB

Public Class frm_Report_Heading
    Private rsTemp As ADODB.Recordset
    Private rsTemp1 As ADODB.Recordset
    Private Sub cmdSaveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveUpdate.Click
        'Delete From ReportHeading
        sQry = "Delete From ReportHeading"
        ' Delete and insert share one transaction, so a failed insert also undoes the delete and
        ' the old headings remain. The rethrow skips the success message and the refresh.
        ConName.BeginTrans()
        Try
            ConName.Execute(sQry)
            sQry = "Insert Into ReportHeading Values (?,?,?)"
            Dim cmdInsert As New ADODB.Command
            cmdInsert.ActiveConnection = ConName
            cmdInsert.CommandText = sQry
            ' Prefixing "" makes a Nothing cell value an empty string, so a blank cell saves an
            ' empty heading instead of failing.
            cmdInsert.Execute(, New Object() {"" & SearchGrid(1, 0).Value, "" & SearchGrid(1, 1).Value, "" & SearchGrid(1, 2).Value})
            ConName.CommitTrans()
        Catch
            ConName.RollbackTrans()
            Throw
        End Try
        MsgBox("Report Heading Saved Successfully", MsgBoxStyle.Information)
        Fill_Heading()
        Set_Report_Heading()
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        ' Only the text column is cleared, and the table is left unchanged until Save is clicked.
        For iRow As Integer = 0 To 2
            SearchGrid(1, iRow).Value = ""
        Next
    End Sub
    Private Sub frm_Report_Heading_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Fill_Heading()
    End Sub
    Private Sub Fill_Heading()
        'Report Heading Start
        SearchGrid.Rows.Clear()
        For I = 1 To 3
            SearchGrid.Rows.Add()
            SearchGrid.Item(0, I - 1).Value = I
        Next

        sQry = "Select * From ReportHeading "
        rsTemp = New ADODB.Recordset
        rsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Only the first row is read. With an empty table the text cells stay blank.
        If Not rsTemp.EOF Then
            SearchGrid(1, 0).Value = rsTemp.Fields("Heading1").Value.ToString
            SearchGrid(1, 1).Value = rsTemp.Fields("Heading2").Value.ToString
            SearchGrid(1, 2).Value = rsTemp.Fields("Heading3").Value.ToString
        End If
        rsTemp.Close()
        'Report Heading End
    End Sub
    Private Sub Set_Report_Heading()
        Dim rsTemp As New ADODB.Recordset
        sQry = "Select * From ReportHeading "
        rsTemp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
        ' When the table is empty, all three shared headings become empty strings.
        If Not rsTemp.EOF Then
            Heading1 = rsTemp.Fields("Heading1").Value.ToString
            Heading2 = rsTemp.Fields("Heading2").Value.ToString
            Heading3 = rsTemp.Fields("Heading3").Value.ToString
        Else
            Heading1 = ""
            Heading2 = ""
            Heading3 = ""
        End If
        rsTemp.Close()
    End Sub
End Class
