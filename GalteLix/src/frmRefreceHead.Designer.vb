<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRefreceHead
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.cmbReferenceType = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GridReferenceReport = New System.Windows.Forms.DataGridView
        Me.SrNO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HeadName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdShow = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        CType(Me.GridReferenceReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbReferenceType
        '
        Me.cmbReferenceType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbReferenceType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbReferenceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReferenceType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbReferenceType.FormattingEnabled = True
        Me.cmbReferenceType.Location = New System.Drawing.Point(111, 9)
        Me.cmbReferenceType.Name = "cmbReferenceType"
        Me.cmbReferenceType.Size = New System.Drawing.Size(250, 21)
        Me.cmbReferenceType.TabIndex = 50
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Reference Type"
        '
        'GridReferenceReport
        '
        Me.GridReferenceReport.AllowUserToAddRows = False
        Me.GridReferenceReport.AllowUserToDeleteRows = False
        Me.GridReferenceReport.AllowUserToOrderColumns = True
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GridReferenceReport.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.GridReferenceReport.BackgroundColor = System.Drawing.Color.White
        Me.GridReferenceReport.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridReferenceReport.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridReferenceReport.ColumnHeadersHeight = 25
        Me.GridReferenceReport.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SrNO, Me.GroupCode, Me.HeadName})
        Me.GridReferenceReport.GridColor = System.Drawing.Color.Cyan
        Me.GridReferenceReport.Location = New System.Drawing.Point(4, 37)
        Me.GridReferenceReport.MultiSelect = False
        Me.GridReferenceReport.Name = "GridReferenceReport"
        Me.GridReferenceReport.ReadOnly = True
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.SeaGreen
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridReferenceReport.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.GridReferenceReport.RowHeadersVisible = False
        Me.GridReferenceReport.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.LightCoral
        Me.GridReferenceReport.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.GridReferenceReport.RowTemplate.Height = 22
        Me.GridReferenceReport.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridReferenceReport.Size = New System.Drawing.Size(357, 439)
        Me.GridReferenceReport.TabIndex = 52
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
        '
        'HeadName
        '
        Me.HeadName.HeaderText = "Head Name"
        Me.HeadName.Name = "HeadName"
        Me.HeadName.ReadOnly = True
        Me.HeadName.Width = 200
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.Transparent
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(226, 481)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(64, 26)
        Me.cmdPrint.TabIndex = 55
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmdShow
        '
        Me.cmdShow.BackColor = System.Drawing.Color.Transparent
        Me.cmdShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShow.Location = New System.Drawing.Point(156, 481)
        Me.cmdShow.Name = "cmdShow"
        Me.cmdShow.Size = New System.Drawing.Size(64, 26)
        Me.cmdShow.TabIndex = 54
        Me.cmdShow.Text = "&Show"
        Me.cmdShow.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(296, 481)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(64, 26)
        Me.cmdClose.TabIndex = 53
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'frmRefreceHead
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(366, 510)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdShow)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.GridReferenceReport)
        Me.Controls.Add(Me.cmbReferenceType)
        Me.Controls.Add(Me.Label6)
        Me.MaximizeBox = False
        Me.Name = "frmRefreceHead"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Refrece Head Report"
        CType(Me.GridReferenceReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbReferenceType As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GridReferenceReport As System.Windows.Forms.DataGridView
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdShow As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents SrNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HeadName As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
