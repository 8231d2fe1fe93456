' Lets a user pick a unit, a ledger account and a financial year, shows the opening balance stored
' for that combination in UnitOpeningBalance, and saves a new one. Units and accounts are chosen
' through the shared search dialog, which reports the chosen ID in Global_Return_Value. The Fill_
' helpers then load the name and set UnitID or AccountID. Each change of unit, account or year
' calls FillOpeningBalance to refresh the balance box. Saving needs both IDs to be non-zero, and
' it replaces the row for that combination by deleting before inserting.
#Region " Options "
Option Strict On
Option Explicit On
#End Region
Imports System.Data.SqlClient

Public Class frm_Opening_Balance

#Region " Local Variables"

    ''' <summary>
    ''' Fill_Unit_Name loads unit rows into this field, but Fill_Financial_Year and
    ''' Fill_Unit_Information reuse it, so after ResetForm it holds the financial-year rows bound to
    ''' cmbFYear.
    ''' </summary>
    Dim Ds_Unit_Name As DataSet
    Dim Ds_Account_Name As DataSet
    ''' <summary>
    ''' Zero means no account is chosen, and cmdSave_Click refuses to save while this or UnitID is
    ''' zero. ResetForm clears this field but leaves UnitID as it was.
    ''' </summary>
    Dim AccountID As Integer
    Dim cmd As SqlCommand
    Dim DSTemp As DataSet
    Dim UnitID As Integer

#End Region

#Region " Local Procedures"

    Private Sub Fill_Unit_Name()
        ' When Company_Type is False, only the current unit is loaded; otherwise the units linked
        ' to the signed-in user in UserUnitInformation are loaded.
        If Company_Type = False Then
            sQry = "Select * From Master_Region_Unit Where Unit_ID=" & Current_Unit_ID & " Order By Unit_Name"
        Else
            sQry = "Select * From Master_Region_Unit Where Unit_ID In ( Select UnitID From UserUnitInformation Where UserID=" & Global_User_Id & " ) Order By Unit_Name"
        End If
        Ds_Unit_Name = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(Ds_Unit_Name)
    End Sub
    Private Sub Fill_Financial_Year()
        sQry = "Select * From Fyear Order By FID DESc "
        Ds_Unit_Name = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(Ds_Unit_Name)
        ' Binding the table can raise SelectedIndexChanged, which runs FillOpeningBalance for the
        ' year now shown.
        cmbFYear.DataSource = Ds_Unit_Name.Tables(0)
        cmbFYear.ValueMember = "FID"
        ' The combo's Text is the FYear column, and that text, not FID, is what is saved and
        ' looked up as @FYear.
        cmbFYear.DisplayMember = "FYear"
    End Sub
    Private Sub ResetForm()
        Fill_Unit_Name()
        Fill_Account_Name()
        txtOpenBal.Text = ""
        Fill_Financial_Year()
        AccountID = 0
    End Sub
    Private Sub frm_Opening_Balance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ResetForm()
    End Sub
    Private Sub Fill_Account_Name()
        sQry = "Select CombinedCode,HeadID,HeadName From HeadMaster Where (LedgerType='L' ) Order By HeadName"
        Ds_Account_Name = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(Ds_Account_Name)

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        ResetForm()
        ' Clearing again after ResetForm empties any value that FillOpeningBalance wrote while the
        ' year list was being rebound.
        txtOpenBal.Text = ""
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        If UnitID = 0 Then
            MsgBox("Please Select A Unit", vbInformation)
            cmdUnit.Focus()
            Exit Sub
        End If
        If AccountID = 0 Then
            MsgBox("Please Select An Account", vbInformation)
            cmdLedger.Focus()
            Exit Sub
        End If
        ' Deleting first turns the save into a replace, so repeated saves for the same unit,
        ' account and year do not add extra rows.
        sQry = "Delete From UnitOpeningBalance Where unitID=" & UnitID
        sQry = sQry & " And AccountId=" & AccountID
        sQry = sQry & " And Fyear=@FYear"
        cmd = New SqlCommand(sQry, ConnectionName)
        cmd.Parameters.AddWithValue("@FYear", cmbFYear.Text)
        cmd.ExecuteNonQuery()

        ' Values are given by position, so they must follow the table's column order: unit,
        ' account, balance, year.
        sQry = "Insert Into UnitOpeningBalance Values (" & UnitID & "," & AccountID & ",@OBalance,@FYear)"
        cmd = New SqlCommand(sQry, ConnectionName)
        ' Val reads the leading number and ignores the rest: "1250.75" gives 1250.75, "12abc"
        ' gives 12, and an empty box gives 0, so a blank box saves a zero balance.
        cmd.Parameters.AddWithValue("@OBalance", Val(txtOpenBal.Text))
        cmd.Parameters.AddWithValue("@FYear", cmbFYear.Text)
        cmd.ExecuteNonQuery()

        MsgBox("Infomation Saved Successfully", Microsoft.VisualBasic.vbInformation)
        ' ResetForm reloads the lists and clears AccountID, so the next save needs an account
        ' chosen again while the unit stays.
        ResetForm()

    End Sub
    Private Sub FillOpeningBalance()
        sQry = "Select * From UnitOpeningBalance Where unitID=" & UnitID
        sQry = sQry & " And AccountId=" & AccountID
        sQry = sQry & " And FYear=@FYear"
        DSTemp = New DataSet
        Dim selectCmd As New SqlCommand(sQry, ConnectionName)
        selectCmd.Parameters.AddWithValue("@FYear", cmbFYear.Text)
        ADP = New SqlClient.SqlDataAdapter(selectCmd)
        ADP.Fill(DSTemp)

        ' When no row matches, the box is emptied instead of showing a zero.
        If DSTemp.Tables(0).Rows.Count > 0 Then
            txtOpenBal.Text = CStr(DSTemp.Tables(0).Rows(0).Item("OBalance"))
        Else
            txtOpenBal.Text = ""
        End If
    End Sub
    Private Sub cmbFYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFYear.SelectedIndexChanged
        FillOpeningBalance()
    End Sub

    Private Sub frm_Opening_Balance_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter (character 13) is turned into a Tab press so the user moves on to the next
        ' control.
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}")

        End If

    End Sub

    Private Sub cmdUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnit.Click
        Global_Query = "Select Unit_Id,0,Unit_Code,1,Unit_Name,1,Region_Name,1,Unit_Remarks,1 From Master_Region_Unit "
        Global_Query &= " Inner Join Master_Region On  Master_Region.Region_ID=Master_Region_Unit.Unit_Region_ID Where Unit_Id<>0 "
        If Company_Type = False Then
            Global_Query &= " And Unit_Id=" & Current_Unit_ID
        Else
            Global_Query &= " And Unit_Id In ( Select UnitID From UserUnitInformation Where UserID=" & Global_User_Id & " )"
        End If
        Global_Query &= " order by Unit_code,Unit_name "
        ' Cleared so that a dialog closed without a choice leaves the value at zero.
        Global_Return_Value = 0
        Object_Search_Information = New frm_Search_Information
        Object_Search_Information.ShowDialog()
        ' This runs even when nothing was chosen. Fill_Unit_Information then sets UnitID to zero,
        ' which blocks saving until a unit is picked, and the name box changes only if a row with
        ' that ID exists.
        Fill_Unit_Information()
        FillOpeningBalance()
    End Sub

    Private Sub Fill_Unit_Information()

        UnitID = Global_Return_Value
        sQry = "Select Unit_Id,Unit_Code,Unit_Name,Region_Name,Unit_Remarks,Address1,Address2,CityID,DateFrom,DateTo From Master_Region_Unit "
        sQry &= " Inner Join Master_Region On  Master_Region.Region_ID=Master_Region_Unit.Unit_Region_ID Where Unit_Id=" & UnitID
        Ds_Unit_Name = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(Ds_Unit_Name)
        If Ds_Unit_Name.Tables(0).Rows.Count > 0 Then
            UnitID = CInt(Ds_Unit_Name.Tables(0).Rows(0).Item("Unit_ID"))
            txtUnitName.Text = CStr(Ds_Unit_Name.Tables(0).Rows(0).Item("Unit_Name"))

        End If
    End Sub


    Private Sub cmdLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLedger.Click

        Global_Return_Value = 0
        Dim Head_Code As String = " CombinedCode as HeadCode "
        Global_Query = "Select HeadId,0," & Head_Code & ",1,HeadName,1 From HeadMaster Where HeadId<>0 And AccountType='G'"
        Global_Query &= " Order By HeadCode1 "
        Object_Search_Information = New frm_Search_Information
        Object_Search_Information.ShowDialog()
        ' Unlike the unit picker, cancelling here keeps the previous account and its name.
        If Global_Return_Value = 0 Then
            Exit Sub
        End If
        Fill_Group_Information()
        FillOpeningBalance()
    End Sub

    Private Sub Fill_Group_Information()
        sQry = "Select *   from HeadMaster "
        sQry &= " Where HeadID = " & Global_Return_Value

        ' DS_Common is a shared dataset, so it is replaced here rather than kept per form.
        DS_Common = New DataSet
        ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
        ADP.Fill(DS_Common)

        If DS_Common.Tables(0).Rows.Count > 0 Then
            txtLedgerName.Text = CStr(DS_Common.Tables(0).Rows(0).Item("HeadName"))
            ' AccountID is taken from the row found, so it stays unchanged if the chosen HeadID
            ' has no row.
            AccountID = CInt(DS_Common.Tables(0).Rows(0).Item("HeadID"))

        End If
    End Sub

#End Region
End Class
