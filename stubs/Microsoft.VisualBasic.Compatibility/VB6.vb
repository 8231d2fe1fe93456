' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is not to be had here.
' Only PrintDialogArray is used: the Cash Book and Day Book designers create one and never touch it again.
Imports System.ComponentModel

Namespace VB6
    Public Class PrintDialogArray
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
