Imports Program = GalteLix

''' <summary>Masters (jobs M1-M10), each started from its menu item in the main window.</summary>
Public Class MasterTests
    ''' <summary>M1: a region is saved through Save_Region_Information, found again by its code and changed.</summary>
    <Fact>
    Public Sub RegionIsSavedFoundByCodeAndChanged()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 main.RegionMaster.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Region_Master
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Please Enter Region Code", Messages.Last())
                 form.txtRegionCode.Text = "22"
                 form.txtRegionName.Text = "South"
                 form.txtRemarks.Text = "coast"
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Region Information Saved Successfully", Messages.Last())
                 Assert.Equal("coast", Scalar("Select Region_Remarks From Master_Region Where Region_Name='South'"))
                 form.txtRegionCode.Text = "9"
                 form.txtRegionName.Text = "south"
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Region Name Already Exists", Messages.Last())
                 ' The search loads a region for changing.
                 PickInSearch("South")
                 form.cmdSearch.PerformClick()
                 Assert.Equal("22", form.txtRegionCode.Text)
                 form.txtRegionName.Text = "South Coast"
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Region Information Updated Successfully", Messages.Last())
                 Assert.Equal(1, CInt(Scalar("Select Count(*) From Master_Region Where Region_Name='South Coast'")))
                 ' At a head office an existing code offers region 1 (the set-up's, whose code it stored with a
                 ' leading space until changed here) for changing.
                 PickInSearch("North")
                 form.cmdSearch.PerformClick()
                 form.txtRegionCode.Text = "1"
                 form.cmdSaveUpdate.PerformClick()
                 form.txtRegionCode.Text = "1"
                 Raise(form, "txtRegionCode_LostFocus")
                 Assert.Equal("Region Code Already Exists,Want To Modify", Messages.Last())
                 Assert.Equal("North", form.txtRegionName.Text)
             End Sub)
    End Sub

    ''' <summary>M2: a unit is saved under a region with its financial year dates, and changed.</summary>
    <Fact>
    Public Sub UnitIsSavedWithItsYearAndChanged()
        OnUi(Sub()
                 Dim main = StartAsAdministrator()
                 main.UnitMaster.PerformClick()
                 Dim form = Program.My.MyProject.Forms.frm_Region_Unit_Master
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Please Select Proper Financial Year", Messages.Last())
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
                 Assert.Equal(4, CDate(unit("DateFrom")).Month)
                 Assert.Equal(CDate(unit("DateFrom")).Year + 1, CDate(unit("DateTo")).Year)
                 form.txtUnitCode.Text = "102"
                 form.txtUnitName.Text = "Main Hotel"
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Unit Name Already Exists", Messages.Last())
                 PickInSearch("Lake Hotel")
                 form.cmdSearch.PerformClick()
                 form.txtUnitName.Text = "Lake View"
                 form.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Unit Information Updated Successfully", Messages.Last())
                 Assert.Equal("Lake View", Scalar("Select Unit_Name From Master_Region_Unit Where Unit_Code='102'"))
             End Sub)
    End Sub

    ''' <summary>M3-M5: a country, a state in it and a city in that state, each saved and then changed.</summary>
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
                 country.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Country Information Saved Successfully", Messages.Last())
                 country.txtCountryCode.Text = "91"
                 Raise(country, "txtCountryCode_LostFocus")
                 country.txtCountryName.Text = "Bharat"
                 country.cmdSaveUpdate.PerformClick()
                 Assert.Equal("Country Information Updated Successfully", Messages.Last())
                 Assert.Equal("Bharat", Scalar("Select Country_Name From Master_Country Where Country_Code='91'"))

                 main.StateMasterToolStripMenuItem.PerformClick()
                 Dim state = Program.My.MyProject.Forms.frm_State_Master
                 state.txtStateCode.Text = "7"
                 state.txtStateName.Text = "Kerala"
                 state.cmbCountry.Text = "BHARAT"
                 state.cmdSaveUpdate.PerformClick()
                 Assert.Equal("State Information Saved Successfully", Messages.Last())
                 Assert.Equal(1, CInt(Scalar("Select State_Country_ID From Master_State Where State_Name='Kerala'")))
                 state.txtStateCode.Text = "7"
                 Raise(state, "txtStateCode_LostFocus")
                 state.txtStateName.Text = "Keralam"
                 state.cmdSaveUpdate.PerformClick()
                 Assert.Equal("State Information Updated Successfully", Messages.Last())
                 Assert.Equal("Keralam", Scalar("Select State_Name From Master_State Where State_Code='7'"))

                 main.CityMasaterToolStripMenuItem.PerformClick()
                 Dim city = Program.My.MyProject.Forms.frm_City_Master
                 city.txtCityCode.Text = "1"
                 city.txtCityName.Text = "Kochi"
                 city.cmdSaveUpdate.PerformClick()
                 Assert.Equal("City Information Saved Successfully", Messages.Last())
                 city.txtCityCode.Text = "1"
                 Raise(city, "txtCityCode_LostFocus")
                 city.txtCityName.Text = "Cochin"
                 city.cmdSaveUpdate.PerformClick()
                 Assert.Equal("City Information Updated Successfully", Messages.Last())
                 Assert.Equal("Cochin", Scalar("Select City_Name From Master_City Where City_Code='1'"))
             End Sub)
    End Sub
End Class
