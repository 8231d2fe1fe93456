Imports System.Data.SqlClient

''' <summary>
''' Writes a backup of the program's database (the Initial Catalog of Global_DataSet_Connection) to a file.
''' </summary>
Public Class frm_BackUp
    Private Sub frm_BackUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Default target sits under the program folder in BackUp, named from the connected
        ' database and a yyyyMMdd stamp, so two runs on one day give the same name.
        txtFileName.Text = Application.StartupPath & "\BackUp\" & ConnectionName.Database & "_" & Format(Now, "yyyyMMdd") & ".bak"
    End Sub

    Private Sub cmdBackUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackUp.Click
        If Trim(txtFileName.Text) = "" Then
            MsgBox("Please Enter BackUp File Name", MsgBoxStyle.Information)
            txtFileName.Focus()
            Exit Sub
        End If
        ' Missing folders on the path are created; an existing one is left as is.
        My.Computer.FileSystem.CreateDirectory(System.IO.Path.GetDirectoryName(txtFileName.Text))
        ' Database name and path go in as parameters, which BACKUP DATABASE accepts;
        ' ConnectionName must already be open, since nothing here opens it.
        Dim cmdMain As New SqlCommand("Backup Database @DataBase To Disk=@FileName", ConnectionName)
        cmdMain.Parameters.AddWithValue("@DataBase", ConnectionName.Database)
        cmdMain.Parameters.AddWithValue("@FileName", txtFileName.Text)
        cmdMain.ExecuteNonQuery()
        MsgBox("BackUp Completed Successfully", MsgBoxStyle.Information)
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
