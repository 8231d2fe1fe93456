Imports System.Reflection

Public Class StartTests
    ''' <summary>The start makes frm_Log_In the main form, and the login form and main window get their images.</summary>
    <Fact>
    Public Sub StartFormIsTheLoginWithItsImage()
        OnUi(AddressOf StartFormSteps)
    End Sub

    Private Sub StartFormSteps()
        Dim app As New Global.GalteLix.My.MyApplication
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' OnCreateMainForm and MainForm are protected members of the Visual Basic application base
        ' class, so reflection with NonPublic and Instance reaches them; invoking the first sets
        ' the second, which is read back next.
        GetType(Global.GalteLix.My.MyApplication).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim mainForm = GetType(Global.GalteLix.My.MyApplication).GetProperty("MainForm", flags).GetValue(app)
        Dim login = Assert.IsType(Of Global.GalteLix.frm_Log_In)(mainForm)
        Assert.NotNull(login.PictureBox1.Image)
        ' The start names only the login form, so the main window is built here and disposed by
        ' Using.
        Using main As New Global.GalteLix.GalteLix
            Assert.NotNull(main.pAYMENTToolStripButton1.Image)
            Assert.NotNull(main.BtAccountMaster.Image)
        End Using
    End Sub
End Class
