<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Payment_Voucher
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbReferenceHead = New System.Windows.Forms.ComboBox
        Me.txtAmount = New NumbarTextBox.NumbarTextBox
        Me.txtDate = New System.Windows.Forms.TextBox
        Me.lstVoucher = New System.Windows.Forms.ListView
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtNarration = New System.Windows.Forms.TextBox
        Me.lblCreditAmount = New System.Windows.Forms.Label
        Me.cmbAccountMaster = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbAmounttype = New System.Windows.Forms.ComboBox
        Me.txtVoucherNo = New System.Windows.Forms.TextBox
        Me.lblDebitAmount = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.cmdAddEntry = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAccount_Name = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtAccountCode = New System.Windows.Forms.TextBox
        Me.lblDiffence = New System.Windows.Forms.Label
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.cmdSaveUpdate = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GridAccountList = New System.Windows.Forms.DataGridView
        Me.txtSearchAccountName = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chkBOxDos = New System.Windows.Forms.CheckBox
        Me.chkBoxLaser = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblVoucherType = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmbCostCenter = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtVNo1 = New System.Windows.Forms.TextBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.GridAccountList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.Label4.Location = New System.Drawing.Point(13, 78)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 18)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Reference Head"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbReferenceHead
        '
        Me.cmbReferenceHead.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbReferenceHead.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbReferenceHead.BackColor = System.Drawing.Color.White
        Me.cmbReferenceHead.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReferenceHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbReferenceHead.FormattingEnabled = True
        Me.cmbReferenceHead.Location = New System.Drawing.Point(171, 76)
        Me.cmbReferenceHead.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbReferenceHead.Name = "cmbReferenceHead"
        Me.cmbReferenceHead.Size = New System.Drawing.Size(417, 24)
        Me.cmbReferenceHead.TabIndex = 3
        '
        'txtAmount
        '
        Me.txtAmount.AllowDecimal = "2"
        Me.txtAmount.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.GotFoucsColor = System.Drawing.Color.Ivory
        Me.txtAmount.Location = New System.Drawing.Point(657, 78)
        Me.txtAmount.LostFoucsColor = System.Drawing.Color.Empty
        Me.txtAmount.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAmount.MaxLength = 18
        Me.txtAmount.MaxValue = New Decimal(New Integer() {1569325055, 23283064, 0, 0})
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(149, 24)
        Me.txtAmount.TabIndex = 4
        Me.txtAmount.Value = ""
        '
        'txtDate
        '
        Me.txtDate.BackColor = System.Drawing.Color.White
        Me.txtDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate.Location = New System.Drawing.Point(173, 14)
        Me.txtDate.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDate.MaxLength = 15
        Me.txtDate.Name = "txtDate"
        Me.txtDate.ReadOnly = True
        Me.txtDate.Size = New System.Drawing.Size(168, 22)
        Me.txtDate.TabIndex = 0
        '
        'lstVoucher
        '
        Me.lstVoucher.BackColor = System.Drawing.Color.White
        Me.lstVoucher.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstVoucher.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstVoucher.FullRowSelect = True
        Me.lstVoucher.GridLines = True
        Me.lstVoucher.Location = New System.Drawing.Point(16, 140)
        Me.lstVoucher.Margin = New System.Windows.Forms.Padding(4)
        Me.lstVoucher.Name = "lstVoucher"
        Me.lstVoucher.Size = New System.Drawing.Size(925, 308)
        Me.lstVoucher.TabIndex = 9
        Me.lstVoucher.TabStop = False
        Me.lstVoucher.UseCompatibleStateImageBehavior = False
        Me.lstVoucher.View = System.Windows.Forms.View.Details
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.Label15.Location = New System.Drawing.Point(13, 110)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 18)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "Narration "
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNarration
        '
        Me.txtNarration.BackColor = System.Drawing.Color.White
        Me.txtNarration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNarration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNarration.Location = New System.Drawing.Point(173, 107)
        Me.txtNarration.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNarration.MaxLength = 200
        Me.txtNarration.Name = "txtNarration"
        Me.txtNarration.Size = New System.Drawing.Size(565, 22)
        Me.txtNarration.TabIndex = 5
        '
        'lblCreditAmount
        '
        Me.lblCreditAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditAmount.Location = New System.Drawing.Point(567, 462)
        Me.lblCreditAmount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCreditAmount.Name = "lblCreditAmount"
        Me.lblCreditAmount.Size = New System.Drawing.Size(116, 18)
        Me.lblCreditAmount.TabIndex = 18
        Me.lblCreditAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCreditAmount.Visible = False
        '
        'cmbAccountMaster
        '
        Me.cmbAccountMaster.BackColor = System.Drawing.Color.Transparent
        Me.cmbAccountMaster.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbAccountMaster.Location = New System.Drawing.Point(536, 6)
        Me.cmbAccountMaster.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbAccountMaster.Name = "cmbAccountMaster"
        Me.cmbAccountMaster.Size = New System.Drawing.Size(101, 28)
        Me.cmbAccountMaster.TabIndex = 8
        Me.cmbAccountMaster.TabStop = False
        Me.cmbAccountMaster.Text = "New   &Ledger"
        Me.cmbAccountMaster.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.Label2.Location = New System.Drawing.Point(552, 16)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Voucher No "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(13, 16)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Voucher Date "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbAmounttype
        '
        Me.cmbAmounttype.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.cmbAmounttype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cmbAmounttype.Enabled = False
        Me.cmbAmounttype.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbAmounttype.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAmounttype.FormattingEnabled = True
        Me.cmbAmounttype.Items.AddRange(New Object() {"Debit", "Credit"})
        Me.cmbAmounttype.Location = New System.Drawing.Point(861, 16)
        Me.cmbAmounttype.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbAmounttype.Name = "cmbAmounttype"
        Me.cmbAmounttype.Size = New System.Drawing.Size(88, 22)
        Me.cmbAmounttype.TabIndex = 5
        Me.cmbAmounttype.Visible = False
        '
        'txtVoucherNo
        '
        Me.txtVoucherNo.BackColor = System.Drawing.Color.White
        Me.txtVoucherNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVoucherNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoucherNo.Location = New System.Drawing.Point(707, 14)
        Me.txtVoucherNo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtVoucherNo.MaxLength = 9
        Me.txtVoucherNo.Name = "txtVoucherNo"
        Me.txtVoucherNo.Size = New System.Drawing.Size(91, 22)
        Me.txtVoucherNo.TabIndex = 3
        Me.txtVoucherNo.TabStop = False
        '
        'lblDebitAmount
        '
        Me.lblDebitAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebitAmount.Location = New System.Drawing.Point(434, 463)
        Me.lblDebitAmount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDebitAmount.Name = "lblDebitAmount"
        Me.lblDebitAmount.Size = New System.Drawing.Size(121, 16)
        Me.lblDebitAmount.TabIndex = 17
        Me.lblDebitAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(284, 463)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 16)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Total Amount :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdSearch
        '
        Me.cmdSearch.BackColor = System.Drawing.Color.White
        Me.cmdSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSearch.Location = New System.Drawing.Point(685, 14)
        Me.cmdSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(53, 23)
        Me.cmdSearch.TabIndex = 1
        Me.cmdSearch.Text = "+++"
        Me.cmdSearch.UseVisualStyleBackColor = False
        '
        'cmdAddEntry
        '
        Me.cmdAddEntry.BackColor = System.Drawing.Color.Transparent
        Me.cmdAddEntry.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAddEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddEntry.Location = New System.Drawing.Point(747, 107)
        Me.cmdAddEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdAddEntry.Name = "cmdAddEntry"
        Me.cmdAddEntry.Size = New System.Drawing.Size(59, 27)
        Me.cmdAddEntry.TabIndex = 6
        Me.cmdAddEntry.Text = "Add"
        Me.cmdAddEntry.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.Label5.Location = New System.Drawing.Point(589, 80)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 18)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Amount"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAccount_Name
        '
        Me.txtAccount_Name.BackColor = System.Drawing.Color.White
        Me.txtAccount_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAccount_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccount_Name.Location = New System.Drawing.Point(336, 16)
        Me.txtAccount_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAccount_Name.MaxLength = 2
        Me.txtAccount_Name.Name = "txtAccount_Name"
        Me.txtAccount_Name.ReadOnly = True
        Me.txtAccount_Name.Size = New System.Drawing.Size(337, 22)
        Me.txtAccount_Name.TabIndex = 3
        Me.txtAccount_Name.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.Label3.Location = New System.Drawing.Point(13, 18)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 18)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Account Code "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAccountCode
        '
        Me.txtAccountCode.BackColor = System.Drawing.Color.White
        Me.txtAccountCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAccountCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountCode.Location = New System.Drawing.Point(173, 16)
        Me.txtAccountCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAccountCode.MaxLength = 15
        Me.txtAccountCode.Name = "txtAccountCode"
        Me.txtAccountCode.ReadOnly = True
        Me.txtAccountCode.Size = New System.Drawing.Size(166, 22)
        Me.txtAccountCode.TabIndex = 1
        Me.txtAccountCode.TabStop = False
        '
        'lblDiffence
        '
        Me.lblDiffence.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiffence.Location = New System.Drawing.Point(712, 463)
        Me.lblDiffence.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDiffence.Name = "lblDiffence"
        Me.lblDiffence.Size = New System.Drawing.Size(121, 16)
        Me.lblDiffence.TabIndex = 25
        Me.lblDiffence.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiffence.Visible = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.Transparent
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(842, 6)
        Me.cmdExit.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(100, 28)
        Me.cmdExit.TabIndex = 9
        Me.cmdExit.Text = "Close"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmdClear
        '
        Me.cmdClear.BackColor = System.Drawing.Color.Transparent
        Me.cmdClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.Location = New System.Drawing.Point(740, 6)
        Me.cmdClear.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(100, 28)
        Me.cmdClear.TabIndex = 8
        Me.cmdClear.Text = "Reset"
        Me.cmdClear.UseVisualStyleBackColor = False
        '
        'cmdSaveUpdate
        '
        Me.cmdSaveUpdate.BackColor = System.Drawing.Color.Transparent
        Me.cmdSaveUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSaveUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveUpdate.Location = New System.Drawing.Point(636, 6)
        Me.cmdSaveUpdate.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSaveUpdate.Name = "cmdSaveUpdate"
        Me.cmdSaveUpdate.Size = New System.Drawing.Size(101, 28)
        Me.cmdSaveUpdate.TabIndex = 7
        Me.cmdSaveUpdate.Text = "Save"
        Me.cmdSaveUpdate.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(972, 629)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.GridAccountList)
        Me.GroupBox5.Controls.Add(Me.txtSearchAccountName)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 88)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(744, 424)
        Me.GroupBox5.TabIndex = 21
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.Label7.Location = New System.Drawing.Point(63, 19)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 18)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Ledger Name"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridAccountList
        '
        Me.GridAccountList.AllowUserToAddRows = False
        Me.GridAccountList.AllowUserToDeleteRows = False
        Me.GridAccountList.AllowUserToOrderColumns = True
        Me.GridAccountList.AllowUserToResizeColumns = False
        Me.GridAccountList.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GridAccountList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GridAccountList.BackgroundColor = System.Drawing.Color.White
        Me.GridAccountList.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridAccountList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridAccountList.ColumnHeadersHeight = 25
        Me.GridAccountList.ColumnHeadersVisible = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.MintCream
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.DarkSeaGreen
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridAccountList.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridAccountList.GridColor = System.Drawing.Color.Cyan
        Me.GridAccountList.Location = New System.Drawing.Point(16, 54)
        Me.GridAccountList.Margin = New System.Windows.Forms.Padding(4)
        Me.GridAccountList.MultiSelect = False
        Me.GridAccountList.Name = "GridAccountList"
        Me.GridAccountList.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridAccountList.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridAccountList.RowHeadersVisible = False
        Me.GridAccountList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.MintCream
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.DarkSeaGreen
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        Me.GridAccountList.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.GridAccountList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridAccountList.Size = New System.Drawing.Size(706, 349)
        Me.GridAccountList.TabIndex = 13
        '
        'txtSearchAccountName
        '
        Me.txtSearchAccountName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearchAccountName.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearchAccountName.Location = New System.Drawing.Point(183, 20)
        Me.txtSearchAccountName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSearchAccountName.MaxLength = 15
        Me.txtSearchAccountName.Name = "txtSearchAccountName"
        Me.txtSearchAccountName.Size = New System.Drawing.Size(358, 22)
        Me.txtSearchAccountName.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.chkBOxDos)
        Me.Panel2.Controls.Add(Me.chkBoxLaser)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.cmdExit)
        Me.Panel2.Controls.Add(Me.cmdClear)
        Me.Panel2.Controls.Add(Me.cmdSaveUpdate)
        Me.Panel2.Controls.Add(Me.cmbAccountMaster)
        Me.Panel2.Location = New System.Drawing.Point(16, 584)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(948, 40)
        Me.Panel2.TabIndex = 7
        '
        'chkBOxDos
        '
        Me.chkBOxDos.AutoSize = True
        Me.chkBOxDos.Location = New System.Drawing.Point(312, 12)
        Me.chkBOxDos.Name = "chkBOxDos"
        Me.chkBOxDos.Size = New System.Drawing.Size(123, 18)
        Me.chkBOxDos.TabIndex = 16
        Me.chkBOxDos.Text = "Dot Matrix Print"
        Me.chkBOxDos.UseVisualStyleBackColor = True
        '
        'chkBoxLaser
        '
        Me.chkBoxLaser.AutoSize = True
        Me.chkBoxLaser.Location = New System.Drawing.Point(439, 12)
        Me.chkBoxLaser.Name = "chkBoxLaser"
        Me.chkBoxLaser.Size = New System.Drawing.Size(94, 18)
        Me.chkBoxLaser.TabIndex = 15
        Me.chkBoxLaser.Text = "Laser Print"
        Me.chkBoxLaser.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(133, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(192, 18)
        Me.Label14.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(10, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(107, 18)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Cash Balance"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblVoucherType)
        Me.Panel1.Location = New System.Drawing.Point(13, 10)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(951, 34)
        Me.Panel1.TabIndex = 6
        '
        'lblVoucherType
        '
        Me.lblVoucherType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVoucherType.Location = New System.Drawing.Point(1, 5)
        Me.lblVoucherType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVoucherType.Name = "lblVoucherType"
        Me.lblVoucherType.Size = New System.Drawing.Size(944, 23)
        Me.lblVoucherType.TabIndex = 0
        Me.lblVoucherType.Text = "Payment Voucher"
        Me.lblVoucherType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.cmbCostCenter)
        Me.GroupBox4.Controls.Add(Me.lblDiffence)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.cmbReferenceHead)
        Me.GroupBox4.Controls.Add(Me.txtAmount)
        Me.GroupBox4.Controls.Add(Me.lstVoucher)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.txtNarration)
        Me.GroupBox4.Controls.Add(Me.lblCreditAmount)
        Me.GroupBox4.Controls.Add(Me.lblDebitAmount)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.cmdSearch)
        Me.GroupBox4.Controls.Add(Me.cmdAddEntry)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.txtAccount_Name)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.txtAccountCode)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 89)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(949, 488)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Georgia", 12.0!)
        Me.Label8.Location = New System.Drawing.Point(13, 48)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(91, 18)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Cost Center"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbCostCenter
        '
        Me.cmbCostCenter.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbCostCenter.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCostCenter.BackColor = System.Drawing.Color.White
        Me.cmbCostCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCostCenter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCostCenter.FormattingEnabled = True
        Me.cmbCostCenter.Location = New System.Drawing.Point(172, 45)
        Me.cmbCostCenter.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbCostCenter.Name = "cmbCostCenter"
        Me.cmbCostCenter.Size = New System.Drawing.Size(634, 24)
        Me.cmbCostCenter.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.txtVNo1)
        Me.GroupBox2.Controls.Add(Me.txtDate)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtVoucherNo)
        Me.GroupBox2.Controls.Add(Me.cmbAmounttype)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 46)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(951, 41)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'txtVNo1
        '
        Me.txtVNo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVNo1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVNo1.Location = New System.Drawing.Point(664, 14)
        Me.txtVNo1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtVNo1.MaxLength = 1
        Me.txtVNo1.Name = "txtVNo1"
        Me.txtVNo1.Size = New System.Drawing.Size(44, 22)
        Me.txtVNo1.TabIndex = 7
        Me.txtVNo1.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.ExitToolStripMenuItem, Me.RefreshToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(979, 24)
        Me.MenuStrip1.TabIndex = 29
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'frm_Payment_Voucher
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(979, 631)
        Me.ControlBox = False
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Payment_Voucher"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.GridAccountList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbReferenceHead As System.Windows.Forms.ComboBox
    Friend WithEvents txtAmount As NumbarTextBox.NumbarTextBox
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents lstVoucher As System.Windows.Forms.ListView
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtNarration As System.Windows.Forms.TextBox
    Friend WithEvents lblCreditAmount As System.Windows.Forms.Label
    Friend WithEvents cmbAccountMaster As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbAmounttype As System.Windows.Forms.ComboBox
    Friend WithEvents txtVoucherNo As System.Windows.Forms.TextBox
    Friend WithEvents lblDebitAmount As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents cmdAddEntry As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAccount_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAccountCode As System.Windows.Forms.TextBox
    Friend WithEvents lblDiffence As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdSaveUpdate As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblVoucherType As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSearchAccountName As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GridAccountList As System.Windows.Forms.DataGridView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbCostCenter As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtVNo1 As System.Windows.Forms.TextBox
    Friend WithEvents chkBoxLaser As System.Windows.Forms.CheckBox
    Friend WithEvents chkBOxDos As System.Windows.Forms.CheckBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
