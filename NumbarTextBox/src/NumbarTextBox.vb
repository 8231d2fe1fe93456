' A numeric entry control wraps an inner TextBox, txtNumbar, and filters each keystroke in
' KeyPress. It accepts digits, backspace, a leading minus when AllowNegative is set, and a decimal
' point when AllowDecimal is "1" to "3". For a decimal point it temporarily widens MaxLength so
' only that many fractional digits fit. KeyUp replaces any entry above MaxValue with MaxValue, and
' the focus handlers swap background colors. Load copies MaxLength into the field max, which
' KeyPress uses as the base limit, so MaxLength must be set before Load runs.
Imports System.ComponentModel


Public Class NumbarTextBox

    Private m_BorderStyle As BorderStyle = BorderStyle.Fixed3D
    ''' <summary>
    ''' Holds the number of fractional digits as a string that KeyPress compares with "0" through
    ''' "3"; any other value allows no decimal point.
    ''' </summary>
    Private m_AllowDecimal As String = "0"
    Private m_AllowNegative As Boolean = False
    Private m_FocusColor As Boolean = True
    Private m_GotFoucsColor As Color = Color.Ivory
    ''' <summary>
    ''' Never assigned a default here, so it stays Color.Empty until set.
    ''' </summary>
    Private m_LostFoucsColor As Color
    Private m_Maxlength As Long
    Private m_Max As Decimal = Decimal.MaxValue
    Private m_Min As Long
    ''' <summary>
    ''' The MaxLength captured at Load; KeyPress restores MaxLength to this whenever the text has no
    ''' decimal point.
    ''' </summary>
    Dim max As Integer


    <Category("Appearance"), Description("The value contained in the control")> _
    Public Property Value() As String
        Get
            '(Val => to make Numbar Interger)
            If txtNumbar.Text.Trim = "" Then
                Return txtNumbar.Text
            Else
                ' Val reads only the leading numeric part, so "12abc" yields 12, converted back to
                ' a string.
                Return Val(txtNumbar.Text)
            End If
        End Get
        Set(ByVal Value As String)
            If Value.Trim = "" Then
                txtNumbar.Text = ""
            Else
                txtNumbar.Text = Val(Value)
            End If
        End Set
    End Property

    <Category("Appearance"), Description("The maximum value contained in the control")> _
    Public Property MaxValue() As Decimal
        Get
            Return m_Max
        End Get
        Set(ByVal Value As Decimal)
            m_Max = Value
        End Set
    End Property


    <Category("Appearance"), DefaultValue(False), Description("Whether or not to allow to enter Negative number.")> _
    Public Property AllowNegative() As Boolean
        Get
            Return m_AllowNegative
        End Get
        Set(ByVal Value As Boolean)
            m_AllowNegative = Value
        End Set
    End Property
    <Category("Appearance"), DefaultValue(False), Description("Whether or not to allow to enter decimal number.")> _
    Public Property AllowDecimal() As String
        Get
            Return m_AllowDecimal
        End Get
        Set(ByVal Value As String)
            ' The string is compared numerically; anything above 3 falls back to "0", meaning no
            ' decimal point.
            If Value > 3 Then
                m_AllowDecimal = "0"
            Else
                m_AllowDecimal = Value
            End If
        End Set
    End Property

    <Category("Appearance"), DefaultValue(True), Description("Whether a control should change the background color according to the enter focus color/leave focus color.  ")> _
    Public Property FocusColor() As Boolean
        Get
            Return m_FocusColor
        End Get
        Set(ByVal Value As Boolean)
            m_FocusColor = Value
        End Set
    End Property

    <Category("Appearance"), Description("Returns/sets the background color when control got the focus.")> _
    Public Property GotFoucsColor() As Color
        Get
            Return m_GotFoucsColor
        End Get
        Set(ByVal Value As Color)
            m_GotFoucsColor = Value
        End Set
    End Property

    <Category("Appearance"), Description("Returns/sets the background color when control lost the focus.")> _
    Public Property LostFoucsColor() As Color
        Get
            Return m_LostFoucsColor
        End Get
        Set(ByVal Value As Color)
            m_LostFoucsColor = Value
        End Set
    End Property

    <Category("Appearance"), DefaultValue(GetType(BorderStyle), "Fixed3D")> _
    Public Property BorderStyle() As BorderStyle
        Get
            Return m_BorderStyle
        End Get
        Set(ByVal Value As BorderStyle)
            If m_BorderStyle <> Value Then
                m_BorderStyle = Value
                ' Only a real change is forwarded to the inner box and triggers a repaint.
                txtNumbar.BorderStyle = Value
                Invalidate()
            End If

        End Set
    End Property

    <Category("Behavior"), Description("Specifies the maximum digits can be enter in to edit control")> _
   Public Property MaxLength() As Long
        Get
            Return m_Maxlength
        End Get
        Set(ByVal Value As Long)
            m_Maxlength = Value
        End Set
    End Property

    Private Sub txtNumbar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumbar.KeyDown
    End Sub

    Private Sub txtNumbar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumbar.KeyPress
        e.Handled = True
        ' MaxLength here is this control's own property, not the inner TextBox's. Left at its
        ' default of 0, no length limit applies.
        If MaxLength > 0 And Len(Trim(txtNumbar.Text)) >= MaxLength Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' These are character codes: 8 is backspace, 45 is minus, 46 is the decimal point, and 48
        ' to 57 are the digits.
        Dim ui As Integer = Asc(e.KeyChar)
        Dim idx As Integer
        Dim maxi As Integer
        Dim longi As Integer

        If AllowNegative = True Then
            ' A minus is accepted only into an empty box, so it can only lead the number; digits
            ' fall through and keep the length decision above.
            If (ui = 45 And txtNumbar.TextLength = 0 And Not txtNumbar.Text = "-") Or ui = 8 Then
                e.Handled = False
            ElseIf (ui < 48 Or ui > 57) Then
                e.Handled = True
            End If
        Else
            ' Rejects the minus and every non-digit, including the point, which the decimal
            ' branches below may re-allow.
            If ui = 45 Or ui < 48 Or ui > 57 Then
                e.Handled = True
            End If
        End If

        ' Backspace is always re-allowed here, overriding the length limit; the decimal branches
        ' can still block it when the text exceeds MaxLength.
        If ui = 8 Then
            e.Handled = False
        End If

        If AllowDecimal = "0" Then
            If ui = 46 Then
                e.Handled = True
            End If
        End If

        If AllowDecimal = "1" Then
            maxi = txtNumbar.TextLength
            If txtNumbar.Text.IndexOf(".") < 0 Then
                ' A box without a point restores the limit captured at Load, undoing any earlier widening
                ' for a decimal point.
                MaxLength = max
            End If
            ' Example with max = 5: in "12", a point is accepted and MaxLength becomes 4, leaving
            ' room for one fractional digit. Because MaxLength is then nonzero, a length limit
            ' applies even if it was 0 at Load.
            If (ui = 46 And txtNumbar.Text.IndexOf(".") < 0 And Not maxi = MaxLength) Then
                e.Handled = False
                MaxLength = txtNumbar.TextLength + 2
                If maxi = (max - 1) Then
                    MaxLength = maxi + 2

                End If
            ElseIf maxi > MaxLength Then
                e.Handled = True

            End If
        End If

        If AllowDecimal = "2" Then
            longi = txtNumbar.TextLength
            If txtNumbar.Text.IndexOf(".") < 0 Then
                MaxLength = max
            End If
            ' Example with max = 5: "12" plus a point sets MaxLength to 5, which allows two
            ' fractional digits. "1234", at max - 1, sets it to 6, which allows only one.
            If (ui = 46 And txtNumbar.Text.IndexOf(".") < 0 And Not longi = MaxLength) Then
                e.Handled = False
                MaxLength = txtNumbar.TextLength + 3

                If longi = (max - 2) Then
                    MaxLength = longi + 3
                End If

                If longi = (max - 1) Then
                    MaxLength = longi + 2
                End If

            ElseIf longi > MaxLength Then
                e.Handled = True

            End If
        End If

        If AllowDecimal.ToString.Trim = "3" Then
            idx = txtNumbar.TextLength
            If txtNumbar.Text.IndexOf(".") < 0 Then
                MaxLength = max
            End If
            ' With max = 6: "12" allows three fractional digits (MaxLength 6). "1234", at max - 2,
            ' gets MaxLength 7, which allows two. "12345", at max - 1, gets 7, which allows one.
            If (ui = 46 And txtNumbar.Text.IndexOf(".") < 0 And Not idx = MaxLength) Then
                e.Handled = False
                MaxLength = txtNumbar.TextLength + 4
                If idx = (max - 3) Then
                    MaxLength = idx + 4
                End If

                If idx = (max - 2) Then
                    MaxLength = idx + 3
                End If

                If idx = (max - 1) Then
                    MaxLength = idx + 2
                End If
            ElseIf idx > MaxLength Then
                e.Handled = True
            End If
        End If


    End Sub

    Private Sub NumbarTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
    End Sub

    Private Sub txtNumbar_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumbar.KeyUp
        ' An entry above MaxValue (no limit unless it is set) shows the message and is replaced by it.
        If System.Convert.ToDouble(m_Max) < Val(txtNumbar.Text) Then
            MsgBox("Value can't be greater then " & m_Max.ToString, MsgBoxStyle.Information, "Maximum value...")
            ' Assigning the Decimal sets the text to its string form.
            txtNumbar.Text = m_Max
        End If
        If e.KeyCode = Keys.Delete And txtNumbar.Text = "" Then
            txtNumbar.Text = ""
        End If
        ' A bare minus and point left together are not a number, so they become 0.
        If txtNumbar.Text = "-." Or txtNumbar.Text = ".-" Then
            txtNumbar.Text = 0
        End If
        Select Case e.KeyCode
            Case Keys.Down
            Case Keys.OemQuotes

        End Select
        ' Repaints the control after each key release.
        Invalidate()

    End Sub

    Private Sub txtNumbar_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumbar.GotFocus
        If FocusColor = True Then
            ' Skipped when FocusColor is False, which leaves the current color in place.
            txtNumbar.BackColor = GotFoucsColor
        End If
    End Sub

    Private Sub txtNumbar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumbar.LostFocus
        If FocusColor = True Then
            txtNumbar.BackColor = LostFoucsColor
        End If
        If txtNumbar.Text = "" Then
            ' An empty box becomes "0" on leaving, so Value then reads 0 rather than an empty
            ' string.
            txtNumbar.Text = "0"
        End If
    End Sub

    Private Sub NumbarTextBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs once at Load; later changes to MaxLength are treated as temporary and are
        ' overwritten from this value.
        max = MaxLength
    End Sub
End Class
