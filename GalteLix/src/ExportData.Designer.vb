<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportData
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
        Me.GridVoucher = New System.Windows.Forms.DataGridView
        Me.HeadName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VoucherNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VoucherSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VoucherType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VoucherDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VoucherAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AmountType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Narration = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VoucherType1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LedgerCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReferenceCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CostCenterCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CostCenterName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UnitCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReferenceName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colVNO1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateFrom = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdReset = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdView = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpTo = New System.Windows.Forms.DateTimePicker
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        CType(Me.GridVoucher, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridVoucher
        '
        Me.GridVoucher.AllowUserToAddRows = False
        Me.GridVoucher.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridVoucher.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HeadName, Me.VoucherNo, Me.VoucherSrNo, Me.VoucherType, Me.VoucherDate, Me.VoucherAmount, Me.AmountType, Me.Narration, Me.VoucherType1, Me.LedgerCode, Me.ReferenceCode, Me.CostCenterCode, Me.CostCenterName, Me.UnitCode, Me.ReferenceName, Me.colVNO1})
        Me.GridVoucher.Location = New System.Drawing.Point(20, 52)
        Me.GridVoucher.Name = "GridVoucher"
        Me.GridVoucher.ReadOnly = True
        Me.GridVoucher.Size = New System.Drawing.Size(884, 449)
        Me.GridVoucher.TabIndex = 0
        '
        'HeadName
        '
        Me.HeadName.HeaderText = "HeadName"
        Me.HeadName.Name = "HeadName"
        Me.HeadName.ReadOnly = True
        '
        'VoucherNo
        '
        Me.VoucherNo.HeaderText = "VoucherNo"
        Me.VoucherNo.Name = "VoucherNo"
        Me.VoucherNo.ReadOnly = True
        '
        'VoucherSrNo
        '
        Me.VoucherSrNo.HeaderText = "Voucher SrNo"
        Me.VoucherSrNo.Name = "VoucherSrNo"
        Me.VoucherSrNo.ReadOnly = True
        '
        'VoucherType
        '
        Me.VoucherType.HeaderText = "Voucher Type"
        Me.VoucherType.Name = "VoucherType"
        Me.VoucherType.ReadOnly = True
        '
        'VoucherDate
        '
        Me.VoucherDate.HeaderText = "VoucherDate"
        Me.VoucherDate.Name = "VoucherDate"
        Me.VoucherDate.ReadOnly = True
        '
        'VoucherAmount
        '
        Me.VoucherAmount.HeaderText = "VoucherAmount"
        Me.VoucherAmount.Name = "VoucherAmount"
        Me.VoucherAmount.ReadOnly = True
        '
        'AmountType
        '
        Me.AmountType.HeaderText = "AmountType"
        Me.AmountType.Name = "AmountType"
        Me.AmountType.ReadOnly = True
        '
        'Narration
        '
        Me.Narration.HeaderText = "Narration"
        Me.Narration.Name = "Narration"
        Me.Narration.ReadOnly = True
        '
        'VoucherType1
        '
        Me.VoucherType1.HeaderText = "VoucherType1"
        Me.VoucherType1.Name = "VoucherType1"
        Me.VoucherType1.ReadOnly = True
        Me.VoucherType1.Visible = False
        '
        'LedgerCode
        '
        Me.LedgerCode.HeaderText = "LedgerCode"
        Me.LedgerCode.Name = "LedgerCode"
        Me.LedgerCode.ReadOnly = True
        Me.LedgerCode.Visible = False
        '
        'ReferenceCode
        '
        Me.ReferenceCode.HeaderText = "ReferenceCode"
        Me.ReferenceCode.Name = "ReferenceCode"
        Me.ReferenceCode.ReadOnly = True
        Me.ReferenceCode.Visible = False
        '
        'CostCenterCode
        '
        Me.CostCenterCode.HeaderText = "CostCenterCode"
        Me.CostCenterCode.Name = "CostCenterCode"
        Me.CostCenterCode.ReadOnly = True
        Me.CostCenterCode.Visible = False
        '
        'CostCenterName
        '
        Me.CostCenterName.HeaderText = "CostCenterName"
        Me.CostCenterName.Name = "CostCenterName"
        Me.CostCenterName.ReadOnly = True
        Me.CostCenterName.Visible = False
        '
        'UnitCode
        '
        Me.UnitCode.HeaderText = "UnitCode"
        Me.UnitCode.Name = "UnitCode"
        Me.UnitCode.ReadOnly = True
        Me.UnitCode.Visible = False
        '
        'ReferenceName
        '
        Me.ReferenceName.HeaderText = "ReferenceName"
        Me.ReferenceName.Name = "ReferenceName"
        Me.ReferenceName.ReadOnly = True
        Me.ReferenceName.Visible = False
        '
        'colVNO1
        '
        Me.colVNO1.HeaderText = "VNO"
        Me.colVNO1.Name = "colVNO1"
        Me.colVNO1.ReadOnly = True
        '
        'DateFrom
        '
        Me.DateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateFrom.Location = New System.Drawing.Point(79, 16)
        Me.DateFrom.Name = "DateFrom"
        Me.DateFrom.Size = New System.Drawing.Size(109, 20)
        Me.DateFrom.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Date From"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Controls.Add(Me.cmdSave)
        Me.Panel1.Controls.Add(Me.cmdReset)
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Panel1.Controls.Add(Me.cmdView)
        Me.Panel1.Location = New System.Drawing.Point(19, 507)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(885, 36)
        Me.Panel1.TabIndex = 44
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.Color.Transparent
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(14, 4)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(74, 26)
        Me.cmdSave.TabIndex = 31
        Me.cmdSave.Text = "&Export"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.Color.Transparent
        Me.cmdReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReset.Location = New System.Drawing.Point(174, 3)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(74, 26)
        Me.cmdReset.TabIndex = 29
        Me.cmdReset.Text = "&Reset"
        Me.cmdReset.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(254, 3)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(74, 26)
        Me.cmdClose.TabIndex = 30
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdView
        '
        Me.cmdView.BackColor = System.Drawing.Color.Transparent
        Me.cmdView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdView.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdView.Location = New System.Drawing.Point(94, 3)
        Me.cmdView.Name = "cmdView"
        Me.cmdView.Size = New System.Drawing.Size(74, 26)
        Me.cmdView.TabIndex = 28
        Me.cmdView.Text = "&View"
        Me.cmdView.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(203, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Date To"
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = "dd/MM/yyyy"
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Location = New System.Drawing.Point(265, 16)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(108, 20)
        Me.dtpTo.TabIndex = 45
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(336, 7)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(537, 16)
        Me.ProgressBar1.TabIndex = 32
        '
        'ExportData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(914, 548)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpTo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DateFrom)
        Me.Controls.Add(Me.GridVoucher)
        Me.Name = "ExportData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        CType(Me.GridVoucher, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridVoucher As System.Windows.Forms.DataGridView
    Friend WithEvents DateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdView As System.Windows.Forms.Button
    Friend WithEvents HeadName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VoucherNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VoucherSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VoucherType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VoucherDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VoucherAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Narration As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VoucherType1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LedgerCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReferenceCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CostCenterCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CostCenterName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReferenceName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVNO1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

End Class
