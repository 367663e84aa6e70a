Imports System.ComponentModel
Imports System.Windows.Forms
Imports Janus.Windows.GridEX
Imports AlreRia.ModGen
Imports Res = AlreRia.My.Resources.Resources

''' <summary>
''' The main window and its grid views through FrmMain's own code: start, the tree after a new
''' project, the view options, row edits with their checks, deletes, filters and exit.
''' </summary>
Public Class ViewTests
    Implements IDisposable

    ''' <summary>
    ''' The window each test drives. xUnit builds a new instance of this class for every test, so
    ''' every test starts from its own freshly shown form.
    ''' </summary>
    Private F As FrmMain

    Public Sub New()
        UiHelper.OnUi(Sub()
                          F = New FrmMain
                          F.Show()
                      End Sub)
        ' Messages is shared module state, so it is cleared once the form is up. Then Messages(0)
        ' in a test is the first box that test raised, not one left from startup or from an
        ' earlier test.
        UiHelper.Messages.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Save is switched off and a Yes is queued before Close. Any question the form asks while
        ' closing is then answered at once, and the dispose finishes without a user.
        UiHelper.OnUi(Sub()
                          F.cmdSave.Enabled = Janus.Windows.UI.InheritableBoolean.False
                          UiHelper.Answer(DialogResult.Yes)
                          F.Close()
                      End Sub)
    End Sub

    Private Sub NewProject(ByVal type As enTypePRJ)
        ' The form reads the project's type, subtype and name from these ModGen globals, so they
        ' must be set before NewDB builds the database and InitTWContact builds the tree.
        glID_TYPE_PRJ = type
        glID_SUBTYPE_PRJ = enSubTypePRJ.Numerico
        glNAME_PRJ = "Views"
        CallPrivate(F, "NewDB", True)
        CallPrivate(F, "InitTWContact")
        ' Save is switched on to mark the project as open. The Exit test expects closing to ask
        ' about saving in that state.
        F.cmdSave.Enabled = Janus.Windows.UI.InheritableBoolean.True
    End Sub

    ''' <summary>Adds a row to the grid's table as the grid does (no key yet), makes it current
    ''' and leaves it: the grid's UpdatingRecord. Returns whether the row was refused.</summary>
    Private Function AddRow(ByVal table As DataTable, ParamArray values() As Object) As Boolean
        Dim r As DataRow = table.NewRow()
        ' Values come in name/value pairs. For example, ("SYSADDR", 100, "DESCRI", "Main") sets
        ' two columns, so an odd count runs past the array.
        For i = 0 To values.Length - 1 Step 2
            r(CStr(values(i))) = values(i + 1)
        Next
        table.Rows.Add(r)
        ' The grid shows rows in the order of its private DataView, which can differ from the
        ' table's order. FindIndex gives the row's position on screen, so the new row must pass
        ' the view's current filter to be found.
        Dim shown = CType(UiHelper.GetPrivate(F.grdView, "_dv"), DataView).Cast(Of DataRowView).ToList()
        ' Making a visible cell of the new row current lets the handler treat that row as the
        ' record being left.
        F.grdView.CurrentCell = F.grdView.Rows(shown.FindIndex(Function(v) v.Row Is r)).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
        Dim e As New CancelEventArgs
        ' The handler is called directly with a fresh CancelEventArgs and sets Cancel to refuse
        ' the row. Any message box it shows is answered by UiHelper and recorded in Messages.
        CallPrivate(F, "grdView_UpdatingRecord", F.grdView, e)
        ' A refused row is dropped, as the user's Escape does.
        If e.Cancel Then
            ' The current cell is cleared first, so the grid is not left on a row that is about to
            ' vanish.
            F.grdView.CurrentCell = Nothing
            ' RejectChanges removes rows still in the Added state and restores modified ones. Rows
            ' the handler already saved and accepted stay.
            table.RejectChanges()
        End If
        ' True means refused, so tests assert False for a row they expect to be stored.
        Return e.Cancel
    End Function

    ''' <summary>
    ''' The adapter is late-bound, so any generated TableAdapter with a Fill for T works. Reading
    ''' back from the database proves the handler wrote the row, not just that DataRub holds it.
    ''' </summary>
    Private Function Stored(Of T As {DataTable, New})(ByVal adapter As Object) As T
        Dim dt As New T
        adapter.Fill(dt)
        Return dt
    End Function

    <Fact>
    Public Sub Start_ShowsTheTitleTheCommandsAndAnEmptyTree()
        UiHelper.OnUi(Sub()
                          Assert.Equal("AlreRia 2.0", F.Text)
                          Assert.False(String.IsNullOrEmpty(F.cmdNew.Text))
                          Assert.False(String.IsNullOrEmpty(F.cmdFile.Text))
                          ' No project is open at start, so the tree has no nodes.
                          Assert.Equal(0, F.TW.Nodes.Count)
                      End Sub)
    End Sub

    <Fact>
    Public Sub VisualStyleCommand_LeavesTheOneDefaultScheme()
        UiHelper.OnUi(Sub()
                          ' The value-changed handler runs as if the visual style command were
                          ' toggled. Single then fails unless exactly one scheme remains.
                          CallPrivate(F, "commandManager_CommandControlValueChanged", F.commandManager, New Janus.Windows.UI.CommandBars.CommandEventArgs(F.cmdVisualStyle))
                          Dim scheme = F.VisualStyleManager1.ColorSchemes.Single()
                          Assert.Equal("Default", scheme.Name)
                          Assert.Equal(Janus.Windows.Common.VisualStyle.Office2003, scheme.VisualStyle)
                      End Sub)
    End Sub

    <Fact>
    Public Sub NewProject_TreeHoldsTheSectionsOfItsType()
        UiHelper.OnUi(Sub()
                          NewProject(enTypePRJ.Complesso)
                          Assert.Equal({"ROOT", "BLOCKS", "BLOCKS_FLOORS"}, F.TW.Nodes.Cast(Of TreeNode).Select(Function(n) n.Name).ToArray())
                          Assert.Equal({"CDP", "PE", "APP", "MEMBER", "BADGES"}, F.TW.Nodes("ROOT").Nodes.Cast(Of TreeNode).Select(Function(n) n.Name).ToArray())
                          NewProject(enTypePRJ.Condominiale)
                          ' A Condominiale project builds only one top-level node, without the two
                          ' block sections a Complesso project adds.
                          Assert.Equal(1, F.TW.Nodes.Count)
                      End Sub)
    End Sub

    <Fact>
    Public Sub EachViewOptionLoadsItsView()
        ' Each section lists the data member its options load, with repeats where several options
        ' show the same table. For example, APP has four options: three load ANA_APT and one loads
        ' ANA_MEMBER.
        Dim expected As New Dictionary(Of String, String()) From {
            {"CDP", {"ANA_SWITCHBOARD"}}, {"PE", {"ANA_EXTERNAL_UNIT"}},
            {"APP", {"ANA_APT", "ANA_APT", "ANA_MEMBER", "ANA_APT"}},
            {"MEMBER", {"ANA_MEMBER", "ANA_MEMBER_TO_APT"}},
            {"BADGES", {"DATA_BADGE", "DATA_BADGE", "DATA_BADGE", "ANA_BADGE"}},
            {"BLOCKS", {"ANA_DESCRI_BLOCK"}}, {"BLOCKS_FLOORS", {"ANA_DESCRI_BLOCK_FLOOR"}}}
        UiHelper.OnUi(Sub()
                          NewProject(enTypePRJ.Complesso)
                          For Each section In expected
                              F.SelectNodeTW(section.Key)
                              ' Options are ordered by Top so every one is checked in screen
                              ' order. Checking each one reloads the grid before its DataMember is
                              ' read.
                              Dim options = F.uipContactFolderView.InnerContainer.Controls.OfType(Of RadioButton).OrderBy(Function(o) o.Top).ToList()
                              Dim shown As New List(Of String)
                              For Each o In options
                                  o.Checked = True
                                  shown.Add(F.grdView.DataMember)
                              Next
                              ' Both lists are sorted, so only which tables load counts, not which
                              ' option loads which.
                              Assert.Equal(section.Value.OrderBy(Function(s) s), shown.OrderBy(Function(s) s))
                          Next
                      End Sub)
    End Sub

    <Fact>
    Public Sub SwitchboardView_WritesAValidRowAndRefusesABadOne()
        UiHelper.OnUi(Sub()
                          NewProject(enTypePRJ.Condominiale)
                          F.SelectNodeTW("CDP")
                          Assert.False(AddRow(F.DataRub.ANA_SWITCHBOARD, "SYSADDR", 100, "DESCRI", "Main"))
                          Dim rows = Stored(Of DataRub.ANA_SWITCHBOARDDataTable)(F.ANA_SWITCHBOARDTableAdapter)
                          Assert.Equal(1, rows.Count)
                          Assert.Equal("Main", rows(0).Descri)
                          ' The row went in without a key, so a non-empty Guid shows the handler
                          ' assigned one.
                          Assert.NotEqual(Guid.Empty, rows(0).ID_SWITCHBOARD)

                          ' An address one past glcMaxADD_CDP gives the first box
                          ' (ERR_NOTSYSADDR_VALUE). A row with no DESCRI gives the second
                          ' (ERR_NOTDESCRI_FIELD).
                          Assert.True(AddRow(F.DataRub.ANA_SWITCHBOARD, "SYSADDR", glcMaxADD_CDP + 1, "DESCRI", "Far"))
                          Assert.True(AddRow(F.DataRub.ANA_SWITCHBOARD, "SYSADDR", 101))
                          Assert.Equal(1, Stored(Of DataRub.ANA_SWITCHBOARDDataTable)(F.ANA_SWITCHBOARDTableAdapter).Count)
                          Assert.Contains(Res.ERR_NOTSYSADDR_VALUE, UiHelper.Messages(0))
                          Assert.Contains(Res.ERR_NOTDESCRI_FIELD, UiHelper.Messages(1))
                      End Sub)
    End Sub

    <Fact>
    Public Sub ApartmentView_RefusesAnAddressInUseAMissingFieldAndATakenApartment()
        UiHelper.OnUi(Sub()
                          NewProject(enTypePRJ.Complesso)
                          F.SelectNodeTW("PE")
                          ' The external unit takes address 7, so a later apartment at 7 collides
                          ' with it.
                          Assert.False(AddRow(F.DataRub.ANA_EXTERNAL_UNIT, "SYSADDR", 7, "DESCRI", "Gate"))
                          F.SelectNodeTW("APP")
                          Dim apt = F.DataRub.ANA_APT
                          Assert.False(AddRow(apt, "SYSADDR", 10, "BLOCK", "A", "FLOOR", "1", "APT", "1"))
                          ' The refusals in order: 7 belongs to the external unit; 10 is the
                          ' stored apartment; the row without FLOOR lacks a field; A/1/1 is
                          ' already taken at a new address; one past glcMaxADD_PI is out of range.
                          Assert.True(AddRow(apt, "SYSADDR", 7, "BLOCK", "A", "FLOOR", "1", "APT", "2"))
                          Assert.True(AddRow(apt, "SYSADDR", 10, "BLOCK", "A", "FLOOR", "1", "APT", "2"))
                          Assert.True(AddRow(apt, "SYSADDR", 11, "BLOCK", "A", "APT", "2"))
                          Assert.True(AddRow(apt, "SYSADDR", 11, "BLOCK", "A", "FLOOR", "1", "APT", "1"))
                          Assert.True(AddRow(apt, "SYSADDR", glcMaxADD_PI + 1, "BLOCK", "A", "FLOOR", "1", "APT", "3"))
                          ' Only the last line of each box's text is compared, since the error
                          ' text follows a line break.
                          Assert.Equal({Res.ERR_SYSADD_IS_EXT_UNIT, Res.ERR_SYSADD_IS_APT, Res.ERR_NOTFLOOR_FIELD, Res.ERR_NOTBFA_VALUE, Res.ERR_NOTSYSADDR_VALUE_APT},
                                       UiHelper.Messages.Select(Function(m) m.Split({vbCr}, StringSplitOptions.None).Last()).ToArray())
                          ' Of the six apartments, only the first was accepted.
                          Assert.Equal(1, Stored(Of DataRub.ANA_APTDataTable)(F.ANA_APTTableAdapter).Count)

                          ' Editing the stored apartment keeps its own address and place.
                          F.grdView.MoveFirst()
                          ' Only DESCRI changes, so the row's address 10 and place A/1/1 match the
                          ' stored row itself and must not count as taken.
                          F.grdView.CurrentRow.Cells("DESCRI").Value = "Corner"
                          Dim e As New CancelEventArgs
                          CallPrivate(F, "grdView_UpdatingRecord", F.grdView, e)
                          Assert.False(e.Cancel)
                          Assert.Equal("Corner", Stored(Of DataRub.ANA_APTDataTable)(F.ANA_APTTableAdapter)(0).Descri)
                      End Sub)
    End Sub

    <Fact>
    Public Sub SingleFamilyProject_TakesOneApartmentWithinItsRange()
        UiHelper.OnUi(Sub()
                          NewProject(enTypePRJ.Monofaligliare)
                          F.SelectNodeTW("APP")
                          ' One past glcMaxADD_PI_MONOF is refused, while the limit itself is
                          ' accepted.
                          Assert.True(AddRow(F.DataRub.ANA_APT, "SYSADDR", glcMaxADD_PI_MONOF + 1, "APT", "1"))
                          Assert.False(AddRow(F.DataRub.ANA_APT, "SYSADDR", glcMaxADD_PI_MONOF, "APT", "1"))
                          F.SelectNodeTW("APP")
                          ' Selecting the section again rebuilds the view, and once its apartment
                          ' is stored, the grid allows no new rows.
                          Assert.Equal(InheritableBoolean.False, F.grdView.AllowAddNew)
                      End Sub)
    End Sub

    <Fact>
    Public Sub DeletingRows_RemovesThemFromTheProject()
        UiHelper.OnUi(Sub()
                          NewProject(enTypePRJ.Condominiale)
                          F.SelectNodeTW("PE")
                          AddRow(F.DataRub.ANA_EXTERNAL_UNIT, "SYSADDR", 7, "DESCRI", "Gate")
                          ' Delete only marks the row as deleted, and the handler invoked next is
                          ' what removes it from the database.
                          F.DataRub.ANA_EXTERNAL_UNIT.Rows(0).Delete()
                          ' The grid's RecordsDeleted, as its Delete key raises it.
                          CType(UiHelper.GetPrivate(F.grdView, "RecordsDeletedEvent"), EventHandler).Invoke(F.grdView, EventArgs.Empty)
                          Assert.Equal(0, Stored(Of DataRub.ANA_EXTERNAL_UNITDataTable)(F.ANA_EXTERNAL_UNITTableAdapter).Count)

                          F.AnA_BADGE4INSERTTableAdapter.Insert("0A1B2C3D", "", "1", 1)
                          ' The badge is written straight through the adapters, together with a
                          ' function association, so the grid's delete has linked rows to remove.
                          F.AsS_BADGE_FUNCTIONTableAdapter.Insert("0A1B2C3D", 2)
                          F.SelectNodeTW("BADGES")
                          F.grdView.MoveFirst()
                          ' The queued Yes answers the confirmation that the DELETE button shows.
                          UiHelper.Answer(DialogResult.Yes)
                          CallPrivate(F, "grdView_ColumnButtonClick", F.grdView, New ColumnActionEventArgs(F.grdView.RootTable.Columns("DELETE")))
                          Assert.Equal(0, F.AnA_BADGETableAdapter.GetData().Count)
                      End Sub)
    End Sub

    <Fact>
    Public Sub Filters_EachCommandSetsItsConditionAndResetClearsIt()
        UiHelper.OnUi(Sub()
                          NewProject(enTypePRJ.Complesso)
                          F.SelectNodeTW("APP")
                          AddRow(F.DataRub.ANA_APT, "SYSADDR", 10, "BLOCK", "A", "FLOOR", "1", "APT", "1")
                          F.SelectNodeTW("APP")
                          ' Each filter command's handler is found by the command key plus
                          ' "_Click", so this helper depends on those names matching.
                          Dim click = Sub(cmd As Janus.Windows.UI.CommandBars.UICommand) CallPrivate(F, cmd.Key & "_Click", cmd, New Janus.Windows.UI.CommandBars.CommandEventArgs(cmd))
                          click(F.fActive)
                          Assert.True(F.FilterEditor1.Visible)
                          Assert.Equal(Janus.Windows.UI.InheritableBoolean.True, F.FSysAddr.Visible)
                          click(F.FSysAddr)
                          ' The key is upper-cased so the check holds whatever case the column key
                          ' uses.
                          Assert.Equal("SYSADDR", F.grdView.RootTable.FilterCondition.Field.Key.ToUpper())
                          click(F.FBPI)
                          Assert.NotNull(F.grdView.RootTable.FilterCondition)
                          ' Reset removes the condition that FBPI set.
                          click(F.Freset)
                          Assert.Null(F.grdView.RootTable.FilterCondition)
                          click(F.FilterDetail)
                          Assert.True(F.FilterEditor2.Visible)
                      End Sub)
    End Sub

    <Fact>
    Public Sub Exit_AsksToSaveAnOpenProject()
        UiHelper.OnUi(Sub()
                          NewProject(enTypePRJ.Condominiale)
                          ' Cancel answers the save question, which cancels the close, so the form
                          ' stays visible. Single checks that exactly one box was shown.
                          UiHelper.Answer(DialogResult.Cancel)
                          F.Close()
                          Assert.True(F.Visible)
                          Assert.Equal(Res.SAVEPRJ, UiHelper.Messages.Single())
                      End Sub)
    End Sub

End Class
