' Stand-in for Janus.Windows.ExplorerBar of the commercial Janus UI suite (served by no registry).
' The program uses the explorer bar only as a surface that holds other controls, so it is a panel.
Imports System.ComponentModel

Namespace Janus.Windows.ExplorerBar

    Public Class ExplorerBar
        Inherits Panel
        Implements ISupportInitialize

        Public Property VisualStyleManager As Janus.Windows.Common.VisualStyleManager

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
