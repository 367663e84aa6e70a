' Switches the main grid between the program's views: each CurView value picks one DataRub table,
' fills it through its table adapter, regenerates the grid layout, then adds an icon or delete
' column, column settings, grouping and a rebuilt filter. LoadView runs only one call at a time,
' guarded by alreadyStarted. It commits the previous view through CommitChangeView before storing
' the new one in lcCurView, and it keeps lcFLLoad True while the grid is rebuilt. Some branches
' read glID_TYPE_PRJ to choose a fill query, extra grouping levels or the add-new rule. After the
' grid is built, the shared tail either loads the detail pane for the current apartment or member
' row, or clears and closes it.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A myView value that matches no Case still commits the previous view, resets the shared grid
    ''' settings and runs the tail, but leaves DataMember and the columns as the previous view left
    ''' them.
    ''' </summary>
    Private Sub LoadView(ByVal myView As CurView)


        ' One variable holds each column added by hand and also serves as the For Each loop
        ' variable. After a loop it refers to the last column visited, so any code placed after a
        ' loop must not assume it still points at the column that was added.
        Dim _ColumnButton As Janus.Windows.GridEX.GridEXColumn

        ' Assigned only in the branches that set it. vAPP_BLOCCO and vAPP_CARD pass it on with
        ' this initial value untouched.
        Dim KeyFieldName As String = ""

        'If the call to LoadView function is already started then return!
        '-----------------------------------------------------------------
        If alreadyStarted Then
            ' A call made while another load is still running returns at once and does nothing, so
            ' that request is dropped, not queued.
            Exit Sub
        Else
            ' Set before any grid change and cleared only at the very end, so every grid event
            ' raised during the rebuild that calls LoadView again is turned away.
            alreadyStarted = True
        End If

        ' From here on every failing statement is skipped silently, including a failure while the
        ' previous view's changes are committed or the dataset is bound, and a column key that
        ' does not exist in the bound table. Execution therefore always reaches the flag resets at
        ' the end, but a wrong key only shows up as missing layout.
        On Error Resume Next

        'Set Focus FLAG
        '--------------
        lcFLLoad = True

        ' Runs while lcCurView still holds the previous view. Moving the assignment below above
        ' this call would change which view value it sees.
        CommitChangeView()

        ' Stored before the grid is rebound, so any code that reads lcCurView during the rebuild
        ' already sees the new view.
        lcCurView = myView

        ' Default filter caption. The three apartment views (vAPP_BLOCCO, vAPP_SYSADDRESS,
        ' vAPP_CARD) replace it with the apartment caption.
        FSysAddr.Text = My.Resources.FILTERBY_SYS_ADDR

        ' Shared defaults for every view. vAPP_CARD switches to dotted lines and turns alternating
        ' colours off again further down.
        grdView.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid

        ' One frozen column is the default. The three grouped badge views set this back to 0
        ' before adding their groups.
        grdView.FrozenColumns = 1
        grdView.GridLines = Janus.Windows.GridEX.GridLines.Both
        grdView.ColumnAutoResize = False
        grdView.AlternatingColors = True
        grdView.HeaderFormatStyle.FontSize = 8
        grdView.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True

        ' Large icons are attached before binding, so the image columns added later can draw from
        ' this list.
        grdView.ImageList = LargeIcons
        ' The whole dataset is bound here, and each Case then picks its table through DataMember.
        ' Changing DataSource alone does not select a table.
        grdView.DataSource = DataRub

        ' Both checks skip the reset on the first load, when no root table exists yet.
        If Not (IsNothing(grdView.RootTable)) Then
            If Not (IsNothing(grdView.RootTable.FilterCondition)) Then
                ' The previous view's filter names columns of the old table, so it is dropped
                ' before another table is bound to the root.
                grdView.RootTable.FilterCondition = Nothing
            End If
        End If

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'Variante Developer più processo Complesso
        '------------------------
        'la Sezione BLOCK/FLOOR

        Select Case myView
            ' Block and floor descriptions. MakeDESCRI_BLOCK_FLOOR runs before the Fill, so
            ' whatever it prepares is in place when ANA_DESCRI_BLOCK_FLOOR is loaded and shown.
            Case CurView.vBLOCKS_FLOORS_DESCRI

                'costruisce descrizione campi di unione
                MakeDESCRI_BLOCK_FLOOR()

                uipContent.Text = My.Resources.BLOCK_FLOOR_DISP
                KeyFieldName = "BLOCK"
                uipContentDetail.Closed = False

                ' Every Case follows the same order: set DataMember, fill the table, call
                ' RetrieveStructure, and only then add columns, groups and column settings.
                ' RetrieveStructure regenerates the root table layout from the bound table, so
                ' anything added before it would be replaced.
                grdView.View = Janus.Windows.GridEX.View.TableView
                grdView.DataMember = "ANA_DESCRI_BLOCK_FLOOR"

                'FILL DATA
                '----------
                ANA_DESCRI_BLOCK_FLOORTableAdapter.Fill(DataRub.ANA_DESCRI_BLOCK_FLOOR)

                ' The grid's own filter row is off in every view. Each branch instead ends with
                ' BuildFilter.
                grdView.FilterMode = Janus.Windows.GridEX.FilterMode.None
                ' Called without arguments here, and this branch never touches child tables
                ' afterwards.
                grdView.RetrieveStructure()

                grdView.RootTable.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                ' Root rows are 24 pixels high in every view. The child tables in the hierarchical
                ' views use 18.
                grdView.RootTable.RowHeight = 24

                grdView.Hierarchical = False

                ' Existing block/floor descriptions can be edited, but rows can be neither added
                ' nor deleted in this view.
                grdView.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
                grdView.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
                ' CellUpdate writes each edited cell to the bound row as soon as the cell is left,
                ' not when the whole row is left.
                grdView.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate

                'Le Variabili grafiche sono visibili ma non editabili
                '----------------------------------------------------
                grdView.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightActive

                '** DEFINISCE COLONNA DUMMY PER CAMBIO VISTA RECORD
                '**    se si vuole è possibile impostarla per qualche altra INFO
                '---------------------------------------------------------------
                _ColumnButton = grdView.RootTable.Columns.Add()
                ' An unbound image column shows the same fixed picture on every row. Position 1 is
                ' the second slot, because positions count from 0, so it sits right after the
                ' frozen first column.
                _ColumnButton.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.Unbound
                _ColumnButton.ColumnType = Janus.Windows.GridEX.ColumnType.Image
                _ColumnButton.DataMember = "ICON"
                _ColumnButton.Position = 1
                _ColumnButton.Image = My.Resources.IMG_BLOCKS_FLOORS

                ' Runs after the icon column exists, so the full root column collection, including
                ' that column, is passed in with "BLOCK" as the key field.
                SetColumn4BLOCKS_FLOORS(KeyFieldName, grdView.RootTable.Columns)

                'ReBuild filter
                BuildFilter()

                '========================================================================================================
                'MODALITA' MONOFALIGLIARE
            Case CurView.vBLOCKS_DESCRI

                'costruisce descrizione campi di unione
                MakeDESCRI_BLOCK()

                ' Same order as the block/floor view. MakeDESCRI_BLOCK runs before
                ' ANA_DESCRI_BLOCK is filled.
                uipContent.Text = My.Resources.BLOCKS_DISP
                KeyFieldName = "BLOCK"
                uipContentDetail.Closed = False

                grdView.View = Janus.Windows.GridEX.View.TableView

                grdView.DataMember = "ANA_DESCRI_BLOCK"

                'FILL DATA
                '----------
                ANA_DESCRI_BLOCKTableAdapter.Fill(DataRub.ANA_DESCRI_BLOCK)

                grdView.FilterMode = Janus.Windows.GridEX.FilterMode.None

                grdView.RetrieveStructure()

                grdView.RootTable.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                grdView.RootTable.RowHeight = 24

                grdView.Hierarchical = False

                grdView.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
                grdView.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate

                'Le Variabili grafiche sono visibili ma non editabili
                '----------------------------------------------------
                grdView.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightActive

                '** DEFINISCE COLONNA DUMMY PER CAMBIO VISTA RECORD
                '**    se si vuole è possibile impostarla per qualche altra INFO
                '---------------------------------------------------------------
                _ColumnButton = grdView.RootTable.Columns.Add()
                _ColumnButton.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.Unbound
                _ColumnButton.ColumnType = Janus.Windows.GridEX.ColumnType.Image
                _ColumnButton.DataMember = "ICON"
                _ColumnButton.Position = 1
                _ColumnButton.Image = My.Resources.IMG_BLOCKS

                SetColumn4BLOCKS(KeyFieldName, grdView.RootTable.Columns)

                'ReBuild filter
                BuildFilter()

                '========================================================================================================
                'MODALITA' ANAGRAFICA COMPLESSO
            Case CurView.vAPP_BLOCCO

                ' The apartment views replace the default system-address filter caption.
                FSysAddr.Text = My.Resources.FILTERBY_SYS_APT

                ' Read-only apartments grouped by block, each with its members shown as a child
                ' level.
                uipContent.Text = My.Resources.APTCONFIGURED
                grdView.View = Janus.Windows.GridEX.View.TableView

                grdView.DataMember = "ANA_APT"

                'FILL DATA
                '----------
                ANA_APTTableAdapter.Fill(DataRub.ANA_APT)
                ' The member rows are filled before RetrieveStructure(True) below, so the child
                ' level has data when the hierarchy is built.
                AnA_APT_MEMBER_VIEWTableAdapter.Fill(DataRub.ANA_APT_MEMBER_VIEW)

                ' This view is not one of those for which the tail calls LoadDetail, so the detail
                ' pane stays closed here.
                uipContentDetail.Closed = True

                grdView.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False

                grdView.FilterMode = Janus.Windows.GridEX.FilterMode.None

                ' The overload with True is used wherever the code then works on ChildTables. The
                ' lines below depend on child tables being present after this call.
                grdView.RetrieveStructure(True)
                grdView.RootTable.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                grdView.RootTable.RowHeight = 24

                ' Drops the first child table, so the table that was second becomes index 0,
                ' receives the MEMBERS caption and is configured below. With children [X, Y], X is
                ' removed and Y is the one shown. This relies on the order of the child tables.
                grdView.RootTable.ChildTables.RemoveAt(0)

                grdView.Hierarchical = True
                ' OnlyWhenFocused hides the selection highlight when the grid loses focus. The
                ' editable views use HighlightActive instead.
                grdView.HideSelection = Janus.Windows.GridEX.HideSelection.OnlyWhenFocused

                Dim _GridGroup As New Janus.Windows.GridEX.GridEXGroup
                ' Groups the apartments by BLOCK. AllowRemove False keeps the user from taking
                ' this grouping away, because the layout relies on it.
                _GridGroup.Column = grdView.RootTable.Columns("BLOCK")

                '22722'
                _GridGroup.AllowRemove = False
                '22722

                grdView.RootTable.Groups.Add(_GridGroup)

                ' The root table caption names the apartments, while the child level is captioned
                ' as members.
                grdView.RootTable.Caption = My.Resources.Appartamenti

                grdView.RootTable.ChildTables(0).Caption = My.Resources.MEMBERS
                grdView.RootTable.ChildTables(0).HeaderFormatStyle.FontSize = 8
                ' Any deeper levels under the member table are removed, so the hierarchy stops at
                ' two levels.
                grdView.RootTable.ChildTables(0).ChildTables.Clear()

                grdView.RootTable.ChildTables(0).RowHeight = 18
                grdView.RootTable.ChildTables(0).HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                '** DEFINISCE COLONNA DUMMY PER CAMBIO VISTA RECORD
                '**    se si vuole è possibile impostarla per qualche altra INFO
                '---------------------------------------------------------------
                _ColumnButton = grdView.RootTable.Columns.Add()
                ' Same unbound image column as the flat views, with the apartment picture.
                _ColumnButton.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.Unbound
                _ColumnButton.ColumnType = Janus.Windows.GridEX.ColumnType.Image
                _ColumnButton.DataMember = "ICON"
                _ColumnButton.Position = 1
                _ColumnButton.Image = My.Resources.IMG_APT

                ' KeyFieldName is still at its initial value in this branch. The BLOCK column is
                ' hidden only after this call, so that hiding is the last visibility setting
                ' applied to it.
                SetColumn4APT(KeyFieldName, grdView.RootTable.Columns)

                'new modify

                grdView.RootTable.Columns("BLOCK").Visible = False

                ' The member child table gets its own first column: a bound text column on the
                ' ICON field, placed at Position 0, 30 pixels wide, with no caption and no filter
                ' editor.
                _ColumnButton = grdView.RootTable.ChildTables(0).Columns.Add()
                _ColumnButton.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.Bound
                _ColumnButton.ColumnType = Janus.Windows.GridEX.ColumnType.Text
                _ColumnButton.DataMember = "ICON"
                _ColumnButton.Position = 0
                _ColumnButton.Image = My.Resources.IMG_MEMBER_16x16
                _ColumnButton.Caption = ""
                _ColumnButton.Visible = True
                _ColumnButton.Width = 30
                _ColumnButton.FilterEditType = Janus.Windows.GridEX.FilterEditType.None

                ''COMUNQUE SETTA LE COLONNE
                SetColumn4Member("NAME", grdView.RootTable.ChildTables(0).Columns, Guid.NewGuid, False)

                ' Placed after SetColumn4Member, so it overrides any filter edit types that call
                ' set. No child column keeps a filter editor. This loop also leaves _ColumnButton
                ' pointing at the last child column.
                For Each _ColumnButton In grdView.RootTable.ChildTables(0).Columns
                    _ColumnButton.FilterEditType = Janus.Windows.GridEX.FilterEditType.None
                Next


                BuildFilter()

                '========================================================================================================
                'Developer e Processo Complesso
            Case CurView.vAPP_ALFABETICO


                ' Members grouped by first letter. ANA_MEMBER is filled by one of two queries,
                ' depending on the project type.
                grdView.View = Janus.Windows.GridEX.View.TableView
                uipContent.Text = My.Resources.APTCONFIGURED

                KeyFieldName = "SURNAME"

                uipContentDetail.Closed = True

                grdView.DataMember = "ANA_MEMBER"

                'FILL DATA
                '----------

                Select Case glID_TYPE_PRJ

                    Case enTypePRJ.Complesso
                        ' Complesso projects use FillByFirstLetter. Every other project type falls
                        ' to Case Else and uses FillByFirstLetterAPT.
                        ANA_MEMBERTableAdapter.FillByFirstLetter(DataRub.ANA_MEMBER)

                    Case Else
                        ANA_MEMBERTableAdapter.FillByFirstLetterAPT(DataRub.ANA_MEMBER)

                End Select

                uipContentDetail.Closed = True

                grdView.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False

                grdView.FilterMode = Janus.Windows.GridEX.FilterMode.None

                grdView.RetrieveStructure(True)
                grdView.RootTable.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                ' All child tables are removed although Hierarchical is set True below, so no
                ' child level is shown under the member rows.
                grdView.RootTable.ChildTables.Clear()
                grdView.RootTable.RowHeight = 24

                grdView.Hierarchical = True
                grdView.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False

                grdView.HideSelection = Janus.Windows.GridEX.HideSelection.OnlyWhenFocused

                Dim _GridGroup As New Janus.Windows.GridEX.GridEXGroup
                ' The Alphabetical interval groups rows by the first character of FIRSTLETTER. For
                ' example, a value of "B" puts the row under a group headed B.
                _GridGroup.Column = grdView.RootTable.Columns("FIRSTLETTER")
                _GridGroup.GroupInterval = Janus.Windows.GridEX.GroupInterval.Alphabetical

                '22722'
                _GridGroup.GroupPrefix = ""
                ' The empty GroupPrefix means the group header shows only the value, without the
                ' column caption in front. AllowRemove False fixes the grouping in place.
                _GridGroup.AllowRemove = False
                '22722

                grdView.FrozenColumns = 1

                grdView.RootTable.Groups.Add(_GridGroup)
                ' The group header already shows the letter, so the column itself is hidden.
                grdView.RootTable.Columns("FIRSTLETTER").Visible = False

                grdView.RootTable.Caption = My.Resources.Appartamenti

                '** DEFINISCE COLONNA DUMMY PER CAMBIO VISTA RECORD
                '**    se si vuole è possibile impostarla per qualche altra INFO
                '---------------------------------------------------------------
                _ColumnButton = grdView.RootTable.Columns.Add()
                ' Unlike the other icon columns, this one gets Key "ICON" and no Position, so it
                ' stays where Add put it unless SetColumn4MemberAPT moves it.
                _ColumnButton.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.Unbound
                _ColumnButton.ColumnType = Janus.Windows.GridEX.ColumnType.Image
                _ColumnButton.DataMember = "ICON"
                _ColumnButton.Key = "ICON"
                _ColumnButton.Image = My.Resources.IMG_MEMBER

                SetColumn4MemberAPT(KeyFieldName, grdView.RootTable.Columns)


                BuildFilter()

                '========================================================================================================
            Case CurView.vAPP_SYSADDRESS

                ' Apartments by system address. This is the one editable apartment table view and
                ' the one where the add-new rule below applies.
                FSysAddr.Text = My.Resources.FILTERBY_SYS_APT

                uipContent.Text = My.Resources.APTCONFIGURED
                KeyFieldName = "SYSADDR"

                ' Left open because the tail loads the current apartment's details into the detail
                ' pane when rows exist.
                uipContentDetail.Closed = False
                grdView.View = Janus.Windows.GridEX.View.TableView

                grdView.DataMember = "ANA_APT"

                'FILL DATA
                '----------
                ANA_APTTableAdapter.Fill(DataRub.ANA_APT)

                grdView.FilterMode = Janus.Windows.GridEX.FilterMode.None

                grdView.RetrieveStructure()

                grdView.RootTable.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                grdView.RootTable.RowHeight = 24

                grdView.Hierarchical = False

                grdView.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
                ' Adding and deleting apartments is allowed here, but may be switched off again
                ' below for the project type named there.
                grdView.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
                grdView.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                grdView.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate

                grdView.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightActive

                '** DEFINISCE COLONNA DUMMY PER CAMBIO VISTA RECORD
                '**    se si vuole è possibile impostarla per qualche altra INFO
                '---------------------------------------------------------------
                _ColumnButton = grdView.RootTable.Columns.Add()
                _ColumnButton.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.Unbound
                _ColumnButton.ColumnType = Janus.Windows.GridEX.ColumnType.Image
                _ColumnButton.DataMember = "ICON"
                _ColumnButton.Position = 1
                _ColumnButton.Image = My.Resources.IMG_APT

                SetColumn4APT(KeyFieldName, grdView.RootTable.Columns)

                'ReBuild filter
                BuildFilter()
                '--------------

                'Check Single App. Mod
                '---------------------
                If (glID_TYPE_PRJ = enTypePRJ.Monofaligliare) Then

                    ' GetNumAPT returns an Object, so the comparison below is resolved at run
                    ' time.
                    Dim NumAPT As Object = ANA_APTTableAdapter.GetNumAPT
                    ' For the project type enTypePRJ.Monofaligliare, adding stays allowed only
                    ' while the count is below 1. With 0 apartments AllowAddNew is True; once 1
                    ' exists it becomes False, which limits this view to one apartment for that
                    ' type.
                    If NumAPT >= 1 Then
                        grdView.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.False
                    Else
                        grdView.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
                    End If

                End If
                'newmod


                '========================================================================================================
            Case CurView.vAPP_CARD

                ' The same ANA_APT data as vAPP_SYSADDRESS, shown as cards.
                FSysAddr.Text = My.Resources.FILTERBY_SYS_APT

                uipContent.Text = My.Resources.APTCONFIGURED
                ' Dotted lines replace the solid default for this view only.
                grdView.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Dotted
                grdView.GridLines = Janus.Windows.GridEX.GridLines.Both


                uipContentDetail.Closed = False
                ' CardView shows each apartment as a card rather than a table row.
                grdView.View = Janus.Windows.GridEX.View.CardView

                grdView.DataMember = "ANA_APT"

                'FILL DATA
                '----------
                ANA_APTTableAdapter.Fill(DataRub.ANA_APT)

                grdView.FilterMode = Janus.Windows.GridEX.FilterMode.None

                ' Turned off before RetrieveStructure, overriding the shared True set at the top.
                ' The next view to load turns it back on.
                grdView.AlternatingColors = False
                grdView.RetrieveStructure()

                grdView.RootTable.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                grdView.RootTable.RowHeight = 24

                grdView.Hierarchical = False

                grdView.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
                grdView.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
                grdView.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                grdView.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate

                'Le Variabili grafiche sono visibili ma non editabili
                '----------------------------------------------------
                grdView.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightActive

                '** DEFINISCE COLONNA DUMMY PER CAMBIO VISTA RECORD
                '**    se si vuole è possibile impostarla per qualche altra INFO
                '---------------------------------------------------------------
                _ColumnButton = grdView.RootTable.Columns.Add()
                _ColumnButton.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.Unbound
                _ColumnButton.ColumnType = Janus.Windows.GridEX.ColumnType.Image
                _ColumnButton.DataMember = "ICON"
                _ColumnButton.Position = 1
                _ColumnButton.Image = My.Resources.IMG_APT

                SetColumn4APT(KeyFieldName, grdView.RootTable.Columns)

                'ReBuild filter
                BuildFilter()

                '========================================================================================================
            Case CurView.vCDP_SYSADDRESS

                ' No adapter Fill runs in this branch, so the grid shows whatever rows DataRub
                ' already holds in ANA_SWITCHBOARD.
                uipContent.Text = My.Resources.CDPCONFIGURED
                KeyFieldName = "SYSADDR"


                ' Closed here, and the tail closes it again whether or not there are rows.
                uipContentDetail.Closed = True
                grdView.View = Janus.Windows.GridEX.View.TableView

                grdView.DataMember = "ANA_SWITCHBOARD"

                grdView.FilterMode = Janus.Windows.GridEX.FilterMode.None

                grdView.RetrieveStructure()
                grdView.RootTable.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                grdView.RootTable.RowHeight = 24

                grdView.Hierarchical = False

                grdView.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
                ' Rows can be added, edited and deleted in this view.
                grdView.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
                grdView.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                grdView.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate

                'Le Variabili grafiche sono visibili ma non editabili
                '----------------------------------------------------
                grdView.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightActive

                '** DEFINISCE COLONNA DUMMY PER CAMBIO VISTA RECORD
                '**    se si vuole è possibile impostarla per qualche altra INFO
                '---------------------------------------------------------------
                _ColumnButton = grdView.RootTable.Columns.Add()
                _ColumnButton.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.Unbound
                _ColumnButton.ColumnType = Janus.Windows.GridEX.ColumnType.Image
                _ColumnButton.DataMember = "ICON"
                _ColumnButton.Position = 1
                _ColumnButton.Image = My.Resources.IMG_CDP

                SetColumn4CDP(KeyFieldName, grdView.RootTable.Columns)

                'ReBuild filter
                BuildFilter()

                '========================================================================================================
            Case CurView.vPE_SYSADDRESS

                ' Like the CDP view, this branch fills nothing and shows the rows already in
                ' ANA_EXTERNAL_UNIT.
                uipContent.Text = My.Resources.PECONFIGURED

                KeyFieldName = "SYSADDR"

                uipContentDetail.Closed = True

                grdView.View = Janus.Windows.GridEX.View.TableView

                grdView.DataMember = "ANA_EXTERNAL_UNIT"

                grdView.FilterMode = Janus.Windows.GridEX.FilterMode.None

                grdView.RetrieveStructure()

                grdView.RootTable.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                grdView.RootTable.RowHeight = 24

                grdView.Hierarchical = False

                grdView.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
                grdView.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
                grdView.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                grdView.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate

                'Le Variabili grafiche sono visibili ma non editabili
                '----------------------------------------------------
                grdView.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightActive

                '** DEFINISCE COLONNA DUMMY PER CAMBIO VISTA RECORD
                '**    se si vuole è possibile impostarla per qualche altra INFO
                '---------------------------------------------------------------
                _ColumnButton = grdView.RootTable.Columns.Add()
                _ColumnButton.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.Unbound
                _ColumnButton.ColumnType = Janus.Windows.GridEX.ColumnType.Image
                _ColumnButton.DataMember = "ICON"
                _ColumnButton.Position = 1
                _ColumnButton.Image = My.Resources.IMG_PE

                SetColumn4PE(KeyFieldName, grdView.RootTable.Columns)

                ' This is the only place in this method that sets the filter editor colour, so the
                ' violet stays after switching to another view.
                FilterEditor1.ForeColor = Color.Violet

                'ReBuild filter

                BuildFilter()
                '========================================================================================================
            Case CurView.vMEMBER_ALFABETICO

                ' Members listed alphabetically, with each member's apartments as a child level.
                KeyFieldName = "SURNAME"

                uipContent.Text = My.Resources.MEMBERCONFIGURD
                uipContentDetail.Closed = False
                grdView.View = Janus.Windows.GridEX.View.TableView
                grdView.DataMember = "ANA_MEMBER"

                'FILL DATA
                '----------
                ANA_MEMBERTableAdapter.Fill(DataRub.ANA_MEMBER)

                ' Both ANA_MEMBER and APT_4_MEMBER are filled before RetrieveStructure(True), so
                ' both levels have data when the hierarchy is built.
                ApT_4_MEMBERTableAdapter.Fill(DataRub.APT_4_MEMBER)

                grdView.FilterMode = Janus.Windows.GridEX.FilterMode.None

                grdView.RetrieveStructure(True)
                grdView.RootTable.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                grdView.RootTable.RowHeight = 24

                grdView.Hierarchical = True
                ' The member rows are fully editable, while the apartment child level is made
                ' read-only below.
                grdView.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
                grdView.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
                grdView.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                grdView.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate

                grdView.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightActive

                ' Two RemoveAt(0) calls drop the first two child tables. With children [A, B, C],
                ' the first call leaves [B, C] and the second leaves [C], so the third table
                ' becomes index 0. This relies on the order of the child tables.
                grdView.RootTable.ChildTables.RemoveAt(0)
                grdView.RootTable.ChildTables.RemoveAt(0)

                ' The remaining child table is read-only and cannot be grouped, so apartments are
                ' changed only in the apartment views.
                grdView.RootTable.ChildTables(0).AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.RootTable.ChildTables(0).AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.RootTable.ChildTables(0).AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.RootTable.ChildTables(0).AllowGroup = False

                grdView.RootTable.ChildTables(0).RowHeight = 18
                grdView.RootTable.ChildTables(0).HeaderFormatStyle.FontSize = 8
                grdView.RootTable.ChildTables(0).HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                grdView.RootTable.Caption = My.Resources.MEMBERS

                '** DEFINISCE COLONNA DUMMY PER CAMBIO VISTA RECORD
                '**    se si vuole è possibile impostarla per qualche altra INFO
                '---------------------------------------------------------------
                _ColumnButton = grdView.RootTable.Columns.Add()
                _ColumnButton.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.Unbound
                _ColumnButton.ColumnType = Janus.Windows.GridEX.ColumnType.Image
                _ColumnButton.DataMember = "ICON"
                _ColumnButton.Position = 1
                _ColumnButton.Image = My.Resources.IMG_MEMBER

                'Setta la colonne dell tabella Member
                SetColumn4Member(KeyFieldName, grdView.RootTable.Columns, Guid.NewGuid, False)

                ' The NAME sort key is added after the columns are set, so it is in place once the
                ' member columns are configured.
                grdView.RootTable.SortKeys.Add(grdView.RootTable.Columns("NAME"), Janus.Windows.GridEX.SortOrder.Ascending)

                ' The child table is captioned as apartments. The tail loads member details from
                ' ID_MEMBER when rows exist.
                grdView.RootTable.ChildTables(0).Caption = My.Resources.Appartamenti

                ' SetColumn4APT is applied to the child columns with "SURNAME" as the key field,
                ' which is the member view's key, not an apartment field.
                SetColumn4APT(KeyFieldName, grdView.RootTable.ChildTables(0).Columns)

                'ReBuild filter
                BuildFilter()

                '========================================================================================================
            Case CurView.vMEMBER_GROUP_APT
                ' A flat, read-only member-to-apartment table. Its hierarchy comes only from
                ' grouping.
                KeyFieldName = "SURNAME"

                uipContent.Text = My.Resources.MEMBERCONFIGURD

                uipContentDetail.Closed = False
                grdView.View = Janus.Windows.GridEX.View.TableView
                ' ANA_MEMBER_TO_APT is the only table filled for this view.
                grdView.DataMember = "ANA_MEMBER_TO_APT"

                'FILL DATA
                '----------
                AnA_MEMBER_TO_APTTableAdapter.Fill(DataRub.ANA_MEMBER_TO_APT)


                grdView.FilterMode = Janus.Windows.GridEX.FilterMode.None
                grdView.RetrieveStructure()
                grdView.RootTable.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                grdView.RootTable.RowHeight = 24

                grdView.Hierarchical = False
                ' Nothing in this view can be edited, added or deleted, although CellUpdate is
                ' still set.
                grdView.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate

                grdView.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightActive

                '** DEFINISCE COLONNA DUMMY PER CAMBIO VISTA RECORD
                '**    se si vuole è possibile impostarla per qualche altra INFO
                '---------------------------------------------------------------
                _ColumnButton = grdView.RootTable.Columns.Add()
                _ColumnButton.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.Unbound
                _ColumnButton.ColumnType = Janus.Windows.GridEX.ColumnType.Image
                _ColumnButton.DataMember = "ICON"
                _ColumnButton.Position = 1
                _ColumnButton.Image = My.Resources.IMG_MEMBER

                'Setta la colonne dell tabella Member
                SetColumn4MemberByAPT(KeyFieldName, grdView.RootTable.Columns)

                ' The rows inside each apartment group are ordered by NAME.
                grdView.RootTable.SortKeys.Add(grdView.RootTable.Columns("NAME"), Janus.Windows.GridEX.SortOrder.Ascending)

                ' The order of Groups.Add sets the nesting. For Complesso projects BLOCK is added
                ' first and becomes the outer level, then FLOOR, then APT, giving block > floor >
                ' apartment. Every other project type gets only the APT level.
                Select Case glID_TYPE_PRJ

                    Case enTypePRJ.Complesso

                        'Group By BLOCK
                        '---------------
                        Dim _GridGroupBlock As New Janus.Windows.GridEX.GridEXGroup
                        ' The Text interval groups rows by the value's text, and the empty prefix
                        ' shows that value alone in the header.
                        _GridGroupBlock.Column = grdView.RootTable.Columns("BLOCK")

                        '22722'
                        _GridGroupBlock.GroupInterval = Janus.Windows.GridEX.GroupInterval.Text
                        _GridGroupBlock.GroupPrefix = ""
                        _GridGroupBlock.AllowRemove = False
                        '22722

                        grdView.FrozenColumns = 1

                        ' The BLOCK group is added before FLOOR, so it is the outer level.
                        grdView.RootTable.Groups.Add(_GridGroupBlock)

                        grdView.RootTable.Columns("BLOCK").Visible = False

                        'Group By FLOOR
                        '---------------
                        Dim _GridGroupFloor As New Janus.Windows.GridEX.GridEXGroup
                        ' FLOOR is nested under BLOCK, and the FLOOR column is hidden because its
                        ' group headers show it.
                        _GridGroupFloor.Column = grdView.RootTable.Columns("FLOOR")

                        '22722'
                        _GridGroupFloor.GroupInterval = Janus.Windows.GridEX.GroupInterval.Text
                        _GridGroupFloor.GroupPrefix = ""
                        _GridGroupFloor.AllowRemove = False
                        '22722

                        grdView.FrozenColumns = 1

                        grdView.RootTable.Groups.Add(_GridGroupFloor)

                        grdView.RootTable.Columns("FLOOR").Visible = False


                End Select
                'Group By APT
                '---------------
                Dim _GridGroupApt As New Janus.Windows.GridEX.GridEXGroup
                ' APT is added after any block and floor groups, so it is always the innermost
                ' level.
                _GridGroupApt.Column = grdView.RootTable.Columns("APT")

                '22722'
                _GridGroupApt.GroupInterval = Janus.Windows.GridEX.GroupInterval.Text
                _GridGroupApt.GroupPrefix = ""
                _GridGroupApt.AllowRemove = False
                '22722

                grdView.FrozenColumns = 1

                grdView.RootTable.Groups.Add(_GridGroupApt)

                ' Hidden because every apartment value already appears in its group header.
                grdView.RootTable.Columns("APT").Visible = False

                'ReBuild filter
                BuildFilter()



                '========================================================================================================
            Case CurView.vBADGE_SERIAL_NUMBER
                ' Badges by serial number. Existing badge rows can be edited, but nothing can be
                ' added or deleted from the grid.
                KeyFieldName = "ID_BADGE"

                uipContent.Text = My.Resources.BADGECONFIGURD
                uipContentDetail.Closed = False
                grdView.View = Janus.Windows.GridEX.View.TableView
                grdView.DataMember = "ANA_BADGE"
                AnA_BADGETableAdapter.Fill(DataRub.ANA_BADGE)

                grdView.FilterMode = Janus.Windows.GridEX.FilterMode.None

                grdView.RetrieveStructure()
                grdView.RootTable.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                grdView.RootTable.RowHeight = 24

                grdView.Hierarchical = False

                grdView.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
                grdView.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate

                grdView.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightActive

                '** COLONNA DUMMY PER CANCELLAZIONE BADGE
                '-----------------------------------------------
                _ColumnButton = grdView.RootTable.Columns.Add()
                ' UnboundFetch makes this an unbound column whose cell values do not come from the
                ' bound table. WhenActive shows the delete image button only on the active row.
                ' Key "DELETE" is how other code can find this column.
                _ColumnButton.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.UnboundFetch
                _ColumnButton.ButtonText = ""
                _ColumnButton.ButtonDisplayMode = Janus.Windows.GridEX.CellButtonDisplayMode.WhenActive
                _ColumnButton.ButtonImage = My.Resources.delete
                _ColumnButton.ButtonStyle = Janus.Windows.GridEX.ButtonStyle.Image
                _ColumnButton.ColumnType = Janus.Windows.GridEX.ColumnType.Image
                _ColumnButton.DataMember = "DELETE"
                _ColumnButton.Image = My.Resources.delete
                _ColumnButton.Key = "DELETE"
                ' Near alignment draws the delete image at the start of the cell.
                _ColumnButton.CellStyle.ImageHorizontalAlignment = Janus.Windows.GridEX.ImageHorizontalAlignment.Near

                ' Column setup runs after the delete column is added, so it sees every root
                ' column, including DELETE.
                SetColumn4Badge(KeyFieldName, grdView.RootTable.Columns)

                ' SetFormat4ColorBadge receives the whole grid after the columns are set. The
                ' other badge views use the same order.
                SetFormat4ColorBadge(grdView)

                ' UCase makes the match case-insensitive: a column bound to "id_function" also
                ' gets the drop-down list. Every other column, including DELETE, is set to a text
                ' box. The loop leaves _ColumnButton on the last root column.
                For Each _ColumnButton In grdView.RootTable.Columns
                    Select Case UCase(_ColumnButton.DataMember)
                        Case "ID_FUNCTION"
                            _ColumnButton.EditType = Janus.Windows.GridEX.EditType.DropDownList
                        Case Else
                            _ColumnButton.EditType = Janus.Windows.GridEX.EditType.TextBox
                    End Select
                Next

                'ReBuild filter
                BuildFilter()

                '========================================================================================================
            Case CurView.vBADGE_SYS_ADDR
                ' Three badge views (by system address, by function, by logical address) share the
                ' DATA_BADGE table, and each one refills it.
                KeyFieldName = "ID_BADGE"

                uipContent.Text = My.Resources.BADGECONFIGURD

                uipContentDetail.Closed = False

                grdView.View = Janus.Windows.GridEX.View.TableView

                grdView.DataMember = "DATA_BADGE"

                'FILL DATA
                '----------
                DatA_BADGETableAdapter.Fill(DataRub.DATA_BADGE)

                grdView.FilterMode = Janus.Windows.GridEX.FilterMode.None

                grdView.RetrieveStructure()
                grdView.RootTable.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                grdView.RootTable.RowHeight = 24

                grdView.Hierarchical = False
                ' Read-only, although the delete button column is still added.
                grdView.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate

                grdView.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightActive

                '** COLONNA DUMMY PER CANCELLAZIONE BADGE
                '-----------------------------------------------
                _ColumnButton = grdView.RootTable.Columns.Add()
                _ColumnButton.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.UnboundFetch
                _ColumnButton.ButtonText = ""
                _ColumnButton.ButtonDisplayMode = Janus.Windows.GridEX.CellButtonDisplayMode.WhenActive
                _ColumnButton.ButtonImage = My.Resources.delete
                _ColumnButton.ButtonStyle = Janus.Windows.GridEX.ButtonStyle.Image
                _ColumnButton.ColumnType = Janus.Windows.GridEX.ColumnType.Image
                _ColumnButton.DataMember = "DELETE"
                _ColumnButton.Image = My.Resources.delete
                _ColumnButton.Key = "DELETE"
                _ColumnButton.CellStyle.ImageHorizontalAlignment = Janus.Windows.GridEX.ImageHorizontalAlignment.Near


                SetColumn4Badge(KeyFieldName, grdView.RootTable.Columns)

                SetFormat4ColorBadge(grdView)

                ' No loop has run since Add, so _ColumnButton still refers to the DELETE column.
                ' Setting Position 8 after SetColumn4Badge makes this the last placement applied
                ' to that column.
                _ColumnButton.Position = 8


                ' Require Grouping
                Dim _GridGroupSysAddr As New Janus.Windows.GridEX.GridEXGroup
                ' The column is looked up with the key spelled "SysAddr" in this view.
                _GridGroupSysAddr.Column = grdView.RootTable.Columns("SysAddr")

                '22722'
                _GridGroupSysAddr.GroupInterval = Janus.Windows.GridEX.GroupInterval.Value
                _GridGroupSysAddr.GroupPrefix = ""
                _GridGroupSysAddr.AllowRemove = False
                '22722

                grdView.FrozenColumns = 0

                ' With a single group level, this view shows one group per system address.
                grdView.RootTable.Groups.Add(_GridGroupSysAddr)

                ' The system address column is hidden because the group headers already show it.
                grdView.RootTable.Columns("SysAddr").Visible = False


                'ReBuild filter
                BuildFilter()

                '========================================================================================================
            Case CurView.vBADGE_FUNCTION
                ' Same as the system-address badge view, except the grouping is by ID_FUNCTION.
                KeyFieldName = "ID_BADGE"

                uipContent.Text = My.Resources.BADGECONFIGURD

                uipContentDetail.Closed = False

                grdView.View = Janus.Windows.GridEX.View.TableView

                grdView.DataMember = "DATA_BADGE"

                'FILL DATA
                '----------
                DatA_BADGETableAdapter.Fill(DataRub.DATA_BADGE)

                grdView.FilterMode = Janus.Windows.GridEX.FilterMode.None

                grdView.RetrieveStructure()
                grdView.RootTable.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                grdView.RootTable.RowHeight = 24

                grdView.Hierarchical = False
                grdView.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate

                grdView.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightActive

                '** COLONNA DUMMY PER CANCELLAZIONE BADGE
                '-----------------------------------------------
                _ColumnButton = grdView.RootTable.Columns.Add()
                _ColumnButton.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.UnboundFetch
                _ColumnButton.ButtonText = ""
                _ColumnButton.ButtonDisplayMode = Janus.Windows.GridEX.CellButtonDisplayMode.WhenActive
                _ColumnButton.ButtonImage = My.Resources.delete
                _ColumnButton.ButtonStyle = Janus.Windows.GridEX.ButtonStyle.Image
                _ColumnButton.ColumnType = Janus.Windows.GridEX.ColumnType.Image
                _ColumnButton.DataMember = "DELETE"
                _ColumnButton.Image = My.Resources.delete
                _ColumnButton.Key = "DELETE"
                _ColumnButton.CellStyle.ImageHorizontalAlignment = Janus.Windows.GridEX.ImageHorizontalAlignment.Near

                SetColumn4Badge(KeyFieldName, grdView.RootTable.Columns)

                SetFormat4ColorBadge(grdView)

                ' As in the view above, _ColumnButton is still the DELETE column, so it is moved
                ' to Position 8.
                _ColumnButton.Position = 8


                ' Require Grouping
                Dim _GridGroupFunction As New Janus.Windows.GridEX.GridEXGroup
                ' One group per distinct ID_FUNCTION value.
                _GridGroupFunction.Column = grdView.RootTable.Columns("ID_FUNCTION")

                '22722'
                _GridGroupFunction.GroupInterval = Janus.Windows.GridEX.GroupInterval.Value
                _GridGroupFunction.GroupPrefix = ""
                _GridGroupFunction.AllowRemove = False
                '22722

                grdView.FrozenColumns = 0

                grdView.RootTable.Groups.Add(_GridGroupFunction)

                grdView.RootTable.Columns("ID_FUNCTION").Visible = False
                'ReBuild filter
                BuildFilter()

                '========================================================================================================
            Case CurView.vBADGE_LOGIC_ADDR
                ' Badges grouped by logical address: block and floor for Complesso projects, then
                ' apartment.
                KeyFieldName = "ID_BADGE"

                uipContent.Text = My.Resources.BADGECONFIGURD

                uipContentDetail.Closed = False

                grdView.View = Janus.Windows.GridEX.View.TableView

                grdView.DataMember = "DATA_BADGE"

                'FILL DATA
                '----------
                DatA_BADGETableAdapter.Fill(DataRub.DATA_BADGE)

                grdView.FilterMode = Janus.Windows.GridEX.FilterMode.None

                grdView.RetrieveStructure()
                grdView.RootTable.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True

                grdView.RootTable.RowHeight = 24

                grdView.Hierarchical = False
                grdView.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.False
                grdView.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False

                grdView.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate

                grdView.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightActive

                '** COLONNA DUMMY PER CANCELLAZIONE BADGE
                '-----------------------------------------------
                _ColumnButton = grdView.RootTable.Columns.Add()
                _ColumnButton.BoundMode = Janus.Windows.GridEX.ColumnBoundMode.UnboundFetch
                _ColumnButton.ButtonText = ""
                _ColumnButton.ButtonDisplayMode = Janus.Windows.GridEX.CellButtonDisplayMode.WhenActive
                _ColumnButton.ButtonImage = My.Resources.delete
                _ColumnButton.ButtonStyle = Janus.Windows.GridEX.ButtonStyle.Image
                _ColumnButton.ColumnType = Janus.Windows.GridEX.ColumnType.Image
                _ColumnButton.DataMember = "DELETE"
                _ColumnButton.Image = My.Resources.delete
                _ColumnButton.Key = "DELETE"
                _ColumnButton.CellStyle.ImageHorizontalAlignment = Janus.Windows.GridEX.ImageHorizontalAlignment.Near

                SetColumn4Badge(KeyFieldName, grdView.RootTable.Columns)

                SetFormat4ColorBadge(grdView)

                ' As above, this still refers to the DELETE column, so the move to Position 8
                ' applies to it.
                _ColumnButton.Position = 8


                ' Same nesting rule as vMEMBER_GROUP_APT: block > floor > apartment for Complesso
                ' projects, otherwise apartment only. The difference is that here no column is
                ' frozen.
                Select Case glID_TYPE_PRJ

                    Case enTypePRJ.Complesso


                        ' Require Grouping
                        Dim _GridGroupBlock As New Janus.Windows.GridEX.GridEXGroup
                        _GridGroupBlock.Column = grdView.RootTable.Columns("BLOCK")

                        '22722'
                        _GridGroupBlock.GroupInterval = Janus.Windows.GridEX.GroupInterval.Text
                        _GridGroupBlock.GroupPrefix = ""
                        _GridGroupBlock.AllowRemove = False
                        '22722

                        grdView.FrozenColumns = 0

                        grdView.RootTable.Groups.Add(_GridGroupBlock)

                        grdView.RootTable.Columns("BLOCK").Visible = False

                        ' Require Grouping

                        Dim _GridGroupFloor As New Janus.Windows.GridEX.GridEXGroup
                        _GridGroupFloor.Column = grdView.RootTable.Columns("FLOOR")

                        '22722'
                        _GridGroupFloor.GroupInterval = Janus.Windows.GridEX.GroupInterval.Text
                        _GridGroupFloor.GroupPrefix = ""
                        _GridGroupFloor.AllowRemove = False
                        '22722

                        grdView.FrozenColumns = 0

                        grdView.RootTable.Groups.Add(_GridGroupFloor)

                        grdView.RootTable.Columns("FLOOR").Visible = False

                End Select


                ' Require Grouping
                Dim _GridGroupApt As New Janus.Windows.GridEX.GridEXGroup
                ' APT is added last in every case, so it is the innermost group.
                _GridGroupApt.Column = grdView.RootTable.Columns("APT")

                '22722'
                _GridGroupApt.GroupInterval = Janus.Windows.GridEX.GroupInterval.Text
                _GridGroupApt.GroupPrefix = ""
                _GridGroupApt.AllowRemove = False
                '22722

                grdView.FrozenColumns = 0

                grdView.RootTable.Groups.Add(_GridGroupApt)

                grdView.RootTable.Columns("APT").Visible = False

                'ReBuild filter
                BuildFilter()


        End Select

        ' Decides the detail pane from the row count after the rebuild. Even the views that set
        ' uipContentDetail.Closed = False close it again here unless they are one of the four
        ' apartment and member views listed next.
        If grdView.RowCount > 0 Then

            Select Case myView
                Case CurView.vAPP_SYSADDRESS, CurView.vAPP_CARD
                    ' The two apartment views that left the pane open load it from the current
                    ' row's ID_APT.
                    LoadDetail(grdView.CurrentRow.Cells("ID_APT").Value)
                Case CurView.vMEMBER_ALFABETICO, CurView.vMEMBER_GROUP_APT
                    ' The two member views load the pane from the current row's ID_MEMBER.
                    LoadDetail(grdView.CurrentRow.Cells("ID_MEMBER").Value)
                Case Else
                    ' Every other view, including the block, block/floor and badge views that
                    ' opened the pane above, clears the detail grid and closes the pane here.
                    grdDetail.ClearStructure()
                    uipContentDetail.Closed = True
            End Select

            ' Runs after LoadDetail, so the detail is loaded from whichever row was current right
            ' after binding. Only after that is the first row selected.
            grdView.MoveFirst()

        Else
            ' An empty view always ends with a cleared and closed detail pane, whatever its branch
            ' set earlier.
            grdDetail.ClearStructure()
            uipContentDetail.Closed = True
        End If

        ' Cleared only after the grid and the detail pane are settled, so lcFLLoad is True for the
        ' whole rebuild.
        lcFLLoad = False

        ' The status bar is reset after the load flag is cleared.
        ResetStatusBarInfo()


        ' Cleared last, so a new LoadView call is accepted only once the whole sequence has
        ' finished.
        alreadyStarted = False

    End Sub

End Class
