<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report_Type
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LinkOK = New System.Windows.Forms.LinkLabel
        Me.cmbRegionName = New System.Windows.Forms.ComboBox
        Me.optSelectedUnit = New System.Windows.Forms.RadioButton
        Me.optSelectedRegion = New System.Windows.Forms.RadioButton
        Me.optAllRegion = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.LinkOK)
        Me.GroupBox1.Controls.Add(Me.cmbRegionName)
        Me.GroupBox1.Controls.Add(Me.optSelectedUnit)
        Me.GroupBox1.Controls.Add(Me.optSelectedRegion)
        Me.GroupBox1.Controls.Add(Me.optAllRegion)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(283, 174)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(231, 149)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(43, 16)
        Me.LinkLabel1.TabIndex = 11
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "&Close"
        '
        'LinkOK
        '
        Me.LinkOK.AutoSize = True
        Me.LinkOK.Location = New System.Drawing.Point(185, 149)
        Me.LinkOK.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkOK.Name = "LinkOK"
        Me.LinkOK.Size = New System.Drawing.Size(25, 16)
        Me.LinkOK.TabIndex = 10
        Me.LinkOK.TabStop = True
        Me.LinkOK.Text = "&Ok"
        '
        'cmbRegionName
        '
        Me.cmbRegionName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRegionName.Enabled = False
        Me.cmbRegionName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbRegionName.FormattingEnabled = True
        Me.cmbRegionName.Items.AddRange(New Object() {""})
        Me.cmbRegionName.Location = New System.Drawing.Point(9, 118)
        Me.cmbRegionName.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbRegionName.Name = "cmbRegionName"
        Me.cmbRegionName.Size = New System.Drawing.Size(267, 24)
        Me.cmbRegionName.TabIndex = 7
        '
        'optSelectedUnit
        '
        Me.optSelectedUnit.AutoSize = True
        Me.optSelectedUnit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optSelectedUnit.Location = New System.Drawing.Point(9, 76)
        Me.optSelectedUnit.Margin = New System.Windows.Forms.Padding(4)
        Me.optSelectedUnit.Name = "optSelectedUnit"
        Me.optSelectedUnit.Size = New System.Drawing.Size(105, 20)
        Me.optSelectedUnit.TabIndex = 3
        Me.optSelectedUnit.TabStop = True
        Me.optSelectedUnit.Text = "Selected Unit"
        Me.optSelectedUnit.UseVisualStyleBackColor = True
        '
        'optSelectedRegion
        '
        Me.optSelectedRegion.AutoSize = True
        Me.optSelectedRegion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optSelectedRegion.Location = New System.Drawing.Point(9, 49)
        Me.optSelectedRegion.Margin = New System.Windows.Forms.Padding(4)
        Me.optSelectedRegion.Name = "optSelectedRegion"
        Me.optSelectedRegion.Size = New System.Drawing.Size(126, 20)
        Me.optSelectedRegion.TabIndex = 1
        Me.optSelectedRegion.TabStop = True
        Me.optSelectedRegion.Text = "Selected Region"
        Me.optSelectedRegion.UseVisualStyleBackColor = True
        '
        'optAllRegion
        '
        Me.optAllRegion.AutoSize = True
        Me.optAllRegion.Checked = True
        Me.optAllRegion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optAllRegion.Location = New System.Drawing.Point(9, 22)
        Me.optAllRegion.Margin = New System.Windows.Forms.Padding(4)
        Me.optAllRegion.Name = "optAllRegion"
        Me.optAllRegion.Size = New System.Drawing.Size(90, 20)
        Me.optAllRegion.TabIndex = 0
        Me.optAllRegion.TabStop = True
        Me.optAllRegion.Text = "All Region "
        Me.optAllRegion.UseVisualStyleBackColor = True
        '
        'frm_Report_Type
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(294, 554)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Report_Type"
        Me.Text = "Choose Unit"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optSelectedUnit As System.Windows.Forms.RadioButton
    Friend WithEvents optSelectedRegion As System.Windows.Forms.RadioButton
    Friend WithEvents optAllRegion As System.Windows.Forms.RadioButton
    Friend WithEvents cmbRegionName As System.Windows.Forms.ComboBox
    Friend WithEvents LinkOK As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
