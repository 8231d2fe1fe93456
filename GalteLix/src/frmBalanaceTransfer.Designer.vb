<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBalanaceTransfer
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GridTrialBalance = New System.Windows.Forms.DataGridView
        Me.btnView = New System.Windows.Forms.Button
        Me.rdbOthers = New System.Windows.Forms.RadioButton
        Me.rdbRef = New System.Windows.Forms.RadioButton
        Me.btnTransfer = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSelectall = New System.Windows.Forms.Button
        Me.btnClearAll = New System.Windows.Forms.Button
        Me.PG = New System.Windows.Forms.ProgressBar
        Me.check = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GroupID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SrNO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HeadName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpeningDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpeningCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TransactionDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TransactionCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ClosingDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ClosingCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HeadType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colUnitId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colUnit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridTrialBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.GridTrialBalance)
        Me.GroupBox3.Controls.Add(Me.btnView)
        Me.GroupBox3.Controls.Add(Me.rdbOthers)
        Me.GroupBox3.Controls.Add(Me.rdbRef)
        Me.GroupBox3.Location = New System.Drawing.Point(2, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(763, 556)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        '
        'GridTrialBalance
        '
        Me.GridTrialBalance.AllowUserToAddRows = False
        Me.GridTrialBalance.AllowUserToDeleteRows = False
        Me.GridTrialBalance.AllowUserToResizeColumns = False
        Me.GridTrialBalance.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GridTrialBalance.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GridTrialBalance.BackgroundColor = System.Drawing.Color.White
        Me.GridTrialBalance.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridTrialBalance.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridTrialBalance.ColumnHeadersHeight = 25
        Me.GridTrialBalance.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.check, Me.GroupID, Me.SrNO, Me.GroupCode, Me.HeadName, Me.OpeningDebit, Me.OpeningCredit, Me.TransactionDebit, Me.TransactionCredit, Me.ClosingDebit, Me.ClosingCredit, Me.SNo, Me.HeadType, Me.colUnitId, Me.colUnit})
        Me.GridTrialBalance.GridColor = System.Drawing.Color.Cyan
        Me.GridTrialBalance.Location = New System.Drawing.Point(5, 42)
        Me.GridTrialBalance.MultiSelect = False
        Me.GridTrialBalance.Name = "GridTrialBalance"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridTrialBalance.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridTrialBalance.RowHeadersVisible = False
        Me.GridTrialBalance.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightCoral
        Me.GridTrialBalance.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.GridTrialBalance.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridTrialBalance.Size = New System.Drawing.Size(752, 507)
        Me.GridTrialBalance.TabIndex = 38
        '
        'btnView
        '
        Me.btnView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnView.Location = New System.Drawing.Point(6, 9)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 28)
        Me.btnView.TabIndex = 17
        Me.btnView.Text = "&View"
        Me.btnView.UseVisualStyleBackColor = True
        '
        'rdbOthers
        '
        Me.rdbOthers.AutoSize = True
        Me.rdbOthers.Checked = True
        Me.rdbOthers.Location = New System.Drawing.Point(87, 19)
        Me.rdbOthers.Name = "rdbOthers"
        Me.rdbOthers.Size = New System.Drawing.Size(82, 17)
        Me.rdbOthers.TabIndex = 16
        Me.rdbOthers.TabStop = True
        Me.rdbOthers.Text = "Main Heads"
        Me.rdbOthers.UseVisualStyleBackColor = True
        Me.rdbOthers.Visible = False
        '
        'rdbRef
        '
        Me.rdbRef.AutoSize = True
        Me.rdbRef.Location = New System.Drawing.Point(175, 19)
        Me.rdbRef.Name = "rdbRef"
        Me.rdbRef.Size = New System.Drawing.Size(109, 17)
        Me.rdbRef.TabIndex = 15
        Me.rdbRef.Text = "Reference Heads"
        Me.rdbRef.UseVisualStyleBackColor = True
        Me.rdbRef.Visible = False
        '
        'btnTransfer
        '
        Me.btnTransfer.Enabled = False
        Me.btnTransfer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTransfer.Location = New System.Drawing.Point(613, 565)
        Me.btnTransfer.Name = "btnTransfer"
        Me.btnTransfer.Size = New System.Drawing.Size(71, 28)
        Me.btnTransfer.TabIndex = 11
        Me.btnTransfer.Text = "&Transfer"
        Me.btnTransfer.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Location = New System.Drawing.Point(690, 565)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(69, 28)
        Me.btnExit.TabIndex = 12
        Me.btnExit.Text = "&Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSelectall
        '
        Me.btnSelectall.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelectall.Location = New System.Drawing.Point(8, 565)
        Me.btnSelectall.Name = "btnSelectall"
        Me.btnSelectall.Size = New System.Drawing.Size(68, 28)
        Me.btnSelectall.TabIndex = 13
        Me.btnSelectall.Text = "&Select All"
        Me.btnSelectall.UseVisualStyleBackColor = True
        '
        'btnClearAll
        '
        Me.btnClearAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearAll.Location = New System.Drawing.Point(82, 565)
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.Size = New System.Drawing.Size(69, 28)
        Me.btnClearAll.TabIndex = 14
        Me.btnClearAll.Text = "&Clear All"
        Me.btnClearAll.UseVisualStyleBackColor = True
        '
        'PG
        '
        Me.PG.Location = New System.Drawing.Point(7, 599)
        Me.PG.Name = "PG"
        Me.PG.Size = New System.Drawing.Size(752, 14)
        Me.PG.TabIndex = 56
        '
        'check
        '
        Me.check.HeaderText = "Transfer"
        Me.check.Name = "Check"
        Me.check.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.check.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'GroupID
        '
        Me.GroupID.HeaderText = "GroupID"
        Me.GroupID.Name = "GroupId"
        Me.GroupID.ReadOnly = True
        Me.GroupID.Visible = False
        '
        'SrNO
        '
        Me.SrNO.HeaderText = "SrNo"
        Me.SrNO.Name = "SrNo"
        Me.SrNO.ReadOnly = True
        Me.SrNO.Width = 50
        '
        'GroupCode
        '
        Me.GroupCode.HeaderText = "Head Code"
        Me.GroupCode.Name = "GroupCode"
        Me.GroupCode.ReadOnly = True
        '
        'HeadName
        '
        Me.HeadName.HeaderText = "Head Name"
        Me.HeadName.Name = "HeadName"
        Me.HeadName.ReadOnly = True
        Me.HeadName.Width = 150
        '
        'OpeningDebit
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpeningDebit.DefaultCellStyle = DataGridViewCellStyle5
        Me.OpeningDebit.HeaderText = "ODebit"
        Me.OpeningDebit.Name = "OpeningDebit"
        Me.OpeningDebit.ReadOnly = True
        Me.OpeningDebit.Visible = False
        '
        'OpeningCredit
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpeningCredit.DefaultCellStyle = DataGridViewCellStyle6
        Me.OpeningCredit.HeaderText = "OCredit"
        Me.OpeningCredit.Name = "OpeningCredit"
        Me.OpeningCredit.ReadOnly = True
        Me.OpeningCredit.Visible = False
        '
        'TransactionDebit
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TransactionDebit.DefaultCellStyle = DataGridViewCellStyle7
        Me.TransactionDebit.HeaderText = "TDebit"
        Me.TransactionDebit.Name = "TransactionDebit"
        Me.TransactionDebit.ReadOnly = True
        Me.TransactionDebit.Visible = False
        '
        'TransactionCredit
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TransactionCredit.DefaultCellStyle = DataGridViewCellStyle8
        Me.TransactionCredit.HeaderText = "TCredit"
        Me.TransactionCredit.Name = "TransactionCredit"
        Me.TransactionCredit.ReadOnly = True
        Me.TransactionCredit.Visible = False
        '
        'ClosingDebit
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ClosingDebit.DefaultCellStyle = DataGridViewCellStyle9
        Me.ClosingDebit.HeaderText = "Debit"
        Me.ClosingDebit.Name = "ClosingDebit"
        Me.ClosingDebit.ReadOnly = True
        '
        'ClosingCredit
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ClosingCredit.DefaultCellStyle = DataGridViewCellStyle10
        Me.ClosingCredit.HeaderText = "Credit"
        Me.ClosingCredit.Name = "ClosingCredit"
        Me.ClosingCredit.ReadOnly = True
        '
        'SNo
        '
        Me.SNo.HeaderText = "SNo"
        Me.SNo.Name = "SNo"
        Me.SNo.ReadOnly = True
        Me.SNo.Visible = False
        '
        'HeadType
        '
        Me.HeadType.HeaderText = "HeadType"
        Me.HeadType.Name = "HEADTYPE"
        Me.HeadType.ReadOnly = True
        Me.HeadType.Visible = False
        '
        'colUnitId
        '
        Me.colUnitId.HeaderText = "UnitId"
        Me.colUnitId.Name = "colUnitId"
        Me.colUnitId.Visible = False
        Me.colUnitId.Width = 65
        '
        'colUnit
        '
        Me.colUnit.HeaderText = "Unit Name"
        Me.colUnit.Name = "colUnit"
        Me.colUnit.Width = 150
        '
        'frmBalanaceTransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(767, 618)
        Me.Controls.Add(Me.PG)
        Me.Controls.Add(Me.btnClearAll)
        Me.Controls.Add(Me.btnSelectall)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnTransfer)
        Me.Controls.Add(Me.GroupBox3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBalanaceTransfer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Balanace Transfer Main Heads"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.GridTrialBalance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GridTrialBalance As System.Windows.Forms.DataGridView
    Friend WithEvents btnTransfer As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSelectall As System.Windows.Forms.Button
    Friend WithEvents btnClearAll As System.Windows.Forms.Button
    Friend WithEvents rdbRef As System.Windows.Forms.RadioButton
    Friend WithEvents rdbOthers As System.Windows.Forms.RadioButton
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents PG As System.Windows.Forms.ProgressBar
    Friend WithEvents check As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GroupID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SrNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HeadName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpeningDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpeningCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TransactionDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TransactionCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClosingDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClosingCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HeadType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUnitId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUnit As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
