' Stand-in for Janus.Windows.EditControls of the commercial Janus UI suite (served by no registry):
' UIRadioButton is a WinForms radio button; its look-only settings are plain properties.
Namespace Janus.Windows.EditControls

    Public Class UIRadioButton
        Inherits RadioButton

        Public Property VisualStyle As Janus.Windows.UI.VisualStyle
        Public Property WordWrap As Boolean
        Public Property UseThemes As Boolean
    End Class

End Namespace
