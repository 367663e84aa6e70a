' Handles switching the user-interface language while the program runs, and fills the lower detail
' grid for whichever view is current. MakeLangMenu scans the executable's subfolders for satellite
' resource assemblies and adds one language command per folder. Clicking one runs ChangeLangEvent,
' which changes the UI culture, records it in the registry and calls ReloadAllRes. ReloadAllRes
' re-reads the form's resources through SetResourceValue and the filter-editor texts through
' Res4FilterEditor. LoadDetail reads the shared lcCurView to choose between a member list and a
' badge list, binds grdDetail to the matching DataRub table, adds button columns and, for badges,
' the colour formatting from SetFormat4ColorBadge; lcFLLoad is held True while it rebuilds the
' grid.
Option Strict Off
Option Explicit On

Imports System.IO
Imports Janus.Windows.GridEX
Imports Janus.Windows.ExplorerBar
Imports System.Security.Principal
Imports System.Windows.Forms
Imports System.ComponentModel
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.FilterEditor
Imports Janus.Data
Imports System.Runtime.InteropServices
Imports Janus.Windows.UI.StatusBar

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets each listed built-in caption of a Janus FilterEditor to the matching J-prefixed string
    ''' from My.Resources, which is read for the current UI culture. Calling it again after
    ''' ChangeUICulture therefore relabels the operators, tooltips and true/false words in the new
    ''' language. ReloadAllRes runs it for both filter editors, and any BuiltInText entry not listed
    ''' here keeps the text it already had.
    ''' </summary>
    Private Sub Res4FilterEditor(ByVal myFilter As Janus.Windows.FilterEditor.FilterEditor)
        myFilter.BuiltInTextList(BuiltInText.AddCondition) = My.Resources.JAddCondition
        myFilter.BuiltInTextList(BuiltInText.AddConditionTooltip) = My.Resources.JAddConditionTooltip
        myFilter.BuiltInTextList(BuiltInText.AndNotOperator) = My.Resources.JAndNotOperator
        myFilter.BuiltInTextList(BuiltInText.AndOperator) = My.Resources.JAndOperator
        myFilter.BuiltInTextList(BuiltInText.AssertTooltip) = My.Resources.JAssertTooltip
        myFilter.BuiltInTextList(BuiltInText.BeginsWith) = My.Resources.JBeginsWith
        myFilter.BuiltInTextList(BuiltInText.Between) = My.Resources.JBetween
        myFilter.BuiltInTextList(BuiltInText.CalendarTodayText) = My.Resources.JCalendarTodayText
        myFilter.BuiltInTextList(BuiltInText.ChooseFieldText) = My.Resources.JChooseFieldText
        myFilter.BuiltInTextList(BuiltInText.Contains) = My.Resources.JContains
        myFilter.BuiltInTextList(BuiltInText.Delete) = My.Resources.JDelete
        myFilter.BuiltInTextList(BuiltInText.EmptyConditionText) = My.Resources.JEmptyConditionText
        myFilter.BuiltInTextList(BuiltInText.EndsWith) = My.Resources.JEndsWith
        myFilter.BuiltInTextList(BuiltInText.Equal) = My.Resources.JEqual
        myFilter.BuiltInTextList(BuiltInText.[False]) = My.Resources.JFalse
        myFilter.BuiltInTextList(BuiltInText.GreaterThan) = My.Resources.JGreaterThan
        myFilter.BuiltInTextList(BuiltInText.GreaterThanOrEqualTo) = My.Resources.JGreaterThanOrEqualTo
        myFilter.BuiltInTextList(BuiltInText.IsEmpty) = My.Resources.JIsEmpty
        myFilter.BuiltInTextList(BuiltInText.IsNull) = My.Resources.JIsNull
        myFilter.BuiltInTextList(BuiltInText.LessThan) = My.Resources.JLessThan
        myFilter.BuiltInTextList(BuiltInText.LessThanOrEqualTo) = My.Resources.JLessThanOrEqualTo
        myFilter.BuiltInTextList(BuiltInText.NegateTooltip) = My.Resources.JNegateTooltip
        myFilter.BuiltInTextList(BuiltInText.NegationText) = My.Resources.JNegationText
        myFilter.BuiltInTextList(BuiltInText.NotBetween) = My.Resources.JNotBetween
        myFilter.BuiltInTextList(BuiltInText.NotContains) = My.Resources.JNotContains
        myFilter.BuiltInTextList(BuiltInText.NotEqual) = My.Resources.JNotEqual
        myFilter.BuiltInTextList(BuiltInText.NotIn) = My.Resources.JNotIn
        myFilter.BuiltInTextList(BuiltInText.NotIsNull) = My.Resources.JNotIsNull
        myFilter.BuiltInTextList(BuiltInText.OrNotOperator) = My.Resources.JOrNotOperator
        myFilter.BuiltInTextList(BuiltInText.OrOperator) = My.Resources.JOrOperator
        myFilter.BuiltInTextList(BuiltInText.RemoveConditionTooltip) = My.Resources.JRemoveConditionTooltip
        myFilter.BuiltInTextList(BuiltInText.ShowFieldsButtonTooltip) = My.Resources.JShowFieldsButtonTooltip
        myFilter.BuiltInTextList(BuiltInText.[True]) = My.Resources.JTrue
        myFilter.BuiltInTextList(BuiltInText.XorNotOperator) = My.Resources.JXorNotOperator
        myFilter.BuiltInTextList(BuiltInText.XorOperator) = My.Resources.JXorOperator
        myFilter.BuiltInTextList(BuiltInText.NotIsEmpty) = My.Resources.JNotIsEmpty
    End Sub

    ''' <summary>
    ''' Builds the language submenu from satellite assemblies. Only folders directly under the
    ''' executable's folder are scanned, and a folder counts only if it holds a file named after the
    ''' application assembly plus ".resources.dll", compared without regard to case. For a folder
    ''' "it", the command gets key "LANG_it", tag "it" and text "Italiano", which is the native name
    ''' "italiano" proper-cased.
    ''' </summary>
    Private Sub MakeLangMenu()
        ' Errors are skipped statement by statement, so an unreadable folder or a folder whose
        ' name is not a valid culture does not stop the scan of the remaining folders.
        On Error Resume Next
        Dim cmd As Janus.Windows.UI.CommandBars.UICommand
        Dim culture As System.Globalization.CultureInfo
        ' Uses the folder of the running assembly, not the current working directory, so the menu
        ' does not depend on where the program was started from.
        Dim ExeDir As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        Dim dirs() As String = System.IO.Directory.GetDirectories(ExeDir)
        Dim files() As String
        Dim file As String
        Dim dir As System.IO.DirectoryInfo
        Dim dirName As String
        For Each dirName In dirs
            files = System.IO.Directory.GetFiles(dirName)
            For Each file In files
                If UCase(System.IO.Path.GetFileName(file)) = UCase(My.Application.Info.AssemblyName & ".resources.dll") Then
                    dir = New System.IO.DirectoryInfo(dirName)

                    cmd = New Janus.Windows.UI.CommandBars.UICommand
                    cmd.Key = "LANG_" & dir.Name
                    ' Passing False makes the culture use its default settings rather than the
                    ' user's regional overrides; only its NativeName is used here, for the menu
                    ' text.
                    culture = New System.Globalization.CultureInfo(dir.Name, False)
                    cmd.Text = StrConv(culture.NativeName, VbStrConv.ProperCase)
                    cmd.Tag = dir.Name

                    ' The folder names the culture or its neutral parent, case ignored: Mono's
                    ' ChangeUICulture("it") gives "it-IT".
                    If UCase(My.Application.UICulture.ToString) = UCase(dir.Name) Or UCase(My.Application.UICulture.Parent.ToString) = UCase(dir.Name) Then
                        cmd.Checked = Janus.Windows.UI.InheritableBoolean.True
                    End If

                    ' Every language command shares one handler, which tells them apart through
                    ' the command's Key and Tag.
                    AddHandler cmd.Click, AddressOf ChangeLangEvent

                    Me.cmdLang.Commands.Add(cmd)


                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Switches the application to the language of the clicked command. Clicking the command that
    ''' is already checked does nothing, because the work runs only when that command's Checked
    ''' state is False.
    ''' </summary>
    Private Sub ChangeLangEvent(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs)

        If cmdLang.Commands.Item(e.Command.Key).Checked = Janus.Windows.UI.InheritableBoolean.False Then
            Dim CultureName As String
            Dim ocmd As Janus.Windows.UI.CommandBars.UICommand

            On Error Resume Next

            ' Tag holds the satellite folder name set by MakeLangMenu, and ChangeUICulture takes
            ' it as a culture name.
            CultureName = e.Command.Tag.ToString
            ' Pending cell edits in both grids are discarded, not committed, before the language
            ' changes.
            Me.grdDetail.CancelCurrentEdit()
            Me.grdView.CancelCurrentEdit()
            Call My.Application.ChangeUICulture(CultureName)
            ' Any error raised since On Error Resume Next, including one from CancelCurrentEdit,
            ' sends the culture back to "EN", and "EN" is also what the menu checks and what gets
            ' stored in the registry below.
            If Err.Number Then
                CultureName = "EN"
                Call My.Application.ChangeUICulture(CultureName)
            End If

            ' Only commands whose tag equals the applied culture name, ignoring case, end up
            ' checked. After the "EN" fallback, a check appears only if some folder is tagged
            ' "EN"; with none, no language is checked.
            For Each ocmd In Me.cmdLang.Commands
                If UCase(ocmd.Tag) = UCase(CultureName) Then
                    ocmd.Checked = Janus.Windows.UI.InheritableBoolean.True
                Else
                    ocmd.Checked = Janus.Windows.UI.InheritableBoolean.False
                End If
            Next

            ' Runs after the culture change and the check marks, and before any localized text is
            ' reloaded.
            Call ModGen.SetRight2Left(Me)


            ' Registry.SetValue creates the key if it is missing. Because On Error Resume Next is
            ' still in effect, a failed write is skipped and the resource reload below still runs.
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\CALRAVIA\ALRERIA_0200", "UICULTURE", CultureName)

            ' Resources are reloaded before GetConfigDB and the contacts tree rebuild run.
            Call ReloadAllRes()
            Call GetConfigDB()

            ' InitTWContact runs only when TW already holds nodes, so a tree that was never
            ' populated stays empty.
            If TW.Nodes.Count > 0 Then
                Call InitTWContact()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Re-applies the localized texts after a culture change in this order: designer resources for
    ''' the listed controls, the group-by box hint of grdView, both filter editors' built-in texts,
    ''' then PresetRes.
    ''' </summary>
    Private Sub ReloadAllRes()
        Call SetResourceValue()
        grdView.BuiltInTexts.Item(GridEXBuiltInText.GroupByBoxInfo) = My.Resources.GROUPBYBOXINFO
        ' Setting FilterCondition to Nothing drops any condition the user had built in either
        ' editor, so a language change leaves both filters empty.
        Me.FilterEditor1.FilterCondition = Nothing
        Me.FilterEditor2.FilterCondition = Nothing
        Call Res4FilterEditor(Me.FilterEditor1)
        Call Res4FilterEditor(Me.FilterEditor2)


        Call PresetRes()
    End Sub

    ''' <summary>
    ''' Re-reads the form's designer resources through a ComponentResourceManager for FrmMain, which
    ''' looks up the current UI culture and falls back to the neutral resources. ApplyResources
    ''' copies each localized property stored under the given object name onto that control or
    ''' command. Only the objects listed here are refreshed; any other control keeps the text it got
    ''' when the form was built.
    ''' </summary>
    Private Sub SetResourceValue()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))

        resources.ApplyResources(Me.uisbMainForm, "uisbMainForm")

        resources.ApplyResources(Me.uipContacts, "uipContacts")

        resources.ApplyResources(Me.uipContactsTree, "uipContactsTree")

        resources.ApplyResources(Me.uipContactFolderView, "uipContactFolderView")
        resources.ApplyResources(Me.uipContent, "uipContent")

        resources.ApplyResources(UiCommandBar3, "UiCommandBar3")
        resources.ApplyResources(BottomRebar2, "BottomRebar2")


        resources.ApplyResources(Freset, "Freset")
        resources.ApplyResources(FSurname, "FSurname")
        resources.ApplyResources(FBadgeFunction, "FBadgeFunction")
        resources.ApplyResources(FBadge, "FBadge")
        resources.ApplyResources(FAdmin, "FAdmin")
        resources.ApplyResources(FSysAddr, "FSysAddr")
        resources.ApplyResources(FBPI, "FBPI")
        resources.ApplyResources(FDescri, "FDescri")
        resources.ApplyResources(fActive, "fActive")

        resources.ApplyResources(LeftRebar2, "LeftRebar2")
        resources.ApplyResources(RightRebar2, "RightRebar2")
        resources.ApplyResources(uipContentDetail, "uipContentDetail")

        resources.ApplyResources(uipCalendarDateSelector, "uipCalendarDateSelector")
        resources.ApplyResources(uipVisibleCalendars, "uipVisibleCalendars")



        resources.ApplyResources(uipProdAndOrdersTree, "uipProdAndOrdersTree")

        resources.ApplyResources(uipProdAndOrdersViews, "uipProdAndOrdersViews")

        resources.ApplyResources(BottomRebar1, "BottomRebar1")

        resources.ApplyResources(UiCommandBar1, "UiCommandBar1")

        resources.ApplyResources(UiCommandBar2, "UiCommandBar2")


        resources.ApplyResources(cmdOpen1, "cmdOpen1")
        resources.ApplyResources(cmdSave2, "cmdSave2")
        resources.ApplyResources(cmdSaveAs, "cmdSaveAs")

        resources.ApplyResources(cmdEditPrj, "cmdEdit1")


        resources.ApplyResources(cmdFile, "cmdFile")
        resources.ApplyResources(cmdSave1, "cmdSave1")
        resources.ApplyResources(Separator2, "Separator2")
        resources.ApplyResources(cmdExit1, "cmdExit1")
        resources.ApplyResources(cmdExit, "cmdExit")

        resources.ApplyResources(cmdView, "cmdView")
        resources.ApplyResources(cmdEdit, "cmdEdit")
        resources.ApplyResources(cmdHelp, "cmdHelp")
        resources.ApplyResources(cmdAbout, "cmdAbout")
        resources.ApplyResources(cmdVisualStyle, "cmdVisualStyle")

        resources.ApplyResources(cmdOpen, "cmdOpen")
        resources.ApplyResources(cmdSave, "cmdSave")
        resources.ApplyResources(cmdNew, "cmdNew")

        resources.ApplyResources(LeftRebar1, "LeftRebar1")
        resources.ApplyResources(RightRebar1, "RightRebar1")
        resources.ApplyResources(TopRebar1, "TopRebar1")


        resources.ApplyResources(Button2, "Button2")
        resources.ApplyResources(Button1, "Button1")

        resources.ApplyResources(cmdLang, "cmdLang")


        resources.ApplyResources(CmdExpDB, "CmdExpDB")

        resources.ApplyResources(FSN, "FSN")

        resources.ApplyResources(FilterDetail, "FilterDetail")

        resources.ApplyResources(NewBadge, "NewBadge")
        resources.ApplyResources(DeleteBadges, "DeleteBadges")


        resources.ApplyResources(cmdMemberAss, "cmdMemberAss")
        resources.ApplyResources(cmdAllMembers, "cmdAllMembers")

    End Sub

    ''' <summary>
    ''' Fills grdDetail for the record identified by GuidIN, according to lcCurView. The address and
    ''' card views show members, the two member views show badges, and any other view closes the
    ''' detail panel. The grid is rebound on every call, and its extra columns are added again each
    ''' time after the bound structure is rebuilt.
    ''' </summary>
    Private Sub LoadDetail(ByVal GuidIN As System.Guid)
        Dim SortKey As String = ""
        Dim HasDetail As Boolean

        ' AlternatingColors and the header font size are reset at the start of each call because
        ' the card view turns AlternatingColors off, and that setting would otherwise carry into
        ' the next view.
        grdDetail.AlternatingColors = True
        grdDetail.HeaderFormatStyle.FontSize = 8
        ' lcFLLoad stays True while the grid is being rebuilt and is set back to False on both the
        ' early exit and the normal end.
        lcFLLoad = True

        ' The first Select picks the grid layout: a table view with solid horizontal lines for the
        ' address and member views, and a dashed card view without alternating colours for the
        ' card view. A view not listed here has no detail.
        Select Case lcCurView
            Case CurView.vAPP_SYSADDRESS
                SortKey = "NAME"
                grdDetail.View = Janus.Windows.GridEX.View.TableView
                grdDetail.GridLineStyle = GridLineStyle.Solid
                grdDetail.GridLines = GridLines.Horizontal
                HasDetail = True
            Case CurView.vAPP_CARD
                SortKey = "NAME"
                grdDetail.CardInnerSpacing = 4
                grdDetail.CardViewGridlines = CardViewGridlines.FieldSingleBorder
                grdDetail.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Dashed
                grdDetail.View = Janus.Windows.GridEX.View.CardView
                grdDetail.AlternatingColors = False
                HasDetail = True
            Case CurView.vMEMBER_ALFABETICO, CurView.vMEMBER_GROUP_APT
                SortKey = "NAME"
                grdDetail.View = Janus.Windows.GridEX.View.TableView
                grdDetail.GridLineStyle = GridLineStyle.Solid
                grdDetail.GridLines = GridLines.Horizontal
                HasDetail = True
            Case Else
                HasDetail = False
        End Select

        ' A view without a detail closes the panel and leaves grdDetail bound to whatever it
        ' showed before.
        If HasDetail = False Then
            uipContentDetail.Closed = True
            lcFLLoad = False
            Exit Sub
        End If

        Select Case lcCurView
            Case CurView.vAPP_SYSADDRESS, CurView.vAPP_CARD
                uipContentDetail.Text = My.Resources.MEMBERS
                uipContentDetail.CaptionStyle = PanelCaptionStyle.LightCaptionBar
                DeleteBadges.Visible = Janus.Windows.UI.InheritableBoolean.False
                NewBadge.Visible = Janus.Windows.UI.InheritableBoolean.False
                cmdMemberAss.Visible = Janus.Windows.UI.InheritableBoolean.True
                cmdAllMembers.Visible = Janus.Windows.UI.InheritableBoolean.True
                ' With cmdAllMembers unchecked, the grid lists the members tied to GuidIN, allows
                ' add, edit and delete, and gives each row a SPLIT button. When it is checked, the
                ' grid lists the members returned by FillByMemberFree regardless of GuidIN, adding
                ' is disabled, and each row gets a JOIN button labelled with the ASSOCIA text
                ' instead.
                If cmdAllMembers.Checked = Janus.Windows.UI.InheritableBoolean.False Then
                    Me.ANA_MEMBERTableAdapter.FillBy(Me.DataRub.ANA_MEMBER, GuidIN)
                    SortKey = "INDEX"
                    grdDetail.ImageList = Me.LargeIcons
                    grdDetail.GroupByBoxVisible = False
                    grdDetail.DataSource = Me.DataRub
                    grdDetail.DataMember = "ANA_MEMBER"
                    ' RetrieveStructure builds the root table's columns from the bound ANA_MEMBER
                    ' table. The extra image and button columns are therefore added after it, so
                    ' the rebuild does not discard them.
                    grdDetail.RetrieveStructure()
                    grdDetail.RootTable.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
                    grdDetail.RootTable.RowHeight = 24
                    ' With WhenRowChanges, cell edits are written to the bound DataRub table when
                    ' the current row changes, not after each cell.
                    grdDetail.UpdateMode = UpdateMode.WhenRowChanges
                    grdDetail.ColumnAutoResize = False
                    grdDetail.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                    grdDetail.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
                    grdDetail.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
                    grdDetail.HideSelection = HideSelection.HideInactive
                    grdDetail.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
                    grdDetail.SelectionMode = Janus.Windows.GridEX.SelectionMode.SingleSelection

                    Dim GridCol As GridEXColumn = grdDetail.RootTable.Columns.Add()
                    GridCol.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.Bound
                    GridCol.ColumnType = ColumnType.ImageAndText
                    GridCol.DataMember = "ICON"
                    GridCol.Position = 1
                    GridCol.Image = My.Resources.IMG_MEMBER

                    GridCol = grdDetail.RootTable.Columns.Add()
                    GridCol.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.Bound
                    GridCol.ColumnType = ColumnType.ImageAndText
                    GridCol.ButtonStyle = Janus.Windows.GridEX.ButtonStyle.FlatButton
                    GridCol.ButtonDisplayMode = CellButtonDisplayMode.VisibleOnHover
                    GridCol.DataMember = "SPLIT"
                    GridCol.Position = 1
                    GridCol.Image = My.Resources.delete
                    GridCol.CellStyle.ImageHorizontalAlignment = Janus.Windows.GridEX.ImageHorizontalAlignment.Far
                    GridCol.AllowGroup = False
                    GridCol.Key = "SPLIT"
                    GridCol.ButtonText = My.Resources.SPLIT
                    GridCol.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far

                    ' This branch passes GuidIN and True to SetColumn4Member; the all-members
                    ' branch passes a freshly generated Guid and False instead.
                    Call SetColumn4Member(SortKey, grdDetail.RootTable.Columns, GuidIN, True)
                    uipContentDetail.Closed = False
                    Call BuildFilterDetail()
                Else
                    Me.ANA_MEMBERTableAdapter.FillByMemberFree(Me.DataRub.ANA_MEMBER)
                    SortKey = "INDEX"
                    grdDetail.ImageList = Me.LargeIcons
                    grdDetail.GroupByBoxVisible = False
                    grdDetail.DataSource = Me.DataRub
                    grdDetail.DataMember = "ANA_MEMBER"
                    grdDetail.RetrieveStructure()
                    grdDetail.RootTable.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
                    grdDetail.RootTable.RowHeight = 24
                    grdDetail.UpdateMode = UpdateMode.WhenRowChanges
                    grdDetail.ColumnAutoResize = False
                    grdDetail.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                    grdDetail.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.False
                    grdDetail.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
                    grdDetail.HideSelection = HideSelection.HideInactive
                    grdDetail.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
                    grdDetail.SelectionMode = Janus.Windows.GridEX.SelectionMode.SingleSelection

                    Dim GridCol As GridEXColumn = grdDetail.RootTable.Columns.Add()
                    GridCol.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.Bound
                    GridCol.ColumnType = ColumnType.ImageAndText
                    GridCol.DataMember = "ICON"
                    GridCol.Position = 1
                    GridCol.Image = My.Resources.IMG_MEMBER

                    GridCol = grdDetail.RootTable.Columns.Add()
                    GridCol.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.Bound
                    GridCol.ColumnType = ColumnType.ImageAndText
                    GridCol.ButtonStyle = Janus.Windows.GridEX.ButtonStyle.FlatButton
                    GridCol.ButtonDisplayMode = CellButtonDisplayMode.VisibleOnHover
                    GridCol.DataMember = "JOIN"
                    GridCol.Position = 1
                    GridCol.Image = My.Resources.IMG_OK
                    GridCol.CellStyle.ImageHorizontalAlignment = Janus.Windows.GridEX.ImageHorizontalAlignment.Far
                    GridCol.Key = "JOIN"
                    GridCol.AllowGroup = False
                    GridCol.ButtonText = My.Resources.ASSOCIA
                    GridCol.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far


                    Call SetColumn4Member(SortKey, grdDetail.RootTable.Columns, Guid.NewGuid, False)
                    uipContentDetail.Closed = False
                    Call BuildFilterDetail()
                End If

            Case CurView.vMEMBER_ALFABETICO, CurView.vMEMBER_GROUP_APT
                uipContentDetail.Text = My.Resources.BADGES
                uipContentDetail.CaptionStyle = PanelCaptionStyle.LightCaptionBar
                DeleteBadges.Visible = Janus.Windows.UI.InheritableBoolean.True
                NewBadge.Visible = Janus.Windows.UI.InheritableBoolean.True
                cmdMemberAss.Visible = Janus.Windows.UI.InheritableBoolean.False
                cmdAllMembers.Visible = Janus.Windows.UI.InheritableBoolean.False

                ' Badges are loaded for the member GuidIN and sorted by ID_BADGE. Several rows may
                ' be selected at once, while adding and deleting through the grid itself are
                ' turned off.
                Me.AnA_BADGETableAdapter.FillByID_MEMBER(Me.DataRub.ANA_BADGE, GuidIN) 'require GuidIn
                SortKey = "ID_BADGE"
                grdDetail.ImageList = Me.LargeIcons
                grdDetail.GroupByBoxVisible = False
                grdDetail.DataSource = Me.DataRub
                grdDetail.DataMember = "ANA_BADGE"
                grdDetail.RetrieveStructure()
                grdDetail.RootTable.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
                grdDetail.RootTable.RowHeight = 24
                grdDetail.UpdateMode = UpdateMode.WhenRowChanges
                grdDetail.ColumnAutoResize = False
                grdDetail.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
                grdDetail.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.False
                grdDetail.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
                grdDetail.HideSelection = HideSelection.HideInactive
                grdDetail.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
                grdDetail.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelectionSameTable

                ' The DELETE column is unbound, so no data sits behind it; each row only shows a
                ' delete image, with a flat button that appears on hover.
                Dim GridCol As GridEXColumn = grdDetail.RootTable.Columns.Add()
                GridCol.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.UnBound
                GridCol.ButtonText = ""
                GridCol.ButtonDisplayMode = CellButtonDisplayMode.VisibleOnHover
                GridCol.ButtonImage = My.Resources.delete
                GridCol.ButtonStyle = Janus.Windows.GridEX.ButtonStyle.FlatButton
                GridCol.ColumnType = ColumnType.ImageAndText
                GridCol.DataMember = "DELETE"
                GridCol.Image = My.Resources.delete
                GridCol.Key = "DELETE"
                GridCol.AllowGroup = False
                GridCol.CellStyle.ImageHorizontalAlignment = Janus.Windows.GridEX.ImageHorizontalAlignment.Near

                Call SetColumn4Badge(SortKey, grdDetail.RootTable.Columns)
                uipContentDetail.Closed = False

                ' Conditions are cleared first, so repeated loads leave exactly the six colour
                ' conditions instead of stacking duplicates.
                grdDetail.RootTable.FormatConditions.Clear()
                Call SetFormat4ColorBadge(Me.grdDetail)

                ' Only the column whose DataMember is ID_FUNCTION, compared without regard to
                ' case, stays editable, through a combo. Every other column, including DELETE, is
                ' set to NoEdit, even though AllowEdit is True for the grid.
                For Each GridCol In grdDetail.RootTable.Columns
                    Select Case UCase(GridCol.DataMember)
                        Case "ID_FUNCTION"
                            GridCol.EditType = EditType.Combo
                        Case Else
                            GridCol.EditType = EditType.NoEdit
                    End Select
                Next

                Call BuildFilterDetail()
        End Select
        ' Moves to the first row only when the load produced rows, so an empty result leaves no
        ' row to move to.
        If grdDetail.RowCount > 0 Then grdDetail.MoveFirst()
        lcFLLoad = False
    End Sub

    ''' <summary>
    ''' Adds six format conditions to the grid's root table, one for each enBadgeColor value used
    ''' here. Each compares the COLORE column with that value as an integer and, on a match, draws
    ''' the matching image scaled to fit. TargetColumn is COLORE, so only that cell is styled, not
    ''' the whole row. A COLORE value that equals none of the six gets no image. The grid must
    ''' already contain a COLORE column, and LoadDetail calls this once the badge columns are in
    ''' place.
    ''' </summary>
    Private Sub SetFormat4ColorBadge(ByVal GrdIn As Janus.Windows.GridEX.GridEX)
        Dim ColorColumn As Janus.Windows.GridEX.GridEXColumn
        Dim fCond As Janus.Windows.GridEX.GridEXFormatCondition

        ColorColumn = GrdIn.RootTable.Columns("COLORE")

        fCond = New Janus.Windows.GridEX.GridEXFormatCondition(ColorColumn, Janus.Windows.GridEX.ConditionOperator.Equal, CInt(enBadgeColor.TPbadge_arancione))
        With fCond.FormatStyle
            .BackgroundImage = My.Resources.arancione
            .BackgroundImageDrawMode = Janus.Windows.GridEX.BackgroundImageDrawMode.Fit
        End With
        fCond.TargetColumn = GrdIn.RootTable.Columns("COLORE")
        GrdIn.RootTable.FormatConditions.Add(fCond)

        fCond = New Janus.Windows.GridEX.GridEXFormatCondition(ColorColumn, Janus.Windows.GridEX.ConditionOperator.Equal, CInt(enBadgeColor.TPbadge_blu))
        With fCond.FormatStyle
            .BackgroundImage = My.Resources.blu
            .BackgroundImageDrawMode = Janus.Windows.GridEX.BackgroundImageDrawMode.Fit
        End With
        fCond.TargetColumn = GrdIn.RootTable.Columns("COLORE")
        GrdIn.RootTable.FormatConditions.Add(fCond)
        fCond = New Janus.Windows.GridEX.GridEXFormatCondition(ColorColumn, Janus.Windows.GridEX.ConditionOperator.Equal, CInt(enBadgeColor.TPbadge_giallo))
        With fCond.FormatStyle
            .BackgroundImage = My.Resources.giallo
            .BackgroundImageDrawMode = Janus.Windows.GridEX.BackgroundImageDrawMode.Fit
        End With
        fCond.TargetColumn = GrdIn.RootTable.Columns("COLORE")
        GrdIn.RootTable.FormatConditions.Add(fCond)
        fCond = New Janus.Windows.GridEX.GridEXFormatCondition(ColorColumn, Janus.Windows.GridEX.ConditionOperator.Equal, CInt(enBadgeColor.TPbadge_grigio))
        With fCond.FormatStyle
            .BackgroundImage = My.Resources.grigio
            .BackgroundImageDrawMode = Janus.Windows.GridEX.BackgroundImageDrawMode.Fit
        End With
        fCond.TargetColumn = GrdIn.RootTable.Columns("COLORE")
        GrdIn.RootTable.FormatConditions.Add(fCond)
        fCond = New Janus.Windows.GridEX.GridEXFormatCondition(ColorColumn, Janus.Windows.GridEX.ConditionOperator.Equal, CInt(enBadgeColor.TPbadge_nero))
        With fCond.FormatStyle
            .BackgroundImage = My.Resources.nero
            .BackgroundImageDrawMode = Janus.Windows.GridEX.BackgroundImageDrawMode.Fit
        End With
        fCond.TargetColumn = GrdIn.RootTable.Columns("COLORE")
        GrdIn.RootTable.FormatConditions.Add(fCond)
        fCond = New Janus.Windows.GridEX.GridEXFormatCondition(ColorColumn, Janus.Windows.GridEX.ConditionOperator.Equal, CInt(enBadgeColor.TPbadge_rosso))
        With fCond.FormatStyle
            .BackgroundImage = My.Resources.rosso
            .BackgroundImageDrawMode = Janus.Windows.GridEX.BackgroundImageDrawMode.Fit
        End With
        fCond.TargetColumn = GrdIn.RootTable.Columns("COLORE")
        GrdIn.RootTable.FormatConditions.Add(fCond)
        fCond = New Janus.Windows.GridEX.GridEXFormatCondition(ColorColumn, Janus.Windows.GridEX.ConditionOperator.Equal, CInt(enBadgeColor.TPbadge_verde))
        With fCond.FormatStyle
            .BackgroundImage = My.Resources.verde
            .BackgroundImageDrawMode = Janus.Windows.GridEX.BackgroundImageDrawMode.Fit
        End With
        fCond.TargetColumn = GrdIn.RootTable.Columns("COLORE")
        GrdIn.RootTable.FormatConditions.Add(fCond)

    End Sub

    ''' <summary>
    ''' Runs the member fill with a new plain Object as its parameter. Any exception raised by the
    ''' fill is shown to the user in a message box and not rethrown.
    ''' </summary>
    Private Sub FillByToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim idMemberParam As Object = New Object()
            Me.ANA_MEMBERTableAdapter.FillBy(Me.DataRub.ANA_MEMBER, idMemberParam)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
