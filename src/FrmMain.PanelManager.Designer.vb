Imports Janus.Windows.GridEX.EditControls
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private WithEvents panelManager As Janus.Windows.UI.Dock.UIPanelManager

End Class
