<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHeadStatement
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
        Me.Grid.Columns.Add("colRegion", "Region")
        Me.Grid.Columns.Add("colUnit", "Unit")
        Me.Grid.Columns.Add("colINcome1", "Head 1")
        Me.Grid.Columns.Add("colINcome2", "Head 2")
        Me.Grid.Columns.Add("colINcome3", "Head 3")
        Me.Grid.Columns.Add("colINcome4", "Head 4")
        Me.Grid.Columns.Add("colINcome5", "Head 5")
        Me.Grid.Columns.Add("colINcome6", "Head 6")
        Me.Grid.Columns.Add("colINcome7", "Head 7")
        Me.Grid.Columns.Add("colINcome8", "Head 8")
        Me.Grid.Columns.Add("colTotal", "Total")
        Me.Grid.Location = New System.Drawing.Point(5, 5)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(890, 375)
        Me.Grid.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.UseVisualStyleBackColor = True
        Me.btnExit.Location = New System.Drawing.Point(820, 386)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 26)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "&Close"
        '
        'frmHeadStatement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 420)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.Grid)
        Me.Name = "frmHeadStatement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Head Wise Statement"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
