<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Reference_Report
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmbShow = New System.Windows.Forms.ComboBox
        Me.PG = New System.Windows.Forms.ProgressBar
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdShow = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.GridReferenceReport = New System.Windows.Forms.DataGridView
        Me.optSelected = New System.Windows.Forms.RadioButton
        Me.optAll = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dateTo = New System.Windows.Forms.DateTimePicker
        Me.dateFrom = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.optAdvanceWise = New System.Windows.Forms.RadioButton
        Me.optEmployeeWise = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbHead = New System.Windows.Forms.ComboBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.cmbReferenceType = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.optSelectedEmployee = New System.Windows.Forms.RadioButton
        Me.cmbEmployee = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.optAllemployee = New System.Windows.Forms.RadioButton
        Me.SrNO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HeadName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VoucherNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpeningBalance = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpeningDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpeningCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UnitID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1.SuspendLayout()
        CType(Me.GridReferenceReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cmbShow)
        Me.Panel1.Controls.Add(Me.PG)
        Me.Panel1.Controls.Add(Me.cmdPrint)
        Me.Panel1.Controls.Add(Me.cmdShow)
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(6, 539)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(816, 36)
        Me.Panel1.TabIndex = 36
        '
        'cmbShow
        '
        Me.cmbShow.FormattingEnabled = True
        Me.cmbShow.Items.AddRange(New Object() {"Detail", "Summary"})
        Me.cmbShow.Location = New System.Drawing.Point(507, 5)
        Me.cmbShow.Name = "cmbShow"
        Me.cmbShow.Size = New System.Drawing.Size(84, 24)
        Me.cmbShow.TabIndex = 37
        '
        'PG
        '
        Me.PG.Location = New System.Drawing.Point(3, 6)
        Me.PG.Name = "PG"
        Me.PG.Size = New System.Drawing.Size(498, 21)
        Me.PG.TabIndex = 36
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.Transparent
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(664, 4)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(64, 26)
        Me.cmdPrint.TabIndex = 35
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmdShow
        '
        Me.cmdShow.BackColor = System.Drawing.Color.Transparent
        Me.cmdShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShow.Location = New System.Drawing.Point(594, 5)
        Me.cmdShow.Name = "cmdShow"
        Me.cmdShow.Size = New System.Drawing.Size(64, 26)
        Me.cmdShow.TabIndex = 34
        Me.cmdShow.Text = "&Show"
        Me.cmdShow.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(734, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(64, 26)
        Me.cmdClose.TabIndex = 33
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'GridReferenceReport
        '
        Me.GridReferenceReport.AllowUserToAddRows = False
        Me.GridReferenceReport.AllowUserToDeleteRows = False
        Me.GridReferenceReport.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GridReferenceReport.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GridReferenceReport.BackgroundColor = System.Drawing.Color.White
        Me.GridReferenceReport.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridReferenceReport.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridReferenceReport.ColumnHeadersHeight = 25
        Me.GridReferenceReport.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SrNO, Me.GroupCode, Me.HeadName, Me.VoucherNo, Me.OpeningBalance, Me.OpeningDebit, Me.OpeningCredit, Me.UnitID, Me.VType})
        Me.GridReferenceReport.GridColor = System.Drawing.Color.Cyan
        Me.GridReferenceReport.Location = New System.Drawing.Point(15, 200)
        Me.GridReferenceReport.MultiSelect = False
        Me.GridReferenceReport.Name = "GridReferenceReport"
        Me.GridReferenceReport.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridReferenceReport.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridReferenceReport.RowHeadersVisible = False
        Me.GridReferenceReport.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.LightCoral
        Me.GridReferenceReport.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.GridReferenceReport.RowTemplate.Height = 22
        Me.GridReferenceReport.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridReferenceReport.Size = New System.Drawing.Size(796, 327)
        Me.GridReferenceReport.TabIndex = 38
        '
        'optSelected
        '
        Me.optSelected.AutoSize = True
        Me.optSelected.Checked = True
        Me.optSelected.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optSelected.Location = New System.Drawing.Point(118, 7)
        Me.optSelected.Name = "optSelected"
        Me.optSelected.Size = New System.Drawing.Size(66, 17)
        Me.optSelected.TabIndex = 6
        Me.optSelected.TabStop = True
        Me.optSelected.Text = "Selected"
        Me.optSelected.UseVisualStyleBackColor = True
        '
        'optAll
        '
        Me.optAll.AutoSize = True
        Me.optAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optAll.Location = New System.Drawing.Point(9, 7)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(35, 17)
        Me.optAll.TabIndex = 5
        Me.optAll.Text = "All"
        Me.optAll.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(425, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "To Date"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "From Date :"
        '
        'dateTo
        '
        Me.dateTo.Location = New System.Drawing.Point(491, 58)
        Me.dateTo.Name = "dateTo"
        Me.dateTo.Size = New System.Drawing.Size(186, 20)
        Me.dateTo.TabIndex = 1
        '
        'dateFrom
        '
        Me.dateFrom.Location = New System.Drawing.Point(107, 58)
        Me.dateFrom.Name = "dateFrom"
        Me.dateFrom.Size = New System.Drawing.Size(185, 20)
        Me.dateFrom.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(816, 31)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Reference Report"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.optAdvanceWise)
        Me.Panel2.Controls.Add(Me.optEmployeeWise)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Location = New System.Drawing.Point(6, 43)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(816, 490)
        Me.Panel2.TabIndex = 41
        '
        'optAdvanceWise
        '
        Me.optAdvanceWise.AutoSize = True
        Me.optAdvanceWise.Location = New System.Drawing.Point(678, 125)
        Me.optAdvanceWise.Name = "optAdvanceWise"
        Me.optAdvanceWise.Size = New System.Drawing.Size(95, 17)
        Me.optAdvanceWise.TabIndex = 47
        Me.optAdvanceWise.Text = "Advance Wise"
        Me.optAdvanceWise.UseVisualStyleBackColor = True
        '
        'optEmployeeWise
        '
        Me.optEmployeeWise.AutoSize = True
        Me.optEmployeeWise.Checked = True
        Me.optEmployeeWise.Location = New System.Drawing.Point(677, 93)
        Me.optEmployeeWise.Name = "optEmployeeWise"
        Me.optEmployeeWise.Size = New System.Drawing.Size(98, 17)
        Me.optEmployeeWise.TabIndex = 46
        Me.optEmployeeWise.TabStop = True
        Me.optEmployeeWise.Text = "Employee Wise"
        Me.optEmployeeWise.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.cmbHead)
        Me.Panel3.Controls.Add(Me.optSelected)
        Me.Panel3.Controls.Add(Me.optAll)
        Me.Panel3.Location = New System.Drawing.Point(13, 42)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(658, 35)
        Me.Panel3.TabIndex = 44
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(243, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 15)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Account Head"
        '
        'cmbHead
        '
        Me.cmbHead.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbHead.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbHead.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHead.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbHead.FormattingEnabled = True
        Me.cmbHead.Location = New System.Drawing.Point(356, 6)
        Me.cmbHead.Name = "cmbHead"
        Me.cmbHead.Size = New System.Drawing.Size(288, 21)
        Me.cmbHead.TabIndex = 40
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.cmbReferenceType)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.optSelectedEmployee)
        Me.Panel4.Controls.Add(Me.cmbEmployee)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.optAllemployee)
        Me.Panel4.Location = New System.Drawing.Point(13, 81)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(658, 66)
        Me.Panel4.TabIndex = 45
        '
        'cmbReferenceType
        '
        Me.cmbReferenceType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbReferenceType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbReferenceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReferenceType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbReferenceType.FormattingEnabled = True
        Me.cmbReferenceType.Location = New System.Drawing.Point(118, 5)
        Me.cmbReferenceType.Name = "cmbReferenceType"
        Me.cmbReferenceType.Size = New System.Drawing.Size(185, 21)
        Me.cmbReferenceType.TabIndex = 48
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(23, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 49
        Me.Label6.Text = "Reference Type"
        '
        'optSelectedEmployee
        '
        Me.optSelectedEmployee.AutoSize = True
        Me.optSelectedEmployee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optSelectedEmployee.Location = New System.Drawing.Point(97, 38)
        Me.optSelectedEmployee.Name = "optSelectedEmployee"
        Me.optSelectedEmployee.Size = New System.Drawing.Size(66, 17)
        Me.optSelectedEmployee.TabIndex = 46
        Me.optSelectedEmployee.Text = "Selected"
        Me.optSelectedEmployee.UseVisualStyleBackColor = True
        '
        'cmbEmployee
        '
        Me.cmbEmployee.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbEmployee.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbEmployee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEmployee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbEmployee.FormattingEnabled = True
        Me.cmbEmployee.Location = New System.Drawing.Point(358, 36)
        Me.cmbEmployee.Name = "cmbEmployee"
        Me.cmbEmployee.Size = New System.Drawing.Size(286, 21)
        Me.cmbEmployee.TabIndex = 44
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(243, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 13)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Reference Name"
        '
        'optAllemployee
        '
        Me.optAllemployee.AutoSize = True
        Me.optAllemployee.Checked = True
        Me.optAllemployee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optAllemployee.Location = New System.Drawing.Point(9, 38)
        Me.optAllemployee.Name = "optAllemployee"
        Me.optAllemployee.Size = New System.Drawing.Size(35, 17)
        Me.optAllemployee.TabIndex = 45
        Me.optAllemployee.TabStop = True
        Me.optAllemployee.Text = "All"
        Me.optAllemployee.UseVisualStyleBackColor = True
        '
        'SrNO
        '
        Me.SrNO.HeaderText = "SrNo"
        Me.SrNO.Name = "SrNO"
        Me.SrNO.ReadOnly = True
        Me.SrNO.Width = 50
        '
        'GroupCode
        '
        Me.GroupCode.HeaderText = "Head Code"
        Me.GroupCode.Name = "GroupCode"
        Me.GroupCode.ReadOnly = True
        Me.GroupCode.Width = 150
        '
        'HeadName
        '
        Me.HeadName.HeaderText = "Head Name"
        Me.HeadName.Name = "HeadName"
        Me.HeadName.ReadOnly = True
        Me.HeadName.Width = 200
        '
        'VoucherNo
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.VoucherNo.DefaultCellStyle = DataGridViewCellStyle3
        Me.VoucherNo.HeaderText = "voucher No"
        Me.VoucherNo.Name = "VoucherNo"
        Me.VoucherNo.ReadOnly = True
        '
        'OpeningBalance
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.OpeningBalance.DefaultCellStyle = DataGridViewCellStyle4
        Me.OpeningBalance.HeaderText = "Date"
        Me.OpeningBalance.Name = "OpeningBalance"
        Me.OpeningBalance.ReadOnly = True
        '
        'OpeningDebit
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.OpeningDebit.DefaultCellStyle = DataGridViewCellStyle5
        Me.OpeningDebit.HeaderText = "Debit"
        Me.OpeningDebit.Name = "OpeningDebit"
        Me.OpeningDebit.ReadOnly = True
        '
        'OpeningCredit
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.OpeningCredit.DefaultCellStyle = DataGridViewCellStyle6
        Me.OpeningCredit.HeaderText = "Credit"
        Me.OpeningCredit.Name = "OpeningCredit"
        Me.OpeningCredit.ReadOnly = True
        '
        'UnitID
        '
        Me.UnitID.HeaderText = "UnitID"
        Me.UnitID.Name = "UnitID"
        Me.UnitID.ReadOnly = True
        '
        'VType
        '
        Me.VType.HeaderText = "VType"
        Me.VType.Name = "VType"
        Me.VType.ReadOnly = True
        '
        'frm_Reference_Report
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(826, 575)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GridReferenceReport)
        Me.Controls.Add(Me.dateFrom)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dateTo)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Reference_Report"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.Panel1.ResumeLayout(False)
        CType(Me.GridReferenceReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents optSelected As System.Windows.Forms.RadioButton
    Friend WithEvents optAll As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdShow As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents GridReferenceReport As System.Windows.Forms.DataGridView
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents optSelectedEmployee As System.Windows.Forms.RadioButton
    Friend WithEvents cmbEmployee As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents optAllemployee As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbHead As System.Windows.Forms.ComboBox
    Friend WithEvents cmbReferenceType As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents optEmployeeWise As System.Windows.Forms.RadioButton
    Friend WithEvents optAdvanceWise As System.Windows.Forms.RadioButton
    Friend WithEvents PG As System.Windows.Forms.ProgressBar
    Friend WithEvents cmbShow As System.Windows.Forms.ComboBox
    Friend WithEvents SrNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HeadName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VoucherNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpeningBalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpeningDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpeningCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VType As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
