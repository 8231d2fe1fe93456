<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIncomeExpense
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cmbPrinterName = New System.Windows.Forms.ComboBox()
        Me.rdbDotMatrix = New System.Windows.Forms.RadioButton()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btnView = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.rdbLaser = New System.Windows.Forms.RadioButton()
        Me.colUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colINcome1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIncome2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIncome3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIncome4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIncome5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMisc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OpExpns = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdmExp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPayEmp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MiscExp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotExp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Balance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Region = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RegionName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbPrinterName
        '
        Me.cmbPrinterName.ForeColor = System.Drawing.Color.Teal
        Me.cmbPrinterName.FormattingEnabled = True
        Me.cmbPrinterName.Location = New System.Drawing.Point(520, 12)
        Me.cmbPrinterName.Name = "cmbPrinterName"
        Me.cmbPrinterName.Size = New System.Drawing.Size(213, 21)
        Me.cmbPrinterName.TabIndex = 64
        '
        'rdbDotMatrix
        '
        Me.rdbDotMatrix.AutoSize = True
        Me.rdbDotMatrix.Location = New System.Drawing.Point(441, 14)
        Me.rdbDotMatrix.Name = "rdbDotMatrix"
        Me.rdbDotMatrix.Size = New System.Drawing.Size(73, 17)
        Me.rdbDotMatrix.TabIndex = 63
        Me.rdbDotMatrix.Text = "Dot Matrix"
        Me.rdbDotMatrix.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(2, 580)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(989, 15)
        Me.ProgressBar1.TabIndex = 61
        '
        'btnView
        '
        Me.btnView.BackColor = System.Drawing.Color.Transparent
        Me.btnView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnView.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnView.Location = New System.Drawing.Point(295, 8)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(78, 29)
        Me.btnView.TabIndex = 60
        Me.btnView.Text = "View"
        Me.btnView.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(823, 8)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(78, 29)
        Me.btnExit.TabIndex = 59
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.Transparent
        Me.btnPrint.Enabled = False
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(739, 8)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(78, 29)
        Me.btnPrint.TabIndex = 58
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        Me.Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.Grid.ColumnHeadersHeight = 25
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colUnit, Me.colINcome1, Me.colIncome2, Me.colIncome3, Me.colIncome4, Me.colIncome5, Me.colMisc, Me.colTotal, Me.OpExpns, Me.AdmExp, Me.colPayEmp, Me.MiscExp, Me.TotExp, Me.Balance, Me.Region, Me.RegionName})
        Me.Grid.GridColor = System.Drawing.Color.Cyan
        Me.Grid.Location = New System.Drawing.Point(2, 42)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.Grid.RowHeadersVisible = False
        Me.Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.LightPink
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        Me.Grid.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(991, 533)
        Me.Grid.TabIndex = 57
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(-4, 602)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(412, 13)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "1. Catering Include:- Catering + Cold Drink + Mineral Water + Ice Creadm + Staff " & _
            "Meal "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(412, 602)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 13)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "2. Bar Include :- Beer + liquor"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(153, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "Date To"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 69
        Me.Label4.Text = "Date From"
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = "dd/MM/yyyy"
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Location = New System.Drawing.Point(202, 12)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(87, 20)
        Me.dtpTo.TabIndex = 68
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Location = New System.Drawing.Point(63, 12)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(87, 20)
        Me.dtpFrom.TabIndex = 67
        '
        'rdbLaser
        '
        Me.rdbLaser.AutoSize = True
        Me.rdbLaser.Checked = True
        Me.rdbLaser.Location = New System.Drawing.Point(384, 14)
        Me.rdbLaser.Name = "rdbLaser"
        Me.rdbLaser.Size = New System.Drawing.Size(51, 17)
        Me.rdbLaser.TabIndex = 71
        Me.rdbLaser.TabStop = True
        Me.rdbLaser.Text = "Laser"
        Me.rdbLaser.UseVisualStyleBackColor = True
        '
        'colUnit
        '
        Me.colUnit.HeaderText = "Unit"
        Me.colUnit.Name = "colUnit"
        Me.colUnit.ReadOnly = True
        Me.colUnit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colUnit.Width = 200
        '
        'colINcome1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colINcome1.DefaultCellStyle = DataGridViewCellStyle7
        Me.colINcome1.HeaderText = "Lodging"
        Me.colINcome1.Name = "colINcome1"
        Me.colINcome1.ReadOnly = True
        Me.colINcome1.Width = 80
        '
        'colIncome2
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colIncome2.DefaultCellStyle = DataGridViewCellStyle8
        Me.colIncome2.HeaderText = "Catering"
        Me.colIncome2.Name = "colIncome2"
        Me.colIncome2.ReadOnly = True
        Me.colIncome2.Width = 80
        '
        'colIncome3
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colIncome3.DefaultCellStyle = DataGridViewCellStyle11
        Me.colIncome3.HeaderText = "Bar"
        Me.colIncome3.Name = "colIncome3"
        Me.colIncome3.ReadOnly = True
        Me.colIncome3.Width = 80
        '
        'colIncome4
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colIncome4.DefaultCellStyle = DataGridViewCellStyle12
        Me.colIncome4.HeaderText = "Boating"
        Me.colIncome4.Name = "colIncome4"
        Me.colIncome4.Width = 80
        '
        'colIncome5
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colIncome5.DefaultCellStyle = DataGridViewCellStyle2
        Me.colIncome5.HeaderText = "TPT"
        Me.colIncome5.Name = "colIncome5"
        Me.colIncome5.ReadOnly = True
        Me.colIncome5.Width = 80
        '
        'colMisc
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colMisc.DefaultCellStyle = DataGridViewCellStyle3
        Me.colMisc.HeaderText = "Misc"
        Me.colMisc.Name = "colMisc"
        Me.colMisc.Width = 80
        '
        'colTotal
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colTotal.DefaultCellStyle = DataGridViewCellStyle4
        Me.colTotal.HeaderText = "Total"
        Me.colTotal.Name = "colTotal"
        Me.colTotal.ReadOnly = True
        Me.colTotal.Width = 80
        '
        'OpExpns
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OpExpns.DefaultCellStyle = DataGridViewCellStyle5
        Me.OpExpns.HeaderText = "Ope.Exp."
        Me.OpExpns.Name = "OpExpns"
        Me.OpExpns.Width = 80
        '
        'AdmExp
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.AdmExp.DefaultCellStyle = DataGridViewCellStyle13
        Me.AdmExp.HeaderText = "Adm.Exp."
        Me.AdmExp.Name = "AdmExp"
        Me.AdmExp.Width = 80
        '
        'colPayEmp
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colPayEmp.DefaultCellStyle = DataGridViewCellStyle14
        Me.colPayEmp.HeaderText = "Pay Emp"
        Me.colPayEmp.Name = "colPayEmp"
        '
        'MiscExp
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.MiscExp.DefaultCellStyle = DataGridViewCellStyle15
        Me.MiscExp.HeaderText = "Mis.Exp."
        Me.MiscExp.Name = "MiscExp"
        Me.MiscExp.Width = 80
        '
        'TotExp
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TotExp.DefaultCellStyle = DataGridViewCellStyle16
        Me.TotExp.HeaderText = "Total Exp"
        Me.TotExp.Name = "TotExp"
        Me.TotExp.Width = 80
        '
        'Balance
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Balance.DefaultCellStyle = DataGridViewCellStyle17
        Me.Balance.HeaderText = "Profit & Loss"
        Me.Balance.Name = "Balance"
        '
        'Region
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Region.DefaultCellStyle = DataGridViewCellStyle18
        Me.Region.HeaderText = "Region"
        Me.Region.Name = "Region"
        Me.Region.Visible = False
        '
        'RegionName
        '
        Me.RegionName.HeaderText = "RegionName"
        Me.RegionName.Name = "RegionName"
        Me.RegionName.Visible = False
        '
        'frmIncomeExpense
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(994, 617)
        Me.Controls.Add(Me.rdbLaser)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dtpTo)
        Me.Controls.Add(Me.dtpFrom)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbPrinterName)
        Me.Controls.Add(Me.rdbDotMatrix)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.btnView)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.Grid)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIncomeExpense"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Income & Expense"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbPrinterName As System.Windows.Forms.ComboBox
    Friend WithEvents rdbDotMatrix As System.Windows.Forms.RadioButton
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents rdbLaser As System.Windows.Forms.RadioButton
    Friend WithEvents colUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colINcome1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIncome2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIncome3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIncome4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIncome5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMisc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpExpns As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdmExp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPayEmp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MiscExp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotExp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Balance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Region As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RegionName As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
