<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHeadSelect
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
        Me.rdbLib = New System.Windows.Forms.RadioButton
        Me.rdbAssets = New System.Windows.Forms.RadioButton
        Me.rdbIncome = New System.Windows.Forms.RadioButton
        Me.rdbExp = New System.Windows.Forms.RadioButton
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnView = New System.Windows.Forms.Button
        Me.lvHeads = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'rdbLib
        '
        Me.rdbLib.AutoSize = True
        Me.rdbLib.Location = New System.Drawing.Point(185, 10)
        Me.rdbLib.Name = "rdbLib"
        Me.rdbLib.Size = New System.Drawing.Size(84, 17)
        Me.rdbLib.TabIndex = 0
        Me.rdbLib.Text = "LIABILITIES"
        Me.rdbLib.UseVisualStyleBackColor = True
        '
        'rdbAssets
        '
        Me.rdbAssets.AutoSize = True
        Me.rdbAssets.Location = New System.Drawing.Point(275, 10)
        Me.rdbAssets.Name = "rdbAssets"
        Me.rdbAssets.Size = New System.Drawing.Size(67, 17)
        Me.rdbAssets.TabIndex = 1
        Me.rdbAssets.Text = "ASSETS"
        Me.rdbAssets.UseVisualStyleBackColor = True
        '
        'rdbIncome
        '
        Me.rdbIncome.AutoSize = True
        Me.rdbIncome.Checked = True
        Me.rdbIncome.Location = New System.Drawing.Point(4, 10)
        Me.rdbIncome.Name = "rdbIncome"
        Me.rdbIncome.Size = New System.Drawing.Size(67, 17)
        Me.rdbIncome.TabIndex = 2
        Me.rdbIncome.TabStop = True
        Me.rdbIncome.Text = "INCOME"
        Me.rdbIncome.UseVisualStyleBackColor = True
        '
        'rdbExp
        '
        Me.rdbExp.AutoSize = True
        Me.rdbExp.Location = New System.Drawing.Point(77, 10)
        Me.rdbExp.Name = "rdbExp"
        Me.rdbExp.Size = New System.Drawing.Size(102, 17)
        Me.rdbExp.TabIndex = 3
        Me.rdbExp.Text = "EXPENDITURE"
        Me.rdbExp.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(88, 494)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(78, 29)
        Me.btnExit.TabIndex = 55
        Me.btnExit.Text = "&Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnView
        '
        Me.btnView.BackColor = System.Drawing.Color.Transparent
        Me.btnView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnView.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnView.Location = New System.Drawing.Point(4, 494)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(78, 29)
        Me.btnView.TabIndex = 54
        Me.btnView.Text = "View"
        Me.btnView.UseVisualStyleBackColor = False
        '
        'lvHeads
        '
        Me.lvHeads.BackColor = System.Drawing.Color.White
        Me.lvHeads.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvHeads.CheckBoxes = True
        Me.lvHeads.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvHeads.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvHeads.FullRowSelect = True
        Me.lvHeads.GridLines = True
        Me.lvHeads.HideSelection = False
        Me.lvHeads.Location = New System.Drawing.Point(1, 44)
        Me.lvHeads.Name = "lvHeads"
        Me.lvHeads.Size = New System.Drawing.Size(360, 444)
        Me.lvHeads.TabIndex = 53
        Me.lvHeads.UseCompatibleStateImageBehavior = False
        Me.lvHeads.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Head"
        Me.ColumnHeader1.Width = 200
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Code"
        Me.ColumnHeader2.Width = 150
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdbExp)
        Me.GroupBox1.Controls.Add(Me.rdbIncome)
        Me.GroupBox1.Controls.Add(Me.rdbAssets)
        Me.GroupBox1.Controls.Add(Me.rdbLib)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(359, 33)
        Me.GroupBox1.TabIndex = 56
        Me.GroupBox1.TabStop = False
        '
        'frmHeadSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(367, 523)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnView)
        Me.Controls.Add(Me.lvHeads)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHeadSelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Heads Selection"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rdbLib As System.Windows.Forms.RadioButton
    Friend WithEvents rdbAssets As System.Windows.Forms.RadioButton
    Friend WithEvents rdbIncome As System.Windows.Forms.RadioButton
    Friend WithEvents rdbExp As System.Windows.Forms.RadioButton
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents lvHeads As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
