<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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

    Friend WithEvents uisbMainForm As Janus.Windows.UI.StatusBar.UIStatusBar
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents commandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents imgToolbars As System.Windows.Forms.ImageList
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents LargeIcons As System.Windows.Forms.ImageList
    Friend WithEvents uipContentGroup As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents uipContacts As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents UiCommandBar1 As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents UiCommandBar2 As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents Separator7 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdEditPrj As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdFile As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdExit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdExit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdView As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator3 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdEdit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdHelp As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdAbout1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdAbout As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdVisualStyle As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdFile1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdHelp1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents uipContactsTree As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipContactsTreeContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipContactFolderView As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipContactFolderViewContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipCalendarDateSelector As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipCalendarDateSelectorContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipVisibleCalendars As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipVisibleCalendarsContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipProdAndOrdersTree As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipProdAndOrdersTreeContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipProdAndOrdersViews As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipProdAndOrdersViewsContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipContent As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipContentContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipContentPreview As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipContentDetailContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TW As System.Windows.Forms.TreeView
    Friend WithEvents uipNavigator As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents DataRub As AlreRia.DataRub
    Friend WithEvents ANA_APTTableAdapter As AlreRia.DataRubTableAdapters.ANA_APTTableAdapter
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ANA_MEMBERTableAdapter As AlreRia.DataRubTableAdapters.ANA_MEMBERTableAdapter
    Friend WithEvents grdDetail As Janus.Windows.GridEX.GridEX
    Friend WithEvents uipContentDetail As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents ANA_APT_TYPETableAdapter As AlreRia.DataRubTableAdapters.ANA_APT_TYPETableAdapter
    Friend WithEvents ANA_SWITCHBOARDTableAdapter As AlreRia.DataRubTableAdapters.ANA_SWITCHBOARDTableAdapter
    Friend WithEvents ANA_EXTERNAL_UNITTableAdapter As AlreRia.DataRubTableAdapters.ANA_EXTERNAL_UNITTableAdapter
    Friend WithEvents ANA_MEMBER_TYPETableAdapter As AlreRia.DataRubTableAdapters.ANA_MEMBER_TYPETableAdapter
    Friend WithEvents cmdOpen1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdOpen2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdOpen As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdSave2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator10 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdSave1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator11 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents AnA_DBTableAdapter As AlreRia.DataRubTableAdapters.ANA_DBTableAdapter
    Friend WithEvents cmdNew1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdNew2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdNew As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FilterEditor1 As Janus.Windows.FilterEditor.FilterEditor
    Friend WithEvents grdView As Janus.Windows.GridEX.GridEX
    Friend WithEvents uiSplash As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiSplashContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents ExplorerBar1 As Janus.Windows.ExplorerBar.ExplorerBar
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents UiCommandManager1 As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents BottomRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents UiCommandBar3 As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents Separator12 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Freset As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Freset1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FSurname As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FSurname1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FSysAddr As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FBPI As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FDescri As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FSysAddr1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FBPI1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FDescri1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents fActive As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator13 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdLang As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdLang1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents AsS_MEMBER_APTTableAdapter As AlreRia.DataRubTableAdapters.ASS_MEMBER_APTTableAdapter
    Friend WithEvents AnA_BADGETableAdapter As AlreRia.DataRubTableAdapters.ANA_BADGETableAdapter
    Friend WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents UiCommandBar4 As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents UiCommandManagerDetail As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents BottomRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents NewBadge As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents NewBadge1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents AnA_BADGE4INSERTTableAdapter As AlreRia.DataRubTableAdapters.ANA_BADGE4INSERTTableAdapter
    Friend WithEvents AsS_BADGE_FUNCTIONTableAdapter As AlreRia.DataRubTableAdapters.ASS_BADGE_FUNCTIONTableAdapter
    Friend WithEvents AsS_MEMBER_BADGETableAdapter As AlreRia.DataRubTableAdapters.ASS_MEMBER_BADGETableAdapter
    Friend WithEvents DeleteBadges As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents DeleteBadges1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents AnA_MEMBER_TO_APTTableAdapter As AlreRia.DataRubTableAdapters.ANA_MEMBER_TO_APTTableAdapter
    Friend WithEvents DatA_BADGETableAdapter As AlreRia.DataRubTableAdapters.DATA_BADGETableAdapter
    Friend WithEvents cmdMemberAss As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdAllMembers As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdMemberAss1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdAllMembers1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents AnA_CONFIGTableAdapter As AlreRia.DataRubTableAdapters.ANA_CONFIGTableAdapter
    Friend WithEvents AnA_APT_MEMBER_VIEWTableAdapter As AlreRia.DataRubTableAdapters.ANA_APT_MEMBER_VIEWTableAdapter
    Friend WithEvents ApT_4_MEMBERTableAdapter As AlreRia.DataRubTableAdapters.APT_4_MEMBERTableAdapter
    Friend WithEvents FSN As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents fActive2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FSN1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FilterDetail As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FilterDetail1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator14 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FilterEditor2 As Janus.Windows.FilterEditor.FilterEditor
    Friend WithEvents CmdExpDB1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CmdExpDB As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FBadgeFunction As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FBadgeFunction1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdSaveAs1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdSaveAs As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FAdmin As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FAdmin1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FBadge As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FBadge1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents AnA_DESCRI_BLOCK_FLOORTableAdapter As AlreRia.DataRubTableAdapters.ANA_DESCRI_BLOCK_FLOORTableAdapter
    Friend WithEvents AnA_DESCRI_BLOCKTableAdapter As AlreRia.DataRubTableAdapters.ANA_DESCRI_BLOCKTableAdapter
    Friend WithEvents AnA_APTALL_BLOCKTableAdapter As AlreRia.DataRubTableAdapters.ANA_APTALL_BLOCKTableAdapter
    Friend WithEvents AnA_APTALL_BLOCK_FLOORTableAdapter As AlreRia.DataRubTableAdapters.ANA_APTALL_BLOCK_FLOORTableAdapter
End Class
