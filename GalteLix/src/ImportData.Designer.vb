<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ImportData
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
        Me.RName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colVNo1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdReset = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdView = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GridCode = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.GridVoucher, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.GridCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridVoucher
        '
        Me.GridVoucher.AllowUserToAddRows = False
        Me.GridVoucher.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridVoucher.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HeadName, Me.VoucherNo, Me.VoucherSrNo, Me.VoucherType, Me.VoucherDate, Me.VoucherAmount, Me.AmountType, Me.Narration, Me.VoucherType1, Me.LedgerCode, Me.ReferenceCode, Me.CostCenterCode, Me.CostCenterName, Me.UnitCode, Me.RName, Me.colVNo1})
        Me.GridVoucher.Location = New System.Drawing.Point(0, 48)
        Me.GridVoucher.Name = "GridVoucher"
        Me.GridVoucher.ReadOnly = True
        Me.GridVoucher.Size = New System.Drawing.Size(672, 444)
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
        Me.VoucherType.Visible = False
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
        'RName
        '
        Me.RName.HeaderText = "RName"
        Me.RName.Name = "RName"
        Me.RName.ReadOnly = True
        Me.RName.Visible = False
        '
        'colVNo1
        '
        Me.colVNo1.HeaderText = "VNo1"
        Me.colVNo1.Name = "colVNo1"
        Me.colVNo1.ReadOnly = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Controls.Add(Me.cmdSave)
        Me.Panel1.Controls.Add(Me.cmdReset)
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Panel1.Controls.Add(Me.cmdView)
        Me.Panel1.Location = New System.Drawing.Point(0, 507)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(937, 36)
        Me.Panel1.TabIndex = 44
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(327, 10)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(602, 13)
        Me.ProgressBar1.TabIndex = 49
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.Color.Transparent
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(4, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(74, 26)
        Me.cmdSave.TabIndex = 31
        Me.cmdSave.Text = "&Import"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.Color.Transparent
        Me.cmdReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReset.Location = New System.Drawing.Point(167, 3)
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
        Me.cmdClose.Location = New System.Drawing.Point(247, 3)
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
        Me.cmdView.Location = New System.Drawing.Point(84, 3)
        Me.cmdView.Name = "cmdView"
        Me.cmdView.Size = New System.Drawing.Size(74, 26)
        Me.cmdView.TabIndex = 28
        Me.cmdView.Text = "&View"
        Me.cmdView.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 22)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "UNIT"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(97, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(266, 22)
        Me.Label2.TabIndex = 46
        '
        'GridCode
        '
        Me.GridCode.AllowUserToAddRows = False
        Me.GridCode.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridCode.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.GridCode.Location = New System.Drawing.Point(678, 48)
        Me.GridCode.Name = "GridCode"
        Me.GridCode.ReadOnly = True
        Me.GridCode.Size = New System.Drawing.Size(252, 444)
        Me.GridCode.TabIndex = 47
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Head Name"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Head Code"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(675, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(185, 22)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "MISSING CODE"
        '
        'ImportData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(937, 545)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GridCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GridVoucher)
        Me.Name = "ImportData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        CType(Me.GridVoucher, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.GridCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridVoucher As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdView As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GridCode As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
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
    Friend WithEvents RName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVNo1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
