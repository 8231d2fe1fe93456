''' <summary>
''' A Windows Forms form whose Load event handler runs Fill_Form_Name as its only step.
''' </summary>
Public Class frm_User_Authorization
    Dim MenuName As String
    Dim FileMenu As New ToolStripMenuItem

    Private Sub Fill_Form_Name()

    End Sub


    Private Sub frm_User_Authorization_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Fill_Form_Name()
    End Sub
End Class
