Imports System.Data.SqlClient

''' <summary>
''' Control Form asks for the logged-in user's password again before frm_Parameter_Initilization opens;
''' this one closes with it.
''' </summary>
Public Class frm_Pwd
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Dim cmdMain As New SqlCommand("Select Count(*) From Master_User Where User_Name=@UserName And User_Pwd=@Password", ConnectionName)
        cmdMain.Parameters.AddWithValue("@UserName", If(gUserName, ""))
        cmdMain.Parameters.AddWithValue("@Password", txtPassword.Text)
        If cmdMain.ExecuteScalar = 0 Then
            MsgBox("Password is not correct", MsgBoxStyle.Information)
            txtPassword.Focus()
            Exit Sub
        End If
        txtPassword.Text = ""
        frm_Parameter_Initilization.ShowDialog()
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
