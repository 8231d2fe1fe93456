''' <summary>
''' Opened only by the hidden Masters › Change Company item; nothing in the program says what it holds.
''' </summary>
Public Class frm_Change_Company
End Class
