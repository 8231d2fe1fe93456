Partial Class NumbarTextBox
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtNumbar As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtNumbar = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtNumbar
        '
        Me.txtNumbar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumbar.BackColor = System.Drawing.SystemColors.Window
        Me.txtNumbar.Location = New System.Drawing.Point(0, 0)
        Me.txtNumbar.MaxLength = 20
        Me.txtNumbar.Name = "txtNumbar"
        Me.txtNumbar.Size = New System.Drawing.Size(100, 20)
        Me.txtNumbar.TabIndex = 0
        Me.txtNumbar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNumbar.WordWrap = False
        Me.AllowDecimal = "0"
        '
        'NumbarTextBox
        '
        Me.Controls.Add(Me.txtNumbar)
        Me.Name = "NumbarTextBox"
        Me.Size = New System.Drawing.Size(100, 20)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
