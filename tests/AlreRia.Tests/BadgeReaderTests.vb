Imports System.Windows.Forms
Imports AlreRia.My.Resources

''' <summary>
''' The badge reader dialog (frmReadBadge) opened by FrmMain's own NewBadge and FBadge commands,
''' against the reader stand-in that tests/run.sh starts: BADGE_WORKDIR holds its COM1 link,
''' BADGE_CARD the card in its field. Each test starts from a fresh project with two apartments
''' (system addresses 1 and 2) and a member in each: Anna Bianchi, then Mario Rossi.
''' </summary>
Public Class BadgeReaderTests
    Implements IDisposable

    Private Const Card As String = "0A1B2C3D 5 3 CALRAVIACA"
    Private Main As AlreRia.FrmMain
    Private Bianchi, Rossi As Guid

    Public Sub New()
        ForgetPort()
        Directory.SetCurrentDirectory(Environment.GetEnvironmentVariable("BADGE_WORKDIR"))
        Messages.Clear()
        OnUi(Sub()
                 Main = AlreRia.My.MyProject.Forms.FrmMain
                 If Not Main.Visible Then Main.Show()
                 CallPrivate(Main, "NewDB", False)
                 Dim apts As New DataRub.ANA_APTDataTable, members As New DataRub.ANA_MEMBERDataTable
                 Dim apt1 = Guid.NewGuid, apt2 = Guid.NewGuid
                 Bianchi = Guid.NewGuid : Rossi = Guid.NewGuid
                 apts.Rows.Add(apt1, "A", Nothing, "1", Nothing, 1)
                 apts.Rows.Add(apt2, "A", Nothing, "2", Nothing, 2)
                 members.Rows.Add(Bianchi, 1, "", "Anna", "Bianchi")
                 members.Rows.Add(Rossi, 1, "", "Mario", "Rossi")
                 Main.ANA_APTTableAdapter.Update(apts)
                 Main.ANA_MEMBERTableAdapter.Update(members)
                 Main.AsS_MEMBER_APTTableAdapter.Insert(Bianchi, apt1)
                 Main.AsS_MEMBER_APTTableAdapter.Insert(Rossi, apt2)
                 Main.SelectNodeTW("MEMBER") ' the members section, alphabetical
             End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        AlreRia.My.MyApplication.glLogging = False
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ForgetPort()
    End Sub

    ''' <summary>Drops the port the dialog saves in the registry once it finds a reader.</summary>
    Private Sub ForgetPort()
        Dim key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\CALRAVIA\" & AlreRia.ModGen.glRegRootEntry, True)
        If key IsNot Nothing Then key.DeleteValue("COM", False) : key.Close()
    End Sub

    ''' <summary>
    ''' Puts cards(0) in the reader's field and runs FrmMain's command. Whenever the dialog stops
    ''' on an error with Retry enabled, the error is noted and the next card is put for Retry, or
    ''' Abort is pressed when there is none; Abort is also pressed when abortWhen says so (or after
    ''' 40 s). Returns the errors noted.
    ''' </summary>
    Private Function Drive(command As String, cards As String(), Optional abortWhen As Func(Of AlreRia.frmReadBadge, Boolean) = Nothing) As List(Of String)
        Dim errors As New List(Of String), clock = Stopwatch.StartNew()
        File.WriteAllText(Environment.GetEnvironmentVariable("BADGE_CARD"), cards(0))
        OnUi(Sub()
                 Dim t As New Windows.Forms.Timer With {.Interval = 100}
                 AddHandler t.Tick, Sub()
                                        Dim f = Application.OpenForms.OfType(Of AlreRia.frmReadBadge)().FirstOrDefault()
                                        If f Is Nothing OrElse Not f.Visible Then Return
                                        t.Stop()
                                        If (abortWhen IsNot Nothing AndAlso abortWhen(f)) OrElse clock.Elapsed.TotalSeconds > 40 Then
                                            f.cmdAbort.PerformClick()
                                        ElseIf f.cmdReTry.Enabled AndAlso f.lblERROR.Text <> "" Then
                                            errors.Add(f.lblERROR.Text)
                                            If errors.Count < cards.Length Then
                                                File.WriteAllText(Environment.GetEnvironmentVariable("BADGE_CARD"), cards(errors.Count))
                                                f.cmdReTry.PerformClick()
                                            Else
                                                f.cmdAbort.PerformClick()
                                            End If
                                        End If
                                        t.Start()
                                    End Sub
                 t.Start()
                 CallPrivate(Main, command, Nothing, Nothing)
                 t.Dispose()
             End Sub)
        Return errors
    End Function

    <Fact>
    Public Sub NewBadge_RegistersTheCardForTheSelectedMember_AndRefusesItAgain()
        Assert.Empty(Drive("NewBadge_Click", {Card}))

        Dim badges = Main.DataRub.ANA_BADGE
        Assert.Equal(1, Main.grdDetail.RowCount)
        Assert.Equal({"0A1B2C3D", "5", "2"}, {badges(0).ID_BADGE, badges(0).Colore, CStr(badges(0)("ID_FUNCTION"))})
        Assert.Equal(Bianchi, Main.AsS_MEMBER_BADGETableAdapter.GetMemberFromBadge("0A1B2C3D"))

        Assert.Equal({BADGEPRESENTE}, Drive("NewBadge_Click", {Card}))
    End Sub

    <Fact>
    Public Sub NewBadge_WithNoMemberShown_StopsOnAnErrorInTheDialog_AndWritesNothing()
        OnUi(Sub()
                 Main.uipContactFolderView.InnerContainer.Controls.OfType(Of RadioButton).First(Function(o) CInt(o.Tag) = 8).Checked = True ' vMEMBER_GROUP_APT: by apartment
                 FilterBySurname(Main, "Zz")
             End Sub)

        Assert.Single(Drive("NewBadge_Click", {Card}))
        Assert.Equal(0, Main.AnA_BADGETableAdapter.GetData().Count)
    End Sub

    <Fact>
    Public Sub NewBadge_RefusesACardWithoutTheSignatureOrOfAnotherType_AndRetryReadsAgain()
        Assert.Equal({NOBADGEBT, BADGENOTVALID, BADGENOTVALID}, Drive("NewBadge_Click", {"0A1B2C3D 5 3", "0A1B2C3D 5 4 CALRAVIACA", "0A1B2C3D 5 10 CALRAVIACA"}))
        Assert.Equal(0, Main.AnA_BADGETableAdapter.GetData().Count)
    End Sub

    <Fact>
    Public Sub FindByBadge_NarrowsTheGridToTheCardsApartment_OrMember_AndTheDetailFollows()
        Main.AnA_BADGE4INSERTTableAdapter.Insert("0A1B2C3D", "", 5, 1)
        Main.AsS_MEMBER_BADGETableAdapter.Insert(Rossi, "0A1B2C3D")
        OnUi(Sub() Main.SelectNodeTW("APP")) ' the apartments section, by system address
        Assert.Empty(Drive("FBadge_Click", {Card}))
        OnUi(Sub()
                 Assert.Equal(1, Main.grdView.RowCount)
                 Assert.Equal(2, CInt(Main.grdView.CurrentRow.Cells("SYSADDR").Value))
                 Assert.Equal("Rossi", Main.grdDetail.Rows(0).Cells("SURNAME").Value) ' its member in the detail
             End Sub)

        OnUi(Sub() Main.SelectNodeTW("MEMBER"))
        Assert.Empty(Drive("FBadge_Click", {Card}))
        OnUi(Sub()
                 Assert.Equal(1, Main.grdView.RowCount)
                 Assert.Equal(Rossi, Main.grdView.CurrentRow.Cells("ID_MEMBER").Value)
                 Assert.Equal("0A1B2C3D", Main.grdDetail.Rows(0).Cells("ID_BADGE").Value) ' the member's badge in the detail
             End Sub)
    End Sub

    <Fact>
    Public Sub FindByBadge_SaysBadgeNotFound_ForACardNotInTheProject_AndNotAssigned_ForOneOfNoMember()
        Assert.Equal({BADGENOTFOUND}, Drive("FBadge_Click", {Card}))

        Main.AnA_BADGE4INSERTTableAdapter.Insert("0A1B2C3D", "", 5, 1)
        Assert.Equal({BADGENOTASS}, Drive("FBadge_Click", {Card}))
        OnUi(Sub() Main.SelectNodeTW("APP"))
        Assert.Equal({BADGENOTASS}, Drive("FBadge_Click", {Card}))
    End Sub

    <Fact>
    Public Sub WithNoReader_TheDialogSaysNoReaderFound()
        Directory.SetCurrentDirectory(Path.GetTempPath()) ' no COM1 there
        Drive("NewBadge_Click", {Card}, Function(f) Messages.Count > 0)
        Assert.Equal({NOREADERFOUND}, Messages)
    End Sub

    <Fact>
    Public Sub Abort_StopsTheWaitForACard_AndWithLogTheFramesAreLogged()
        AlreRia.My.MyApplication.glLogging = True
        Dim log = AlreRia.ModGen.glPathLogs & "\" & Format(Now(), "ddMMyyyy") & ".log"
        Dim before = If(File.Exists(log), New FileInfo(log).Length, 0)
        Dim clock = Stopwatch.StartNew()

        Drive("NewBadge_Click", {""}, Function(f) f.lblOpe.Text = Replace(WAITFORBADGE, "%1", 0))

        Assert.True(clock.Elapsed.TotalSeconds < 10, "the read went on after Abort")
        Dim added = File.ReadAllText(log).Substring(before)
        Assert.Matches("TX +-HEX- 24-0-0-3-10-0-0-0-37-D-", added) ' find reader 0
        Assert.Matches("RX +-HEX- 24-0-0-3-90-", added) ' its answer
    End Sub

End Class
