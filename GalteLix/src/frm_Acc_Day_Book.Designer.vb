<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Acc_Day_Book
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle1 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        Me.DateTo = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.DateFrom = New System.Windows.Forms.DateTimePicker
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdReset = New System.Windows.Forms.Button
        Me.cmdView = New System.Windows.Forms.Button
        Me.PrintDialogArray1 = New Microsoft.VisualBasic.Compatibility.VB6.PrintDialogArray(Me.components)
        Me.CashGrid = New System.Windows.Forms.DataGridView
        Me.VNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AccountCodeR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AccountHeadR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Receipts = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VNoP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AccountCodeP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AccountHeadP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Payments = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label4 = New System.Windows.Forms.Label
        Me.PG = New System.Windows.Forms.ProgressBar
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rdbAll = New System.Windows.Forms.RadioButton
        Me.rdbTrans = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ModifyVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.rdb132 = New System.Windows.Forms.RadioButton
        Me.rdb80 = New System.Windows.Forms.RadioButton
        Me.Panel1.SuspendLayout()
        CType(Me.PrintDialogArray1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DateTo
        '
        Me.DateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTo.Location = New System.Drawing.Point(521, 8)
        Me.DateTo.Name = "DateTo"
        Me.DateTo.Size = New System.Drawing.Size(113, 22)
        Me.DateTo.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(412, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 22)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "To Date :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(206, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "From Date :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateFrom
        '
        Me.DateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateFrom.Location = New System.Drawing.Point(315, 8)
        Me.DateFrom.Name = "DateFrom"
        Me.DateFrom.Size = New System.Drawing.Size(112, 22)
        Me.DateFrom.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.rdb80)
        Me.Panel1.Controls.Add(Me.rdb132)
        Me.Panel1.Controls.Add(Me.cmdPrint)
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Panel1.Controls.Add(Me.cmdReset)
        Me.Panel1.Controls.Add(Me.cmdView)
        Me.Panel1.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(8, 512)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(953, 36)
        Me.Panel1.TabIndex = 23
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.Transparent
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(710, 4)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(74, 26)
        Me.cmdPrint.TabIndex = 8
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(870, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(74, 26)
        Me.cmdClose.TabIndex = 7
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.Color.Transparent
        Me.cmdReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReset.Location = New System.Drawing.Point(790, 4)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(74, 26)
        Me.cmdReset.TabIndex = 6
        Me.cmdReset.Text = "&Reset"
        Me.cmdReset.UseVisualStyleBackColor = False
        '
        'cmdView
        '
        Me.cmdView.BackColor = System.Drawing.Color.Transparent
        Me.cmdView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdView.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdView.Location = New System.Drawing.Point(630, 4)
        Me.cmdView.Name = "cmdView"
        Me.cmdView.Size = New System.Drawing.Size(74, 26)
        Me.cmdView.TabIndex = 5
        Me.cmdView.Text = "&View"
        Me.cmdView.UseVisualStyleBackColor = False
        '
        'CashGrid
        '
        Me.CashGrid.AllowUserToAddRows = False
        Me.CashGrid.AllowUserToDeleteRows = False
        Me.CashGrid.AllowUserToResizeColumns = False
        Me.CashGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        Me.CashGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.CashGrid.BackgroundColor = System.Drawing.Color.White
        Me.CashGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.CashGrid.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CashGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.CashGrid.ColumnHeadersHeight = 25
        Me.CashGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.VNo, Me.AccountCodeR, Me.AccountHeadR, Me.Receipts, Me.VNoP, Me.AccountCodeP, Me.AccountHeadP, Me.Payments})
        Me.CashGrid.GridColor = System.Drawing.Color.Cyan
        Me.CashGrid.Location = New System.Drawing.Point(8, 12)
        Me.CashGrid.MultiSelect = False
        Me.CashGrid.Name = "CashGrid"
        Me.CashGrid.ReadOnly = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CashGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.CashGrid.RowHeadersVisible = False
        Me.CashGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightCoral
        Me.CashGrid.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.CashGrid.RowTemplate.Height = 22
        Me.CashGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CashGrid.Size = New System.Drawing.Size(954, 468)
        Me.CashGrid.TabIndex = 3
        '
        'VNo
        '
        Me.VNo.HeaderText = "VNo"
        Me.VNo.Name = "VNo"
        Me.VNo.ReadOnly = True
        Me.VNo.Width = 50
        '
        'AccountCodeR
        '
        Me.AccountCodeR.HeaderText = "Account Code"
        Me.AccountCodeR.Name = "AccountCodeR"
        Me.AccountCodeR.ReadOnly = True
        Me.AccountCodeR.Width = 150
        '
        'AccountHeadR
        '
        Me.AccountHeadR.HeaderText = "Account Head"
        Me.AccountHeadR.Name = "AccountHeadR"
        Me.AccountHeadR.ReadOnly = True
        Me.AccountHeadR.Width = 150
        '
        'Receipts
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Receipts.DefaultCellStyle = DataGridViewCellStyle3
        Me.Receipts.HeaderText = "Receipts"
        Me.Receipts.Name = "Receipts"
        Me.Receipts.ReadOnly = True
        '
        'VNoP
        '
        Me.VNoP.HeaderText = "VNo"
        Me.VNoP.Name = "VNoP"
        Me.VNoP.ReadOnly = True
        Me.VNoP.Width = 50
        '
        'AccountCodeP
        '
        Me.AccountCodeP.HeaderText = "Account Code"
        Me.AccountCodeP.Name = "AccountCodeP"
        Me.AccountCodeP.ReadOnly = True
        Me.AccountCodeP.Width = 150
        '
        'AccountHeadP
        '
        Me.AccountHeadP.HeaderText = "Account Head"
        Me.AccountHeadP.Name = "AccountHeadP"
        Me.AccountHeadP.ReadOnly = True
        Me.AccountHeadP.Width = 150
        '
        'Payments
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Payments.DefaultCellStyle = DataGridViewCellStyle4
        Me.Payments.HeaderText = "Payments"
        Me.Payments.Name = "Payments"
        Me.Payments.ReadOnly = True
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(975, 31)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Cash Book"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PG
        '
        Me.PG.Location = New System.Drawing.Point(8, 485)
        Me.PG.Name = "PG"
        Me.PG.Size = New System.Drawing.Size(955, 21)
        Me.PG.TabIndex = 25
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.rdbAll)
        Me.Panel2.Controls.Add(Me.rdbTrans)
        Me.Panel2.Controls.Add(Me.DateTo)
        Me.Panel2.Controls.Add(Me.DateFrom)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(9, 41)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(975, 40)
        Me.Panel2.TabIndex = 26
        '
        'rdbAll
        '
        Me.rdbAll.AutoSize = True
        Me.rdbAll.Location = New System.Drawing.Point(119, 10)
        Me.rdbAll.Name = "rdbAll"
        Me.rdbAll.Size = New System.Drawing.Size(36, 17)
        Me.rdbAll.TabIndex = 5
        Me.rdbAll.Text = "All"
        Me.rdbAll.UseVisualStyleBackColor = True
        '
        'rdbTrans
        '
        Me.rdbTrans.AutoSize = True
        Me.rdbTrans.Checked = True
        Me.rdbTrans.Location = New System.Drawing.Point(9, 10)
        Me.rdbTrans.Name = "rdbTrans"
        Me.rdbTrans.Size = New System.Drawing.Size(105, 17)
        Me.rdbTrans.TabIndex = 4
        Me.rdbTrans.TabStop = True
        Me.rdbTrans.Text = "Transaction Only"
        Me.rdbTrans.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.CashGrid)
        Me.Panel3.Controls.Add(Me.PG)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Location = New System.Drawing.Point(10, 85)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(975, 554)
        Me.Panel3.TabIndex = 27
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModifyVoucherToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(149, 26)
        '
        'ModifyVoucherToolStripMenuItem
        '
        Me.ModifyVoucherToolStripMenuItem.Name = "ModifyVoucherToolStripMenuItem"
        Me.ModifyVoucherToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.ModifyVoucherToolStripMenuItem.Text = "Modify Voucher"
        '
        'rdb132
        '
        Me.rdb132.AutoSize = True
        Me.rdb132.Location = New System.Drawing.Point(405, 7)
        Me.rdb132.Name = "rdb132"
        Me.rdb132.Size = New System.Drawing.Size(111, 21)
        Me.rdb132.TabIndex = 9
        Me.rdb132.Text = "132 Column"
        Me.rdb132.UseVisualStyleBackColor = True
        '
        'rdb80
        '
        Me.rdb80.AutoSize = True
        Me.rdb80.Checked = True
        Me.rdb80.Location = New System.Drawing.Point(522, 7)
        Me.rdb80.Name = "rdb80"
        Me.rdb80.Size = New System.Drawing.Size(102, 21)
        Me.rdb80.TabIndex = 10
        Me.rdb80.TabStop = True
        Me.rdb80.Text = "80 Column"
        Me.rdb80.UseVisualStyleBackColor = True
        '
        'frm_Acc_Day_Book
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(993, 646)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Acc_Day_Book"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PrintDialogArray1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CashGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents cmdView As System.Windows.Forms.Button
    Friend WithEvents PrintDialogArray1 As Microsoft.VisualBasic.Compatibility.VB6.PrintDialogArray
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CashGrid As System.Windows.Forms.DataGridView
    Friend WithEvents VNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccountCodeR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccountHeadR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Receipts As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VNoP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccountCodeP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccountHeadP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Payments As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PG As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ModifyVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rdbAll As System.Windows.Forms.RadioButton
    Friend WithEvents rdbTrans As System.Windows.Forms.RadioButton
    Friend WithEvents rdb80 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb132 As System.Windows.Forms.RadioButton
End Class
