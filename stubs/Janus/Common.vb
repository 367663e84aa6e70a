' Stand-in for Janus.Windows.Common of the commercial Janus UI suite (served by no registry):
' visual style settings only, kept as plain properties.
Imports System.ComponentModel

Namespace Janus.Windows.Common

    Public Enum VisualStyle
        Standard
        Office2003
    End Enum

    Public Class JanusColorScheme
        Public Property Name As String
        Public Property BaseColor As Color
        Public Property HighlightTextColor As Color
        Public Property UseThemes As Boolean = True
        Public Property VisualStyle As VisualStyle

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Sub New(ByVal name As String, ByVal baseColor As Color)
            Me.Name = name
            Me.BaseColor = baseColor
        End Sub
    End Class

    Public Class VisualStyleManager
        Inherits Component

        Public ReadOnly Property ColorSchemes As New List(Of JanusColorScheme)
        Public Property DefaultColorScheme As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace
