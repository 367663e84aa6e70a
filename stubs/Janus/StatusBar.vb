' Stand-in for Janus.Windows.UI.StatusBar of the commercial Janus UI suite (served by no registry):
' a WinForms status bar showing its panels with their Text; Panels(key) finds a panel by its Key.
Namespace Janus.Windows.UI.StatusBar

    Public Class UIStatusBar
        Inherits Global.System.Windows.Forms.StatusBar

        Public Sub New()
            ShowPanels = True
        End Sub
    End Class

    Public Class UIStatusBarPanel
        Inherits StatusBarPanel

        Public Property BorderColor As Color

        ''' <summary>The key is the panel's Name, which the status bar's Panels(key) looks up.</summary>
        Public Property Key As String
            Get
                Return Name
            End Get
            Set(ByVal value As String)
                Name = value
            End Set
        End Property
    End Class

End Namespace
