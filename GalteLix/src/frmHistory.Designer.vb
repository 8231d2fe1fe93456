<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHistory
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.ReadOnly = True
        Me.Grid.RowHeadersVisible = False
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid.Columns.Add("colVNo", "Voucher No")
        Me.Grid.Columns.Add("colVdate", "Date")
        Me.Grid.Columns.Add("colVtype", "Type")
        Me.Grid.Columns.Add("colReceipts", "Receipts")
        Me.Grid.Columns.Add("colPayments", "Payments")
        Me.Grid.Columns.Add("colVno1", "No1")
        Me.Grid.Columns.Add("colNarration", "Narration")
        Me.Grid.Columns.Add("colACode", "Account Code")
        Me.Grid.Columns.Add("colAhead", "Account Head")
        Me.Grid.Columns.Add("colStaff", "User")
        Me.Grid.Columns.Add("coldate", "Changed On")
        Me.Grid.Columns.Add("coltime", "Time")
        Me.Grid.Columns.Add("colstatus", "Status")
        Me.Grid.Location = New System.Drawing.Point(5, 5)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(850, 375)
        Me.Grid.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.UseVisualStyleBackColor = True
        Me.btnExit.Location = New System.Drawing.Point(780, 386)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 26)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "&Close"
        '
        'frmHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(860, 420)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.Grid)
        Me.Name = "frmHistory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Voucher History"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
