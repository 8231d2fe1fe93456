Imports System.Data.SqlClient
Public Class frmChgPassword
    Dim ds As DataSet
    Dim da As SqlDataAdapter
    ''' <summary>
    ''' Holds whichever command was built last, since the lookup and then the update each assign a
    ''' new one.
    ''' </summary>
    Dim cmd As SqlCommand

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmChgPassword_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The name comes from shared login state, so the change always applies to that user, not
        ' to anything typed.
        txtUserName.Text = Common_Variable.gUserName
    End Sub

    Private Sub btnChange_Click(sender As System.Object, e As System.EventArgs) Handles btnChange.Click
        Dim sSql As String
        Dim dbpass As String

        ' Checked before any database access, so a retype mismatch never reads or writes the
        ' stored password.
        If txtNewPwd1.Text <> txtNewPwd2.Text Then
            MessageBox.Show("Retype password not match with new password; pl try again", "change password...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtNewPwd1.Clear()
            txtNewPwd2.Clear()
            Exit Sub
        End If

        sSql = "SELECT User_pwd from master_user where user_name=@user_name"
        cmd = New SqlCommand(sSql, Common_Variable.ConnectionName)
        cmd.Parameters.AddWithValue("@user_name", txtUserName.Text)
        ' Only the stored value is trimmed, so a stored "abc  " matches a typed "abc", but a typed
        ' "abc " does not match.
        dbpass = cmd.ExecuteScalar.ToString.Trim()
        If txtUserPwd.Text <> dbpass Then
            MessageBox.Show("Password is not correct; pl try again", "change password...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtNewPwd1.Clear()
            txtNewPwd2.Clear()
            txtUserPwd.Clear()
            Exit Sub
        End If
        ' Reached only after both checks pass, and it filters on the same user name as the lookup,
        ' so it writes the row that was just verified.
        cmd = New SqlCommand("Update master_user set user_pwd=@user_pwd where user_name=@user_name", Common_Variable.ConnectionName)
        cmd.Parameters.AddWithValue("@user_pwd", txtNewPwd1.Text)
        cmd.Parameters.AddWithValue("@user_name", txtUserName.Text)
        cmd.ExecuteNonQuery()
        MessageBox.Show("User password changed successfully", "Change password...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        txtUserPwd.Clear()
        txtNewPwd1.Clear()
        txtNewPwd2.Clear()
    End Sub

    Private Sub frmChgPassword_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Character code 13 is Enter; sending Tab moves focus to the next control.
        If Asc(e.KeyChar) = 13 Then SendKeys.Send("{TAB}")
    End Sub
End Class
