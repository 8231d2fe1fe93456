Imports Program = GalteLix

''' <summary>Users and their rights, and the rights and company-type branches of the login.</summary>
Public Class RightsTests
    ''' <summary>Adds a second unit through the Unit Master.</summary>
    Private Shared Sub AddUnit(ByVal main As Program.GalteLix, ByVal code As String, ByVal name As String)
        main.UnitMaster.PerformClick()
        Dim units = Program.My.MyProject.Forms.frm_Region_Unit_Master
        Raise(units, "DateFrom_LostFocus")
        units.txtUnitCode.Text = code
        units.txtUnitName.Text = name
        ' The unit form is saved and closed each time, so the next AddUnit opens it again from the
        ' menu.
        units.cmdSaveUpdate.PerformClick()
        units.Close()
    End Sub

    ''' <summary>Creates a user with those rights for that unit through the User Master.</summary>
    Private Shared Sub AddUser(ByVal main As Program.GalteLix, ByVal name As String, ByVal rights As String, ByVal unit As String)
        main.UserMasterToolStripMenuItem.PerformClick()
        Dim users = Program.My.MyProject.Forms.frm_User_Master
        users.txtUserName.Text = name
        ' The password is the user name plus "pw", which the sign-ins in the tests repeat.
        users.txtUserPwd.Text = name & "pw"
        users.cmbRights.Text = rights
        users.optUnitWise.Checked = True
        ' Setting Checked raises no Click event, so the handler is raised by name before the unit
        ' tree is used.
        Raise(users, "optUnitWise_Click")
        ' First throws unless a node's text matches exactly, so the unit must have been added
        ' beforehand.
        users.TreeUnit.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = unit).Checked = True
        users.cmbLogIn.PerformClick()
        users.Close()
    End Sub

    ''' <summary>Users with rights U and D are saved with their units, and each then logs in with the menus of its rights.</summary>
    <Fact>
    Public Sub UsersLogInWithTheMenusOfTheirRights()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 AddUnit(main, "102", "Lake Hotel")
                 AddUnit(main, "103", "Hill Hotel")
                 main.UserMasterToolStripMenuItem.PerformClick()
                 Program.My.MyProject.Forms.frm_User_Master.txtUserName.Text = "clerk"
                 Program.My.MyProject.Forms.frm_User_Master.txtUserPwd.Text = "x"
                 Program.My.MyProject.Forms.frm_User_Master.cmbLogIn.PerformClick()
                 ' A save with no unit ticked is refused with this message, and the form is closed
                 ' before real users are added.
                 Assert.Equal("No Unit Selected", Messages.Last())
                 Program.My.MyProject.Forms.frm_User_Master.Close()
                 AddUser(main, "clerk", "USER", "Lake Hotel")
                 Assert.Equal("User Saved Successfully", Messages.Last())
                 AddUser(main, "viewer", "DISPLAY", "Hill Hotel")
                 ' The rights chosen as "USER" are stored as "U".
                 Assert.Equal("U", Scalar("Select Rights From Master_User Where User_Name='clerk'"))
                 ' Lake Hotel, the first unit added, has UnitID 2.
                 Assert.Equal(2, CInt(Scalar("Select UnitID From UserUnitInformation Where UserID=(Select User_ID From Master_User Where User_Name='clerk')")))

                 ' main is fetched again after each sign-in instead of reusing the earlier
                 ' reference.
                 Dim login = StartAgain()
                 SignIn(login, "clerk", "clerkpw")
                 main = Program.My.MyProject.Forms.GalteLix
                 Assert.True(main.Visible)
                 ' The clerk lands in unit 2, the one ticked for it.
                 Assert.Equal(2, Program.Common_Variable.Current_Unit_ID)
                 Assert.False(main.MastersToolStripMenuItem.Enabled)
                 Assert.False(main.PerformanceReportToolStripMenuItem.Enabled)
                 Assert.True(main.ReceiptVoucherToolStripMenuItem.Enabled)
                 ' Balance transfer is clicked although the clerk's rights refuse it, and the
                 ' refusal must come back as a message.
                 main.BalanceTransferToolStripMenuItem.PerformClick()
                 Assert.Equal("Access Denied", Messages.Last())

                 login = StartAgain()
                 ' Under DISPLAY rights every menu checked below, whether masters or entries, is
                 ' disabled.
                 SignIn(login, "viewer", "viewerpw")
                 main = Program.My.MyProject.Forms.GalteLix
                 Assert.False(main.MastersToolStripMenuItem.Enabled)
                 Assert.False(main.ReceiptVoucherToolStripMenuItem.Enabled)
                 Assert.False(main.CloseDayToolStripMenuItem.Enabled)
                 Assert.False(main.UserMasterToolStripMenuItem.Enabled)
                 Assert.False(main.JournalVoucher.Enabled)
             End Sub)
    End Sub

    ''' <summary>A single unit (CompanyType 'Unit') logs in to its own unit: Daily Sale Updation shows, the Location Master hides.</summary>
    <Fact>
    Public Sub SingleUnitShowsDailySaleAndHidesLocations()
        OnUi(Sub()
                 ' With singleUnit, Company_Type is False and gunitCode stays empty.
                 Dim main = StartAsAdministrator(singleUnit:=True)
                 Assert.False(Program.Common_Variable.Company_Type)
                 ' Available shows or hides the items outright, unlike the Enabled checks of the
                 ' other test.
                 Assert.True(main.DailySaleUpdationToolStripMenuItem1.Available)
                 Assert.False(main.ReToolStripMenuItem.Available)
                 Assert.False(main.ControlFormToolStripMenuItem.Available)
                 Assert.Equal("", Program.Common_Variable.gunitCode)
             End Sub)
    End Sub

    ''' <summary>A user (rights U) can't change a voucher of a month before the working date's; the administrator can.</summary>
    <Fact>
    Public Sub ClosedMonthIsRefusedToUsers()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 AddUnit(main, "102", "Lake Hotel")
                 AddUser(main, "clerk", "USER", "Lake Hotel")
                 ' The working date in the year's seventh month; the voucher in its sixth.
                 Dim working = Program.Common_Variable.FYearDateFrom.AddMonths(6)
                 ' This parameter row gives unit 2 its own working date.
                 Scalar("Insert Into Master_Parameter (Parameter_ID, Unit_ID, Region_ID, WorkingDate) Values (2, 2, 1, '" & Format(working, "MM/dd/yyyy") & "')")
                 Dim old = working.AddMonths(-1)
                 ' The one voucher of 10 for unit 2 is dated a month before the working date. It
                 ' is the table's only voucher, since StartWithBooks isn't used here.
                 Scalar("Insert Into Voucher_Entry (Voucher_Id, Voucher_No, Voucher_Sr_No, Voucher_Type, Voucher_Date, Voucher_Account_Id, Voucher_Amount, Voucher_Amount_Type, Voucher_Unit_ID, Narration, Voucher_Type1, VNo1) " &
                        "Values (1, 1, 1, 'C', '" & Format(old, "MM/dd/yyyy") & "', 4, 10, 'C', 2, 'old month', 'R', '')")
                 Dim login = StartAgain()
                 SignIn(login, "clerk", "clerkpw")
                 main = Program.My.MyProject.Forms.GalteLix
                 main.SearchVoucherToolStripMenuItem.PerformClick()
                 Dim search = Program.My.MyProject.Forms.frm_Search_Voucher
                 search.cmbSearch.Text = "Narration"
                 ' "old" matches the narration "old month", so the voucher is the list's first
                 ' item.
                 search.txtEnterText.Text = "old"
                 search.btnSearch.PerformClick()
                 search.lstSearchVoucher.Items(0).Selected = True
                 Raise(search, "lstSearchVoucher_Click")
                 ' The click and delete handlers are raised in order. The delete must be refused,
                 ' and the count below stays at 1.
                 Raise(search, "DeleteVoucherToolStripMenuItem_Click")
                 Assert.Equal("Closed Month Data Can't be Changed", Messages.Last())
                 Assert.Equal(1, CInt(Scalar("Select Count(*) From Voucher_Entry")))
             End Sub)
    End Sub
End Class
