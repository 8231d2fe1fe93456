''' <summary>
''' First run: asks for the server, database, user and password, and writes the two connection strings
''' (OLE DB for ADODB, SqlClient for the data sets) to DatabaseString\Database.txt and Database1.txt,
''' each character's code doubled, as frm_Log_In's ReSetform reads them back.
''' </summary>
Public Class frm_DataBaseSetUp
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If Trim(txtServerName.Text) = "" Then
            MsgBox("Please Enter Server Name", MsgBoxStyle.Information)
            txtServerName.Focus()
            Exit Sub
        End If
        If Trim(txtDataBaseName.Text) = "" Then
            MsgBox("Please Enter DataBase Name", MsgBoxStyle.Information)
            txtDataBaseName.Focus()
            Exit Sub
        End If
        Global_RecordSet_Connection = "Provider=SQLOLEDB.1;Data Source=" & Trim(txtServerName.Text) & ";Password=" & txtPassword.Text & ";User ID=" & Trim(txtUserName.Text) & ";Initial Catalog=" & Trim(txtDataBaseName.Text)
        Global_DataSet_Connection = "data source=" & Trim(txtServerName.Text) & ";user id=" & Trim(txtUserName.Text) & ";password=" & txtPassword.Text & ";initial catalog=" & Trim(txtDataBaseName.Text)
        My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\DatabaseString")
        Write_Connection_File(Application.StartupPath & "\DatabaseString\Database.txt", Global_RecordSet_Connection)
        Write_Connection_File(Application.StartupPath & "\DatabaseString\Database1.txt", Global_DataSet_Connection)
        Me.Close()
    End Sub

    Private Sub Write_Connection_File(ByVal Path As String, ByVal Connection As String)
        Dim StrTemp As String = ""
        For Position As Integer = 1 To Len(Connection)
            StrTemp = StrTemp & Chr(Asc(Mid(Connection, Position, 1)) * 2)
        Next
        My.Computer.FileSystem.WriteAllText(Path, StrTemp, False)
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
