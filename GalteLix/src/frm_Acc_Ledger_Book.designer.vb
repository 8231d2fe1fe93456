<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Acc_Ledger_Book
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Me.GridLedgerBook = New System.Windows.Forms.DataGridView
        Me.SrNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VrDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VrNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Narration = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Balance = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VoucherID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AccountName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colVoucherNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colVNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colVType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ModifyVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.pg = New System.Windows.Forms.ProgressBar
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chkOpBal = New System.Windows.Forms.CheckBox
        Me.dateTo = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.dateFrom = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbLedgerType = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtNarration = New System.Windows.Forms.TextBox
        Me.btnSelectAll = New System.Windows.Forms.Button
        Me.btnClearAll = New System.Windows.Forms.Button
        Me.cmdView = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdReset = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbReference = New System.Windows.Forms.ComboBox
        Me.lvHeads = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbOrderBy = New System.Windows.Forms.ComboBox
        Me.cmdCloseOption = New System.Windows.Forms.Button
        Me.cmdPrintOption = New System.Windows.Forms.Button
        Me.optSelected = New System.Windows.Forms.RadioButton
        Me.optAll = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.GridLedgerBook, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridLedgerBook
        '
        Me.GridLedgerBook.AllowUserToAddRows = False
        Me.GridLedgerBook.AllowUserToDeleteRows = False
        Me.GridLedgerBook.AllowUserToOrderColumns = True
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GridLedgerBook.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle40
        Me.GridLedgerBook.BackgroundColor = System.Drawing.Color.White
        Me.GridLedgerBook.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridLedgerBook.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridLedgerBook.ColumnHeadersHeight = 25
        Me.GridLedgerBook.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SrNo, Me.VrDate, Me.VrNo, Me.Narration, Me.Debit, Me.Credit, Me.Balance, Me.VoucherID, Me.AccountName, Me.colVoucherNo, Me.colVNo, Me.colVType})
        Me.GridLedgerBook.ContextMenuStrip = Me.ContextMenuStrip1
        Me.GridLedgerBook.GridColor = System.Drawing.Color.Cyan
        Me.GridLedgerBook.Location = New System.Drawing.Point(253, 29)
        Me.GridLedgerBook.MultiSelect = False
        Me.GridLedgerBook.Name = "GridLedgerBook"
        Me.GridLedgerBook.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridLedgerBook.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GridLedgerBook.RowHeadersVisible = False
        Me.GridLedgerBook.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightCoral
        Me.GridLedgerBook.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.GridLedgerBook.RowTemplate.Height = 18
        Me.GridLedgerBook.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridLedgerBook.Size = New System.Drawing.Size(722, 403)
        Me.GridLedgerBook.TabIndex = 38
        '
        'SrNo
        '
        Me.SrNo.HeaderText = "SrNo"
        Me.SrNo.Name = "SrNo"
        Me.SrNo.ReadOnly = True
        Me.SrNo.Width = 50
        '
        'VrDate
        '
        Me.VrDate.HeaderText = "VrDate"
        Me.VrDate.Name = "VrDate"
        Me.VrDate.ReadOnly = True
        Me.VrDate.Width = 75
        '
        'VrNo
        '
        Me.VrNo.HeaderText = "VrNo"
        Me.VrNo.Name = "VrNo"
        Me.VrNo.ReadOnly = True
        Me.VrNo.Width = 75
        '
        'Narration
        '
        Me.Narration.HeaderText = "Particular"
        Me.Narration.Name = "Narration"
        Me.Narration.ReadOnly = True
        Me.Narration.Width = 220
        '
        'Debit
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Debit.DefaultCellStyle = DataGridViewCellStyle41
        Me.Debit.HeaderText = "Debit"
        Me.Debit.Name = "Debit"
        Me.Debit.ReadOnly = True
        '
        'Credit
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Credit.DefaultCellStyle = DataGridViewCellStyle42
        Me.Credit.HeaderText = "Credit"
        Me.Credit.Name = "Credit"
        Me.Credit.ReadOnly = True
        '
        'Balance
        '
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Balance.DefaultCellStyle = DataGridViewCellStyle2
        Me.Balance.HeaderText = "Balance"
        Me.Balance.Name = "Balance"
        Me.Balance.ReadOnly = True
        '
        'VoucherID
        '
        Me.VoucherID.HeaderText = "VoucherID"
        Me.VoucherID.Name = "VoucherID"
        Me.VoucherID.ReadOnly = True
        Me.VoucherID.Visible = False
        '
        'AccountName
        '
        Me.AccountName.HeaderText = "AccountName"
        Me.AccountName.Name = "AccountName"
        Me.AccountName.ReadOnly = True
        Me.AccountName.Visible = False
        '
        'colVoucherNo
        '
        Me.colVoucherNo.HeaderText = "Column1"
        Me.colVoucherNo.Name = "colVoucherNo"
        Me.colVoucherNo.ReadOnly = True
        Me.colVoucherNo.Visible = False
        '
        'colVNo
        '
        Me.colVNo.HeaderText = "Column1"
        Me.colVNo.Name = "colVNo"
        Me.colVNo.ReadOnly = True
        Me.colVNo.Visible = False
        '
        'colVType
        '
        Me.colVType.HeaderText = "Column1"
        Me.colVType.Name = "colVType"
        Me.colVType.ReadOnly = True
        Me.colVType.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModifyVoucherToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(149, 26)
        Me.ContextMenuStrip1.Text = "Modify"
        '
        'ModifyVoucherToolStripMenuItem
        '
        Me.ModifyVoucherToolStripMenuItem.Name = "ModifyVoucherToolStripMenuItem"
        Me.ModifyVoucherToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.ModifyVoucherToolStripMenuItem.Text = "Modify Voucher"
        '
        'pg
        '
        Me.pg.Location = New System.Drawing.Point(253, 444)
        Me.pg.Name = "pg"
        Me.pg.Size = New System.Drawing.Size(715, 20)
        Me.pg.TabIndex = 37
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.chkOpBal)
        Me.Panel2.Controls.Add(Me.dateTo)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.dateFrom)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.cmbLedgerType)
        Me.Panel2.Location = New System.Drawing.Point(5, 43)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(980, 49)
        Me.Panel2.TabIndex = 36
        '
        'chkOpBal
        '
        Me.chkOpBal.AutoSize = True
        Me.chkOpBal.Location = New System.Drawing.Point(672, 15)
        Me.chkOpBal.Name = "chkOpBal"
        Me.chkOpBal.Size = New System.Drawing.Size(133, 17)
        Me.chkOpBal.TabIndex = 45
        Me.chkOpBal.Text = "With Opening Balance"
        Me.chkOpBal.UseVisualStyleBackColor = True
        '
        'dateTo
        '
        Me.dateTo.CustomFormat = "dd/MM/yyyy"
        Me.dateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dateTo.Location = New System.Drawing.Point(555, 13)
        Me.dateTo.Name = "dateTo"
        Me.dateTo.Size = New System.Drawing.Size(98, 20)
        Me.dateTo.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(477, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "To Date :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dateFrom
        '
        Me.dateFrom.CustomFormat = "dd/MM/yyyy"
        Me.dateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dateFrom.Location = New System.Drawing.Point(348, 13)
        Me.dateFrom.Name = "dateFrom"
        Me.dateFrom.Size = New System.Drawing.Size(110, 20)
        Me.dateFrom.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(257, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "From Date :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "Ledger Type"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbLedgerType
        '
        Me.cmbLedgerType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLedgerType.FormattingEnabled = True
        Me.cmbLedgerType.Items.AddRange(New Object() {"General", "Sundary Debtors", "Sundary Creditors", "Advance"})
        Me.cmbLedgerType.Location = New System.Drawing.Point(90, 13)
        Me.cmbLedgerType.Name = "cmbLedgerType"
        Me.cmbLedgerType.Size = New System.Drawing.Size(148, 21)
        Me.cmbLedgerType.TabIndex = 32
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtNarration)
        Me.Panel1.Controls.Add(Me.btnSelectAll)
        Me.Panel1.Controls.Add(Me.btnClearAll)
        Me.Panel1.Controls.Add(Me.cmdView)
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Panel1.Controls.Add(Me.cmdPrint)
        Me.Panel1.Controls.Add(Me.cmdReset)
        Me.Panel1.Location = New System.Drawing.Point(5, 573)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(981, 45)
        Me.Panel1.TabIndex = 31
        '
        'txtNarration
        '
        Me.txtNarration.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNarration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNarration.ForeColor = System.Drawing.Color.Black
        Me.txtNarration.Location = New System.Drawing.Point(167, 2)
        Me.txtNarration.Multiline = True
        Me.txtNarration.Name = "txtNarration"
        Me.txtNarration.Size = New System.Drawing.Size(532, 34)
        Me.txtNarration.TabIndex = 33
        '
        'btnSelectAll
        '
        Me.btnSelectAll.BackColor = System.Drawing.Color.Transparent
        Me.btnSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectAll.Location = New System.Drawing.Point(87, 6)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(74, 26)
        Me.btnSelectAll.TabIndex = 32
        Me.btnSelectAll.Text = "&Select All"
        Me.btnSelectAll.UseVisualStyleBackColor = False
        '
        'btnClearAll
        '
        Me.btnClearAll.BackColor = System.Drawing.Color.Transparent
        Me.btnClearAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearAll.Location = New System.Drawing.Point(7, 6)
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.Size = New System.Drawing.Size(74, 26)
        Me.btnClearAll.TabIndex = 31
        Me.btnClearAll.Text = "&Clear All"
        Me.btnClearAll.UseVisualStyleBackColor = False
        '
        'cmdView
        '
        Me.cmdView.BackColor = System.Drawing.Color.Transparent
        Me.cmdView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdView.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdView.Location = New System.Drawing.Point(704, 6)
        Me.cmdView.Name = "cmdView"
        Me.cmdView.Size = New System.Drawing.Size(67, 26)
        Me.cmdView.TabIndex = 26
        Me.cmdView.Text = "&View"
        Me.cmdView.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(910, 6)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(67, 26)
        Me.cmdClose.TabIndex = 28
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.Transparent
        Me.cmdPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(772, 6)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(67, 26)
        Me.cmdPrint.TabIndex = 30
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.Color.Transparent
        Me.cmdReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReset.Location = New System.Drawing.Point(842, 6)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(67, 26)
        Me.cmdReset.TabIndex = 27
        Me.cmdReset.Text = "&Reset"
        Me.cmdReset.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(981, 31)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Ledger Book"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.cmbReference)
        Me.Panel3.Controls.Add(Me.lvHeads)
        Me.Panel3.Controls.Add(Me.GroupBox5)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.pg)
        Me.Panel3.Controls.Add(Me.GridLedgerBook)
        Me.Panel3.Location = New System.Drawing.Point(5, 95)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(980, 472)
        Me.Panel3.TabIndex = 40
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 13)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "Ledger Type"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbReference
        '
        Me.cmbReference.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReference.FormattingEnabled = True
        Me.cmbReference.Items.AddRange(New Object() {"Ledger", "Cost Center", "Reference Ledger"})
        Me.cmbReference.Location = New System.Drawing.Point(77, 34)
        Me.cmbReference.Name = "cmbReference"
        Me.cmbReference.Size = New System.Drawing.Size(168, 21)
        Me.cmbReference.TabIndex = 43
        '
        'lvHeads
        '
        Me.lvHeads.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvHeads.BackColor = System.Drawing.Color.AliceBlue
        Me.lvHeads.BackgroundImageTiled = True
        Me.lvHeads.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvHeads.CheckBoxes = True
        Me.lvHeads.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader1})
        Me.lvHeads.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvHeads.FullRowSelect = True
        Me.lvHeads.HideSelection = False
        Me.lvHeads.Location = New System.Drawing.Point(6, 69)
        Me.lvHeads.Name = "lvHeads"
        Me.lvHeads.Size = New System.Drawing.Size(244, 393)
        Me.lvHeads.TabIndex = 42
        Me.lvHeads.UseCompatibleStateImageBehavior = False
        Me.lvHeads.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Head"
        Me.ColumnHeader3.Width = 210
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Code"
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Code"
        Me.ColumnHeader1.Width = 100
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.cmbOrderBy)
        Me.GroupBox5.Controls.Add(Me.cmdCloseOption)
        Me.GroupBox5.Controls.Add(Me.cmdPrintOption)
        Me.GroupBox5.Controls.Add(Me.optSelected)
        Me.GroupBox5.Controls.Add(Me.optAll)
        Me.GroupBox5.Location = New System.Drawing.Point(491, 170)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(227, 121)
        Me.GroupBox5.TabIndex = 41
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Print Option"
        Me.GroupBox5.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Order by"
        '
        'cmbOrderBy
        '
        Me.cmbOrderBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrderBy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbOrderBy.FormattingEnabled = True
        Me.cmbOrderBy.Items.AddRange(New Object() {"Account Code", "Account Name"})
        Me.cmbOrderBy.Location = New System.Drawing.Point(100, 19)
        Me.cmbOrderBy.Name = "cmbOrderBy"
        Me.cmbOrderBy.Size = New System.Drawing.Size(121, 21)
        Me.cmbOrderBy.TabIndex = 22
        '
        'cmdCloseOption
        '
        Me.cmdCloseOption.BackColor = System.Drawing.Color.Transparent
        Me.cmdCloseOption.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCloseOption.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCloseOption.Location = New System.Drawing.Point(160, 88)
        Me.cmdCloseOption.Name = "cmdCloseOption"
        Me.cmdCloseOption.Size = New System.Drawing.Size(61, 23)
        Me.cmdCloseOption.TabIndex = 21
        Me.cmdCloseOption.Text = "&Close"
        Me.cmdCloseOption.UseVisualStyleBackColor = False
        '
        'cmdPrintOption
        '
        Me.cmdPrintOption.BackColor = System.Drawing.Color.Transparent
        Me.cmdPrintOption.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrintOption.Location = New System.Drawing.Point(84, 88)
        Me.cmdPrintOption.Name = "cmdPrintOption"
        Me.cmdPrintOption.Size = New System.Drawing.Size(61, 23)
        Me.cmdPrintOption.TabIndex = 19
        Me.cmdPrintOption.Text = "&Ok"
        Me.cmdPrintOption.UseVisualStyleBackColor = False
        '
        'optSelected
        '
        Me.optSelected.AutoSize = True
        Me.optSelected.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optSelected.Location = New System.Drawing.Point(106, 52)
        Me.optSelected.Name = "optSelected"
        Me.optSelected.Size = New System.Drawing.Size(102, 17)
        Me.optSelected.TabIndex = 1
        Me.optSelected.Text = "Selected Ledger"
        Me.optSelected.UseVisualStyleBackColor = True
        '
        'optAll
        '
        Me.optAll.AutoSize = True
        Me.optAll.Checked = True
        Me.optAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optAll.Location = New System.Drawing.Point(20, 52)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(71, 17)
        Me.optAll.TabIndex = 0
        Me.optAll.TabStop = True
        Me.optAll.Text = "All Ledger"
        Me.optAll.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(969, 24)
        Me.Label4.TabIndex = 40
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Acc_Ledger_Book
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(988, 622)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Acc_Ledger_Book"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        CType(Me.GridLedgerBook, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents cmdView As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbLedgerType As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pg As System.Windows.Forms.ProgressBar
    Friend WithEvents GridLedgerBook As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCloseOption As System.Windows.Forms.Button
    Friend WithEvents cmdPrintOption As System.Windows.Forms.Button
    Friend WithEvents optSelected As System.Windows.Forms.RadioButton
    Friend WithEvents optAll As System.Windows.Forms.RadioButton
    Friend WithEvents lvHeads As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmbReference As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnClearAll As System.Windows.Forms.Button
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents txtNarration As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ModifyVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VrDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Narration As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Debit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Balance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VoucherID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccountName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVoucherNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbOrderBy As System.Windows.Forms.ComboBox
    Friend WithEvents chkOpBal As System.Windows.Forms.CheckBox
End Class
