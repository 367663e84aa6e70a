Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: THE FOLLOWING PROCEDURE IS REQUIRED BY THE WINDOWS FORM DESIGNER
    'IT CAN BE MODIFIED USING THE WINDOWS FORM DESIGNER.  
    'DO NOT MODIFY IT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim UIStatusBarPanel1 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel
        Dim UIStatusBarPanel2 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel
        Dim JanusColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Dim JanusColorScheme2 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Me.uisbMainForm = New Janus.Windows.UI.StatusBar.UIStatusBar
        Me.panelManager = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.imgToolbars = New System.Windows.Forms.ImageList(Me.components)
        Me.LargeIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.uipNavigator = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.uipContacts = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.uipContactsTree = New Janus.Windows.UI.Dock.UIPanel
        Me.uipContactsTreeContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.TW = New System.Windows.Forms.TreeView
        Me.uipContactFolderView = New Janus.Windows.UI.Dock.UIPanel
        Me.uipContactFolderViewContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.uipContentGroup = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.uipContent = New Janus.Windows.UI.Dock.UIPanel
        Me.uipContentContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.grdView = New Janus.Windows.GridEX.GridEX
        Me.FilterEditor1 = New Janus.Windows.FilterEditor.FilterEditor
        Me.TopRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.UiCommandBar3 = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.UiCommandManager1 = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.Freset = New Janus.Windows.UI.CommandBars.UICommand("Freset")
        Me.FSurname = New Janus.Windows.UI.CommandBars.UICommand("FSurname")
        Me.FSysAddr = New Janus.Windows.UI.CommandBars.UICommand("FSysAddr")
        Me.FBPI = New Janus.Windows.UI.CommandBars.UICommand("FBPI")
        Me.FDescri = New Janus.Windows.UI.CommandBars.UICommand("FDescri")
        Me.fActive = New Janus.Windows.UI.CommandBars.UICommand("fActive")
        Me.FSN = New Janus.Windows.UI.CommandBars.UICommand("FSN")
        Me.FBadgeFunction = New Janus.Windows.UI.CommandBars.UICommand("FBadgeFunction")
        Me.FAdmin = New Janus.Windows.UI.CommandBars.UICommand("FAdmin")
        Me.FBadge = New Janus.Windows.UI.CommandBars.UICommand("FBadge")
        Me.LeftRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.fActive2 = New Janus.Windows.UI.CommandBars.UICommand("fActive")
        Me.Separator13 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.Freset1 = New Janus.Windows.UI.CommandBars.UICommand("Freset")
        Me.Separator12 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.FSurname1 = New Janus.Windows.UI.CommandBars.UICommand("FSurname")
        Me.FSysAddr1 = New Janus.Windows.UI.CommandBars.UICommand("FSysAddr")
        Me.FBPI1 = New Janus.Windows.UI.CommandBars.UICommand("FBPI")
        Me.FDescri1 = New Janus.Windows.UI.CommandBars.UICommand("FDescri")
        Me.FSN1 = New Janus.Windows.UI.CommandBars.UICommand("FSN")
        Me.FBadgeFunction1 = New Janus.Windows.UI.CommandBars.UICommand("FBadgeFunction")
        Me.FAdmin1 = New Janus.Windows.UI.CommandBars.UICommand("FAdmin")
        Me.FBadge1 = New Janus.Windows.UI.CommandBars.UICommand("FBadge")
        Me.uipContentDetail = New Janus.Windows.UI.Dock.UIPanel
        Me.uipContentDetailContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.grdDetail = New Janus.Windows.GridEX.GridEX
        Me.FilterEditor2 = New Janus.Windows.FilterEditor.FilterEditor
        Me.TopRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.UiCommandBar4 = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.UiCommandManagerDetail = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.NewBadge = New Janus.Windows.UI.CommandBars.UICommand("NewBadge")
        Me.DeleteBadges = New Janus.Windows.UI.CommandBars.UICommand("DeleteBadges")
        Me.cmdMemberAss = New Janus.Windows.UI.CommandBars.UICommand("cmdMemberAss")
        Me.cmdAllMembers = New Janus.Windows.UI.CommandBars.UICommand("cmdAllMembers")
        Me.FilterDetail = New Janus.Windows.UI.CommandBars.UICommand("FilterDetail")
        Me.LeftRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.FilterDetail1 = New Janus.Windows.UI.CommandBars.UICommand("FilterDetail")
        Me.Separator14 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.NewBadge1 = New Janus.Windows.UI.CommandBars.UICommand("NewBadge")
        Me.DeleteBadges1 = New Janus.Windows.UI.CommandBars.UICommand("DeleteBadges")
        Me.cmdMemberAss1 = New Janus.Windows.UI.CommandBars.UICommand("cmdMemberAss")
        Me.cmdAllMembers1 = New Janus.Windows.UI.CommandBars.UICommand("cmdAllMembers")
        Me.uiSplash = New Janus.Windows.UI.Dock.UIPanel
        Me.uiSplashContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.ExplorerBar1 = New Janus.Windows.ExplorerBar.ExplorerBar
        Me.uipCalendarDateSelector = New Janus.Windows.UI.Dock.UIPanel
        Me.uipCalendarDateSelectorContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.uipVisibleCalendars = New Janus.Windows.UI.Dock.UIPanel
        Me.uipVisibleCalendarsContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.uipProdAndOrdersTree = New Janus.Windows.UI.Dock.UIPanel
        Me.uipProdAndOrdersTreeContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.uipProdAndOrdersViews = New Janus.Windows.UI.Dock.UIPanel
        Me.uipProdAndOrdersViewsContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.commandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.UiCommandBar1 = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.cmdFile1 = New Janus.Windows.UI.CommandBars.UICommand("cmdFile")
        Me.cmdLang1 = New Janus.Windows.UI.CommandBars.UICommand("cmdLang")
        Me.cmdHelp1 = New Janus.Windows.UI.CommandBars.UICommand("cmdHelp")
        Me.UiCommandBar2 = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.cmdNew1 = New Janus.Windows.UI.CommandBars.UICommand("cmdNew")
        Me.cmdOpen1 = New Janus.Windows.UI.CommandBars.UICommand("cmdOpen")
        Me.Separator7 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.cmdSave2 = New Janus.Windows.UI.CommandBars.UICommand("cmdSave")
        Me.Separator10 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.cmdEditPrj = New Janus.Windows.UI.CommandBars.UICommand("cmdEdit")
        Me.cmdFile = New Janus.Windows.UI.CommandBars.UICommand("cmdFile")
        Me.cmdNew2 = New Janus.Windows.UI.CommandBars.UICommand("cmdNew")
        Me.cmdOpen2 = New Janus.Windows.UI.CommandBars.UICommand("cmdOpen")
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.cmdSave1 = New Janus.Windows.UI.CommandBars.UICommand("cmdSave")
        Me.cmdSaveAs1 = New Janus.Windows.UI.CommandBars.UICommand("cmdSaveAs")
        Me.Separator11 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CmdExpDB1 = New Janus.Windows.UI.CommandBars.UICommand("CmdExpDB")
        Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.cmdExit1 = New Janus.Windows.UI.CommandBars.UICommand("cmdExit")
        Me.cmdExit = New Janus.Windows.UI.CommandBars.UICommand("cmdExit")
        Me.cmdView = New Janus.Windows.UI.CommandBars.UICommand("cmdView")
        Me.Separator3 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.cmdEdit = New Janus.Windows.UI.CommandBars.UICommand("cmdEdit")
        Me.cmdHelp = New Janus.Windows.UI.CommandBars.UICommand("cmdHelp")
        Me.cmdAbout1 = New Janus.Windows.UI.CommandBars.UICommand("cmdAbout")
        Me.cmdAbout = New Janus.Windows.UI.CommandBars.UICommand("cmdAbout")
        Me.cmdVisualStyle = New Janus.Windows.UI.CommandBars.UICommand("cmdVisualStyle")
        Me.cmdOpen = New Janus.Windows.UI.CommandBars.UICommand("cmdOpen")
        Me.cmdSave = New Janus.Windows.UI.CommandBars.UICommand("cmdSave")
        Me.cmdNew = New Janus.Windows.UI.CommandBars.UICommand("cmdNew")
        Me.cmdLang = New Janus.Windows.UI.CommandBars.UICommand("cmdLang")
        Me.CmdExpDB = New Janus.Windows.UI.CommandBars.UICommand("CmdExpDB")
        Me.cmdSaveAs = New Janus.Windows.UI.CommandBars.UICommand("cmdSaveAs")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.DataRub = New AlreRia.DataRub
        Me.ANA_APTTableAdapter = New AlreRia.DataRubTableAdapters.ANA_APTTableAdapter
        Me.ANA_MEMBERTableAdapter = New AlreRia.DataRubTableAdapters.ANA_MEMBERTableAdapter
        Me.ANA_APT_TYPETableAdapter = New AlreRia.DataRubTableAdapters.ANA_APT_TYPETableAdapter
        Me.ANA_SWITCHBOARDTableAdapter = New AlreRia.DataRubTableAdapters.ANA_SWITCHBOARDTableAdapter
        Me.ANA_EXTERNAL_UNITTableAdapter = New AlreRia.DataRubTableAdapters.ANA_EXTERNAL_UNITTableAdapter
        Me.ANA_MEMBER_TYPETableAdapter = New AlreRia.DataRubTableAdapters.ANA_MEMBER_TYPETableAdapter
        Me.AnA_DBTableAdapter = New AlreRia.DataRubTableAdapters.ANA_DBTableAdapter
        Me.AsS_MEMBER_APTTableAdapter = New AlreRia.DataRubTableAdapters.ASS_MEMBER_APTTableAdapter
        Me.AnA_BADGETableAdapter = New AlreRia.DataRubTableAdapters.ANA_BADGETableAdapter
        Me.AnA_BADGE4INSERTTableAdapter = New AlreRia.DataRubTableAdapters.ANA_BADGE4INSERTTableAdapter
        Me.AsS_BADGE_FUNCTIONTableAdapter = New AlreRia.DataRubTableAdapters.ASS_BADGE_FUNCTIONTableAdapter
        Me.AsS_MEMBER_BADGETableAdapter = New AlreRia.DataRubTableAdapters.ASS_MEMBER_BADGETableAdapter
        Me.AnA_MEMBER_TO_APTTableAdapter = New AlreRia.DataRubTableAdapters.ANA_MEMBER_TO_APTTableAdapter
        Me.DatA_BADGETableAdapter = New AlreRia.DataRubTableAdapters.DATA_BADGETableAdapter
        Me.AnA_CONFIGTableAdapter = New AlreRia.DataRubTableAdapters.ANA_CONFIGTableAdapter
        Me.AnA_APT_MEMBER_VIEWTableAdapter = New AlreRia.DataRubTableAdapters.ANA_APT_MEMBER_VIEWTableAdapter
        Me.ApT_4_MEMBERTableAdapter = New AlreRia.DataRubTableAdapters.APT_4_MEMBERTableAdapter
        Me.AnA_DESCRI_BLOCK_FLOORTableAdapter = New AlreRia.DataRubTableAdapters.ANA_DESCRI_BLOCK_FLOORTableAdapter
        Me.AnA_DESCRI_BLOCKTableAdapter = New AlreRia.DataRubTableAdapters.ANA_DESCRI_BLOCKTableAdapter
        Me.AnA_APTALL_BLOCKTableAdapter = New AlreRia.DataRubTableAdapters.ANA_APTALL_BLOCKTableAdapter
        Me.AnA_APTALL_BLOCK_FLOORTableAdapter = New AlreRia.DataRubTableAdapters.ANA_APTALL_BLOCK_FLOORTableAdapter
        CType(Me.panelManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipNavigator.SuspendLayout()
        CType(Me.uipContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipContacts.SuspendLayout()
        CType(Me.uipContactsTree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipContactsTree.SuspendLayout()
        Me.uipContactsTreeContainer.SuspendLayout()
        CType(Me.uipContactFolderView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipContactFolderView.SuspendLayout()
        CType(Me.uipContentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipContentGroup.SuspendLayout()
        CType(Me.uipContent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipContent.SuspendLayout()
        Me.uipContentContainer.SuspendLayout()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar2.SuspendLayout()
        CType(Me.UiCommandBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipContentDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipContentDetail.SuspendLayout()
        Me.uipContentDetailContainer.SuspendLayout()
        CType(Me.grdDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar3.SuspendLayout()
        CType(Me.UiCommandBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandManagerDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiSplash, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiSplash.SuspendLayout()
        Me.uiSplashContainer.SuspendLayout()
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipCalendarDateSelector, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipCalendarDateSelector.SuspendLayout()
        CType(Me.uipVisibleCalendars, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipVisibleCalendars.SuspendLayout()
        CType(Me.uipProdAndOrdersTree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipProdAndOrdersTree.SuspendLayout()
        CType(Me.uipProdAndOrdersViews, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipProdAndOrdersViews.SuspendLayout()
        CType(Me.commandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        CType(Me.DataRub, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uisbMainForm
        '
        resources.ApplyResources(Me.uisbMainForm, "uisbMainForm")
        Me.uisbMainForm.Name = "uisbMainForm"
        '
        'UIStatusBarPanel1
        '
        UIStatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        UIStatusBarPanel1.BorderColor = System.Drawing.Color.Empty
        UIStatusBarPanel1.Key = "pnpTypePrj"
        resources.ApplyResources(UIStatusBarPanel1, "UiStatusBarPanel1")
        '
        'UIStatusBarPanel2
        '
        UIStatusBarPanel2.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        UIStatusBarPanel2.BorderColor = System.Drawing.Color.Empty
        UIStatusBarPanel2.Key = "pnlDescriPrj"
        resources.ApplyResources(UIStatusBarPanel2, "UiStatusBarPanel2")
        Me.uisbMainForm.Panels.AddRange(New Janus.Windows.UI.StatusBar.UIStatusBarPanel() {UIStatusBarPanel1, UIStatusBarPanel2})
        '
        'panelManager
        '
        Me.panelManager.ContainerControl = Me
        Me.panelManager.DefaultPanelSettings.ActiveCaptionMode = Janus.Windows.UI.Dock.ActiveCaptionMode.Always
        Me.panelManager.DefaultPanelSettings.AutoHideButtonVisible = CType(resources.GetObject("panelManager.DefaultPanelSettings.AutoHideButtonVisible"), Boolean)
        Me.panelManager.DefaultPanelSettings.CaptionFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.panelManager.DefaultPanelSettings.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Dark
        Me.panelManager.DefaultPanelSettings.DarkCaptionFormatStyle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.panelManager.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseTabVisualStyle
        Me.panelManager.DefaultPanelSettings.TabStateStyles.FormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.panelManager.ImageList = Me.imgToolbars
        Me.panelManager.LargeImageList = Me.LargeIcons
        Me.panelManager.VisualStyleManager = Me.VisualStyleManager1
        '
        'uipNavigator
        '
        Me.uipNavigator.Id = New System.Guid("2c1b3a6a-f792-40aa-9ab5-a4ebb9c0ab20")
        Me.uipNavigator.StaticGroup = True
        '
        'uipContacts
        '
        Me.uipContacts.Id = New System.Guid("df43e1bf-cd6b-40d8-acca-ba6ca3f6e1e1")
        Me.uipContacts.StaticGroup = True
        '
        'uipContactsTree
        '
        Me.uipContactsTree.Id = New System.Guid("80ecb8ee-c762-4931-908d-b70c04f04f23")
        Me.uipContacts.Panels.Add(Me.uipContactsTree)
        '
        'uipContactFolderView
        '
        Me.uipContactFolderView.Id = New System.Guid("10253383-db21-4980-904b-ad151fc239f0")
        Me.uipContacts.Panels.Add(Me.uipContactFolderView)
        Me.uipNavigator.Panels.Add(Me.uipContacts)
        Me.panelManager.Panels.Add(Me.uipNavigator)
        '
        'uipContentGroup
        '
        Me.uipContentGroup.Id = New System.Guid("6a93f48a-279d-483c-8603-ce95e6744008")
        Me.uipContentGroup.StaticGroup = True
        '
        'uipContent
        '
        Me.uipContent.Id = New System.Guid("440f8119-4010-49e3-8dc9-518c521edd8f")
        Me.uipContentGroup.Panels.Add(Me.uipContent)
        '
        'uipContentDetail
        '
        Me.uipContentDetail.Id = New System.Guid("0c673dac-e7e3-4479-a2db-398a70ad7a54")
        Me.uipContentGroup.Panels.Add(Me.uipContentDetail)
        '
        'uiSplash
        '
        Me.uiSplash.Id = New System.Guid("ec9bfd00-d937-4975-9e24-2da2fe08d5b7")
        Me.uipContentGroup.Panels.Add(Me.uiSplash)
        Me.panelManager.Panels.Add(Me.uipContentGroup)
        Me.panelManager.BeginPanelInfo()
        Me.panelManager.AddDockPanelInfo(New System.Guid("2c1b3a6a-f792-40aa-9ab5-a4ebb9c0ab20"), Janus.Windows.UI.Dock.PanelGroupStyle.TabbedFlat, Janus.Windows.UI.Dock.PanelDockStyle.Left, True, New System.Drawing.Size(235, 470), True)
        Me.panelManager.AddDockPanelInfo(New System.Guid("df43e1bf-cd6b-40d8-acca-ba6ca3f6e1e1"), New System.Guid("2c1b3a6a-f792-40aa-9ab5-a4ebb9c0ab20"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, True, -1, True)
        Me.panelManager.AddDockPanelInfo(New System.Guid("80ecb8ee-c762-4931-908d-b70c04f04f23"), New System.Guid("df43e1bf-cd6b-40d8-acca-ba6ca3f6e1e1"), 157, True)
        Me.panelManager.AddDockPanelInfo(New System.Guid("10253383-db21-4980-904b-ad151fc239f0"), New System.Guid("df43e1bf-cd6b-40d8-acca-ba6ca3f6e1e1"), 284, True)
        Me.panelManager.AddDockPanelInfo(New System.Guid("6a93f48a-279d-483c-8603-ce95e6744008"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, Janus.Windows.UI.Dock.PanelDockStyle.Fill, True, New System.Drawing.Size(527, 470), True)
        Me.panelManager.AddDockPanelInfo(New System.Guid("440f8119-4010-49e3-8dc9-518c521edd8f"), New System.Guid("6a93f48a-279d-483c-8603-ce95e6744008"), 269, True)
        Me.panelManager.AddDockPanelInfo(New System.Guid("0c673dac-e7e3-4479-a2db-398a70ad7a54"), New System.Guid("6a93f48a-279d-483c-8603-ce95e6744008"), 197, True)
        Me.panelManager.AddDockPanelInfo(New System.Guid("ec9bfd00-d937-4975-9e24-2da2fe08d5b7"), New System.Guid("6a93f48a-279d-483c-8603-ce95e6744008"), 235, True)
        Me.panelManager.AddFloatingPanelInfo(New System.Guid("2c1b3a6a-f792-40aa-9ab5-a4ebb9c0ab20"), Janus.Windows.UI.Dock.PanelGroupStyle.TabbedFlat, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.panelManager.AddFloatingPanelInfo(New System.Guid("df43e1bf-cd6b-40d8-acca-ba6ca3f6e1e1"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.panelManager.AddFloatingPanelInfo(New System.Guid("80ecb8ee-c762-4931-908d-b70c04f04f23"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.panelManager.AddFloatingPanelInfo(New System.Guid("10253383-db21-4980-904b-ad151fc239f0"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.panelManager.AddFloatingPanelInfo(New System.Guid("d6889952-80e3-43cc-a717-b374c162b541"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.panelManager.AddFloatingPanelInfo(New System.Guid("5514de77-aaae-45d0-a2fb-d8128c1d7fd9"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.panelManager.AddFloatingPanelInfo(New System.Guid("691052ec-c26e-4524-832a-96947795eec1"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.panelManager.AddFloatingPanelInfo(New System.Guid("c82d89d6-c783-4712-be90-02cbdcb532b8"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.panelManager.AddFloatingPanelInfo(New System.Guid("b6fd16d7-f5af-4bb7-85d2-1a968b768c4d"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.panelManager.AddFloatingPanelInfo(New System.Guid("63138bef-2d95-4373-9480-203fc132011d"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.panelManager.AddFloatingPanelInfo(New System.Guid("6a93f48a-279d-483c-8603-ce95e6744008"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.panelManager.AddFloatingPanelInfo(New System.Guid("440f8119-4010-49e3-8dc9-518c521edd8f"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.panelManager.AddFloatingPanelInfo(New System.Guid("0c673dac-e7e3-4479-a2db-398a70ad7a54"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.panelManager.AddFloatingPanelInfo(New System.Guid("ec9bfd00-d937-4975-9e24-2da2fe08d5b7"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.panelManager.EndPanelInfo()
        '
        'imgToolbars
        '
        Me.imgToolbars.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        resources.ApplyResources(Me.imgToolbars, "imgToolbars")
        Me.imgToolbars.TransparentColor = System.Drawing.Color.Transparent
        '
        'LargeIcons
        '
        Me.LargeIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        resources.ApplyResources(Me.LargeIcons, "LargeIcons")
        Me.LargeIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'JanusColorScheme1
        '
        JanusColorScheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        JanusColorScheme1.Name = "Office"
        JanusColorScheme1.UseThemes = False
        '
        'JanusColorScheme2
        '
        JanusColorScheme2.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        JanusColorScheme2.Name = "OfficeThemes"
        Me.VisualStyleManager1.ColorSchemes.Add(JanusColorScheme1)
        Me.VisualStyleManager1.ColorSchemes.Add(JanusColorScheme2)
        Me.VisualStyleManager1.DefaultColorScheme = "OfficeThemes"
        '
        'uipNavigator
        '
        resources.ApplyResources(Me.uipNavigator, "uipNavigator")
        Me.uipNavigator.AllowPanelDrag = Janus.Windows.UI.InheritableBoolean.False
        Me.uipNavigator.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.True
        Me.uipNavigator.CaptionVisible = Janus.Windows.UI.InheritableBoolean.True
        Me.uipNavigator.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipNavigator.GroupStyle = Janus.Windows.UI.Dock.PanelGroupStyle.TabbedFlat
        Me.uipNavigator.Name = "uipNavigator"
        Me.uipNavigator.SelectedPanel = Me.uipContacts
        '
        'uipContacts
        '
        Me.uipContacts.AllowPanelDrag = Janus.Windows.UI.InheritableBoolean.False
        Me.uipContacts.CaptionDisplayMode = Janus.Windows.UI.Dock.PanelCaptionDisplayMode.IconAndText
        Me.uipContacts.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        resources.ApplyResources(Me.uipContacts, "uipContacts")
        Me.uipContacts.Name = "uipContacts"
        '
        'uipContactsTree
        '
        Me.uipContactsTree.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Light
        Me.uipContactsTree.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.uipContactsTree.InnerContainer = Me.uipContactsTreeContainer
        resources.ApplyResources(Me.uipContactsTree, "uipContactsTree")
        Me.uipContactsTree.Name = "uipContactsTree"
        '
        'uipContactsTreeContainer
        '
        Me.uipContactsTreeContainer.Controls.Add(Me.TW)
        resources.ApplyResources(Me.uipContactsTreeContainer, "uipContactsTreeContainer")
        Me.uipContactsTreeContainer.Name = "uipContactsTreeContainer"
        '
        'TW
        '
        Me.TW.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.TW, "TW")
        Me.TW.ImageList = Me.LargeIcons
        Me.TW.Name = "TW"
        '
        'uipContactFolderView
        '
        Me.uipContactFolderView.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Light
        Me.uipContactFolderView.InnerContainer = Me.uipContactFolderViewContainer
        resources.ApplyResources(Me.uipContactFolderView, "uipContactFolderView")
        Me.uipContactFolderView.Name = "uipContactFolderView"
        '
        'uipContactFolderViewContainer
        '
        resources.ApplyResources(Me.uipContactFolderViewContainer, "uipContactFolderViewContainer")
        Me.uipContactFolderViewContainer.Name = "uipContactFolderViewContainer"
        '
        'uipContentGroup
        '
        Me.uipContentGroup.CaptionDisplayMode = Janus.Windows.UI.Dock.PanelCaptionDisplayMode.Icon
        Me.uipContentGroup.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipContentGroup.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.True
        Me.uipContentGroup.ImageAlignment = Janus.Windows.UI.Dock.PanelImageAlignment.MiddleCenter
        Me.uipContentGroup.InfoTextAlignment = Janus.Windows.UI.Dock.PanelTextAlignment.BottomCenter
        resources.ApplyResources(Me.uipContentGroup, "uipContentGroup")
        Me.uipContentGroup.Name = "uipContentGroup"
        '
        'uipContent
        '
        Me.uipContent.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Dark
        Me.uipContent.InnerContainer = Me.uipContentContainer
        resources.ApplyResources(Me.uipContent, "uipContent")
        Me.uipContent.Name = "uipContent"
        '
        'uipContentContainer
        '
        Me.uipContentContainer.Controls.Add(Me.grdView)
        Me.uipContentContainer.Controls.Add(Me.FilterEditor1)
        Me.uipContentContainer.Controls.Add(Me.TopRebar2)
        resources.ApplyResources(Me.uipContentContainer, "uipContentContainer")
        Me.uipContentContainer.Name = "uipContentContainer"
        '
        'grdView
        '
        resources.ApplyResources(Me.grdView, "grdView")
        Me.grdView.CardInnerSpacing = 4
        Me.grdView.CardViewGridlines = Janus.Windows.GridEX.CardViewGridlines.SingleLine
        Me.grdView.DelayEditionOnClick = True
        Me.grdView.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.grdView.ImageList = Me.imgToolbars
        Me.grdView.Name = "grdView"
        '
        'FilterEditor1
        '
        Me.FilterEditor1.AutoApply = True
        Me.FilterEditor1.AutomaticHeightResize = True
        Me.FilterEditor1.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(174, Byte), Integer))
        resources.ApplyResources(Me.FilterEditor1, "FilterEditor1")
        Me.FilterEditor1.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseFormatStyle
        Me.FilterEditor1.MinSize = New System.Drawing.Size(16, 45)
        Me.FilterEditor1.Name = "FilterEditor1"
        Me.FilterEditor1.ScrollMode = Janus.Windows.UI.Dock.ScrollMode.Vertical
        Me.FilterEditor1.ScrollStep = 15
        Me.FilterEditor1.SourceControl = Me.grdView
        Me.FilterEditor1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2003
        Me.FilterEditor1.VisualStyleManager = Me.VisualStyleManager1
        '
        'TopRebar2
        '
        Me.TopRebar2.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar3})
        Me.TopRebar2.CommandManager = Me.UiCommandManager1
        Me.TopRebar2.Controls.Add(Me.UiCommandBar3)
        resources.ApplyResources(Me.TopRebar2, "TopRebar2")
        Me.TopRebar2.Name = "TopRebar2"
        '
        'UiCommandBar3
        '
        Me.UiCommandBar3.AllowClose = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBar3.AllowCustomize = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBar3.AllowMerge = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBar3.CommandManager = Me.UiCommandManager1
        Me.UiCommandBar3.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.fActive2, Me.Separator13, Me.Freset1, Me.Separator12, Me.FSurname1, Me.FSysAddr1, Me.FBPI1, Me.FDescri1, Me.FSN1, Me.FBadgeFunction1, Me.FAdmin1, Me.FBadge1})
        Me.UiCommandBar3.FullRow = True
        Me.UiCommandBar3.Key = "CommandBar1"
        resources.ApplyResources(Me.UiCommandBar3, "UiCommandBar3")
        Me.UiCommandBar3.LockCommandBar = Janus.Windows.UI.InheritableBoolean.True
        Me.UiCommandBar3.Name = "UiCommandBar3"
        Me.UiCommandBar3.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBar3.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
        '
        'UiCommandManager1
        '
        Me.UiCommandManager1.AllowClose = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandManager1.AllowCustomize = Janus.Windows.UI.InheritableBoolean.False
        resources.ApplyResources(Me.UiCommandManager1, "UiCommandManager1")
        Me.UiCommandManager1.BottomRebar = Me.BottomRebar2
        Me.UiCommandManager1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar3})
        Me.UiCommandManager1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.Freset, Me.FSurname, Me.FSysAddr, Me.FBPI, Me.FDescri, Me.fActive, Me.FSN, Me.FBadgeFunction, Me.FAdmin, Me.FBadge})
        Me.UiCommandManager1.ContainerControl = Me.uipContentContainer
        Me.UiCommandManager1.Id = New System.Guid("bdaad2e0-2cf6-4903-a001-4e18064176ff")
        Me.UiCommandManager1.LeftRebar = Me.LeftRebar2
        Me.UiCommandManager1.RightRebar = Me.RightRebar2
        Me.UiCommandManager1.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandManager1.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandManager1.TopRebar = Me.TopRebar2
        Me.UiCommandManager1.VisualStyleManager = Me.VisualStyleManager1
        '
        'BottomRebar2
        '
        Me.BottomRebar2.CommandManager = Me.UiCommandManager1
        resources.ApplyResources(Me.BottomRebar2, "BottomRebar2")
        Me.BottomRebar2.Name = "BottomRebar2"
        '
        'Freset
        '
        Me.Freset.Key = "Freset"
        Me.Freset.Name = "Freset"
        '
        'FSurname
        '
        Me.FSurname.Key = "FSurname"
        Me.FSurname.Name = "FSurname"
        '
        'FSysAddr
        '
        Me.FSysAddr.Key = "FSysAddr"
        Me.FSysAddr.Name = "FSysAddr"
        '
        'FBPI
        '
        Me.FBPI.Key = "FBPI"
        Me.FBPI.Name = "FBPI"
        '
        'FDescri
        '
        Me.FDescri.Key = "FDescri"
        Me.FDescri.Name = "FDescri"
        '
        'fActive
        '
        Me.fActive.Checked = Janus.Windows.UI.InheritableBoolean.False
        Me.fActive.Key = "fActive"
        Me.fActive.Name = "fActive"
        '
        'FSN
        '
        Me.FSN.Key = "FSN"
        Me.FSN.Name = "FSN"
        '
        'FBadgeFunction
        '
        Me.FBadgeFunction.Key = "FBadgeFunction"
        Me.FBadgeFunction.Name = "FBadgeFunction"
        '
        'FAdmin
        '
        Me.FAdmin.Key = "FAdmin"
        Me.FAdmin.Name = "FAdmin"
        '
        'FBadge
        '
        Me.FBadge.Key = "FBadge"
        Me.FBadge.Name = "FBadge"
        '
        'LeftRebar2
        '
        Me.LeftRebar2.CommandManager = Me.UiCommandManager1
        resources.ApplyResources(Me.LeftRebar2, "LeftRebar2")
        Me.LeftRebar2.Name = "LeftRebar2"
        '
        'RightRebar2
        '
        Me.RightRebar2.CommandManager = Me.UiCommandManager1
        resources.ApplyResources(Me.RightRebar2, "RightRebar2")
        Me.RightRebar2.Name = "RightRebar2"
        '
        'fActive2
        '
        Me.fActive2.Key = "fActive"
        Me.fActive2.Name = "fActive2"
        '
        'Separator13
        '
        Me.Separator13.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator13.Key = "Separator"
        Me.Separator13.Name = "Separator13"
        '
        'Freset1
        '
        Me.Freset1.Key = "Freset"
        Me.Freset1.Name = "Freset1"
        '
        'Separator12
        '
        Me.Separator12.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator12.Key = "Separator"
        Me.Separator12.Name = "Separator12"
        '
        'FSurname1
        '
        Me.FSurname1.Key = "FSurname"
        Me.FSurname1.Name = "FSurname1"
        '
        'FSysAddr1
        '
        Me.FSysAddr1.Key = "FSysAddr"
        Me.FSysAddr1.Name = "FSysAddr1"
        '
        'FBPI1
        '
        Me.FBPI1.Key = "FBPI"
        Me.FBPI1.Name = "FBPI1"
        '
        'FDescri1
        '
        Me.FDescri1.Key = "FDescri"
        Me.FDescri1.Name = "FDescri1"
        '
        'FSN1
        '
        Me.FSN1.Key = "FSN"
        Me.FSN1.Name = "FSN1"
        '
        'FBadgeFunction1
        '
        Me.FBadgeFunction1.Key = "FBadgeFunction"
        Me.FBadgeFunction1.Name = "FBadgeFunction1"
        '
        'FAdmin1
        '
        Me.FAdmin1.Key = "FAdmin"
        Me.FAdmin1.Name = "FAdmin1"
        '
        'FBadge1
        '
        Me.FBadge1.Key = "FBadge"
        Me.FBadge1.Name = "FBadge1"
        '
        'uipContentDetail
        '
        Me.uipContentDetail.AllowPanelDrag = Janus.Windows.UI.InheritableBoolean.False
        Me.uipContentDetail.AllowPanelDrop = Janus.Windows.UI.InheritableBoolean.False
        Me.uipContentDetail.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Light
        Me.uipContentDetail.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.Flat
        Me.uipContentDetail.InnerContainer = Me.uipContentDetailContainer
        resources.ApplyResources(Me.uipContentDetail, "uipContentDetail")
        Me.uipContentDetail.Name = "uipContentDetail"
        '
        'uipContentDetailContainer
        '
        Me.uipContentDetailContainer.Controls.Add(Me.grdDetail)
        Me.uipContentDetailContainer.Controls.Add(Me.FilterEditor2)
        Me.uipContentDetailContainer.Controls.Add(Me.TopRebar3)
        resources.ApplyResources(Me.uipContentDetailContainer, "uipContentDetailContainer")
        Me.uipContentDetailContainer.Name = "uipContentDetailContainer"
        '
        'grdDetail
        '
        Me.grdDetail.CardViewGridlines = Janus.Windows.GridEX.CardViewGridlines.HorizontalLinesOnly
        Me.grdDetail.DelayEditionOnClick = True
        resources.ApplyResources(Me.grdDetail, "grdDetail")
        Me.grdDetail.ImageList = Me.imgToolbars
        Me.grdDetail.Name = "grdDetail"
        '
        'FilterEditor2
        '
        Me.FilterEditor2.AutoApply = True
        Me.FilterEditor2.AutomaticHeightResize = True
        Me.FilterEditor2.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(174, Byte), Integer))
        resources.ApplyResources(Me.FilterEditor2, "FilterEditor2")
        Me.FilterEditor2.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseFormatStyle
        Me.FilterEditor2.MinSize = New System.Drawing.Size(16, 45)
        Me.FilterEditor2.Name = "FilterEditor2"
        Me.FilterEditor2.ScrollMode = Janus.Windows.UI.Dock.ScrollMode.Vertical
        Me.FilterEditor2.ScrollStep = 15
        Me.FilterEditor2.SourceControl = Me.grdDetail
        Me.FilterEditor2.VisualStyle = Janus.Windows.Common.VisualStyle.Office2003
        Me.FilterEditor2.VisualStyleManager = Me.VisualStyleManager1
        '
        'TopRebar3
        '
        Me.TopRebar3.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar4})
        Me.TopRebar3.CommandManager = Me.UiCommandManagerDetail
        Me.TopRebar3.Controls.Add(Me.UiCommandBar4)
        resources.ApplyResources(Me.TopRebar3, "TopRebar3")
        Me.TopRebar3.Name = "TopRebar3"
        '
        'UiCommandBar4
        '
        Me.UiCommandBar4.AllowClose = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBar4.AllowCustomize = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBar4.AllowMerge = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBar4.CommandManager = Me.UiCommandManagerDetail
        Me.UiCommandBar4.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.FilterDetail1, Me.Separator14, Me.NewBadge1, Me.DeleteBadges1, Me.cmdMemberAss1, Me.cmdAllMembers1})
        Me.UiCommandBar4.FullRow = True
        Me.UiCommandBar4.Key = "CommandBar1"
        resources.ApplyResources(Me.UiCommandBar4, "UiCommandBar4")
        Me.UiCommandBar4.LockCommandBar = Janus.Windows.UI.InheritableBoolean.True
        Me.UiCommandBar4.Name = "UiCommandBar4"
        Me.UiCommandBar4.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBar4.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
        '
        'UiCommandManagerDetail
        '
        Me.UiCommandManagerDetail.AllowClose = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandManagerDetail.AllowCustomize = Janus.Windows.UI.InheritableBoolean.False
        resources.ApplyResources(Me.UiCommandManagerDetail, "UiCommandManagerDetail")
        Me.UiCommandManagerDetail.BottomRebar = Me.BottomRebar3
        Me.UiCommandManagerDetail.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar4})
        Me.UiCommandManagerDetail.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.NewBadge, Me.DeleteBadges, Me.cmdMemberAss, Me.cmdAllMembers, Me.FilterDetail})
        Me.UiCommandManagerDetail.ContainerControl = Me.uipContentDetailContainer
        Me.UiCommandManagerDetail.Id = New System.Guid("4f7ad277-0eb6-4f5f-997b-5ee0d166600f")
        Me.UiCommandManagerDetail.LeftRebar = Me.LeftRebar3
        Me.UiCommandManagerDetail.RightRebar = Me.RightRebar3
        Me.UiCommandManagerDetail.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandManagerDetail.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandManagerDetail.TopRebar = Me.TopRebar3
        '
        'BottomRebar3
        '
        Me.BottomRebar3.CommandManager = Me.UiCommandManagerDetail
        resources.ApplyResources(Me.BottomRebar3, "BottomRebar3")
        Me.BottomRebar3.Name = "BottomRebar3"
        '
        'NewBadge
        '
        Me.NewBadge.Key = "NewBadge"
        Me.NewBadge.Name = "NewBadge"
        '
        'DeleteBadges
        '
        Me.DeleteBadges.Key = "DeleteBadges"
        Me.DeleteBadges.Name = "DeleteBadges"
        '
        'cmdMemberAss
        '
        Me.cmdMemberAss.Key = "cmdMemberAss"
        Me.cmdMemberAss.Name = "cmdMemberAss"
        '
        'cmdAllMembers
        '
        Me.cmdAllMembers.Key = "cmdAllMembers"
        Me.cmdAllMembers.Name = "cmdAllMembers"
        '
        'FilterDetail
        '
        Me.FilterDetail.Key = "FilterDetail"
        Me.FilterDetail.Name = "FilterDetail"
        '
        'LeftRebar3
        '
        Me.LeftRebar3.CommandManager = Me.UiCommandManagerDetail
        resources.ApplyResources(Me.LeftRebar3, "LeftRebar3")
        Me.LeftRebar3.Name = "LeftRebar3"
        '
        'RightRebar3
        '
        Me.RightRebar3.CommandManager = Me.UiCommandManagerDetail
        resources.ApplyResources(Me.RightRebar3, "RightRebar3")
        Me.RightRebar3.Name = "RightRebar3"
        '
        'FilterDetail1
        '
        Me.FilterDetail1.Key = "FilterDetail"
        Me.FilterDetail1.Name = "FilterDetail1"
        '
        'Separator14
        '
        Me.Separator14.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator14.Key = "Separator"
        Me.Separator14.Name = "Separator14"
        '
        'NewBadge1
        '
        Me.NewBadge1.Key = "NewBadge"
        Me.NewBadge1.Name = "NewBadge1"
        '
        'DeleteBadges1
        '
        Me.DeleteBadges1.Key = "DeleteBadges"
        Me.DeleteBadges1.Name = "DeleteBadges1"
        '
        'cmdMemberAss1
        '
        Me.cmdMemberAss1.Checked = Janus.Windows.UI.InheritableBoolean.True
        Me.cmdMemberAss1.Key = "cmdMemberAss"
        Me.cmdMemberAss1.Name = "cmdMemberAss1"
        '
        'cmdAllMembers1
        '
        Me.cmdAllMembers1.Key = "cmdAllMembers"
        Me.cmdAllMembers1.Name = "cmdAllMembers1"
        '
        'uiSplash
        '
        Me.uiSplash.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        resources.ApplyResources(Me.uiSplash, "uiSplash")
        Me.uiSplash.InnerContainer = Me.uiSplashContainer
        Me.uiSplash.Name = "uiSplash"
        '
        'uiSplashContainer
        '
        Me.uiSplashContainer.Controls.Add(Me.ExplorerBar1)
        resources.ApplyResources(Me.uiSplashContainer, "uiSplashContainer")
        Me.uiSplashContainer.Name = "uiSplashContainer"
        '
        'ExplorerBar1
        '
        resources.ApplyResources(Me.ExplorerBar1, "ExplorerBar1")
        Me.ExplorerBar1.Name = "ExplorerBar1"
        Me.ExplorerBar1.VisualStyleManager = Me.VisualStyleManager1
        '
        'uipCalendarDateSelector
        '
        Me.uipCalendarDateSelector.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Light
        Me.uipCalendarDateSelector.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipCalendarDateSelector.InnerContainer = Me.uipCalendarDateSelectorContainer
        resources.ApplyResources(Me.uipCalendarDateSelector, "uipCalendarDateSelector")
        Me.uipCalendarDateSelector.Name = "uipCalendarDateSelector"
        '
        'uipCalendarDateSelectorContainer
        '
        resources.ApplyResources(Me.uipCalendarDateSelectorContainer, "uipCalendarDateSelectorContainer")
        Me.uipCalendarDateSelectorContainer.Name = "uipCalendarDateSelectorContainer"
        '
        'uipVisibleCalendars
        '
        Me.uipVisibleCalendars.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Light
        Me.uipVisibleCalendars.InnerContainer = Me.uipVisibleCalendarsContainer
        resources.ApplyResources(Me.uipVisibleCalendars, "uipVisibleCalendars")
        Me.uipVisibleCalendars.Name = "uipVisibleCalendars"
        '
        'uipVisibleCalendarsContainer
        '
        resources.ApplyResources(Me.uipVisibleCalendarsContainer, "uipVisibleCalendarsContainer")
        Me.uipVisibleCalendarsContainer.Name = "uipVisibleCalendarsContainer"
        '
        'uipProdAndOrdersTree
        '
        Me.uipProdAndOrdersTree.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Light
        Me.uipProdAndOrdersTree.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseTabVisualStyle
        Me.uipProdAndOrdersTree.InnerContainer = Me.uipProdAndOrdersTreeContainer
        resources.ApplyResources(Me.uipProdAndOrdersTree, "uipProdAndOrdersTree")
        Me.uipProdAndOrdersTree.Name = "uipProdAndOrdersTree"
        '
        'uipProdAndOrdersTreeContainer
        '
        resources.ApplyResources(Me.uipProdAndOrdersTreeContainer, "uipProdAndOrdersTreeContainer")
        Me.uipProdAndOrdersTreeContainer.Name = "uipProdAndOrdersTreeContainer"
        '
        'uipProdAndOrdersViews
        '
        Me.uipProdAndOrdersViews.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Light
        Me.uipProdAndOrdersViews.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseTabVisualStyle
        Me.uipProdAndOrdersViews.InnerContainer = Me.uipProdAndOrdersViewsContainer
        resources.ApplyResources(Me.uipProdAndOrdersViews, "uipProdAndOrdersViews")
        Me.uipProdAndOrdersViews.Name = "uipProdAndOrdersViews"
        '
        'uipProdAndOrdersViewsContainer
        '
        resources.ApplyResources(Me.uipProdAndOrdersViewsContainer, "uipProdAndOrdersViewsContainer")
        Me.uipProdAndOrdersViewsContainer.Name = "uipProdAndOrdersViewsContainer"
        '
        'commandManager
        '
        Me.commandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.False
        Me.commandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.False
        resources.ApplyResources(Me.commandManager, "commandManager")
        Me.commandManager.BottomRebar = Me.BottomRebar1
        Me.commandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1, Me.UiCommandBar2})
        Me.commandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.cmdFile, Me.cmdExit, Me.cmdView, Me.cmdEdit, Me.cmdHelp, Me.cmdAbout, Me.cmdVisualStyle, Me.cmdOpen, Me.cmdSave, Me.cmdNew, Me.cmdLang, Me.CmdExpDB, Me.cmdSaveAs})
        Me.commandManager.ContainerControl = Me
        Me.commandManager.Id = New System.Guid("5f016e33-1eb2-4830-a178-2655665d97aa")
        Me.commandManager.ImageList = Me.imgToolbars
        Me.commandManager.LeftRebar = Me.LeftRebar1
        Me.commandManager.RightRebar = Me.RightRebar1
        Me.commandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
        Me.commandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
        Me.commandManager.TopRebar = Me.TopRebar1
        Me.commandManager.VisualStyleManager = Me.VisualStyleManager1
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.commandManager
        resources.ApplyResources(Me.BottomRebar1, "BottomRebar1")
        Me.BottomRebar1.Name = "BottomRebar1"
        '
        'UiCommandBar1
        '
        Me.UiCommandBar1.CommandBarType = Janus.Windows.UI.CommandBars.CommandBarType.Menu
        Me.UiCommandBar1.CommandManager = Me.commandManager
        Me.UiCommandBar1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.cmdFile1, Me.cmdLang1, Me.cmdHelp1})
        Me.UiCommandBar1.Key = "MainMenu"
        resources.ApplyResources(Me.UiCommandBar1, "UiCommandBar1")
        Me.UiCommandBar1.LockCommandBar = Janus.Windows.UI.InheritableBoolean.True
        Me.UiCommandBar1.Name = "UiCommandBar1"
        '
        'cmdFile1
        '
        Me.cmdFile1.Key = "cmdFile"
        Me.cmdFile1.Name = "cmdFile1"
        '
        'cmdLang1
        '
        Me.cmdLang1.Key = "cmdLang"
        Me.cmdLang1.Name = "cmdLang1"
        '
        'cmdHelp1
        '
        Me.cmdHelp1.Key = "cmdHelp"
        Me.cmdHelp1.Name = "cmdHelp1"
        '
        'UiCommandBar2
        '
        Me.UiCommandBar2.AllowClose = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBar2.AllowCustomize = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBar2.AllowMerge = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBar2.CommandManager = Me.commandManager
        Me.UiCommandBar2.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.cmdNew1, Me.cmdOpen1, Me.Separator7, Me.cmdSave2, Me.Separator10, Me.cmdEditPrj})
        Me.UiCommandBar2.CommandsStyle = Janus.Windows.UI.CommandBars.CommandStyle.Image
        Me.UiCommandBar2.FullRow = True
        Me.UiCommandBar2.Key = "Standard"
        resources.ApplyResources(Me.UiCommandBar2, "UiCommandBar2")
        Me.UiCommandBar2.LockCommandBar = Janus.Windows.UI.InheritableBoolean.True
        Me.UiCommandBar2.Name = "UiCommandBar2"
        Me.UiCommandBar2.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBar2.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBar2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdNew1
        '
        Me.cmdNew1.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.cmdNew1.Key = "cmdNew"
        Me.cmdNew1.Name = "cmdNew1"
        '
        'cmdOpen1
        '
        Me.cmdOpen1.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        resources.ApplyResources(Me.cmdOpen1, "cmdOpen1")
        Me.cmdOpen1.Key = "cmdOpen"
        Me.cmdOpen1.Name = "cmdOpen1"
        '
        'Separator7
        '
        Me.Separator7.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator7.Key = "Separator"
        Me.Separator7.Name = "Separator7"
        '
        'cmdSave2
        '
        Me.cmdSave2.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        resources.ApplyResources(Me.cmdSave2, "cmdSave2")
        Me.cmdSave2.Key = "cmdSave"
        Me.cmdSave2.Name = "cmdSave2"
        '
        'Separator10
        '
        Me.Separator10.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator10.Key = "Separator"
        Me.Separator10.Name = "Separator10"
        '
        'cmdEditPrj
        '
        Me.cmdEditPrj.Key = "cmdEdit"
        resources.ApplyResources(Me.cmdEditPrj, "cmdEditPrj")
        Me.cmdEditPrj.Name = "cmdEditPrj"
        Me.cmdEditPrj.Visible = Janus.Windows.UI.InheritableBoolean.False
        '
        'cmdFile
        '
        Me.cmdFile.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.cmdNew2, Me.cmdOpen2, Me.Separator1, Me.cmdSave1, Me.cmdSaveAs1, Me.Separator11, Me.CmdExpDB1, Me.Separator2, Me.cmdExit1})
        Me.cmdFile.Key = "cmdFile"
        Me.cmdFile.Name = "cmdFile"
        resources.ApplyResources(Me.cmdFile, "cmdFile")
        '
        'cmdNew2
        '
        Me.cmdNew2.Key = "cmdNew"
        Me.cmdNew2.Name = "cmdNew2"
        '
        'cmdOpen2
        '
        Me.cmdOpen2.Key = "cmdOpen"
        Me.cmdOpen2.Name = "cmdOpen2"
        '
        'Separator1
        '
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'cmdSave1
        '
        resources.ApplyResources(Me.cmdSave1, "cmdSave1")
        Me.cmdSave1.Key = "cmdSave"
        Me.cmdSave1.Name = "cmdSave1"
        '
        'cmdSaveAs1
        '
        Me.cmdSaveAs1.Key = "cmdSaveAs"
        Me.cmdSaveAs1.Name = "cmdSaveAs1"
        '
        'Separator11
        '
        Me.Separator11.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator11.Key = "Separator"
        Me.Separator11.Name = "Separator11"
        '
        'CmdExpDB1
        '
        Me.CmdExpDB1.Key = "CmdExpDB"
        Me.CmdExpDB1.Name = "CmdExpDB1"
        '
        'Separator2
        '
        Me.Separator2.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator2.Key = "Separator"
        resources.ApplyResources(Me.Separator2, "Separator2")
        Me.Separator2.Name = "Separator2"
        '
        'cmdExit1
        '
        Me.cmdExit1.Key = "cmdExit"
        resources.ApplyResources(Me.cmdExit1, "cmdExit1")
        Me.cmdExit1.Name = "cmdExit1"
        '
        'cmdExit
        '
        Me.cmdExit.Key = "cmdExit"
        Me.cmdExit.Name = "cmdExit"
        resources.ApplyResources(Me.cmdExit, "cmdExit")
        '
        'cmdView
        '
        Me.cmdView.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.Separator3})
        Me.cmdView.Key = "cmdView"
        Me.cmdView.Name = "cmdView"
        resources.ApplyResources(Me.cmdView, "cmdView")
        '
        'Separator3
        '
        Me.Separator3.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator3.Key = "Separator"
        Me.Separator3.Name = "Separator3"
        '
        'cmdEdit
        '
        Me.cmdEdit.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        resources.ApplyResources(Me.cmdEdit, "cmdEdit")
        Me.cmdEdit.Key = "cmdEdit"
        Me.cmdEdit.Name = "cmdEdit"
        '
        'cmdHelp
        '
        Me.cmdHelp.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.cmdAbout1})
        Me.cmdHelp.Key = "cmdHelp"
        Me.cmdHelp.Name = "cmdHelp"
        resources.ApplyResources(Me.cmdHelp, "cmdHelp")
        '
        'cmdAbout1
        '
        Me.cmdAbout1.Key = "cmdAbout"
        Me.cmdAbout1.Name = "cmdAbout1"
        '
        'cmdAbout
        '
        Me.cmdAbout.Key = "cmdAbout"
        Me.cmdAbout.Name = "cmdAbout"
        resources.ApplyResources(Me.cmdAbout, "cmdAbout")
        '
        'cmdVisualStyle
        '
        Me.cmdVisualStyle.CommandType = Janus.Windows.UI.CommandBars.CommandType.Custom
        resources.ApplyResources(Me.cmdVisualStyle, "cmdVisualStyle")
        Me.cmdVisualStyle.IsEditableControl = Janus.Windows.UI.InheritableBoolean.False
        Me.cmdVisualStyle.Key = "cmdVisualStyle"
        Me.cmdVisualStyle.Name = "cmdVisualStyle"
        '
        'cmdOpen
        '
        resources.ApplyResources(Me.cmdOpen, "cmdOpen")
        Me.cmdOpen.Key = "cmdOpen"
        Me.cmdOpen.Name = "cmdOpen"
        '
        'cmdSave
        '
        resources.ApplyResources(Me.cmdSave, "cmdSave")
        Me.cmdSave.Key = "cmdSave"
        Me.cmdSave.Name = "cmdSave"
        '
        'cmdNew
        '
        resources.ApplyResources(Me.cmdNew, "cmdNew")
        Me.cmdNew.Key = "cmdNew"
        Me.cmdNew.Name = "cmdNew"
        '
        'cmdLang
        '
        Me.cmdLang.Key = "cmdLang"
        Me.cmdLang.Name = "cmdLang"
        resources.ApplyResources(Me.cmdLang, "cmdLang")
        '
        'CmdExpDB
        '
        Me.CmdExpDB.Key = "CmdExpDB"
        Me.CmdExpDB.Name = "CmdExpDB"
        resources.ApplyResources(Me.CmdExpDB, "CmdExpDB")
        '
        'cmdSaveAs
        '
        Me.cmdSaveAs.Key = "cmdSaveAs"
        Me.cmdSaveAs.Name = "cmdSaveAs"
        resources.ApplyResources(Me.cmdSaveAs, "cmdSaveAs")
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.commandManager
        resources.ApplyResources(Me.LeftRebar1, "LeftRebar1")
        Me.LeftRebar1.Name = "LeftRebar1"
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.commandManager
        resources.ApplyResources(Me.RightRebar1, "RightRebar1")
        Me.RightRebar1.Name = "RightRebar1"
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1, Me.UiCommandBar2})
        Me.TopRebar1.CommandManager = Me.commandManager
        Me.TopRebar1.Controls.Add(Me.Button2)
        Me.TopRebar1.Controls.Add(Me.Button1)
        Me.TopRebar1.Controls.Add(Me.UiCommandBar1)
        Me.TopRebar1.Controls.Add(Me.UiCommandBar2)
        resources.ApplyResources(Me.TopRebar1, "TopRebar1")
        Me.TopRebar1.Name = "TopRebar1"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'DataRub
        '
        Me.DataRub.DataSetName = "DataRub"
        Me.DataRub.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ANA_APTTableAdapter
        '
        Me.ANA_APTTableAdapter.ClearBeforeFill = True
        '
        'ANA_MEMBERTableAdapter
        '
        Me.ANA_MEMBERTableAdapter.ClearBeforeFill = True
        '
        'ANA_APT_TYPETableAdapter
        '
        Me.ANA_APT_TYPETableAdapter.ClearBeforeFill = True
        '
        'ANA_SWITCHBOARDTableAdapter
        '
        Me.ANA_SWITCHBOARDTableAdapter.ClearBeforeFill = True
        '
        'ANA_EXTERNAL_UNITTableAdapter
        '
        Me.ANA_EXTERNAL_UNITTableAdapter.ClearBeforeFill = True
        '
        'ANA_MEMBER_TYPETableAdapter
        '
        Me.ANA_MEMBER_TYPETableAdapter.ClearBeforeFill = True
        '
        'AnA_DBTableAdapter
        '
        Me.AnA_DBTableAdapter.ClearBeforeFill = True
        '
        'AsS_MEMBER_APTTableAdapter
        '
        Me.AsS_MEMBER_APTTableAdapter.ClearBeforeFill = True
        '
        'AnA_BADGETableAdapter
        '
        Me.AnA_BADGETableAdapter.ClearBeforeFill = True
        '
        'AnA_BADGE4INSERTTableAdapter
        '
        Me.AnA_BADGE4INSERTTableAdapter.ClearBeforeFill = True
        '
        'AsS_BADGE_FUNCTIONTableAdapter
        '
        Me.AsS_BADGE_FUNCTIONTableAdapter.ClearBeforeFill = True
        '
        'AsS_MEMBER_BADGETableAdapter
        '
        Me.AsS_MEMBER_BADGETableAdapter.ClearBeforeFill = True
        '
        'AnA_MEMBER_TO_APTTableAdapter
        '
        Me.AnA_MEMBER_TO_APTTableAdapter.ClearBeforeFill = True
        '
        'DatA_BADGETableAdapter
        '
        Me.DatA_BADGETableAdapter.ClearBeforeFill = True
        '
        'AnA_CONFIGTableAdapter
        '
        Me.AnA_CONFIGTableAdapter.ClearBeforeFill = True
        '
        'AnA_APT_MEMBER_VIEWTableAdapter
        '
        Me.AnA_APT_MEMBER_VIEWTableAdapter.ClearBeforeFill = True
        '
        'ApT_4_MEMBERTableAdapter
        '
        Me.ApT_4_MEMBERTableAdapter.ClearBeforeFill = True
        '
        'AnA_DESCRI_BLOCK_FLOORTableAdapter
        '
        Me.AnA_DESCRI_BLOCK_FLOORTableAdapter.ClearBeforeFill = True
        '
        'AnA_DESCRI_BLOCKTableAdapter
        '
        Me.AnA_DESCRI_BLOCKTableAdapter.ClearBeforeFill = True
        '
        'AnA_APTALL_BLOCKTableAdapter
        '
        Me.AnA_APTALL_BLOCKTableAdapter.ClearBeforeFill = True
        '
        'AnA_APTALL_BLOCK_FLOORTableAdapter
        '
        Me.AnA_APTALL_BLOCK_FLOORTableAdapter.ClearBeforeFill = True
        '
        'FrmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.uipContentGroup)
        Me.Controls.Add(Me.uipNavigator)
        Me.Controls.Add(Me.TopRebar1)
        Me.Controls.Add(Me.uisbMainForm)
        Me.Name = "FrmMain"
        CType(Me.panelManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipNavigator.ResumeLayout(False)
        CType(Me.uipContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipContacts.ResumeLayout(False)
        CType(Me.uipContactsTree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipContactsTree.ResumeLayout(False)
        Me.uipContactsTreeContainer.ResumeLayout(False)
        CType(Me.uipContactFolderView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipContactFolderView.ResumeLayout(False)
        CType(Me.uipContentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipContentGroup.ResumeLayout(False)
        CType(Me.uipContent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipContent.ResumeLayout(False)
        Me.uipContentContainer.ResumeLayout(False)
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar2.ResumeLayout(False)
        CType(Me.UiCommandBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipContentDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipContentDetail.ResumeLayout(False)
        Me.uipContentDetailContainer.ResumeLayout(False)
        CType(Me.grdDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar3.ResumeLayout(False)
        CType(Me.UiCommandBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandManagerDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiSplash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiSplash.ResumeLayout(False)
        Me.uiSplashContainer.ResumeLayout(False)
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipCalendarDateSelector, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipCalendarDateSelector.ResumeLayout(False)
        CType(Me.uipVisibleCalendars, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipVisibleCalendars.ResumeLayout(False)
        CType(Me.uipProdAndOrdersTree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipProdAndOrdersTree.ResumeLayout(False)
        CType(Me.uipProdAndOrdersViews, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipProdAndOrdersViews.ResumeLayout(False)
        CType(Me.commandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        CType(Me.DataRub, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
