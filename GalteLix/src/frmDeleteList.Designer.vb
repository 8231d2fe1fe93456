<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeleteList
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
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnView = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.rdbRcpt = New System.Windows.Forms.RadioButton
        Me.rdbPymt = New System.Windows.Forms.RadioButton
        Me.rdbJrnl = New System.Windows.Forms.RadioButton
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.cmbPrinterName = New System.Windows.Forms.ComboBox
        Me.rdbDotMatrix = New System.Windows.Forms.RadioButton
        Me.rdbLaser = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(91, 503)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(78, 26)
        Me.btnExit.TabIndex = 60
        Me.btnExit.Text = "&Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnView
        '
        Me.btnView.BackColor = System.Drawing.Color.Transparent
        Me.btnView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnView.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnView.Location = New System.Drawing.Point(204, 6)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(59, 26)
        Me.btnView.TabIndex = 59
        Me.btnView.Text = "&View"
        Me.btnView.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.Transparent
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(3, 503)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(78, 26)
        Me.btnPrint.TabIndex = 64
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'rdbRcpt
        '
        Me.rdbRcpt.AutoSize = True
        Me.rdbRcpt.Location = New System.Drawing.Point(2, 12)
        Me.rdbRcpt.Name = "rdbRcpt"
        Me.rdbRcpt.Size = New System.Drawing.Size(62, 17)
        Me.rdbRcpt.TabIndex = 66
        Me.rdbRcpt.TabStop = True
        Me.rdbRcpt.Text = "Receipt"
        Me.rdbRcpt.UseVisualStyleBackColor = True
        '
        'rdbPymt
        '
        Me.rdbPymt.AutoSize = True
        Me.rdbPymt.Location = New System.Drawing.Point(71, 12)
        Me.rdbPymt.Name = "rdbPymt"
        Me.rdbPymt.Size = New System.Drawing.Size(66, 17)
        Me.rdbPymt.TabIndex = 67
        Me.rdbPymt.TabStop = True
        Me.rdbPymt.Text = "Payment"
        Me.rdbPymt.UseVisualStyleBackColor = True
        '
        'rdbJrnl
        '
        Me.rdbJrnl.AutoSize = True
        Me.rdbJrnl.Location = New System.Drawing.Point(143, 12)
        Me.rdbJrnl.Name = "rdbJrnl"
        Me.rdbJrnl.Size = New System.Drawing.Size(59, 17)
        Me.rdbJrnl.TabIndex = 68
        Me.rdbJrnl.TabStop = True
        Me.rdbJrnl.Text = "Journal"
        Me.rdbJrnl.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(3, 35)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(259, 412)
        Me.ListView1.TabIndex = 1
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Voucher Type"
        Me.ColumnHeader1.Width = 150
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Voucher No"
        Me.ColumnHeader3.Width = 100
        '
        'cmbPrinterName
        '
        Me.cmbPrinterName.ForeColor = System.Drawing.Color.Teal
        Me.cmbPrinterName.FormattingEnabled = True
        Me.cmbPrinterName.Location = New System.Drawing.Point(3, 476)
        Me.cmbPrinterName.Name = "cmbPrinterName"
        Me.cmbPrinterName.Size = New System.Drawing.Size(197, 21)
        Me.cmbPrinterName.TabIndex = 72
        '
        'rdbDotMatrix
        '
        Me.rdbDotMatrix.AutoSize = True
        Me.rdbDotMatrix.Location = New System.Drawing.Point(91, 451)
        Me.rdbDotMatrix.Name = "rdbDotMatrix"
        Me.rdbDotMatrix.Size = New System.Drawing.Size(73, 17)
        Me.rdbDotMatrix.TabIndex = 71
        Me.rdbDotMatrix.Text = "Dot Matrix"
        Me.rdbDotMatrix.UseVisualStyleBackColor = True
        '
        'rdbLaser
        '
        Me.rdbLaser.AutoSize = True
        Me.rdbLaser.Checked = True
        Me.rdbLaser.Location = New System.Drawing.Point(3, 453)
        Me.rdbLaser.Name = "rdbLaser"
        Me.rdbLaser.Size = New System.Drawing.Size(51, 17)
        Me.rdbLaser.TabIndex = 70
        Me.rdbLaser.TabStop = True
        Me.rdbLaser.Text = "Laser"
        Me.rdbLaser.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rdbJrnl)
        Me.Panel1.Controls.Add(Me.rdbPymt)
        Me.Panel1.Controls.Add(Me.rdbRcpt)
        Me.Panel1.Controls.Add(Me.btnView)
        Me.Panel1.Location = New System.Drawing.Point(0, -2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(266, 35)
        Me.Panel1.TabIndex = 73
        '
        'frmDeleteList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(270, 531)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmbPrinterName)
        Me.Controls.Add(Me.rdbDotMatrix)
        Me.Controls.Add(Me.rdbLaser)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.ListView1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDeleteList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Deleted voucher List"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents rdbRcpt As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPymt As System.Windows.Forms.RadioButton
    Friend WithEvents rdbJrnl As System.Windows.Forms.RadioButton
    Friend WithEvents cmbPrinterName As System.Windows.Forms.ComboBox
    Friend WithEvents rdbDotMatrix As System.Windows.Forms.RadioButton
    Friend WithEvents rdbLaser As System.Windows.Forms.RadioButton
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
