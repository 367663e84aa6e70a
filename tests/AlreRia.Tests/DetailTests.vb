Imports System.Windows.Forms
Imports JetOleDb
Imports AlreRia.My.Resources

''' <summary>
''' FrmMain's detail grid (grdDetail), driven through the grid as the user drives it: mouse clicks,
''' typing into the cell's editor, the Delete key, the detail's commands. Each test starts from a
''' new condominium project with two apartments; the members it adds are in the first one
''' (system address 1), whose members the detail lists in the Apartments section's address view.
''' </summary>
Public Class DetailTests

    Private Main As AlreRia.FrmMain
    Private Apt As Guid

    Public Sub New()
        Messages.Clear()
        OnUi(Sub()
                 Main = AlreRia.My.MyProject.Forms.FrmMain
                 If Not Main.Visible Then Main.Show()
                 AlreRia.ModGen.glID_TYPE_PRJ = AlreRia.ModGen.enTypePRJ.Condominiale
                 CallPrivate(Main, "NewDB", True)
                 If Main.cmdAllMembers.Checked = Janus.Windows.UI.InheritableBoolean.True Then CallPrivate(Main.cmdMemberAss, "PerformClick")
                 Dim apts As New DataRub.ANA_APTDataTable
                 Apt = Guid.NewGuid
                 apts.Rows.Add(Apt, Nothing, Nothing, "1", Nothing, 1)
                 apts.Rows.Add(Guid.NewGuid, Nothing, Nothing, "2", Nothing, 2)
                 Main.ANA_APTTableAdapter.Update(apts)
             End Sub)
    End Sub

    ''' <summary>Members added as the data layer adds them: index 1, 2, ... in the first apartment, or free.</summary>
    Private Function Seed(free As Boolean, ParamArray surnames() As String) As Guid()
        Dim ids = surnames.Select(Function(s) Guid.NewGuid).ToArray()
        Dim table As New DataRub.ANA_MEMBERDataTable
        For i = 0 To ids.Length - 1
            table.Rows.Add(ids(i), If(free, 0, i + 1), "", "Anna", surnames(i))
        Next
        Main.ANA_MEMBERTableAdapter.Update(table)
        If Not free Then
            For Each id In ids : Main.AsS_MEMBER_APTTableAdapter.Insert(id, Apt) : Next
        End If
        Return ids
    End Function

    ''' <summary>Chooses a section in the tree: APP (apartments, by address) or MEMBER (alphabetical).</summary>
    Private Sub Show(section As String)
        OnUi(Sub() Main.SelectNodeTW(section))
    End Sub

    ''' <summary>Gives the member badges as the badge reader dialog does (function 2).</summary>
    Private Sub AddBadges(member As Guid, ParamArray badges() As String)
        For Each b In badges
            Main.AnA_BADGE4INSERTTableAdapter.Insert(b, "", "0", 1)
            Main.AsS_BADGE_FUNCTIONTableAdapter.Insert(b, 2)
            Main.AsS_MEMBER_BADGETableAdapter.Insert(member, b)
        Next
    End Sub

    ''' <summary>The first apartment's members in the file, "index surname", in index order.</summary>
    Private Function Members() As String()
        Return (From r As DataRub.ANA_MEMBERRow In Main.ANA_MEMBERTableAdapter.GetDataByIndex(0, Apt) Select r.Index & " " & r.Surname).ToArray()
    End Function

    ''' <summary>The badges in the file, "badge function member": from ANA_BADGE, ASS_BADGE_FUNCTION and ASS_MEMBER_BADGE.</summary>
    Private Function Badges() As String()
        Dim cmd As New OleDbCommand("SELECT B.ID_BADGE, F.ID_FUNCTION, M.ID_MEMBER FROM (SELECT ID_BADGE FROM ANA_BADGE UNION SELECT ID_BADGE FROM ASS_BADGE_FUNCTION " &
                                    "UNION SELECT ID_BADGE FROM ASS_MEMBER_BADGE) B LEFT JOIN ASS_BADGE_FUNCTION F ON F.ID_BADGE = B.ID_BADGE " &
                                    "LEFT JOIN ASS_MEMBER_BADGE M ON M.ID_BADGE = B.ID_BADGE ORDER BY B.ID_BADGE", Main.AnA_BADGETableAdapter.Connection)
        Dim t As New DataTable
        Call New OleDbDataAdapter(cmd).Fill(t)
        Return (From r As DataRow In t.Rows Select String.Join(" ", r.ItemArray)).ToArray()
    End Function

    ''' <summary>The detail's rows: the values of column key.</summary>
    Private Function Shown(key As String) As Object()
        Return Main.grdDetail.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(Col(Main.grdDetail, key)).Value).ToArray()
    End Function

    ''' <summary>The grid column shown for key (the last one: button columns come after the table's own).</summary>
    Private Function Col(g As DataGridView, key As String) As Integer
        Return g.Columns.Cast(Of DataGridViewColumn).Last(Function(c) String.Equals(c.Name, key, StringComparison.OrdinalIgnoreCase)).Index
    End Function

    ''' <summary>A mouse click on a cell of the detail (on the current cell it starts editing).</summary>
    Private Sub Click(row As Integer, key As String, Optional g As DataGridView = Nothing)
        g = If(g, Main.grdDetail)
        Dim r = g.GetCellDisplayRectangle(Col(g, key), row, False)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
        CallPrivate(g, "OnMouseDown", e)
        CallPrivate(g, "OnMouseUp", e)
    End Sub

    ''' <summary>Keys pressed in the detail.</summary>
    Private Sub Key(ParamArray keys() As Keys)
        For Each k In keys : CallPrivate(Main.grdDetail, "ProcessDataGridViewKey", New KeyEventArgs(k)) : Next
    End Sub

    ''' <summary>Clicks a cell twice and types text (or picks the drop-down item with that text).</summary>
    Private Sub Type(row As Integer, key As String, text As String, Optional g As DataGridView = Nothing)
        g = If(g, Main.grdDetail)
        Click(row, key, g)
        If Not g.IsCurrentCellInEditMode Then Click(row, key, g)
        If TypeOf g.EditingControl Is ComboBox Then
            CType(g.EditingControl, ComboBox).SelectedIndex = CType(g.EditingControl, ComboBox).FindStringExact(text)
        Else
            g.EditingControl.Text = text
        End If
    End Sub

    <Fact>
    Public Sub AddTwoMembers_InTheNewRowLine_TheyGetIndex1And2InTheApartment()
        Show("APP")
        OnUi(Sub()
                 Click(Main.grdDetail.NewRowIndex, "NAME") ' onto the new-row line
                 For Each m In {"Anna Rossi", "Mario Bianchi"}
                     Dim row = Main.grdDetail.CurrentCell.RowIndex
                     Type(row, "NAME", m.Split(" ")(0))
                     Type(row, "SURNAME", m.Split(" ")(1))
                     Key(Keys.Return) ' down to the new-row line
                 Next
             End Sub)

        Assert.Equal({"1 Rossi", "2 Bianchi"}, Members())
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub AddMember_WithoutSurname_IsRefusedWithTheMessage_AndNothingIsWritten()
        Show("APP")
        OnUi(Sub()
                 Type(Main.grdDetail.NewRowIndex, "NAME", "Anna")
                 Key(Keys.Return) ' refused: the user stays on the row
                 Key(Keys.Escape) ' and gives it up
                 Assert.Empty(Shown("SURNAME"))
             End Sub)

        Assert.Empty(Members())
        Assert.Equal({Resources.MSGBOX_NOTUPDATEROW & vbCr & Resources.ERR_NOTMEMBERSURNAME}, Messages)
    End Sub

    <Fact>
    Public Sub EditInAMembersOnlyRow_ThenTheFocusToTheMainGrid_IsWritten()
        Seed(False, "Rossi")
        Show("APP")
        OnUi(Sub()
                 Type(0, "TITLE", "Dott")
                 Key(Keys.Tab)
                 Main.grdView.Focus()
             End Sub)

        Assert.Equal("Dott", Main.ANA_MEMBERTableAdapter.GetDataByIndex(0, Apt)(0).Title)
    End Sub

    <Fact>
    Public Sub ChangeIndex_OfTheThirdMemberTo1_MovesTheOthersDown()
        Seed(False, "Rossi", "Bianchi", "Verdi")
        Show("APP")
        OnUi(Sub()
                 Type(2, "INDEX", "1")
                 Click(0, "SURNAME")
             End Sub)

        Assert.Equal({"1 Verdi", "2 Rossi", "3 Bianchi"}, Members())
        Assert.Equal({"Verdi", "Rossi", "Bianchi"}, Shown("SURNAME"))
    End Sub

    <Fact>
    Public Sub DeleteMember_WithTheDeleteKey_TakesItsBadgesAndRenumbersTheRest()
        Dim ids = Seed(False, "Rossi", "Bianchi", "Verdi")
        AddBadges(ids(1), "B1", "B2")
        AddBadges(ids(2), "B3")
        Show("APP")
        OnUi(Sub()
                 Click(1, "SURNAME")
                 Key(Keys.Delete)
             End Sub)

        Assert.Equal({"1 Rossi", "2 Verdi"}, Members())
        Assert.Equal({"B3 2 " & ids(2).ToString}, Badges())
    End Sub

    <Fact>
    Public Sub AllMembers_ListsTheFreeOnes_AndJoinPutsOneAfterTheLastMember()
        Seed(True, "Neri")
        Seed(False, "Rossi")
        Show("APP")
        OnUi(Sub()
                 CallPrivate(Main.cmdAllMembers, "PerformClick")
                 Assert.Equal({"Neri"}, Shown("SURNAME"))
                 Answer(DialogResult.Yes)
                 Click(0, "JOIN")
                 Assert.Empty(Shown("SURNAME"))
             End Sub)

        Assert.Equal({"1 Rossi", "2 Neri"}, Members())
    End Sub

    <Fact>
    Public Sub Split_AfterYes_TakesTheMemberOutOfTheApartment()
        Seed(False, "Rossi", "Bianchi", "Verdi")
        Show("APP")
        OnUi(Sub()
                 Answer(DialogResult.No, DialogResult.Yes)
                 Click(0, "SPLIT")
                 Click(0, "SPLIT")
             End Sub)

        Assert.Equal({"1 Bianchi", "2 Verdi"}, Members())
        Dim free As New DataRub.ANA_MEMBERDataTable
        Main.ANA_MEMBERTableAdapter.FillByMemberFree(free)
        Assert.Equal({"Rossi"}, From r As DataRub.ANA_MEMBERRow In free Select r.Surname)
    End Sub

    <Fact>
    Public Sub MemberView_ShowsTheMembersBadges_AndTheFunctionChosenIsWritten()
        Dim ids = Seed(False, "Rossi", "Bianchi")
        AddBadges(ids(0), "B1", "B2")
        AddBadges(ids(1), "B3")
        Show("MEMBER")
        OnUi(Sub()
                 Assert.Equal({"B3"}, Shown("ID_BADGE")) ' Bianchi comes first
                 Click(1, "SURNAME", Main.grdView)
                 Assert.Equal({"B1", "B2"}, Shown("ID_BADGE"))
                 Click(0, "ID_FUNCTION") : Click(0, "ID_FUNCTION") ' B1's drop-down opened, nothing chosen
                 Type(1, "ID_FUNCTION", Resources.FUNCTIONBADGE2)
                 Click(0, "ID_BADGE")
             End Sub)

        Assert.Equal({"B1 2 " & ids(0).ToString, "B2 1 " & ids(0).ToString, "B3 2 " & ids(1).ToString}, Badges())
    End Sub

    <Fact>
    Public Sub DeleteBadges_DeletesTheSelectedOnes_AndTheRowButtonItsOwn()
        Dim ids = Seed(False, "Rossi")
        AddBadges(ids(0), "B1", "B2", "B3", "B4")
        Show("MEMBER")
        OnUi(Sub()
                 Main.grdDetail.Rows(0).Selected = True
                 Main.grdDetail.Rows(2).Selected = True
                 Answer(DialogResult.Yes, DialogResult.Yes)
                 CallPrivate(Main.DeleteBadges, "PerformClick")
                 Click(1, "DELETE")
             End Sub)

        Assert.Equal({"B2 2 " & ids(0).ToString}, Badges())
    End Sub

    <Fact>
    Public Sub MemberView_AClickOnTheNewRowLineFromTheFirstRow_AddsAMemberAndLeavesTheOthers()
        Seed(True, "Bianchi", "Neri", "Rossi")
        Show("MEMBER")
        OnUi(Sub()
                 Dim g = Main.grdView
                 Click(0, "SURNAME", g)
                 Click(g.NewRowIndex, "SURNAME", g) ' once, then a key typed starts the edit
                 g.BeginEdit(True)
                 g.EditingControl.Text = "Verdi"
                 Type(g.CurrentCell.RowIndex, "NAME", "Luca", g)
                 Click(0, "SURNAME", g) ' the new member is written on leaving it
             End Sub)

        Dim all As New DataRub.ANA_MEMBERDataTable
        Main.ANA_MEMBERTableAdapter.Fill(all)
        Assert.Equal({"Bianchi", "Neri", "Rossi", "Verdi"}, From r As DataRub.ANA_MEMBERRow In all Order By r.Surname Select r.Surname)
    End Sub

    <Fact>
    Public Sub MemberView_AFilterThatChangesTheCurrentMember_ShowsThatMembersBadges()
        Dim ids = Seed(True, "Bianchi", "Neri", "Verdi")
        AddBadges(ids(2), "0A1B2C3D")
        Show("MEMBER")
        OnUi(Sub()
                 Assert.Empty(Shown("ID_BADGE")) ' Bianchi's
                 FilterBySurname(Main, "Ve")
                 Assert.Equal(1, Main.grdView.RowCount)
                 Assert.Equal({"0A1B2C3D"}, Shown("ID_BADGE"))
             End Sub)
    End Sub

    <Fact>
    Public Sub MembersByApartment_AFilterThatLeavesNoMember_EmptiesTheDetail()
        Dim ids = Seed(False, "Verdi")
        AddBadges(ids(0), "0A1B2C3D")
        Show("MEMBER")
        OnUi(Sub()
                 Main.uipContactFolderView.InnerContainer.Controls.OfType(Of RadioButton).First(Function(o) CInt(o.Tag) = 8).Checked = True ' vMEMBER_GROUP_APT: by apartment
                 Assert.Equal({"0A1B2C3D"}, Shown("ID_BADGE"))
                 FilterBySurname(Main, "Zz")
                 Assert.Equal(0, Main.grdView.RowCount)
                 Assert.Empty(Shown("ID_BADGE"))
             End Sub)
    End Sub

End Class
