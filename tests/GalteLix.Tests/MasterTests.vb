Imports Program = GalteLix

''' <summary>Masters, each started from its menu item in the main window.</summary>
Public Class MasterTests
    ''' <summary>A region is saved through Save_Region_Information, found again by its code and changed.</summary>
    <Fact>
    Public Sub RegionIsSavedFoundByCodeAndChanged()
        ' OnUi runs this whole body on the harness's single window thread. An exception that a
        ' Windows Forms handler swallowed during these steps is thrown again afterwards as an
        ' AggregateException, so an error inside a form's handler fails the test even when every
        ' assert passes.
        OnUi(Sub()
                 ' StartAsAdministrator begins on a new database with unit 101 under region 1,
                 ' North, set up as head office. So region 1 already exists before this test saves
                 ' any region of its own.
                 Dim main = StartAsAdministrator()
                 main.RegionMaster.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Region_Master
                 ' The Closer timer answers each message box during its modal loop and appends its
                 ' text to Messages, so Messages.Last() is the most recent message the form
                 ' showed.
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Please Enter Region Code", Messages.Last())
                 form.txtRegionCode.Text = "22"
                 form.txtRegionName.Text = "South"
                 form.txtRemarks.Text = "coast"
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Region Information Saved Successfully", Messages.Last())
                 Assert.Equal("coast", Scalar("Select Region_Remarks From Master_Region Where Region_Name='South'"))
                 ' Only the code differs from the saved row, and the name differs only in case.
                 ' The test expects a duplicate-name refusal, so the program's name check must
                 ' match regardless of case.
                 form.txtRegionCode.Text = "9"
                 form.txtRegionName.Text = "south"
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Region Name Already Exists", Messages.Last())
                 ' The search loads a region for changing.
                 PickInSearch("South")
                 ' The search handler has to be registered before cmdSearch opens the modal
                 ' dialog. PickInSearch upper-cases its text, so the row found is one whose
                 ' visible cell contains SOUTH.
                 form.cmdSearch.PerformClick()
                 ' The saved code coming back shows that the search loaded the stored row into the
                 ' form, so the next save is expected to update it rather than add a row.
                 Assert.Equal("22", form.txtRegionCode.Text)
                 form.txtRegionName.Text = "South Coast"
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Region Information Updated Successfully", Messages.Last())
                 ' A single row under the new name confirms that the update renamed the region in
                 ' place.
                 Assert.Equal(1, CInt(Scalar("Select Count(*) From Master_Region Where Region_Name='South Coast'")))
                 ' At a head office an existing code offers region 1 (the set-up's) for changing.
                 PickInSearch("North")
                 form.cmdSearch.PerformClick()
                 form.txtRegionCode.Text = "1"
                 ' This save's message goes into Messages but is not checked; the step only leaves
                 ' the form as it is after saving code 1.
                 form.cmdSaveUpdate.PerformClick()
                 form.txtRegionCode.Text = "1"
                 ' Setting Text raises no focus events, so Raise calls the form's LostFocus
                 ' handler by name. With Answers empty, the timer answers the Yes/No question with
                 ' Yes.
                 Raise(form, "txtRegionCode_LostFocus")
                 Assert.Equal("Region Code Already Exists,Want To Modify", Messages.Last())
                 ' After the Yes answer, the form has read region 1's stored name back into the
                 ' name box.
                 Assert.Equal("North", form.txtRegionName.Text)
             End Sub)
    End Sub

    ''' <summary>A unit is saved under a region with its financial year dates, and changed.</summary>
    <Fact>
    Public Sub UnitIsSavedWithItsYearAndChanged()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 main.UnitMaster.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Region_Unit_Master
                 ' The empty save is refused on the unit code first, before any other field is
                 ' checked.
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Please Enter Unit Code", Messages.Last())
                 ' Running the date handler while the code is still empty leaves the same refusal,
                 ' as the next assert shows.
                 Raise(form, "DateFrom_LostFocus")
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Please Enter Unit Code", Messages.Last())
                 form.txtUnitCode.Text = "102"
                 form.txtUnitName.Text = "Lake Hotel"
                 form.txtAddress1.Text = "Lake Road"
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Unit Information Saved Successfully", Messages.Last())
                 Dim unit = Rows("Select * From Master_Region_Unit Where Unit_Code='102'")(0)
                 Assert.Equal("Lake Road", unit("Address1"))
                 ' These asserts pin the financial year to start in April and end in the next
                 ' calendar year. For example, a DateFrom in April of year Y must give a DateTo in
                 ' year Y+1.
                 Assert.Equal(4, CDate(unit("DateFrom")).Month)
                 Assert.Equal(CDate(unit("DateFrom")).Year + 1, CDate(unit("DateTo")).Year)
                 form.txtUnitCode.Text = "102"
                 ' Main Hotel is unit 101's name from the set-up, so reusing it under code 102 is
                 ' refused as a duplicate name.
                 form.txtUnitName.Text = "Main Hotel"
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Unit Name Already Exists", Messages.Last())
                 PickInSearch("Lake Hotel")
                 form.cmdSearch.PerformClick()
                 ' The search has loaded unit 102, so this rename is expected to update that row.
                 form.txtUnitName.Text = "Lake View"
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Unit Information Updated Successfully", Messages.Last())
                 Assert.Equal("Lake View", Scalar("Select Unit_Name From Master_Region_Unit Where Unit_Code='102'"))
             End Sub)
    End Sub

    ''' <summary>A country, a state in it and a city in that state, each saved and then changed.</summary>
    <Fact>
    Public Sub CountryStateAndCityAreSavedAndChanged()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 main.CountryMasterToolStripMenuItem.PerformClick()
                 Dim country = Program.My.MyProject.Forms.frm_Country_Master
                 country.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Please Enter Country Code", Messages.Last())
                 country.txtCountryCode.Text = "91"
                 country.txtCountryName.Text = "India"
                 country.txtCountryName.Select()
                 country.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Country Information Saved Successfully", Messages.Last())
                 ' Typing the existing code 91 again makes the next save an update, as the Updated
                 ' message asserts.
                 country.txtCountryCode.Text = "91"
                 country.txtCountryName.Select()
                 country.txtCountryName.Text = "Bharat"
                 country.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Country Information Updated Successfully", Messages.Last())
                 Assert.Equal("Bharat", Scalar("Select Country_Name From Master_Country Where Country_Code='91'"))

                 main.StateMasterToolStripMenuItem.PerformClick()
                 Dim state = Program.My.MyProject.Forms.frm_State_Master
                 state.txtStateCode.Text = "7"
                 state.txtStateName.Text = "Kerala"
                 ' The country is chosen by its text in upper case, though it was stored as
                 ' Bharat. The assert that follows expects the state to carry country ID 1.
                 state.cmbCountry.Text = "BHARAT"
                 state.cmdSaveUpdate.PerformClick()
                 Assert.Equal("State Information Saved Successfully", Messages.Last())
                 Assert.Equal(1, CInt(Scalar("Select State_Country_ID From Master_State Where State_Name='Kerala'")))
                 state.txtStateCode.Text = "7"
                 ' The LostFocus handler, called directly, loads state 7 so that the next save
                 ' updates it.
                 Raise(state, "txtStateCode_LostFocus")
                 state.txtStateName.Text = "Keralam"
                 state.cmdSaveUpdate.PerformClick()
                 Assert.Equal("State Information Updated Successfully", Messages.Last())
                 Assert.Equal("Keralam", Scalar("Select State_Name From Master_State Where State_Code='7'"))
                 ' The country link must survive the rename of the state.
                 Assert.Equal(1, CInt(Scalar("Select State_Country_ID From Master_State Where State_Code='7'")))

                 main.CityMasaterToolStripMenuItem.PerformClick()
                 Dim city = Program.My.MyProject.Forms.frm_City_Master
                 city.txtCityCode.Text = "1"
                 city.txtCityName.Text = "Kochi"
                 city.txtCityName.Select()
                 city.cmdSaveUpdate.PerformClick()
                 Assert.Equal("City Information Saved Successfully", Messages.Last())
                 city.txtCityCode.Text = "1"
                 city.txtCityName.Select()
                 city.txtCityName.Text = "Cochin"
                 city.cmdSaveUpdate.PerformClick()
                 Assert.Equal("City Information Updated Successfully", Messages.Last())
                 Assert.Equal("Cochin", Scalar("Select City_Name From Master_City Where City_Code='1'"))
                 ' The city is expected under state ID 1, the state saved above.
                 Assert.Equal(1, CInt(Scalar("Select City_State_ID From Master_City Where City_Code='1'")))
             End Sub)
    End Sub

    ''' <summary>A group under CURRENT ASSETS and a ledger under it are saved; the group can't go while it has the ledger; the ledger goes to MasterHistory.</summary>
    <Fact>
    Public Sub GroupAndLedgerAreSavedAndOnlyTheEmptyOneDeleted()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 main.GroupMasterToolStripMenuItem1.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Acc_Group_Master_Group_Wise
                 ' Picking level 2 makes the form select the first parent, CURRENT ASSETS, and take its link.
                 form.cmbGroupType.SelectedIndex = 1
                 ' Only the level has been chosen so far, so the save is refused for the missing
                 ' name.
                 form.cmdSave.PerformClick()
                 Assert.Equal("Please Enter Ledger Name", Messages.Last())
                 form.txtCode1.Text = "5"
                 form.txtGroupName.Text = "DEPOSITS"
                 form.cmdSave.PerformClick()
                 Assert.Equal("Information Saved Successfully", Messages.Last())
                 Dim group = Rows("Select * From HeadMaster Where HeadName='DEPOSITS'")(0)
                 ' The typed code 5 fills the second dot-separated part after the parent's 41; the
                 ' other parts stay zero.
                 Assert.Equal("41.5.000.0.00", group("CombinedCode"))
                 Assert.Equal("ASSETS", group("HeadType"))
                 ' HeadType and LinkedTo come from the parent CURRENT ASSETS row that the form
                 ' selected.
                 Assert.Equal(1, CInt(group("LinkedTo")))
                 ' A ledger at level 3 under the new group.
                 form.cmbGroupType.SelectedValue = "3"
                 ' The new group's HeadID, read from the row above, selects it as the parent of
                 ' the level-3 ledger.
                 form.cmbUnderGroup.SelectedValue = CStr(group("HeadID"))
                 form.txtCode2.Text = "001"
                 form.txtGroupName.Text = "RENT DEPOSIT"
                 form.rdbLedgerAccount.Checked = True
                 form.chkOpen.Checked = True
                 form.cmdSave.PerformClick()
                 ' At level 3 the code 001 fills the third part, under the group's 41.5.
                 Assert.Equal("41.5.001.0.00", Scalar("Select CombinedCode From HeadMaster Where HeadName='RENT DEPOSIT'"))
                 form.txtCode2.Text = "001"
                 form.txtGroupName.Text = "OTHER DEPOSIT"
                 form.cmdSave.PerformClick()
                 ' The same code under the same group is refused, even though the name differs.
                 Assert.Equal("Group Code Already Exists", Messages.Last())
                 ' A head with neither Leave Open nor Linked To ticked is saved with the chosen link.
                 form.txtCode2.Text = "002"
                 ' txtGroupName still holds OTHER DEPOSIT from the refused save, so only the code
                 ' and the two check boxes change before this save.
                 form.chkOpen.Checked = False
                 form.chkLinkedTo.Checked = False
                 form.cmdSave.PerformClick()
                 Assert.Equal("Information Saved Successfully", Messages.Last())
                 ' The group has the ledger under it.
                 Dim grid = form.AccountGrid
                 form.cmbGroupType.SelectedValue = "2"
                 form.cmbUnderGroup.SelectedValue = "1"
                 ' Cells(2) holds the head name. The double-click handler loads the DEPOSITS row
                 ' that this finds among the level-2 heads under parent 1.
                 grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(2).Value) = "DEPOSITS").Cells(0)
                 Raise(form, "AccountGrid_DoubleClick")
                 form.cmdDelete.PerformClick()
                 ' DEPOSITS still has RENT DEPOSIT and OTHER DEPOSIT under it, so the delete is
                 ' refused.
                 Assert.Equal("You Cannot Delete This Item,It Has SubItems", Messages.Last())
                 form.cmbGroupType.SelectedValue = "3"
                 form.cmbUnderGroup.SelectedValue = CStr(group("HeadID"))
                 ' Row 0 of the level-3 list under DEPOSITS is taken to be RENT DEPOSIT, as the
                 ' asserts on its deletion require.
                 grid.CurrentCell = grid.Rows(0).Cells(0)
                 Raise(form, "AccountGrid_DoubleClick")
                 form.cmdDelete.PerformClick()
                 Assert.Equal("Item Deleted Successfully", Messages.Last())
                 Assert.Equal(0, CInt(Scalar("Select Count(*) From HeadMaster Where HeadName='RENT DEPOSIT'")))
                 ' The deleted head is kept in MasterHistory with flag D.
                 Assert.Equal("D", Scalar("Select Flag From MasterHistory Where HeadName='RENT DEPOSIT'"))
             End Sub)
    End Sub

    ''' <summary>A ledger under an open group gets its generated code and its opening balance for the unit and year, and takes a receipt line.</summary>
    <Fact>
    Public Sub LedgerGetsItsCodeAndOpeningBalance()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 main.LedgerMasterToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Account_Master
                 form.cmbUnderGroup.SelectedValue = "3O"
                 ' Setting SelectedValue raises no Leave event, so the form's Leave handler is
                 ' called directly to apply the chosen group.
                 Raise(form, "cmbUnderGroup_Leave")
                 form.txtAccountName.Text = "STATE BANK"
                 form.txtOpeningBalance.Value = "2500"
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Account Information Saved Successfully", Messages.Last())
                 Dim ledger = Rows("Select * From HeadMaster Where HeadName='STATE BANK'")(0)
                 ' The ledger's main code is the combined code of the group it was saved under.
                 Assert.Equal("41.3.000.0.00", ledger("AccountMainCode"))
                 Assert.Equal("S", ledger("AccountType"))
                 ' The opening balance is stored per account, keyed by the new HeadID.
                 Assert.Equal(2500D, CDec(Scalar("Select OBalance From UnitOpeningBalance Where AccountID=" & ledger("HeadID").ToString)))
                 ' A second ledger without a manual code is no duplicate of the first.
                 form.cmbUnderGroup.SelectedValue = "3O"
                 ' The group is chosen again and Leave raised once more before each further
                 ' ledger, just as for the first one.
                 Raise(form, "cmbUnderGroup_Leave")
                 form.txtAccountName.Text = "CANARA BANK"
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Account Information Saved Successfully", Messages.Last())
                 form.cmbUnderGroup.SelectedValue = "3O"
                 Raise(form, "cmbUnderGroup_Leave")
                 ' The group is set but no name is given, so the save is refused.
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Please Enter Account Name", Messages.Last())
                 ' Changed through the search, with a new opening balance.
                 PickInSearch("STATE BANK")
                 form.cmdSearch.PerformClick()
                 Assert.Equal("STATE BANK", form.txtAccountName.Text)
                 form.txtAccountName.Text = "STATE BANK OF INDIA"
                 form.txtOpeningBalance.Value = "3000"
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Account Information Saved Successfully", Messages.Last())
                 Assert.Equal(1, CInt(Scalar("Select Count(*) From HeadMaster Where HeadName='STATE BANK OF INDIA'")))
                 ' The HeadID read before the rename still finds the balance, now 3000, so the
                 ' change updated the same account.
                 Assert.Equal(3000D, CDec(Scalar("Select OBalance From UnitOpeningBalance Where AccountID=" & ledger("HeadID").ToString)))
                 ' A receipt takes a line on it.
                 main.ReceiptVoucherToolStripMenuItem.PerformClick()
                 Dim receipt = Program.My.MyProject.Forms.frm_Receipt_Voucher
                 VoucherTests.AddLine(receipt, "STATE BANK OF INDIA", "counter", "90")
                 receipt.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Voucher Saved Successfully", Messages.Last())
                 ' Scalar returns the first row's value. The voucher line is expected to point at
                 ' the renamed ledger's HeadID.
                 Assert.Equal(CInt(ledger("HeadID")), CInt(Scalar("Select Voucher_Account_Id From Voucher_Entry")))
             End Sub)
    End Sub

    ''' <summary>A reference head under a link gets the link's letter code, and is deleted into MasterHistory.</summary>
    <Fact>
    Public Sub ReferenceHeadIsSavedAndDeleted()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 main.LedgerMasterToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Account_Master
                 ' The value 2L picks a link instead of an open group, which makes the new head a
                 ' reference head.
                 form.cmbUnderGroup.SelectedValue = "2L"
                 Raise(form, "cmbUnderGroup_Leave")
                 form.txtAccountName.Text = "RAVI"
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Account Information Saved Successfully", Messages.Last())
                 Dim reference = Rows("Select * From HeadMaster Where HeadName='RAVI'")(0)
                 ' Reference heads take a letter and a five-digit number, here the first one,
                 ' E00001.
                 Assert.Equal("E00001", reference("CombinedCode"))
                 Assert.Equal("Reference", reference("HeadType"))
                 PickInSearch("RAVI")
                 form.cmdSearch.PerformClick()
                 ' The search has loaded RAVI, so the delete acts on that reference head.
                 form.cmdDelete.PerformClick()
                 Assert.Equal("Reference Deleted Successfully", Messages.Last())
                 Assert.Equal(0, CInt(Scalar("Select Count(*) From HeadMaster Where HeadName='RAVI'")))
                 ' Exactly one history row with flag D records the deletion.
                 Assert.Equal(1, CInt(Scalar("Select Count(*) From MasterHistory Where HeadName='RAVI' And Flag='D'")))
             End Sub)
    End Sub

    ''' <summary>A unit's opening balance for a ledger and year is saved, and read back when they are chosen again.</summary>
    <Fact>
    Public Sub UnitOpeningBalanceIsSavedAndReadBack()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 main.UnitOpeningBalanceToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Opening_Balance
                 form.cmdSave.PerformClick()
                 Assert.Equal("Please Select A Unit", Messages.Last())
                 PickInSearch("MAIN HOTEL")
                 form.cmdUnit.PerformClick()
                 ' The unit is checked before the account, so with a unit chosen the refusal moves
                 ' on to the account.
                 form.cmdSave.PerformClick()
                 Assert.Equal("Please Select An Account", Messages.Last())
                 PickInSearch("CASH IN HAND")
                 form.cmdLedger.PerformClick()
                 form.txtOpenBal.Text = "1500.50"
                 form.cmdSave.PerformClick()
                 Assert.Equal("Infomation Saved Successfully", Messages.Last())
                 ' In the new database, unit 1 and account 2 are the rows the two searches picked.
                 ' The year comes from the form's own combo box.
                 Assert.Equal(1500.5D, CDec(Scalar("Select OBalance From UnitOpeningBalance Where UnitID=1 And AccountID=2 And FYear='" & form.cmbFYear.Text & "'")))
                 PickInSearch("MAIN HOTEL")
                 form.cmdUnit.PerformClick()
                 PickInSearch("CASH IN HAND")
                 form.cmdLedger.PerformClick()
                 ' Val parses the text box, so 1500.50 and 1500.5 compare equal whichever format
                 ' the form shows.
                 Assert.Equal(1500.5, Val(form.txtOpenBal.Text))
             End Sub)
    End Sub

    ''' <summary>The next financial year is offered, its balances viewed, and Create adds it to FYear and closes the main window.</summary>
    <Fact>
    Public Sub NextFinancialYearIsCreated()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 ' The set-up has made a single FYear row. Its first four characters are the
                 ' starting year, and the rest is the ending year.
                 Dim year = CStr(Scalar("Select FYear From FYear"))
                 main.CreateFinancialYearToolStripMenuItem.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Acc_Forward_Balance
                 ' The year offered starts one after the current starting year.
                 Assert.Equal(CInt(year.Substring(0, 4)) + 1, form.DateFrom.Value.Year)
                 form.cmdView.PerformClick()
                 form.cmdSave.PerformClick()
                 Assert.Equal("Financial Year Created Successfully", Messages.Last())
                 ' The expected FYear text joins the starting year plus one with the rest plus
                 ' one. The new year is stored under FID 2, after the set-up's row.
                 Assert.Equal(CStr(CInt(year.Substring(0, 4)) + 1) & CStr(CInt(year.Substring(4)) + 1), Scalar("Select FYear From FYear Where FID=2"))
                 ' Creating the year closes the main window. The quit this posts is drained by
                 ' CloseAll at the next Restart.
                 Assert.True(main.IsDisposed)
             End Sub)
    End Sub
End Class
