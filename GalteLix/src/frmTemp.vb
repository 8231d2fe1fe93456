''' <summary>
''' Validates the header group, account name and account code in that order when saving, stopping at
''' the first blank field with a message and moving focus to that control.
''' </summary>
Public Class frmTemp

    Private Sub cmdSaveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveUpdate.Click

        Dim var As Integer = 0
        ' The group text is compared without Trim, so a group of only spaces passes, unlike the
        ' name and code checks.
        If cmbUnderGroup.Text = "" Then

            MsgBox("Please Select Header Group", vbInformation)
            cmbUnderGroup.Focus()
            Exit Sub
        End If

        If Trim(txtAccountName.Text) = "" Then

            MsgBox("Please Enter Account Name", vbInformation)
            txtAccountName.Focus()
            Exit Sub
        End If

        If Trim(txtAccountMainCode.Text) = "" Then

            MsgBox("Please Enter Account Code", vbInformation)
            txtAccountMainCode.Focus()
            Exit Sub
        End If

        ' Reached only when all three fields are filled; afterwards only the name box is emptied,
        ' while the group and code keep their values.
        MsgBox("Account Manual Code Already Exists", vbInformation)
        txtAccountName.Text = ""

    End Sub
End Class
