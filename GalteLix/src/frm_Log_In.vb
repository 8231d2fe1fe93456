Imports System.Data.SqlClient
Imports ADODB

''' <summary>
''' Login form for the main window. It also covers first-time setup: when no unit is registered, it
''' shows a panel that creates the region, unit, parameter and company type rows before the login
''' panel appears.
''' </summary>
Public Class frm_Log_In
    Dim Rs As ADODB.Recordset
    ''' <summary>
    ''' DS_Temp holds the user row matched at login. That row is read again after DS_Temp1 and
    ''' DSTemp have been refilled by later queries, so DS_Temp must not be reused for those queries.
    ''' </summary>
    Dim DS_Temp As DataSet
    Dim DS_Temp1 As DataSet
    Dim RS_Temp As ADODB.Recordset
    ''' <summary>
    ''' Region_Id and Unit_Id hold the keys generated during setup. The unit, parameter and company
    ''' type inserts that follow use them to point back to the rows just created.
    ''' </summary>
    Dim Region_Id As Integer
    Dim Unit_Id As Integer
    ''' <summary>
    ''' cmdMain and ADP are shared by every query in the form and replaced by a new object each
    ''' time, so no handler relies on what another left in them.
    ''' </summary>
    Dim cmdMain As SqlCommand
    Dim DSTemp As DataSet
    Dim ADP As SqlDataAdapter

    ''' <summary>
    ''' Character code 13 is Enter. Sending a Tab instead makes Enter move focus to the next
    ''' control.
    ''' </summary>
    Private Sub frm_Log_In_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_Log_In_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SetDateFormat runs before any of the day-first date strings below are parsed with CDate.
        SetDateFormat()
        ' ReSetform opens the SqlConnection in ConnectionName. Set_Company_Type and
        ' Make_DataBase_Change both query through it, so it must run before them.
        ReSetform()
        FDateFrom = ""
        FDateTo = ""

        ' The default year starts on 1 April. Shifting Now back 3 months places January to March
        ' in the previous year. A date in February of year Y moves back to November of Y-1, giving
        ' 01/04/(Y-1) to 31/03/Y. A date in May of Y gives 01/04/Y to 31/03/(Y+1).
        FDateFrom = "01/04/" & Year(Now.AddMonths(-3))
        FDateTo = "31/03/" & Year(Now.AddMonths(9))

        DateFrom.Value = CDate(FDateFrom)
        DateTo.Value = CDate(FDateTo)

        Set_Company_Type()

        ' Runs on every load. It only alters the table when the column is still absent, so
        ' repeated runs change nothing.
        Make_DataBase_Change()
    End Sub

    ''' <summary>
    ''' Adds the AccountCode column to Ledger_Book on databases that do not have it yet.
    ''' </summary>
    Private Sub Make_DataBase_Change()

        'Query to add column called "AccountCode" in table "Ledger_Book"

        sQry = "select count(*) from syscolumns as C inner join sysobjects as O on o.id=c.id where o.name='Ledger_Book' and C.name='AccountCode'"
        cmdMain = New SqlCommand(sQry, ConnectionName)

        ' The count of matching rows in the system tables is 0 only when Ledger_Book has no
        ' AccountCode column.
        If cmdMain.ExecuteScalar = 0 Then

            sQry = "Alter table Ledger_Book add AccountCode Varchar(50)"
            cmdMain = New SqlCommand(sQry, ConnectionName)
            cmdMain.ExecuteNonQuery()
        End If
    End Sub

    ''' <summary>
    ''' Loads both stored connection strings, opens the ADODB and SqlClient connections, and looks
    ''' up the unit named in the control table. If that unit has a region and a parameter row, the
    ''' login panel is shown; otherwise the setup panel is shown. It is also called again after
    ''' setup completes.
    ''' </summary>
    Private Sub ReSetform()
        'Read connection string of Database
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\DatabaseString\Database.txt") Then

            Dim StrTemp As String = ""
            sQry = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\DatabaseString\Database.txt")
            ' Each stored character code is divided by 2 and the result becomes a character of the
            ' connection string. For example, a stored code of 130 becomes 65.
            For I = 1 To Len(sQry)
                StrTemp = StrTemp & Chr(Asc(Mid(sQry, I, 1)) / 2)
            Next
            ' Database.txt feeds the ADODB connection string used through ConName.
            Global_RecordSet_Connection = StrTemp

        Else
            ' When the file is missing, the setup dialog is shown modally. The code below then
            ' runs with whatever connection values are set by then.
            frm_DataBaseSetUp.ShowDialog()
        End If

        'Read connection string of Database
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\DatabaseString\Database1.txt") Then

            Dim StrTemp As String = ""
            sQry1 = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\DatabaseString\Database1.txt")
            For I = 1 To Len(sQry1)
                StrTemp = StrTemp & Chr(Asc(Mid(sQry1, I, 1)) / 2)
            Next
            ' Database1.txt feeds the SqlClient connection string used through ConnectionName.
            Global_DataSet_Connection = StrTemp

        Else
            frm_DataBaseSetUp.ShowDialog()
        End If

        ' The ADODB connection is opened only when closed, so a repeated call to ReSetform keeps
        ' the existing one.
        If ConName.State = ADODB.ObjectStateEnum.adStateClosed Then
            Object_Common_Function = New Common_Function
            Object_Common_Function.Open_Connection()
        End If

        IPAddress()

        ' Any earlier SqlConnection is closed and replaced, so calling ReSetform twice leaves a
        ' single open connection.
        If ConnectionName IsNot Nothing Then ConnectionName.Close()
        ConnectionName = New SqlConnection()
        ConnectionName.ConnectionString = Global_DataSet_Connection
        ConnectionName.Open()

        sQry = "Select Master_Region.Region_Id,Region_Name,Master_Region_Unit.Unit_ID,Unit_Name,Unit_Code,Region_Code,WorkingDate "
        sQry = sQry & " From Master_Region_Unit Inner Join Master_Region"
        sQry = sQry & " On Master_Region.Region_Id=Unit_Region_Id Inner Join Master_Parameter"
        sQry = sQry & " On Master_Parameter.Unit_ID=Master_Region_Unit.Unit_ID"

        ' Finds the Unit_Id whose Unit_Code equals the unitcode stored in the control table. The
        ' result is appended to the Where clause of the joined query.
        cmdMain = New SqlCommand("Select Unit_id From Master_Region_Unit Where Unit_Code=(select unitcode from control)", ConnectionName)
        sQry = sQry & " where Master_Parameter.unit_id= '" & cmdMain.ExecuteScalar & "'"

        RS_Temp = Nothing
        RS_Temp = New ADODB.Recordset
        RS_Temp.Open(sQry, ConName, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified)

        ' No row means the control unit has no matching region, unit and parameter rows yet. The
        ' form grows and shows GroupBox6 so they can be entered.
        If RS_Temp.EOF Then
            GroupBox6.Visible = True
            GroupBox6.Location = New System.Drawing.Point(11, 78)
            GroupBox6.Size = New Size(443, 212)
            Me.Size = New Size(466, 297)
            txtUnitCode.Focus()
        Else
            GroupBox1.Visible = True
            GroupBox1.Location = New System.Drawing.Point(11, 78)
            GroupBox1.Size = New Size(443, 166)
            ' These unit and region ids are used as the Unit_ID filter for the login query in
            ' cmbLogIn_Click.
            Global_Unit_ID = RS_Temp.Fields("Unit_ID").Value
            Global_Region_ID = RS_Temp.Fields("Region_ID").Value
            txtUserUNitName.Text = RS_Temp.Fields("Unit_Name").Value.ToString
            txtUserRegionName.Text = RS_Temp.Fields("Region_Name").Value.ToString

            ' A Null WorkingDate gives an empty string through ToString, so the text box is
            ' cleared instead of formatted.
            If RS_Temp.Fields("WorkingDate").Value.ToString = "" Then
                txtWorkingDate.Text = ""
            Else
                txtWorkingDate.Text = Format(RS_Temp.Fields("WorkingDate").Value, "dd/MM/yyyy")
            End If
            Me.Size = New Size(466, 243)

        End If

        Fill_Financial_Year()
    End Sub

    ''' <summary>
    ''' sQry is passed to Fill_Combo as a trailing clause, not a full query. ResetPage and
    ''' cmbRegion_Leave pass Where clauses the same way.
    ''' </summary>
    Private Sub Fill_Financial_Year()
        Dim sColNameforValue As String = "FYear"
        sQry = "Order By FID Desc"
        Object_Common_Function = New Common_Function
        Object_Common_Function.Fill_Combo("FYear", sColNameforValue, "FID", cmbFYear, sQry)
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
        ' Disposes the setup dialog's default instance as well, since ReSetform may have shown it.
        frm_DataBaseSetUp.Dispose()
    End Sub

    ''' <summary>
    ''' Checks the user name, password and chosen unit. It then sets the session globals, applies
    ''' menu rights, sets the financial year and report headings, hides this form and shows the main
    ''' window.
    ''' </summary>
    Private Sub cmbLogIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLogIn.Click
        If Trim(txtUserName.Text) = "" Then
            MsgBox("Please Enter User Name", MsgBoxStyle.Information)
            txtUserName.Focus()
            Exit Sub
        End If

        If Trim(txtUserPwd.Text) = "" Then
            MsgBox("Please Enter Password", MsgBoxStyle.Information)
            txtUserPwd.Focus()
            Exit Sub
        End If

        If cmbUnit.Text = "" Then
            MessageBox.Show("Please Select Unit First", "Login...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        sQry = "Select Master_User.*,Master_Region_Unit.Unit_Name,Master_Region.Region_Name,Master_Region.Region_ID From Master_User Inner Join Master_Region_Unit On"
        sQry = sQry & " Master_User.User_Unit_ID=Master_Region_Unit.Unit_ID Inner Join Master_Region On Master_Region.Region_ID=Master_Region_Unit.Unit_Region_ID "
        sQry = sQry & "  Where User_Name=@UserName"
        sQry = sQry & " And User_Pwd=@UserPwd"
        ' Only users of the unit found in ReSetform can log in. A name and password that exist
        ' only under another unit produce the wrong-credentials message.
        sQry = sQry & " And User_Unit_Id=" & Global_Unit_ID
        DS_Temp = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ' The name and password are trimmed and bound as parameters, so leading or trailing spaces
        ' typed by the user do not count.
        ADP.SelectCommand.Parameters.AddWithValue("@UserName", Trim(txtUserName.Text))
        ADP.SelectCommand.Parameters.AddWithValue("@UserPwd", Trim(txtUserPwd.Text))
        ADP.Fill(DS_Temp)
        If DS_Temp.Tables(0).Rows.Count > 0 Then

            ' The global and current ids are taken from the user row first. The current ids and
            ' the unit name are later overwritten by the combo selections.
            Global_Region_ID = DS_Temp.Tables(0).Rows(0)("Region_ID")
            Global_Unit_ID = DS_Temp.Tables(0).Rows(0)("User_Unit_ID")

            ''''''''''''''Current Unit''''' Variable   ''''''''''''  START
            Current_Region_ID = DS_Temp.Tables(0).Rows(0)("Region_ID")
            Current_Unit_ID = DS_Temp.Tables(0).Rows(0)("User_Unit_ID")
            Global_User_Id = DS_Temp.Tables(0).Rows(0)("User_ID")
            ' Rights is a single letter. A turns the admin items on. U and D turn them off. D also
            ' turns off voucher entry, data transfer and master items. Any other value leaves the
            ' menu states as they were.
            cmdMain = New SqlCommand("select rights from master_user where user_id = " & Global_User_Id & "", ConnectionName)
            gUserRights = cmdMain.ExecuteScalar

            If gUserRights = "A" Then

                frm_User_Master.cmbLogIn.Enabled = True
                GalteLix.CreateFinancialYearToolStripMenuItem.Enabled = True
                GalteLix.GroupMasterToolStripMenuItem1.Enabled = True
                GalteLix.GroupMaster.Enabled = True
                GalteLix.WorkingStatusToolStripMenuItem.Enabled = True
                GalteLix.ReportyTypeToolStripMenuItem.Enabled = True
                GalteLix.PerformanceReportToolStripMenuItem.Enabled = True
                GalteLix.HeadWiseStatementAssestsToolStripMenuItem.Enabled = True
                GalteLix.HeadWiseStatementExpensesToolStripMenuItem.Enabled = True
                GalteLix.HeadWiseStatementLibToolStripMenuItem.Enabled = True
                GalteLix.HeadWiseStatementToolStripMenuItem.Enabled = True
                GalteLix.IncomeExpenditureCompareToolStripMenuItem.Enabled = True
            End If


            ' The Masters menu itself is disabled here but is not re-enabled in the A branch.
            If gUserRights = "U" Or gUserRights = "D" Then
                GalteLix.MastersToolStripMenuItem.Enabled = False

                frm_User_Master.cmbLogIn.Enabled = False
                GalteLix.CreateFinancialYearToolStripMenuItem.Enabled = False
                GalteLix.GroupMasterToolStripMenuItem1.Enabled = False
                GalteLix.GroupMaster.Enabled = False
                GalteLix.WorkingStatusToolStripMenuItem.Enabled = False
                GalteLix.ReportyTypeToolStripMenuItem.Enabled = False
                GalteLix.PerformanceReportToolStripMenuItem.Enabled = False
                GalteLix.HeadWiseStatementAssestsToolStripMenuItem.Enabled = False
                GalteLix.HeadWiseStatementExpensesToolStripMenuItem.Enabled = False
                GalteLix.HeadWiseStatementLibToolStripMenuItem.Enabled = False
                GalteLix.HeadWiseStatementToolStripMenuItem.Enabled = False
                GalteLix.IncomeExpenditureCompareToolStripMenuItem.Enabled = False

            End If

            If gUserRights = "D" Then

                GalteLix.ReceiptVoucherToolStripMenuItem.Enabled = False
                GalteLix.PaymentVoucherToolStripMenuItem.Enabled = False
                GalteLix.JOURNALStripMenuItem.Enabled = False
                GalteLix.DailySaleUpdationToolStripMenuItem1.Enabled = False
                GalteLix.CashVoucherToolStripMenuItem.Enabled = False
                GalteLix.UserMasterToolStripMenuItem.Enabled = False
                frm_Search_Voucher.ContextMenuStrip1.Enabled = False
                GalteLix.CloseDayToolStripMenuItem.Enabled = False
                GalteLix.ExportDataToolStripMenuItem.Enabled = False
                GalteLix.ImportDataToolStripMenuItem.Enabled = False
                GalteLix.BalanceTransferReferenceToolStripMenuItem.Enabled = False
                GalteLix.BalanceTransferToolStripMenuItem.Enabled = False
                GalteLix.CashVoucher.Enabled = False
                GalteLix.JournalVoucher.Enabled = False
                GalteLix.pAYMENTToolStripButton1.Enabled = False
                GalteLix.GroupMaster.Enabled = False
                GalteLix.BtAccountMaster.Enabled = False
                GalteLix.ReToolStripMenuItem.Enabled = False
                GalteLix.AccountMasterToolStripMenuItem.Enabled = False
                GalteLix.ChangeCompanyToolStripMenuItem.Enabled = False
                GalteLix.CreateFinancialYearToolStripMenuItem.Enabled = False
                GalteLix.ControlFormToolStripMenuItem.Enabled = False
            End If


            ''''''''''''Report Unit ID Change For change name at Reportt Form Header

            Report_Unit_ID = Current_Unit_ID

            ' Reads the working date of the login unit. A second lookup below repeats this for the
            ' unit chosen in the combo, and that result wins when it finds a row.
            sQry = "Select WorkingDate From Master_Parameter Where Unit_Id=" & Global_Unit_ID
            DS_Temp1 = New DataSet
            ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
            ADP.Fill(DS_Temp1)

            If DS_Temp1.Tables(0).Rows.Count > 0 Then
                Global_Working_Date = DS_Temp1.Tables(0).Rows(0)("WorkingDate")
            End If

            Global_Unit_Name = DS_Temp.Tables(0).Rows(0)("Unit_Name")
            Global_Zone_Name = DS_Temp.Tables(0).Rows(0)("Region_Name")
            ' The combo text replaces the unit name read from the user row just above.
            Global_Unit_Name = cmbUnit.Text

            FDateFrom = ""
            FDateTo = ""
            ' The year combo text supplies both years. Its first four characters give the start
            ' year and characters from position 5 give the end year. A text of YYYYZZZZ yields
            ' 01/04/YYYY to 31/03/ZZZZ.
            FDateFrom = "01/04/" & Mid(cmbFYear.Text, 1, 4)
            FDateTo = "31/03/" & Mid(cmbFYear.Text, 5, 8)

            DateFrom.Value = CDate(FDateFrom)
            DateTo.Value = CDate(FDateTo)

            FinYear = cmbFYear.Text
            FinacialYear = cmbFYear.Text

            ' Set_Report_Heading and Enable_Disable_Menu run after the financial dates are set and
            ' before the main window is shown.
            Set_Financial_Date(CDate(FDateFrom), CDate(FDateTo))
            Set_Report_Heading()
            Enable_Disable_Menu()

            gUserName = txtUserName.Text
            ' The current ids now come from the combos' selected values, not from the user row.
            Current_Region_ID = cmbRegion.SelectedValue
            Current_Unit_ID = cmbUnit.SelectedValue
            gUnitId(0) = Current_Unit_ID

            Report_Region_Name = cmbRegion.Text
            Report_Unit_Name = cmbUnit.Text
            Report_Unit_ID = cmbUnit.SelectedValue
            RegionSelected = False

            With GalteLix
                ' The main window caption and GlobalReportType both read as unit name followed by
                ' region name in brackets.
                .Text = cmbUnit.Text & " ( " & cmbRegion.Text & " ) "
                GlobalReportType = cmbUnit.Text & "(" & cmbRegion.Text & ") "
            End With

            sQry = "Select WorkingDate From Master_Parameter "

            sQry = sQry & " Where Unit_ID = " & Current_Unit_ID

            DSTemp = New DataSet
            ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
            ADP.Fill(DSTemp)
            If DSTemp.Tables(0).Rows.Count > 0 Then
                Global_Working_Date = DSTemp.Tables(0).Rows(0).Item(0)
            End If

            ' The unit code prefix is used only when Company_Type is True, which Set_Company_Type
            ' sets for setups other than Unit. In that case the code is followed by " / ";
            ' otherwise the prefix is empty.
            cmdMain = New SqlCommand("select unit_code from master_region_unit where unit_id='" & Current_Unit_ID & "'", ConnectionName)

            If Company_Type = True Then
                gunitCode = cmdMain.ExecuteScalar.ToString & " / "
            Else
                gunitCode = ""
            End If

            ' The form is hidden rather than closed once the main window opens.
            Me.Hide()
            GalteLix.Show()

        Else
            ' A failed match clears both boxes so the next attempt starts with empty fields.
            MsgBox("Wrong User Name Or Password", MsgBoxStyle.Information)
            txtUserName.Text = ""
            txtUserPwd.Text = ""
            txtUserName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Reads the first CompanyType row. For a Unit setup, both combos are bound to the control unit
    ''' and locked, and Company_Type becomes False. Any other setup type gives True. An empty table
    ''' leaves Company_Type unchanged.
    ''' </summary>
    Private Sub Set_Company_Type()
        sQry = "Select * From CompanyType"

        DS_Temp1 = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DS_Temp1)

        If DS_Temp1.Tables(0).Rows.Count > 0 Then
            If DS_Temp1.Tables(0).Rows(0)("SetupType") = "Unit" Then

                DS_Temp1 = New DataSet

                sQry = "select c.unitcode as Code,u.unit_id as UnitId,u.unit_name as UnitName,r.region_id as RegionId,r.region_name as RegionName from control as c inner join master_region_unit as u on c.unitcode=u.unit_code inner join master_region as r on r.region_id=u.unit_region_id"
                ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
                ADP.Fill(DS_Temp1)

                ' Both combos share one DataTable, so in WinForms they share a binding position.
                ' The unit and region shown always come from the same row.
                cmbUnit.DataSource = DS_Temp1.Tables(0)
                cmbUnit.DisplayMember = DS_Temp1.Tables(0).Columns("unitName").ToString
                cmbUnit.ValueMember = DS_Temp1.Tables(0).Columns("unitid").ToString

                cmbRegion.DataSource = DS_Temp1.Tables(0)
                cmbRegion.DisplayMember = "regionname"
                cmbRegion.ValueMember = "regionid"

                ' In a Unit setup the user cannot pick another unit or region; the control unit is
                ' fixed.
                cmbUnit.Enabled = False
                cmbRegion.Enabled = False

                Company_Type = False

            Else
                Company_Type = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unit setups (Company_Type False) hide region-level menus and show the daily sale item. Other
    ''' setups make the control, import and export items visible.
    ''' </summary>
    Private Sub Enable_Disable_Menu()
        If Company_Type = False Then

            GalteLix.ReToolStripMenuItem.Visible = False
            GalteLix.DailySaleUpdationToolStripMenuItem1.Visible = True
            GalteLix.ReportyTypeToolStripMenuItem.Visible = False
            GalteLix.GroupInformationToolStripMenuItem1.Visible = False
            GalteLix.ReferenceReportToolStripMenuItem1.Visible = False
            GalteLix.GroupMasterToolStripMenuItem1.Visible = False
            GalteLix.ControlFormToolStripMenuItem.Visible = False
            GalteLix.ImportDataToolStripMenuItem.Visible = False
            GalteLix.GroupMaster.Visible = False
            GalteLix.PerformanceReportToolStripMenuItem.Visible = False

        Else

            GalteLix.ControlFormToolStripMenuItem.Visible = True
            GalteLix.ImportDataToolStripMenuItem.Visible = True
            GalteLix.ExportDataToolStripMenuItem.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Copies the first ReportHeading row into the three heading globals, or empties them when the
    ''' table has no rows.
    ''' </summary>
    Private Sub Set_Report_Heading()
        Dim RS_Temp As New ADODB.Recordset
        sQry = "Select * From ReportHeading "
        ' A forward-only, read-only cursor is enough because only the first row is read. The
        ' recordset is closed right after.
        RS_Temp.Open(sQry, ConName, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)

        If Not RS_Temp.EOF Then
            Heading1 = RS_Temp.Fields("Heading1").Value.ToString
            Heading2 = RS_Temp.Fields("Heading2").Value.ToString
            Heading3 = RS_Temp.Fields("Heading3").Value.ToString
        Else
            Heading1 = ""
            Heading2 = ""
            Heading3 = ""
        End If
        RS_Temp.Close()

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Creates the first region, its unit, the unit's parameter row and the CompanyType row, in
    ''' that order. Later inserts use the ids generated for earlier ones. ReSetform is then rerun
    ''' and the login panel is shown.
    ''' </summary>
    Private Sub cmdSaveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveUpdate.Click

        ' Unit code, region code, region name and unit name are required. The two address lines
        ' may be empty.
        If Trim(txtUnitCode.Text) = "" Or Trim(txtRegionCode.Text) = "" Or Trim(txtRegionName.Text) = "" Or Trim(txtUnitName.Text) = "" Then
            MsgBox("All Fields Are Mandatory", MsgBoxStyle.Information)
            txtUnitCode.Focus()
            Exit Sub
        End If

        Object_Common_Function = New Common_Function
        ' Generate_Unique_No supplies the next Region_ID. The unit and parameter inserts below get
        ' their keys the same way.
        Region_Id = Object_Common_Function.Generate_Unique_No("Region_ID", "Master_Region", "")

        sQry = "Insert into Master_Region (Region_Id,Region_Name,Region_Code,Region_Company_ID) Values ("
        sQry = sQry & Region_Id & ",'"
        ' Single quotes in typed text are doubled so they stay inside the SQL string literal.
        sQry = sQry & Replace(Trim(txtRegionName.Text), "'", "''") & "','"
        sQry = sQry & Replace(Trim(txtRegionCode.Text), "'", "''") & "', "
        sQry = sQry & Global_Company_ID & ")"

        ConName.Execute(sQry)

        Unit_Id = Object_Common_Function.Generate_Unique_No("Unit_ID", "Master_Region_Unit", "")

        sQry = "Insert into Master_Region_Unit (Unit_Id,Unit_Name,Unit_Code,Unit_Region_Id,Address1,Address2,Unit_Company_ID,DateFrom,DateTo) Values ("
        sQry = sQry & Unit_Id
        sQry = sQry & ",'" & Replace(Trim(txtUnitName.Text), "'", "''") & "'"
        sQry = sQry & ",'" & Replace(Trim(txtUnitCode.Text), "'", "''") & "'"
        sQry = sQry & "," & Region_Id
        sQry = sQry & ",'" & Replace(Trim(txtAddress1.Text), "'", "''") & "'"
        sQry = sQry & ",'" & Replace(Trim(txtAddress2.Text), "'", "''") & "'"
        sQry = sQry & "," & Global_Company_ID
        ' Dates are written month-first as SQL literals. The on-screen strings elsewhere in this
        ' form are day-first.
        sQry = sQry & ",'" & Format(DateFrom.Value, "MM/dd/yyyy") & "'"
        sQry = sQry & ",'" & Format(DateTo.Value, "MM/dd/yyyy") & "')"
        ConName.Execute(sQry)

        Dim Parameter_ID As Integer
        Parameter_ID = Object_Common_Function.Generate_Unique_No("Parameter_ID", "Master_Parameter", "")
        sQry = "Insert into Master_Parameter (Parameter_ID,Unit_ID,Region_ID,WorkingDate) " & _
        " Values (" & Parameter_ID & "," & Unit_Id & "," & Region_Id & ",'" & Format(WorkingDate.Value, "MM/dd/yyyy") & "')"
        ConName.Execute(sQry)


        ' The CompanyType insert names no columns, so the values must follow the table's column
        ' order: setup type, unit id, region id, working date. Choosing Region or Unit here
        ' decides what Set_Company_Type reads on the next start.
        If optRegion.Checked = True Then
            sQry = "Insert Into CompanyType" & " " & "Values ('" & "Region" & "'" & "," & Unit_Id & "," & Region_Id & ",'" & Format(WorkingDate.Value, "MM/dd/yyyy") & "'" & ")"
        Else
            sQry = "Insert Into CompanyType" & " " & "Values ('" & "Unit" & "'" & "," & Unit_Id & "," & Region_Id & ",'" & Format(WorkingDate.Value, "MM/dd/yyyy") & "'" & ")"
        End If

        ConName.Execute(sQry)

        MsgBox("SetUp Completed", MsgBoxStyle.Information)
        ' ReSetform reloads the connections and reruns the unit lookup. The group box changes
        ' below then force the login panel into view.
        ReSetform()
        GroupBox6.Visible = False
        GroupBox1.Visible = True
        GroupBox1.Size = New Size(443, 166)
        GroupBox1.Location = New System.Drawing.Point(11, 78)
        Me.Size = New Size(466, 243)

    End Sub

    ''' <summary>
    ''' Only the four required fields are cleared. The address boxes and dates keep their values.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        txtRegionCode.Text = ""
        txtRegionName.Text = ""
        txtUnitCode.Text = ""
        txtUnitName.Text = ""
    End Sub

    ''' <summary>
    ''' Moves the range to a full April-to-March year starting in the picked date's year. Any date
    ''' in year Y gives 01/04/Y to 31/03/(Y+1). Unlike the load default, January to March dates are
    ''' not moved back a year.
    ''' </summary>
    Private Sub DateFrom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateFrom.LostFocus
        FDateFrom = "01/04/" & Year(DateFrom.Value)
        FDateTo = "31/03/" & Year(DateFrom.Value.AddYears(1))

        DateFrom.Value = CDate(FDateFrom)
        DateTo.Value = CDate(FDateTo)
    End Sub

    ''' <summary>
    ''' Fills the region combo with regions the user may access through UserUnitInformation, then
    ''' reads the region of the current unit. Global_User_Id must already be set, which
    ''' txtUserName_Leave does first.
    ''' </summary>
    Private Sub ResetPage()
        Object_Common_Function = New Common_Function
        sQry = " Where Region_id In (Select Distinct RegionID From UserUnitInformation Where UserID=" & Global_User_Id & ")"
        Object_Common_Function.Fill_Combo("Master_Region", "Region_Name", "Region_ID", cmbRegion, sQry)

        sQry = "Select Unit_name,Region_Name,Unit_ID,Region_ID From Master_Region_Unit Inner Join Master_Region On Master_Region_Unit.Unit_Region_ID=Master_Region.Region_ID "
        sQry = sQry & " Where Unit_ID = " & Current_Unit_ID


        ' The SqlConnection is replaced before the query, the same way ReSetform does it.
        If ConnectionName IsNot Nothing Then ConnectionName.Close()
        ConnectionName = New SqlConnection()
        ConnectionName.ConnectionString = Global_DataSet_Connection
        ConnectionName.Open()

        DSTemp = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DSTemp)
        ' When the current unit is not found, both current ids keep their earlier values.
        If DSTemp.Tables(0).Rows.Count > 0 Then
            Current_Region_ID = DSTemp.Tables(0).Rows(0)("Region_ID")
            Current_Unit_ID = DSTemp.Tables(0).Rows(0)("Unit_ID")
        Else

        End If

    End Sub


    Private Sub cmbRegion_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRegion.Leave

        If cmbRegion.Text = "" Then Exit Sub

        ' While a combo is bound without its value member in effect, SelectedValue returns a
        ' DataRowView, not a key. The string check skips that case.
        If cmbRegion.SelectedValue.ToString = "System.Data.DataRowView".ToString Then Exit Sub

        ' The unit list is limited to the selected region and to units the user may access through
        ' UserUnitInformation.
        sQry = " Where Unit_Region_Id=" & cmbRegion.SelectedValue
        sQry = sQry & " And Unit_ID in (Select UnitID From UserUnitInformation Where UserID=" & Global_User_Id & ")"
        Object_Common_Function = New Common_Function
        Object_Common_Function.Fill_Combo("Master_Region_Unit", "Unit_Name", "Unit_ID", cmbUnit, sQry)

    End Sub

    ''' <summary>
    ''' Looks up the typed user and, if found, refills the region and unit combos for that user.
    ''' Set_Company_Type then runs again, so a Unit setup rebinds both combos to the control unit
    ''' and locks them again.
    ''' </summary>
    Private Sub txtUserName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserName.Leave

        cmdMain = New SqlCommand("SELECT USER_ID FROM MASTER_USER where user_name=@UserName", ConnectionName)
        cmdMain.Parameters.AddWithValue("@UserName", txtUserName.Text)
        Global_User_Id = cmdMain.ExecuteScalar

        ' A zero user id stops here with a message, leaving the combos and their sources as they
        ' were.
        If Global_User_Id = 0 Then
            MessageBox.Show("Invalid User")
            Exit Sub
        End If

        ' Sources are cleared before refilling so earlier bindings do not remain on the combos.
        cmbRegion.DataSource = Nothing
        cmbUnit.DataSource = Nothing

        ResetPage()


        If txtUserName.Text = "" Then
            cmbRegion.DataSource = Nothing
        End If

        ' Calls the region Leave handler directly, so the unit combo is filled for the region
        ' ResetPage just selected.
        cmbRegion_Leave(sender, e)
        Set_Company_Type()

    End Sub

    Private Sub txtUserPwd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserPwd.TextChanged

    End Sub

    Private Sub txtUserName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserName.TextChanged

    End Sub
End Class
