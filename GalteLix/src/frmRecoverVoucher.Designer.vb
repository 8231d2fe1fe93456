<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecoverVoucher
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
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.lstSearchVoucher = New System.Windows.Forms.ListView
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.rdbJrnl = New System.Windows.Forms.RadioButton
        Me.rdbPymt = New System.Windows.Forms.RadioButton
        Me.rdbRcpt = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader1})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(-1, 25)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.OwnerDraw = True
        Me.ListView1.Size = New System.Drawing.Size(185, 412)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Voucher No"
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Voucher Type"
        Me.ColumnHeader1.Width = 80
        '
        'lstSearchVoucher
        '
        Me.lstSearchVoucher.BackColor = System.Drawing.Color.AliceBlue
        Me.lstSearchVoucher.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstSearchVoucher.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearchVoucher.FullRowSelect = True
        Me.lstSearchVoucher.GridLines = True
        Me.lstSearchVoucher.Location = New System.Drawing.Point(190, 25)
        Me.lstSearchVoucher.Name = "lstSearchVoucher"
        Me.lstSearchVoucher.Size = New System.Drawing.Size(794, 412)
        Me.lstSearchVoucher.TabIndex = 4
        Me.lstSearchVoucher.UseCompatibleStateImageBehavior = False
        Me.lstSearchVoucher.View = System.Windows.Forms.View.Details
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.Transparent
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(483, 443)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(95, 26)
        Me.cmdPrint.TabIndex = 14
        Me.cmdPrint.Text = "&Recover"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(584, 443)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(95, 26)
        Me.cmdClose.TabIndex = 15
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'rdbJrnl
        '
        Me.rdbJrnl.AutoSize = True
        Me.rdbJrnl.Location = New System.Drawing.Point(142, 2)
        Me.rdbJrnl.Name = "rdbJrnl"
        Me.rdbJrnl.Size = New System.Drawing.Size(59, 17)
        Me.rdbJrnl.TabIndex = 71
        Me.rdbJrnl.TabStop = True
        Me.rdbJrnl.Text = "Journal"
        Me.rdbJrnl.UseVisualStyleBackColor = True
        '
        'rdbPymt
        '
        Me.rdbPymt.AutoSize = True
        Me.rdbPymt.Location = New System.Drawing.Point(70, 2)
        Me.rdbPymt.Name = "rdbPymt"
        Me.rdbPymt.Size = New System.Drawing.Size(66, 17)
        Me.rdbPymt.TabIndex = 70
        Me.rdbPymt.TabStop = True
        Me.rdbPymt.Text = "Payment"
        Me.rdbPymt.UseVisualStyleBackColor = True
        '
        'rdbRcpt
        '
        Me.rdbRcpt.AutoSize = True
        Me.rdbRcpt.Location = New System.Drawing.Point(1, 2)
        Me.rdbRcpt.Name = "rdbRcpt"
        Me.rdbRcpt.Size = New System.Drawing.Size(62, 17)
        Me.rdbRcpt.TabIndex = 69
        Me.rdbRcpt.TabStop = True
        Me.rdbRcpt.Text = "Receipt"
        Me.rdbRcpt.UseVisualStyleBackColor = True
        '
        'frmRecoverVoucher
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 473)
        Me.Controls.Add(Me.rdbJrnl)
        Me.Controls.Add(Me.rdbPymt)
        Me.Controls.Add(Me.rdbRcpt)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.lstSearchVoucher)
        Me.Controls.Add(Me.ListView1)
        Me.Name = "frmRecoverVoucher"
        Me.Text = "Recover Deleted Voucher"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstSearchVoucher As System.Windows.Forms.ListView
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents rdbJrnl As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPymt As System.Windows.Forms.RadioButton
    Friend WithEvents rdbRcpt As System.Windows.Forms.RadioButton
End Class
