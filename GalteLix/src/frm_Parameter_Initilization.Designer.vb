<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Parameter_Initilization
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmbUnit = New System.Windows.Forms.ComboBox
        Me.cmdExit = New System.Windows.Forms.Button
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.txtPNo = New System.Windows.Forms.TextBox
        Me.optPYearly = New System.Windows.Forms.RadioButton
        Me.optPMonthly = New System.Windows.Forms.RadioButton
        Me.optPDaily = New System.Windows.Forms.RadioButton
        Me.cmdClear = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.txtRNo = New System.Windows.Forms.TextBox
        Me.optRYearly = New System.Windows.Forms.RadioButton
        Me.optRMonthly = New System.Windows.Forms.RadioButton
        Me.optRDaily = New System.Windows.Forms.RadioButton
        Me.cmdSaveUpdate = New System.Windows.Forms.Button
        Me.txtUnitName = New System.Windows.Forms.TextBox
        Me.txtRegionCode = New System.Windows.Forms.TextBox
        Me.txtCityName = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.DateJournalMonthly = New System.Windows.Forms.DateTimePicker
        Me.txtJournalVoucher = New System.Windows.Forms.TextBox
        Me.optJournalYearly = New System.Windows.Forms.RadioButton
        Me.optJournalMonthly = New System.Windows.Forms.RadioButton
        Me.optJournalDaily = New System.Windows.Forms.RadioButton
        Me.txtState = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtpWorking = New System.Windows.Forms.DateTimePicker
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.DateCashMonthly = New System.Windows.Forms.DateTimePicker
        Me.txtCashVoucher = New System.Windows.Forms.TextBox
        Me.optYearly = New System.Windows.Forms.RadioButton
        Me.optMonthly = New System.Windows.Forms.RadioButton
        Me.optDaily = New System.Windows.Forms.RadioButton
        Me.txtRegionName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.txtCashAccountCode = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.cmbUnit)
        Me.GroupBox1.Controls.Add(Me.cmdExit)
        Me.GroupBox1.Controls.Add(Me.GroupBox7)
        Me.GroupBox1.Controls.Add(Me.cmdClear)
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.cmdSaveUpdate)
        Me.GroupBox1.Controls.Add(Me.txtUnitName)
        Me.GroupBox1.Controls.Add(Me.txtRegionCode)
        Me.GroupBox1.Controls.Add(Me.txtCityName)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.txtState)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtAddress2)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtAddress1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.dtpWorking)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.txtRegionName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(512, 340)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'cmbUnit
        '
        Me.cmbUnit.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbUnit.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit.FormattingEnabled = True
        Me.cmbUnit.Location = New System.Drawing.Point(101, 17)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Size = New System.Drawing.Size(404, 21)
        Me.cmbUnit.TabIndex = 4
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.Transparent
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.Color.DarkGreen
        Me.cmdExit.Location = New System.Drawing.Point(443, 300)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(59, 28)
        Me.cmdExit.TabIndex = 12
        Me.cmdExit.Text = "&Close"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.DateTimePicker2)
        Me.GroupBox7.Controls.Add(Me.txtPNo)
        Me.GroupBox7.Controls.Add(Me.optPYearly)
        Me.GroupBox7.Controls.Add(Me.optPMonthly)
        Me.GroupBox7.Controls.Add(Me.optPDaily)
        Me.GroupBox7.Location = New System.Drawing.Point(100, 207)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(404, 41)
        Me.GroupBox7.TabIndex = 50
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Payment Voucher Generation"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(257, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 17)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "Starting No. :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Location = New System.Drawing.Point(27, 106)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(208, 20)
        Me.DateTimePicker2.TabIndex = 10
        Me.DateTimePicker2.Visible = False
        '
        'txtPNo
        '
        Me.txtPNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPNo.Location = New System.Drawing.Point(332, 15)
        Me.txtPNo.MaxLength = 6
        Me.txtPNo.Name = "txtPNo"
        Me.txtPNo.Size = New System.Drawing.Size(62, 20)
        Me.txtPNo.TabIndex = 8
        '
        'optPYearly
        '
        Me.optPYearly.AutoSize = True
        Me.optPYearly.Checked = True
        Me.optPYearly.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optPYearly.Location = New System.Drawing.Point(195, 17)
        Me.optPYearly.Name = "optPYearly"
        Me.optPYearly.Size = New System.Drawing.Size(53, 17)
        Me.optPYearly.TabIndex = 7
        Me.optPYearly.TabStop = True
        Me.optPYearly.Text = "Yearly"
        Me.optPYearly.UseVisualStyleBackColor = True
        '
        'optPMonthly
        '
        Me.optPMonthly.AutoSize = True
        Me.optPMonthly.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optPMonthly.Location = New System.Drawing.Point(118, 17)
        Me.optPMonthly.Name = "optPMonthly"
        Me.optPMonthly.Size = New System.Drawing.Size(61, 17)
        Me.optPMonthly.TabIndex = 6
        Me.optPMonthly.Text = "Monthly"
        Me.optPMonthly.UseVisualStyleBackColor = True
        '
        'optPDaily
        '
        Me.optPDaily.AutoSize = True
        Me.optPDaily.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optPDaily.Location = New System.Drawing.Point(58, 17)
        Me.optPDaily.Name = "optPDaily"
        Me.optPDaily.Size = New System.Drawing.Size(50, 17)
        Me.optPDaily.TabIndex = 5
        Me.optPDaily.Text = "Daily "
        Me.optPDaily.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.BackColor = System.Drawing.Color.Transparent
        Me.cmdClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.ForeColor = System.Drawing.Color.Black
        Me.cmdClear.Location = New System.Drawing.Point(384, 300)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(59, 28)
        Me.cmdClear.TabIndex = 11
        Me.cmdClear.Text = "&Reset"
        Me.cmdClear.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox6.Controls.Add(Me.txtRNo)
        Me.GroupBox6.Controls.Add(Me.optRYearly)
        Me.GroupBox6.Controls.Add(Me.optRMonthly)
        Me.GroupBox6.Controls.Add(Me.optRDaily)
        Me.GroupBox6.Location = New System.Drawing.Point(99, 165)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(404, 41)
        Me.GroupBox6.TabIndex = 49
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Receipt Voucher Generation"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(257, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 17)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Starting No. :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(27, 106)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(208, 20)
        Me.DateTimePicker1.TabIndex = 10
        Me.DateTimePicker1.Visible = False
        '
        'txtRNo
        '
        Me.txtRNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRNo.Location = New System.Drawing.Point(332, 15)
        Me.txtRNo.MaxLength = 6
        Me.txtRNo.Name = "txtRNo"
        Me.txtRNo.Size = New System.Drawing.Size(62, 20)
        Me.txtRNo.TabIndex = 8
        '
        'optRYearly
        '
        Me.optRYearly.AutoSize = True
        Me.optRYearly.Checked = True
        Me.optRYearly.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optRYearly.Location = New System.Drawing.Point(195, 17)
        Me.optRYearly.Name = "optRYearly"
        Me.optRYearly.Size = New System.Drawing.Size(53, 17)
        Me.optRYearly.TabIndex = 7
        Me.optRYearly.TabStop = True
        Me.optRYearly.Text = "Yearly"
        Me.optRYearly.UseVisualStyleBackColor = True
        '
        'optRMonthly
        '
        Me.optRMonthly.AutoSize = True
        Me.optRMonthly.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optRMonthly.Location = New System.Drawing.Point(118, 17)
        Me.optRMonthly.Name = "optRMonthly"
        Me.optRMonthly.Size = New System.Drawing.Size(61, 17)
        Me.optRMonthly.TabIndex = 6
        Me.optRMonthly.Text = "Monthly"
        Me.optRMonthly.UseVisualStyleBackColor = True
        '
        'optRDaily
        '
        Me.optRDaily.AutoSize = True
        Me.optRDaily.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optRDaily.Location = New System.Drawing.Point(58, 17)
        Me.optRDaily.Name = "optRDaily"
        Me.optRDaily.Size = New System.Drawing.Size(50, 17)
        Me.optRDaily.TabIndex = 5
        Me.optRDaily.Text = "Daily "
        Me.optRDaily.UseVisualStyleBackColor = True
        '
        'cmdSaveUpdate
        '
        Me.cmdSaveUpdate.BackColor = System.Drawing.Color.Transparent
        Me.cmdSaveUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSaveUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveUpdate.ForeColor = System.Drawing.Color.Navy
        Me.cmdSaveUpdate.Location = New System.Drawing.Point(325, 300)
        Me.cmdSaveUpdate.Name = "cmdSaveUpdate"
        Me.cmdSaveUpdate.Size = New System.Drawing.Size(59, 28)
        Me.cmdSaveUpdate.TabIndex = 9
        Me.cmdSaveUpdate.Text = "&Save"
        Me.cmdSaveUpdate.UseVisualStyleBackColor = False
        '
        'txtUnitName
        '
        Me.txtUnitName.BackColor = System.Drawing.Color.White
        Me.txtUnitName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUnitName.Enabled = False
        Me.txtUnitName.ForeColor = System.Drawing.Color.Maroon
        Me.txtUnitName.Location = New System.Drawing.Point(6, 182)
        Me.txtUnitName.Name = "txtUnitName"
        Me.txtUnitName.ReadOnly = True
        Me.txtUnitName.Size = New System.Drawing.Size(61, 20)
        Me.txtUnitName.TabIndex = 48
        Me.txtUnitName.TabStop = False
        Me.txtUnitName.Visible = False
        '
        'txtRegionCode
        '
        Me.txtRegionCode.BackColor = System.Drawing.Color.White
        Me.txtRegionCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRegionCode.Enabled = False
        Me.txtRegionCode.ForeColor = System.Drawing.Color.Maroon
        Me.txtRegionCode.Location = New System.Drawing.Point(6, 208)
        Me.txtRegionCode.MaxLength = 2
        Me.txtRegionCode.Name = "txtRegionCode"
        Me.txtRegionCode.ReadOnly = True
        Me.txtRegionCode.Size = New System.Drawing.Size(60, 20)
        Me.txtRegionCode.TabIndex = 0
        Me.txtRegionCode.TabStop = False
        Me.txtRegionCode.Visible = False
        '
        'txtCityName
        '
        Me.txtCityName.BackColor = System.Drawing.Color.White
        Me.txtCityName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCityName.Enabled = False
        Me.txtCityName.ForeColor = System.Drawing.Color.Maroon
        Me.txtCityName.Location = New System.Drawing.Point(100, 102)
        Me.txtCityName.Name = "txtCityName"
        Me.txtCityName.ReadOnly = True
        Me.txtCityName.Size = New System.Drawing.Size(152, 20)
        Me.txtCityName.TabIndex = 45
        Me.txtCityName.TabStop = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(9, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 17)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "City                  :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.DateJournalMonthly)
        Me.GroupBox3.Controls.Add(Me.txtJournalVoucher)
        Me.GroupBox3.Controls.Add(Me.optJournalYearly)
        Me.GroupBox3.Controls.Add(Me.optJournalMonthly)
        Me.GroupBox3.Controls.Add(Me.optJournalDaily)
        Me.GroupBox3.Location = New System.Drawing.Point(101, 248)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(404, 41)
        Me.GroupBox3.TabIndex = 29
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Journal Voucher Generation"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(257, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 17)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "Starting No. :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateJournalMonthly
        '
        Me.DateJournalMonthly.Location = New System.Drawing.Point(27, 106)
        Me.DateJournalMonthly.Name = "DateJournalMonthly"
        Me.DateJournalMonthly.Size = New System.Drawing.Size(208, 20)
        Me.DateJournalMonthly.TabIndex = 10
        Me.DateJournalMonthly.Visible = False
        '
        'txtJournalVoucher
        '
        Me.txtJournalVoucher.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtJournalVoucher.Location = New System.Drawing.Point(332, 15)
        Me.txtJournalVoucher.MaxLength = 6
        Me.txtJournalVoucher.Name = "txtJournalVoucher"
        Me.txtJournalVoucher.Size = New System.Drawing.Size(62, 20)
        Me.txtJournalVoucher.TabIndex = 8
        '
        'optJournalYearly
        '
        Me.optJournalYearly.AutoSize = True
        Me.optJournalYearly.Checked = True
        Me.optJournalYearly.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optJournalYearly.Location = New System.Drawing.Point(195, 17)
        Me.optJournalYearly.Name = "optJournalYearly"
        Me.optJournalYearly.Size = New System.Drawing.Size(53, 17)
        Me.optJournalYearly.TabIndex = 7
        Me.optJournalYearly.TabStop = True
        Me.optJournalYearly.Text = "Yearly"
        Me.optJournalYearly.UseVisualStyleBackColor = True
        '
        'optJournalMonthly
        '
        Me.optJournalMonthly.AutoSize = True
        Me.optJournalMonthly.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optJournalMonthly.Location = New System.Drawing.Point(118, 17)
        Me.optJournalMonthly.Name = "optJournalMonthly"
        Me.optJournalMonthly.Size = New System.Drawing.Size(61, 17)
        Me.optJournalMonthly.TabIndex = 6
        Me.optJournalMonthly.Text = "Monthly"
        Me.optJournalMonthly.UseVisualStyleBackColor = True
        '
        'optJournalDaily
        '
        Me.optJournalDaily.AutoSize = True
        Me.optJournalDaily.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optJournalDaily.Location = New System.Drawing.Point(58, 17)
        Me.optJournalDaily.Name = "optJournalDaily"
        Me.optJournalDaily.Size = New System.Drawing.Size(50, 17)
        Me.optJournalDaily.TabIndex = 5
        Me.optJournalDaily.Text = "Daily "
        Me.optJournalDaily.UseVisualStyleBackColor = True
        '
        'txtState
        '
        Me.txtState.BackColor = System.Drawing.Color.White
        Me.txtState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtState.Enabled = False
        Me.txtState.ForeColor = System.Drawing.Color.Maroon
        Me.txtState.Location = New System.Drawing.Point(352, 102)
        Me.txtState.Name = "txtState"
        Me.txtState.ReadOnly = True
        Me.txtState.Size = New System.Drawing.Size(152, 20)
        Me.txtState.TabIndex = 41
        Me.txtState.TabStop = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(261, 101)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(87, 17)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "State                :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress2
        '
        Me.txtAddress2.BackColor = System.Drawing.Color.White
        Me.txtAddress2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress2.Enabled = False
        Me.txtAddress2.ForeColor = System.Drawing.Color.Maroon
        Me.txtAddress2.Location = New System.Drawing.Point(352, 74)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.ReadOnly = True
        Me.txtAddress2.Size = New System.Drawing.Size(152, 20)
        Me.txtAddress2.TabIndex = 37
        Me.txtAddress2.TabStop = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(261, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 17)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "Address2        :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.Color.White
        Me.txtAddress1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress1.Enabled = False
        Me.txtAddress1.ForeColor = System.Drawing.Color.Maroon
        Me.txtAddress1.Location = New System.Drawing.Point(101, 74)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.ReadOnly = True
        Me.txtAddress1.Size = New System.Drawing.Size(152, 20)
        Me.txtAddress1.TabIndex = 35
        Me.txtAddress1.TabStop = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(9, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 17)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Address1        :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(7, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 17)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Working Date :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpWorking
        '
        Me.dtpWorking.CalendarForeColor = System.Drawing.Color.MidnightBlue
        Me.dtpWorking.CustomFormat = "dd/MM/yyyy"
        Me.dtpWorking.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpWorking.Location = New System.Drawing.Point(101, 47)
        Me.dtpWorking.Name = "dtpWorking"
        Me.dtpWorking.Size = New System.Drawing.Size(152, 20)
        Me.dtpWorking.TabIndex = 33
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.DateCashMonthly)
        Me.GroupBox2.Controls.Add(Me.txtCashVoucher)
        Me.GroupBox2.Controls.Add(Me.optYearly)
        Me.GroupBox2.Controls.Add(Me.optMonthly)
        Me.GroupBox2.Controls.Add(Me.optDaily)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Location = New System.Drawing.Point(99, 123)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(404, 41)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cash Voucher Generation"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(257, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 13)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "Starting No. :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateCashMonthly
        '
        Me.DateCashMonthly.CustomFormat = "ddddd"
        Me.DateCashMonthly.Location = New System.Drawing.Point(26, 92)
        Me.DateCashMonthly.Name = "DateCashMonthly"
        Me.DateCashMonthly.Size = New System.Drawing.Size(206, 20)
        Me.DateCashMonthly.TabIndex = 5
        Me.DateCashMonthly.Visible = False
        '
        'txtCashVoucher
        '
        Me.txtCashVoucher.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCashVoucher.Location = New System.Drawing.Point(331, 14)
        Me.txtCashVoucher.MaxLength = 6
        Me.txtCashVoucher.Name = "txtCashVoucher"
        Me.txtCashVoucher.Size = New System.Drawing.Size(63, 20)
        Me.txtCashVoucher.TabIndex = 4
        '
        'optYearly
        '
        Me.optYearly.AutoSize = True
        Me.optYearly.Checked = True
        Me.optYearly.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optYearly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYearly.ForeColor = System.Drawing.Color.Black
        Me.optYearly.Location = New System.Drawing.Point(195, 18)
        Me.optYearly.Name = "optYearly"
        Me.optYearly.Size = New System.Drawing.Size(53, 17)
        Me.optYearly.TabIndex = 3
        Me.optYearly.TabStop = True
        Me.optYearly.Text = "Yearly"
        Me.optYearly.UseVisualStyleBackColor = True
        '
        'optMonthly
        '
        Me.optMonthly.AutoSize = True
        Me.optMonthly.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optMonthly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMonthly.ForeColor = System.Drawing.Color.Black
        Me.optMonthly.Location = New System.Drawing.Point(118, 18)
        Me.optMonthly.Name = "optMonthly"
        Me.optMonthly.Size = New System.Drawing.Size(61, 17)
        Me.optMonthly.TabIndex = 2
        Me.optMonthly.Text = "Monthly"
        Me.optMonthly.UseVisualStyleBackColor = True
        '
        'optDaily
        '
        Me.optDaily.AutoSize = True
        Me.optDaily.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optDaily.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDaily.ForeColor = System.Drawing.Color.Black
        Me.optDaily.Location = New System.Drawing.Point(58, 18)
        Me.optDaily.Name = "optDaily"
        Me.optDaily.Size = New System.Drawing.Size(50, 17)
        Me.optDaily.TabIndex = 1
        Me.optDaily.Text = "Daily "
        Me.optDaily.UseVisualStyleBackColor = True
        '
        'txtRegionName
        '
        Me.txtRegionName.BackColor = System.Drawing.Color.White
        Me.txtRegionName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRegionName.Enabled = False
        Me.txtRegionName.ForeColor = System.Drawing.Color.Maroon
        Me.txtRegionName.Location = New System.Drawing.Point(352, 47)
        Me.txtRegionName.Name = "txtRegionName"
        Me.txtRegionName.ReadOnly = True
        Me.txtRegionName.Size = New System.Drawing.Size(152, 20)
        Me.txtRegionName.TabIndex = 26
        Me.txtRegionName.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(9, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 17)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Unit Name     :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(261, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 15)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Region Name   :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtCashAccountCode)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Location = New System.Drawing.Point(102, 287)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(217, 44)
        Me.GroupBox5.TabIndex = 47
        Me.GroupBox5.TabStop = False
        '
        'txtCashAccountCode
        '
        Me.txtCashAccountCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCashAccountCode.Location = New System.Drawing.Point(114, 14)
        Me.txtCashAccountCode.MaxLength = 15
        Me.txtCashAccountCode.Name = "txtCashAccountCode"
        Me.txtCashAccountCode.Size = New System.Drawing.Size(97, 20)
        Me.txtCashAccountCode.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Cash Account Code :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(-104, -11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 15)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Region Code :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Visible = False
        '
        'frm_Parameter_Initilization
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(520, 346)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Parameter_Initilization"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRegionCode As System.Windows.Forms.TextBox
    Friend WithEvents txtRegionName As System.Windows.Forms.TextBox
    Friend WithEvents txtCashVoucher As System.Windows.Forms.TextBox
    Friend WithEvents optYearly As System.Windows.Forms.RadioButton
    Friend WithEvents optMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents optDaily As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtJournalVoucher As System.Windows.Forms.TextBox
    Friend WithEvents optJournalYearly As System.Windows.Forms.RadioButton
    Friend WithEvents optJournalMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents optJournalDaily As System.Windows.Forms.RadioButton
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdSaveUpdate As System.Windows.Forms.Button
    Friend WithEvents DateJournalMonthly As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCashAccountCode As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtpWorking As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtCityName As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DateCashMonthly As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtUnitName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtPNo As System.Windows.Forms.TextBox
    Friend WithEvents optPYearly As System.Windows.Forms.RadioButton
    Friend WithEvents optPMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents optPDaily As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtRNo As System.Windows.Forms.TextBox
    Friend WithEvents optRYearly As System.Windows.Forms.RadioButton
    Friend WithEvents optRMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents optRDaily As System.Windows.Forms.RadioButton
    Friend WithEvents cmbUnit As System.Windows.Forms.ComboBox
End Class
