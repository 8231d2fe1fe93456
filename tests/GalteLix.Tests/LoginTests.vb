Imports System.IO
Imports Program = GalteLix

''' <summary>First run, set-up and login.</summary>
Public Class LoginTests
    ''' <summary>With no connection files, frm_DataBaseSetUp writes them; ReSetform reads them back and both connections open.</summary>
    <Fact>
    Public Sub FirstRunWritesTheConnectionFilesThatTheLoginReadsBack()
        OnUi(Sub()
                 Dim login = Restart()
                 Dim files = Path.Combine(Windows.Forms.Application.StartupPath, "DatabaseString")
                 Assert.True(File.Exists(Path.Combine(files, "Database.txt")))
                 Assert.True(File.Exists(Path.Combine(files, "Database1.txt")))
                 Assert.StartsWith("Provider=SQLOLEDB", Program.Common_Variable.Global_RecordSet_Connection)
                 Assert.Equal(1, Program.Common_Variable.ConName.State)
                 Assert.Equal(ConnectionState.Open, Program.Common_Variable.ConnectionName.State)
                 ' No unit yet: the set-up panel shows.
                 Assert.True(login.GroupBox6.Visible)
                 ' A second start reads the files back without asking.
                 Dim written = Program.Common_Variable.Global_DataSet_Connection
                 login.Dispose()
                 Program.Common_Variable.Global_DataSet_Connection = ""
                 Program.My.MyProject.Forms.frm_Log_In.Show()
                 Assert.Equal(written, Program.Common_Variable.Global_DataSet_Connection)
             End Sub)
    End Sub

    ''' <summary>The set-up panel saves the unit and region, then the login panel shows.</summary>
    <Fact>
    Public Sub SetUpSavesTheUnitThenShowsTheLogin()
        OnUi(Sub()
                 Dim login = Restart()
                 login.cmdSaveUpdate.PerformClick()
                 Assert.Equal("All Fields Are Mandatory", Messages.Last())
                 SetUpUnit(login)
                 Assert.Equal("SetUp Completed", Messages.Last())
                 Assert.Equal("Main Hotel", Scalar("Select Unit_Name From Master_Region_Unit Where Unit_Code='101'"))
                 Assert.Equal("1", Scalar("Select Region_Code From Master_Region Where Region_Name='North'"))
                 Assert.Equal("Region", Scalar("Select SetupType From CompanyType"))
                 Assert.Equal(1, CInt(Scalar("Select Count(*) From Master_Parameter Where Unit_ID=1")))
                 Assert.True(login.GroupBox1.Visible)
                 Assert.Equal("MAIN HOTEL", login.txtUserUNitName.Text.ToUpper())
             End Sub)
    End Sub

    ''' <summary>The administrator logs in; the main window opens with MasterHistory made and the menus of rights A.</summary>
    <Fact>
    Public Sub AdministratorLogsInToTheMainWindow()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 Assert.True(main.Visible)
                 Assert.Equal("A", CStr(Program.Common_Variable.gUserRights))
                 Assert.Equal(1, CInt(Scalar("Select Count(*) From sysobjects Where name='MasterHistory'")))
                 Assert.Equal(1, CInt(Scalar("select count(*) from syscolumns as C inner join sysobjects as O on o.id=c.id where o.name='Ledger_Book' and C.name='AccountCode'")))
                 Assert.True(main.MastersToolStripMenuItem.Enabled)
                 Assert.True(main.CreateFinancialYearToolStripMenuItem.Enabled)
                 Assert.StartsWith("MAIN HOTEL", main.Text.ToUpper())
             End Sub)
    End Sub

    ''' <summary>The login's refusals: an empty user name and a wrong password.</summary>
    <Fact>
    Public Sub LoginRefusesAnEmptyNameAndAWrongPassword()
        OnUi(Sub()
                 Dim login = Restart()
                 SetUpUnit(login)
                 login.cmbLogIn.PerformClick()
                 Assert.Equal("Please Enter User Name", Messages.Last())
                 SignIn(login, "admin", "wrong")
                 Assert.Equal("Wrong User Name Or Password", Messages.Last())
                 Assert.False(Program.My.MyProject.Forms.GalteLix.Visible)
             End Sub)
    End Sub
End Class
