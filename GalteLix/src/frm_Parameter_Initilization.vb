''' <summary>
''' Edits the voucher-numbering parameters of one unit, kept as a row in Master_Parameter. Choosing
''' a unit in cmbUnit loads that unit's region and address details and, if one exists, its parameter
''' row. When a row is loaded, ActionType is set True and Parameter_ID keeps that row's id. Saving
''' deletes the row with that id and inserts it again from the controls, generating a new id first
''' when ActionType is False. ResetForm runs on load, on Clear and after each save, and it refills
''' the unit list.
''' </summary>
Public Class frm_Parameter_Initilization
    ''' <summary>
    ''' Id of the Master_Parameter row being edited; it comes from the loaded row when ActionType is
    ''' True and is generated on save otherwise.
    ''' </summary>
    Dim Parameter_ID As Integer
    ''' <summary>
    ''' True only after an existing parameter row was loaded for the selected unit, so save reuses
    ''' its id instead of generating one.
    ''' </summary>
    Dim ActionType As Boolean
    Dim Region_Id As Integer
    Dim Unit_ID As Integer
    ''' <summary>
    ''' Set True when the unit lookup returns a row, whether or not a parameter row exists.
    ''' </summary>
    Dim Flag_Record_Exists As Boolean
    Dim Flag_Region_Exists As Boolean
    ''' <summary>
    ''' Binds cmbUnit to Master_Region_Unit, showing Unit_Name with Unit_ID as the value; rebinding
    ''' can raise SelectedIndexChanged, which reloads unit details.
    ''' </summary>
    Private Sub Fill_Unit_List()
        Dim sField As String
        sField = "Unit_Name"
        sQry = ""
        Object_Common_Function = New Common_Function

        Object_Common_Function.Fill_Combo("Master_Region_Unit", sField, "Unit_ID", cmbUnit, sQry)

    End Sub
    ''' <summary>
    ''' Returns to new-record state; Fill_Unit_List runs last, so a reselection during rebinding can
    ''' refill the cleared fields with the selected unit's data.
    ''' </summary>
    Private Sub ResetForm()
        ActionType = False
        txtCashVoucher.Text = ""
        txtCashAccountCode.Text = ""
        txtJournalVoucher.Text = ""
        txtRegionName.Text = ""
        txtAddress1.Text = ""
        txtAddress2.Text = ""
        txtState.Text = ""
        txtPNo.Text = ""
        txtRNo.Text = ""

        dtpWorking.Value = Date.Now
        DateCashMonthly.Value = Date.Now
        DateJournalMonthly.Value = Date.Now
        Region_Id = 0
        Unit_ID = 0
        Fill_Unit_List()
    End Sub


    Private Sub frm_Parameter_Initilization_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call ResetForm()


    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Closes frm_Pwd together with this form.
        frm_Pwd.Close()
        Me.Close()
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        Call ResetForm()
    End Sub

    Private Sub cmdSaveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveUpdate.Click
        ' A fresh id is generated only when no existing row was loaded.
        If ActionType = False Then
            Object_Common_Function = New Common_Function
            Parameter_ID = Object_Common_Function.Generate_Unique_No("Parameter_ID", "Master_Parameter", "")
        End If
        ' Delete followed by insert acts as an upsert; for a newly generated id the delete matches
        ' nothing.
        sQry = "Delete From Master_Parameter where parameter_id=" & Parameter_ID
        ConName.Execute(sQry)

        sQry = "Insert into Master_Parameter  (Parameter_ID,Region_Id,Unit_Id,ChangeTimeCash,ChangeTimeJournal,CashVoucherNo,JournalVoucherNo,CashAccountCode,WorkingDate,ChangeTimeReceipt,ChangeTimePayment,PaymentVoucherNo,ReceiptVoucherNo,MonthlyDateCash,MonthlyDateJournal) Values ("
        sQry = sQry & " " & Parameter_ID & ","
        sQry = sQry & " " & Region_Id & ","
        ' Unit_Id is taken from the combo's current value, not from the Unit_ID field set during
        ' loading.
        sQry &= " " & cmbUnit.SelectedValue & ","

        ' Period codes are 0 for daily and 1 for monthly, with any other choice written as 2,
        ' which the loader maps back to the yearly option.
        If optDaily.Checked = True Then
            sQry = sQry & "0,"
        ElseIf optMonthly.Checked = True Then
            sQry = sQry & "1,"
        Else
            sQry = sQry & "2,"
        End If
        If optJournalDaily.Checked = True Then
            sQry = sQry & "0,"
        ElseIf optJournalMonthly.Checked = True Then
            sQry = sQry & "1,"
        Else
            sQry = sQry & "2,"
        End If

        ' Val yields 0 for empty text and reads leading digits only, so "" becomes 0 and "12ab"
        ' becomes 12.
        sQry = sQry & " " & Val(txtCashVoucher.Text) & ","
        sQry = sQry & " " & Val(txtJournalVoucher.Text) & ","
        ' Doubling single quotes keeps the literal intact, so O'Neil is written as 'O''Neil'.
        sQry = sQry & " '" & Replace(Trim(txtCashAccountCode.Text), "'", "''") & "',"

        sQry = sQry & " ' " & Format(dtpWorking.Value, "MM/dd/yyyy") & "',"
        ' Receipt precedes payment here to match the ChangeTimeReceipt, ChangeTimePayment column
        ' order.
        If optRDaily.Checked = True Then
            sQry = sQry & "0,"
        ElseIf optRMonthly.Checked = True Then
            sQry = sQry & "1,"
        Else
            sQry = sQry & "2,"
        End If
        If optPDaily.Checked = True Then
            sQry = sQry & "0,"
        ElseIf optPMonthly.Checked = True Then
            sQry = sQry & "1,"
        Else
            sQry = sQry & "2,"
        End If

        ' Payment number precedes receipt number to match the PaymentVoucherNo, ReceiptVoucherNo
        ' column order.
        sQry = sQry & " " & Val(txtPNo.Text) & ","
        sQry = sQry & " " & Val(txtRNo.Text) & ","
        ' Monthly reset dates are stored only when the monthly option is chosen; otherwise Null is
        ' written, and the loader falls back to today for Null.
        If optMonthly.Checked = True Then
            sQry = sQry & " '" & Format(DateCashMonthly.Value, "MM/dd/yyyy") & "',"
        Else
            sQry = sQry & " Null,"
        End If
        If optJournalMonthly.Checked = True Then
            sQry = sQry & " '" & Format(DateJournalMonthly.Value, "MM/dd/yyyy") & "')"
        Else
            sQry = sQry & " Null)"
        End If

        ConName.Execute(sQry)
        MsgBox("Information Saved Successfully", MsgBoxStyle.Information)
        ' The saved working date becomes the application-wide working date straight away.
        Global_Working_Date = dtpWorking.Value
        Call ResetForm()
    End Sub
    ''' <summary>
    ''' Loads the selected unit's region and address, then overlays any stored parameters; Region_Id
    ''' set here is what save writes.
    ''' </summary>
    Private Sub Fill_Unit_Information()
        Dim ds As DataSet
        ds = New DataSet
        If cmbUnit.SelectedValue Is Nothing Then
        Else
            ' While cmbUnit is being bound, SelectedValue can be the row object itself, whose text
            ' is its type name, so loading is skipped until a real id arrives.
            If cmbUnit.SelectedValue.ToString = "System.Data.DataRowView".ToString Then
                Exit Sub
            End If
            sQry = "Select Unit_Name,Unit_ID,Region_Name,Region_Code,Region_ID,Unit_Code,Address1,Address2,City_Name,State_Name"
            sQry = sQry & " From Master_Region_Unit Inner Join Master_Region On Master_Region_Unit.Unit_Region_ID=Master_Region.Region_ID "
            sQry = sQry & " Left Join Master_City On Master_City.City_Id=Master_Region_Unit.CityID"
            sQry = sQry & " Left Join Master_State On Master_State.State_ID=Master_City.City_State_ID"
            sQry = sQry & " Where Unit_id=" & cmbUnit.SelectedValue

            ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
            ADP.Fill(ds)
            ' Before the parameter lookup, parameter fields are reset to defaults so a unit
            ' without a row never shows the previous unit's values.
            If ds.Tables(0).Rows.Count > 0 Then
                Unit_ID = ds.Tables(0).Rows(0)("Unit_ID")
                txtRegionName.Text = ds.Tables(0).Rows(0)("Region_Name")
                Region_Id = Val(ds.Tables(0).Rows(0)("Region_ID"))
                txtAddress1.Text = ds.Tables(0).Rows(0)("Address1").ToString
                txtAddress2.Text = ds.Tables(0).Rows(0)("Address2").ToString
                txtCityName.Text = ds.Tables(0).Rows(0)("City_Name").ToString
                txtState.Text = ds.Tables(0).Rows(0)("State_Name").ToString
                txtCashAccountCode.Text = ""
                txtCashVoucher.Text = ""
                txtJournalVoucher.Text = ""
                txtRNo.Text = ""
                txtPNo.Text = ""
                optDaily.Checked = True
                optJournalDaily.Checked = True
                optPDaily.Checked = True
                optRDaily.Checked = True
                ActionType = False

                ' When several rows match the unit, only the first is used.
                sQry = "Select * From Master_Parameter Where "
                sQry = sQry & "  Unit_ID=" & cmbUnit.SelectedValue
                ds = New DataSet
                ADP = New SqlClient.SqlDataAdapter(sQry, ConnectionName)
                ADP.Fill(ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    Parameter_ID = ds.Tables(0).Rows(0)("Parameter_ID")
                    txtCashVoucher.Text = ds.Tables(0).Rows(0)("CashVoucherNo")
                    txtJournalVoucher.Text = ds.Tables(0).Rows(0)("JournalVoucherNo")
                    txtRNo.Text = ds.Tables(0).Rows(0)("ReceiptVoucherNo")
                    txtPNo.Text = ds.Tables(0).Rows(0)("PaymentVoucherNo")
                    dtpWorking.Value = ds.Tables(0).Rows(0)("WorkingDate")
                    ' Stored codes map back to options: 0 daily, 1 monthly, anything else yearly.
                    If ds.Tables(0).Rows(0)("ChangeTimeCash") = 0 Then
                        optDaily.Checked = True
                    ElseIf ds.Tables(0).Rows(0)("ChangeTimeCash") = 1 Then
                        optMonthly.Checked = True
                        ' A Null monthly date falls back to today.
                        DateCashMonthly.Value = IIf(IsDBNull(ds.Tables(0).Rows(0)("MonthlyDateCash")) = True, Date.Now, ds.Tables(0).Rows(0)("MonthlyDateCash"))
                    Else
                        optYearly.Checked = True
                    End If
                    If ds.Tables(0).Rows(0)("ChangeTimeJournal") = 0 Then
                        optJournalDaily.Checked = True
                    ElseIf ds.Tables(0).Rows(0)("ChangeTimeJournal") = 1 Then
                        optJournalMonthly.Checked = True
                        DateJournalMonthly.Value = IIf(IsDBNull(ds.Tables(0).Rows(0)("MonthlyDateJournal")) = True, Date.Now, ds.Tables(0).Rows(0)("MonthlyDateJournal"))
                    Else
                        optJournalYearly.Checked = True
                    End If
                    If ds.Tables(0).Rows(0)("ChangeTimePayment") = 0 Then
                        optPDaily.Checked = True
                    ElseIf ds.Tables(0).Rows(0)("ChangeTimePayment") = 1 Then
                        optPMonthly.Checked = True
                    Else
                        optPYearly.Checked = True
                    End If
                    If ds.Tables(0).Rows(0)("ChangeTimeReceipt") = 0 Then
                        optRDaily.Checked = True
                    ElseIf ds.Tables(0).Rows(0)("ChangeTimeReceipt") = 1 Then
                        optRMonthly.Checked = True
                    Else
                        optRYearly.Checked = True
                    End If
                    txtCashAccountCode.Text = ds.Tables(0).Rows(0)("CashAccountCode")
                    ActionType = True
                End If
                Flag_Record_Exists = True
            Else
                ' An unknown unit clears the region name and forces the next save to create a new
                ' id.
                Flag_Record_Exists = False
                ActionType = False
                txtRegionName.Text = ""
            End If
        End If
    End Sub
    Private Sub txtCashVoucher_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCashVoucher.KeyPress
        ' Only digits (codes 48 to 57) and backspace (code 8) get through; any other typed key is
        ' swallowed by setting Handled.
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) = 8 Then
            Else
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same digits-and-backspace filter as the cash voucher box.
    ''' </summary>
    Private Sub txtJournalVoucher_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtJournalVoucher.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) = 8 Then
            Else
                e.Handled = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' A working date later than now is rejected on leaving the picker, reset to the current time
    ''' and refocused.
    ''' </summary>
    Private Sub dtpWorking_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpWorking.LostFocus
        If dtpWorking.Value > Date.Now Then
            MsgBox("Working Date Cannot Be Greater Than Present Date", MsgBoxStyle.Information)
            dtpWorking.Value = Date.Now
            dtpWorking.Focus()
        End If
    End Sub



    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub


    ''' <summary>
    ''' Each selection change reloads the unit details and its stored parameters.
    ''' </summary>
    Private Sub cmbUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnit.SelectedIndexChanged
        Call Fill_Unit_Information()
    End Sub
End Class
