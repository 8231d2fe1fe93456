<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Acc_Group_Master_Group_Wise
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cmdAvailableNo = New System.Windows.Forms.Button()
        Me.chkLinkedTo = New System.Windows.Forms.RadioButton()
        Me.chkOpen = New System.Windows.Forms.RadioButton()
        Me.cmbLinkedTo = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtOpenBal = New System.Windows.Forms.TextBox()
        Me.txtJointCode = New System.Windows.Forms.TextBox()
        Me.txtCode3 = New System.Windows.Forms.TextBox()
        Me.txtCode2 = New System.Windows.Forms.TextBox()
        Me.txtCode1 = New System.Windows.Forms.TextBox()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbUnderGroup = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbGroupType = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtGroupCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtGroupName = New System.Windows.Forms.TextBox()
        Me.AccountGrid = New System.Windows.Forms.DataGridView()
        Me.AccountID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccountCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccountName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblDetail = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RdbGroup = New System.Windows.Forms.RadioButton()
        Me.rdbLedgerAccount = New System.Windows.Forms.RadioButton()
        Me.rdbCostAccount = New System.Windows.Forms.RadioButton()
        Me.Panel1.SuspendLayout()
        CType(Me.AccountGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdAvailableNo
        '
        Me.cmdAvailableNo.BackColor = System.Drawing.Color.Transparent
        Me.cmdAvailableNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAvailableNo.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.cmdAvailableNo.Location = New System.Drawing.Point(21, 281)
        Me.cmdAvailableNo.Name = "cmdAvailableNo"
        Me.cmdAvailableNo.Size = New System.Drawing.Size(85, 28)
        Me.cmdAvailableNo.TabIndex = 18
        Me.cmdAvailableNo.Text = "&Available No."
        Me.cmdAvailableNo.UseVisualStyleBackColor = False
        Me.cmdAvailableNo.Visible = False
        '
        'chkLinkedTo
        '
        Me.chkLinkedTo.AutoSize = True
        Me.chkLinkedTo.Checked = True
        Me.chkLinkedTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkLinkedTo.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.chkLinkedTo.Location = New System.Drawing.Point(142, 246)
        Me.chkLinkedTo.Name = "chkLinkedTo"
        Me.chkLinkedTo.Size = New System.Drawing.Size(97, 22)
        Me.chkLinkedTo.TabIndex = 9
        Me.chkLinkedTo.TabStop = True
        Me.chkLinkedTo.Text = "Linked To"
        Me.chkLinkedTo.UseVisualStyleBackColor = True
        '
        'chkOpen
        '
        Me.chkOpen.AutoSize = True
        Me.chkOpen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkOpen.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.chkOpen.Location = New System.Drawing.Point(21, 253)
        Me.chkOpen.Name = "chkOpen"
        Me.chkOpen.Size = New System.Drawing.Size(106, 22)
        Me.chkOpen.TabIndex = 11
        Me.chkOpen.TabStop = True
        Me.chkOpen.Text = "LeaveOpen"
        Me.chkOpen.UseVisualStyleBackColor = True
        Me.chkOpen.Visible = False
        '
        'cmbLinkedTo
        '
        Me.cmbLinkedTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.cmbLinkedTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLinkedTo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbLinkedTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLinkedTo.FormattingEnabled = True
        Me.cmbLinkedTo.Location = New System.Drawing.Point(240, 245)
        Me.cmbLinkedTo.Name = "cmbLinkedTo"
        Me.cmbLinkedTo.Size = New System.Drawing.Size(248, 24)
        Me.cmbLinkedTo.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(765, 395)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 16)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Opening Balance"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Visible = False
        '
        'txtOpenBal
        '
        Me.txtOpenBal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOpenBal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOpenBal.Location = New System.Drawing.Point(793, 414)
        Me.txtOpenBal.MaxLength = 100
        Me.txtOpenBal.Name = "txtOpenBal"
        Me.txtOpenBal.Size = New System.Drawing.Size(17, 20)
        Me.txtOpenBal.TabIndex = 9
        Me.txtOpenBal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtOpenBal.Visible = False
        '
        'txtJointCode
        '
        Me.txtJointCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtJointCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtJointCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtJointCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJointCode.Location = New System.Drawing.Point(306, 177)
        Me.txtJointCode.MaxLength = 50
        Me.txtJointCode.Name = "txtJointCode"
        Me.txtJointCode.ReadOnly = True
        Me.txtJointCode.Size = New System.Drawing.Size(182, 22)
        Me.txtJointCode.TabIndex = 7
        '
        'txtCode3
        '
        Me.txtCode3.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtCode3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCode3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCode3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode3.Location = New System.Drawing.Point(240, 177)
        Me.txtCode3.MaxLength = 1
        Me.txtCode3.Name = "txtCode3"
        Me.txtCode3.Size = New System.Drawing.Size(33, 22)
        Me.txtCode3.TabIndex = 5
        '
        'txtCode2
        '
        Me.txtCode2.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtCode2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCode2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCode2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode2.Location = New System.Drawing.Point(207, 177)
        Me.txtCode2.MaxLength = 3
        Me.txtCode2.Name = "txtCode2"
        Me.txtCode2.Size = New System.Drawing.Size(33, 22)
        Me.txtCode2.TabIndex = 4
        '
        'txtCode1
        '
        Me.txtCode1.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtCode1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCode1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCode1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode1.Location = New System.Drawing.Point(174, 177)
        Me.txtCode1.MaxLength = 1
        Me.txtCode1.Name = "txtCode1"
        Me.txtCode1.Size = New System.Drawing.Size(33, 22)
        Me.txtCode1.TabIndex = 3
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode.Location = New System.Drawing.Point(142, 177)
        Me.txtCode.MaxLength = 2
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(33, 22)
        Me.txtCode.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.Label3.Location = New System.Drawing.Point(10, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 18)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Head List"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbUnderGroup
        '
        Me.cmbUnderGroup.AllowDrop = True
        Me.cmbUnderGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbUnderGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUnderGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.cmbUnderGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnderGroup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbUnderGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUnderGroup.FormattingEnabled = True
        Me.cmbUnderGroup.Location = New System.Drawing.Point(142, 141)
        Me.cmbUnderGroup.Name = "cmbUnderGroup"
        Me.cmbUnderGroup.Size = New System.Drawing.Size(347, 24)
        Me.cmbUnderGroup.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.Label4.Location = New System.Drawing.Point(10, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 18)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Group Level"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbGroupType
        '
        Me.cmbGroupType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbGroupType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbGroupType.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.cmbGroupType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroupType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbGroupType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGroupType.FormattingEnabled = True
        Me.cmbGroupType.Location = New System.Drawing.Point(142, 106)
        Me.cmbGroupType.Name = "cmbGroupType"
        Me.cmbGroupType.Size = New System.Drawing.Size(347, 24)
        Me.cmbGroupType.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cmdDelete)
        Me.Panel1.Controls.Add(Me.cmdSearch)
        Me.Panel1.Controls.Add(Me.cmdReset)
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Panel1.Controls.Add(Me.cmdSave)
        Me.Panel1.Location = New System.Drawing.Point(7, 326)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(482, 42)
        Me.Panel1.TabIndex = 15
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.Color.Transparent
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDelete.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.cmdDelete.Location = New System.Drawing.Point(153, 5)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(74, 28)
        Me.cmdDelete.TabIndex = 20
        Me.cmdDelete.Text = "&Delete"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdSearch
        '
        Me.cmdSearch.BackColor = System.Drawing.Color.Transparent
        Me.cmdSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSearch.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.cmdSearch.Location = New System.Drawing.Point(317, 5)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(74, 28)
        Me.cmdSearch.TabIndex = 17
        Me.cmdSearch.Text = "S&earch"
        Me.cmdSearch.UseVisualStyleBackColor = False
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.Color.Transparent
        Me.cmdReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdReset.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.cmdReset.Location = New System.Drawing.Point(235, 5)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(74, 28)
        Me.cmdReset.TabIndex = 16
        Me.cmdReset.Text = "&Reset"
        Me.cmdReset.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.cmdClose.Location = New System.Drawing.Point(399, 5)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(74, 28)
        Me.cmdClose.TabIndex = 19
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.Color.Transparent
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSave.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.cmdSave.Location = New System.Drawing.Point(71, 5)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(74, 28)
        Me.cmdSave.TabIndex = 15
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.Label6.Location = New System.Drawing.Point(10, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 18)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Code"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroupCode
        '
        Me.txtGroupCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGroupCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGroupCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGroupCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGroupCode.Location = New System.Drawing.Point(273, 177)
        Me.txtGroupCode.MaxLength = 2
        Me.txtGroupCode.Name = "txtGroupCode"
        Me.txtGroupCode.Size = New System.Drawing.Size(33, 22)
        Me.txtGroupCode.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(10, 213)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroupName
        '
        Me.txtGroupName.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGroupName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGroupName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGroupName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGroupName.Location = New System.Drawing.Point(142, 212)
        Me.txtGroupName.MaxLength = 100
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Size = New System.Drawing.Size(347, 22)
        Me.txtGroupName.TabIndex = 8
        '
        'AccountGrid
        '
        Me.AccountGrid.AllowUserToAddRows = False
        Me.AccountGrid.AllowUserToDeleteRows = False
        Me.AccountGrid.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.AccountGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.AccountGrid.BackgroundColor = System.Drawing.Color.White
        Me.AccountGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AccountGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.AccountGrid.ColumnHeadersHeight = 25
        Me.AccountGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AccountID, Me.AccountCode, Me.AccountName})
        Me.AccountGrid.GridColor = System.Drawing.Color.Cyan
        Me.AccountGrid.Location = New System.Drawing.Point(506, 3)
        Me.AccountGrid.MultiSelect = False
        Me.AccountGrid.Name = "AccountGrid"
        Me.AccountGrid.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AccountGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.AccountGrid.RowHeadersVisible = False
        Me.AccountGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightCoral
        Me.AccountGrid.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.AccountGrid.RowTemplate.Height = 22
        Me.AccountGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.AccountGrid.Size = New System.Drawing.Size(305, 365)
        Me.AccountGrid.TabIndex = 20
        '
        'AccountID
        '
        Me.AccountID.HeaderText = "AccountID"
        Me.AccountID.Name = "AccountID"
        Me.AccountID.ReadOnly = True
        Me.AccountID.Visible = False
        '
        'AccountCode
        '
        Me.AccountCode.HeaderText = "Account Code"
        Me.AccountCode.Name = "AccountCode"
        Me.AccountCode.ReadOnly = True
        '
        'AccountName
        '
        Me.AccountName.HeaderText = "Account Name"
        Me.AccountName.Name = "AccountName"
        Me.AccountName.ReadOnly = True
        Me.AccountName.Width = 250
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(821, 31)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "General Ledger Master"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cmdAvailableNo)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.AccountGrid)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.cmbGroupType)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.txtCode)
        Me.Panel2.Controls.Add(Me.cmbUnderGroup)
        Me.Panel2.Controls.Add(Me.txtCode1)
        Me.Panel2.Controls.Add(Me.chkLinkedTo)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.chkOpen)
        Me.Panel2.Controls.Add(Me.txtCode2)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.cmbLinkedTo)
        Me.Panel2.Controls.Add(Me.txtCode3)
        Me.Panel2.Controls.Add(Me.txtGroupCode)
        Me.Panel2.Controls.Add(Me.txtJointCode)
        Me.Panel2.Controls.Add(Me.txtGroupName)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(4, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(820, 377)
        Me.Panel2.TabIndex = 31
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.lblDetail)
        Me.Panel4.Location = New System.Drawing.Point(140, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(349, 97)
        Me.Panel4.TabIndex = 90
        '
        'lblDetail
        '
        Me.lblDetail.AutoSize = True
        Me.lblDetail.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDetail.Location = New System.Drawing.Point(5, 6)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(104, 16)
        Me.lblDetail.TabIndex = 82
        Me.lblDetail.Text = "Account Head"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.RdbGroup)
        Me.Panel3.Controls.Add(Me.rdbLedgerAccount)
        Me.Panel3.Controls.Add(Me.rdbCostAccount)
        Me.Panel3.Location = New System.Drawing.Point(140, 281)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(348, 36)
        Me.Panel3.TabIndex = 89
        '
        'RdbGroup
        '
        Me.RdbGroup.AutoSize = True
        Me.RdbGroup.Checked = True
        Me.RdbGroup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RdbGroup.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.RdbGroup.Location = New System.Drawing.Point(5, 8)
        Me.RdbGroup.Name = "RdbGroup"
        Me.RdbGroup.Size = New System.Drawing.Size(70, 22)
        Me.RdbGroup.TabIndex = 12
        Me.RdbGroup.TabStop = True
        Me.RdbGroup.Text = "Group"
        Me.RdbGroup.UseVisualStyleBackColor = True
        '
        'rdbLedgerAccount
        '
        Me.rdbLedgerAccount.AutoSize = True
        Me.rdbLedgerAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbLedgerAccount.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.rdbLedgerAccount.Location = New System.Drawing.Point(184, 8)
        Me.rdbLedgerAccount.Name = "rdbLedgerAccount"
        Me.rdbLedgerAccount.Size = New System.Drawing.Size(136, 22)
        Me.rdbLedgerAccount.TabIndex = 14
        Me.rdbLedgerAccount.Text = "Ledger Account"
        Me.rdbLedgerAccount.UseVisualStyleBackColor = True
        '
        'rdbCostAccount
        '
        Me.rdbCostAccount.AutoSize = True
        Me.rdbCostAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbCostAccount.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.rdbCostAccount.Location = New System.Drawing.Point(76, 8)
        Me.rdbCostAccount.Name = "rdbCostAccount"
        Me.rdbCostAccount.Size = New System.Drawing.Size(108, 22)
        Me.rdbCostAccount.TabIndex = 13
        Me.rdbCostAccount.Text = "Cost Center"
        Me.rdbCostAccount.UseVisualStyleBackColor = True
        '
        'frm_Acc_Group_Master_Group_Wise
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(830, 423)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtOpenBal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Acc_Group_Master_Group_Wise"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.Panel1.ResumeLayout(False)
        CType(Me.AccountGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbGroupType As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtGroupCode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtGroupName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbUnderGroup As System.Windows.Forms.ComboBox
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents txtCode3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCode2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCode1 As System.Windows.Forms.TextBox
    Friend WithEvents txtJointCode As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtOpenBal As System.Windows.Forms.TextBox
    Friend WithEvents cmbLinkedTo As System.Windows.Forms.ComboBox
    Friend WithEvents chkOpen As System.Windows.Forms.RadioButton
    Friend WithEvents chkLinkedTo As System.Windows.Forms.RadioButton
    Friend WithEvents AccountGrid As System.Windows.Forms.DataGridView
    Friend WithEvents cmdAvailableNo As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents AccountID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccountCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccountName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RdbGroup As System.Windows.Forms.RadioButton
    Friend WithEvents rdbLedgerAccount As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCostAccount As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblDetail As System.Windows.Forms.Label
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
End Class
