Imports AlreRia.DataRubTableAdapters
Imports JetOleDb

''' <summary>
''' The data layer on a copy of the template a new project starts from (system\tirub.bck beside
''' the program), reached as FrmMain reaches it: Jet connection strings with "\" paths.
''' </summary>
Public Class DataLayerTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own copy under a new GUID name, so tests never share a database and the
    ''' copy can always be created.
    ''' </summary>
    Private ReadOnly File As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString & ".Contacts")
    Private ReadOnly Conn As String

    Public Sub New()
        ' The template beside the program is only read; every insert, update, delete and
        ' compaction below works on this copy, which Dispose removes.
        IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "system", "tirub.bck"), File)
        ' The path is rewritten with "\" so the string matches the form FrmMain builds; the
        ' JetOleDb connection turns those back into the platform separator when it reads Data
        ' Source.
        Conn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & File.Replace("/", "\") & ";Jet OLEDB:Database Password=<DB_PASSWORD>"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' This also removes the file Compact leaves, since compaction puts the result back at the
        ' same path.
        IO.File.Delete(File)
    End Sub

    ''' <summary>The adapter pointed at the copy, as NewDB points FrmMain's adapters.</summary>
    Private Function Open(Of A)(ByVal adapter As A) As A
        ' The call is late-bound through CObj, so any generated adapter with a Connection property
        ' fits; an adapter without one fails only at run time.
        CObj(adapter).Connection.ConnectionString = Conn
        Return adapter
    End Function

    ''' <summary>Adds apartments (block, floor, apartment) as the grid does, new rows then Update.</summary>
    Private Function AddApts(ByVal ParamArray bpa()() As String) As Guid()
        Dim table As New DataRub.ANA_APTDataTable
        For Each v In bpa
            ' Only ID, block, floor and apartment are given; a Nothing value, such as a missing
            ' floor, leaves that column at its default.
            table.Rows.Add(Guid.NewGuid, v(0), v(1), v(2))
        Next
        ' The IDs are read before Update, in argument order, so ids(i) belongs to bpa(i).
        Dim ids = (From r As DataRub.ANA_APTRow In table Select r.ID_APT).ToArray()
        Open(New ANA_APTTableAdapter).Update(table)
        Return ids
    End Function

    ''' <summary>Adds a member with its index, linked to the apartment unless that is Nothing.</summary>
    Private Function AddMember(ByVal surname As String, ByVal index As Byte, ByVal apt As Guid?) As Guid
        Dim table As New DataRub.ANA_MEMBERDataTable
        Dim id As Guid = Guid.NewGuid
        table.Rows.Add(id, index, "", "Anna", surname)
        Open(New ANA_MEMBERTableAdapter).Update(table)
        ' Without an apartment no link row is written, which is what makes a member free for
        ' FillByMemberFree.
        If apt.HasValue Then Open(New ASS_MEMBER_APTTableAdapter).Insert(id, apt.Value)
        Return id
    End Function

    <Fact>
    Public Sub ValidateBPA_Sql_CountsTheOtherApartmentsWithTheSameBlockAndApartment()
        Dim ids = AddApts({"A", Nothing, "3"}, {"A", Nothing, "3"}, {"B", Nothing, "3"})
        ' ValidateBPA's own SQL for block A, no floor, apartment 3, while the first one is edited.
        Dim cmd As New OleDbCommand With {.Connection = Open(New ANA_APTTableAdapter).Connection, .CommandType = CommandType.Text}
        ' The quoted GUID has a space before its closing quote; OleDbCommand's GUID pattern allows
        ' it and compares a blob. Of the three apartments, ids(0) is excluded and ids(2) has block
        ' B, so only ids(1) counts.
        cmd.CommandText = "SELECT  COUNT(*) AS NUMROW FROM(ANA_APT)  WHERE  (Block=?)  AND  (Floor IS NULL)  AND  (Apt=?)  AND  (ID_APT<>'{" & ids(0).ToString & "} ') "
        cmd.Parameters.AddWithValue("Block", "A")
        cmd.Parameters.AddWithValue("Apt", "3")

        ' SQLite returns COUNT as a 64-bit integer, hence the CType.
        Assert.Equal(1, CType(cmd.ExecuteScalar(), Integer))
    End Sub

    <Fact>
    Public Sub FillByMemberFree_GivesOnlyTheMembersInNoApartment_WithTheJoinColumn()
        ' Rossi is linked to a new apartment and Bianchi to none, so exactly one member is free.
        AddMember("Rossi", 1, AddApts({"A", "1", "1"})(0))
        Dim free = AddMember("Bianchi", 0, Nothing)
        Dim data As New DataRub

        Open(New ANA_MEMBERTableAdapter).FillByMemberFree(data.ANA_MEMBER)

        Assert.Equal({free}, From r As DataRub.ANA_MEMBERRow In data.ANA_MEMBER Select r.ID_MEMBER)
        Assert.True(data.ANA_MEMBER.Columns.Contains("JOIN") And data.ANA_MEMBER.Columns.Contains("ICON"))
    End Sub

    <Fact>
    Public Sub FillByFirstLetter_GivesTheSurnameInitialAndTheApartmentCoordinate()
        AddMember("rossi", 1, AddApts({"A", "2", "3"})(0))
        Dim data As New DataRub

        Open(New ANA_MEMBERTableAdapter).FillByFirstLetter(data.ANA_MEMBER)

        ' The surname is stored lowercase, so the query itself must upper-case the initial; block
        ' A, floor 2, apartment 3 give "A-2-3".
        Assert.Equal("R", data.ANA_MEMBER.Rows(0)("FIRSTLETTER"))
        Assert.Equal("A-2-3", data.ANA_MEMBER.Rows(0)("COORD"))
    End Sub

    <Fact>
    Public Sub GetDataByIndex_GivesTheApartmentsMembersFromTheIndexOn_AndUpdateRenumbersThem()
        ' Apartment ids(0) gets members with indexes 1 and 3 and ids(1) one with index 5, which
        ' the filter must leave out.
        Dim ids = AddApts({"A", "1", "1"}, {"A", "1", "2"})
        Dim first = AddMember("Uno", 1, ids(0))
        Dim third = AddMember("Tre", 3, ids(0))
        AddMember("Altro", 5, ids(1))
        Dim members = Open(New ANA_MEMBERTableAdapter)

        ' As ReEnumIndexFromDeleteMinus does once the member with index 2 is gone.
        Dim rows = members.GetDataByIndex(2, ids(0))
        For Each row As DataRow In rows.Rows
            ' INDEX is an Object column, so the subtraction is late-bound; Tre goes from 3 to 2.
            row("INDEX") -= 1
            ' Each row is written as soon as it changes, one Update per row.
            members.Update(row)
        Next

        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal(2, CInt(members.GetIndex4Member(third)))
        Assert.Equal(1, CInt(members.GetIndex4Member(first)))
        Assert.Equal(2, CInt(members.GetMaxIndex(ids(0))))
        ' An apartment with no members has no maximum, so the scalar comes back as Nothing.
        Assert.Null(members.GetMaxIndex(Guid.NewGuid))
    End Sub

    <Fact>
    Public Sub Delete4ID_MEMBER_TakesTheMembersLinksWithIt_ButNotItsBadge()
        Dim member = AddMember("Rossi", 1, AddApts({"A", "1", "1"})(0))
        Open(New ANA_BADGE4INSERTTableAdapter).Insert("SN1", "", "2", 1)
        Open(New ASS_MEMBER_BADGETableAdapter).Insert(member, "SN1")

        ' The assertions need both link rows to go with the member while ANA_BADGE keeps SN1.
        Open(New ANA_MEMBERTableAdapter).Delete4ID_MEMBER(member)

        Dim data As New DataRub
        Open(New ASS_MEMBER_APTTableAdapter).Fill(data.ASS_MEMBER_APT)
        Assert.Equal(0, data.ASS_MEMBER_APT.Rows.Count)
        Assert.Null(Open(New ASS_MEMBER_BADGETableAdapter).GetMemberFromBadge("SN1"))
        Assert.Equal(1, CInt(Open(New ANA_BADGETableAdapter).GetNumBadgeFromID_BADGE("SN1")))
    End Sub

    <Fact>
    Public Sub Update_WritesTheGridsAddedChangedAndDeletedRows()
        Dim ids = AddApts({"A", "1", "1"}, {"A", "1", "2"})
        Dim apt = Open(New ANA_APTTableAdapter)
        Dim data As New DataRub
        apt.Fill(data.ANA_APT)

        data.ANA_APT.FindByID_APT(ids(0)).Descri = "changed"
        ' One change, one delete and one add sit in the same table, so a single Update must send
        ' all three kinds.
        data.ANA_APT.FindByID_APT(ids(1)).Delete()
        Dim added = CType(data.ANA_APT.Rows.Add(Guid.NewGuid, "B", "0", "9"), DataRub.ANA_APTRow)
        apt.Update(data.ANA_APT)

        Dim again As New DataRub
        apt.Fill(again.ANA_APT)
        Assert.Equal(2, again.ANA_APT.Rows.Count)
        Assert.Equal("changed", again.ANA_APT.FindByID_APT(ids(0)).Descri)
        Assert.Equal("B", again.ANA_APT.FindByID_APT(added.ID_APT).Block)
        ' Update accepts the changes it wrote, so the added row ends Unchanged.
        Assert.Equal(DataRowState.Unchanged, added.RowState)
    End Sub

    <Fact>
    Public Sub Compact_LeavesTheCompactedProjectInPlace_WithItsData()
        Dim ids = AddApts({"A", "1", "1"})

        ModGen.Compact(File)

        ' Compaction passes through a ".tmp" file beside the project; none may remain once the
        ' result is in place.
        Assert.False(IO.File.Exists(File & ".tmp"))
        Dim data As New DataRub
        Open(New ANA_APTTableAdapter).Fill(data.ANA_APT)
        Assert.NotNull(data.ANA_APT.FindByID_APT(ids(0)))
    End Sub

    <Fact>
    Public Sub Template_TypesAreResourceKeys_AndItIsSignedForThisProgram()
        For Each types As DataTable In New DataTable() {Open(New ANA_MEMBER_TYPETableAdapter).GetData(), Open(New ANA_APT_TYPETableAdapter).GetData()}
            ' The template holds exactly two types in each table, and every DESCRI must name a
            ' resource string.
            Assert.Equal(2, types.Rows.Count)
            For Each row As DataRow In types.Rows
                ' As SetColumn4Member and SetColumn4APT turn DESCRI into a resource key.
                Assert.NotNull(Global.AlreRia.My.Resources.ResourceManager.GetString(UCase(Replace(row("DESCRI"), " ", "_"))))
            Next
        Next
        Dim sign = Open(New ANA_DBTableAdapter).GetData()(0)
        ' KEY is compared in upper case, so its stored casing does not matter.
        Assert.Equal("ALRERIA", UCase(sign.KEY))
        Assert.Equal(2, sign.MAJOR)
    End Sub

End Class
