Imports System.Reflection
Imports System.Windows.Forms
Imports AlreRia.DataRubTableAdapters
Imports ICSharpCode.SharpZipLib.Zip

''' <summary>
''' The project-file jobs through FrmMain's own commands: new project, Save As and Save, Open,
''' Edit project, a project given at start, and export to zip. The wizard and the file dialogs are
''' answered from a timer on the UI thread.
''' </summary>
Public Class ProjectTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temporary folder, named with a fresh GUID without hyphens,
    ''' so files saved by one test never meet another's; Dispose removes it with everything in it.
    ''' </summary>
    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "prj" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' The program's default FrmMain from My.Forms, shared by all the tests, so a project left open
    ''' by one test is still open when the next one starts.
    ''' </summary>
    Private F As FrmMain
    ' What the next wizard and the next file dialog are answered with.
    Private Shared Wizard As Action(Of frmNewPrj)
    ''' <summary>
    ''' Both answers are used up once: Answerer_Tick sets each back to Nothing after using it, so
    ''' any later wizard or file dialog is cancelled until a test sets a new answer.
    ''' </summary>
    Private Shared FileAnswer As String
    ' How many file dialogs were shown.
    Private Shared FileDialogs As Integer
    ''' <summary>
    ''' Created once, by the first constructor, inside OnUi, so a single Windows Forms timer ticking
    ''' on the UI thread serves every test and can reach dialogs shown modally while a command
    ''' handler is still waiting in ShowDialog.
    ''' </summary>
    Private Shared WithEvents Answerer As Timer

    Public Sub New()
        Directory.CreateDirectory(Dir)
        UiHelper.OnUi(Sub()
                          F = Global.AlreRia.My.MyProject.Forms.FrmMain
                          If Not F.Visible Then F.Show()
                          If Answerer Is Nothing Then Answerer = New Timer With {.Interval = 50, .Enabled = True}
                      End Sub)
        ' Cleared after the form is shown, so Messages.Last() in a test sees only what that test's
        ' own commands reported.
        UiHelper.Messages.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Resets the shared launch-project value, so a project given at start in one test does not
        ' carry over into the next test's commands.
        Global.AlreRia.My.MyApplication.glDBLaunch = Nothing
        Directory.Delete(Dir, True)
    End Sub

    ''' <summary>Fills the wizard (type 1 to 3, subtype for a complex) and presses OK on each page.</summary>
    Private Shared Function Fill(ByVal type As Integer, ByVal subType As Integer, ByVal name As String) As Action(Of frmNewPrj)
        ' A closure rather than an immediate fill, because the wizard exists only once the command
        ' shows it; Answerer_Tick calls it with the form. For example, Fill(3, 2, "Torri") picks
        ' the multi-family and big-complex options with numeric numbering, which the first test
        ' then reads back as ID_TYPE 3 and ID_SUBTYPE 2.
        Return Sub(w)
                   w.txtPrjName.Text = name
                   If type = 1 Then w.OptCompoundMonoF.Checked = True Else w.OptCompoundMultiF.Checked = True
                   CallPrivate(w, "cmdOk_Click", Nothing, Nothing)
                   ' Type 1 has no second page, so the single OK ends the wizard.
                   If type = 1 Then Return
                   If type = 2 Then w.OptCompoundCondominio.Checked = True Else w.optCompoundBig.Checked = True
                   If subType = 2 Then w.optNum.Checked = True Else w.optAlphanumeric.Checked = True
                   CallPrivate(w, "cmdOk_Click", Nothing, Nothing)
               End Sub
    End Function

    ''' <summary>
    ''' Walks a copy of OpenForms, because answering a dialog can close it and change the collection
    ''' while it is being enumerated; hidden forms are skipped.
    ''' </summary>
    Private Shared Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            If TypeOf f Is frmNewPrj Then
                ' The action is taken and cleared before it runs, so a wizard still visible on a
                ' later tick, or one with no action set, is cancelled rather than filled a second
                ' time.
                Dim w = Wizard : Wizard = Nothing
                If w Is Nothing Then f.DialogResult = DialogResult.Cancel Else w(f)
            ElseIf f.GetType().Name = "DialogForm" Then
                ' Mono's file dialog: its file name box and its Open/Save button.
                Dim d = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                ' Counted before the answer is checked, so cancelled dialogs count too;
                ' YesToSave_ThenSaveAsCancelled relies on this.
                FileDialogs += 1
                If FileAnswer Is Nothing Then f.DialogResult = DialogResult.Cancel : Continue For
                ' The path goes into the owning FileDialog's private file-name box, read by
                ' reflection, and the answer is then cleared so it serves only this one dialog.
                CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d), ComboBox).Text = FileAnswer
                FileAnswer = Nothing
                ' Runs the dialog's own Open/Save button handler, so it closes with the typed name
                ' as a user's click would close it.
                GetType(FileDialog).GetMethod("OnClickOpenSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d, {Nothing, EventArgs.Empty})
            End If
        Next
    End Sub

    ''' <summary>Runs a command handler of FrmMain; New and Open, with a project open, are told not to save it.</summary>
    Private Sub Command(ByVal handler As String)
        UiHelper.OnUi(Sub()
                          ' The No is queued before the handler runs, so the save prompt that New
                          ' and Open show while Save is enabled is answered without saving.
                          If F.cmdSave.Enabled = Janus.Windows.UI.InheritableBoolean.True And (handler = "cmdNew_Click" Or handler = "cmdOpen_Click1") Then UiHelper.Answer(DialogResult.No)
                          CallPrivate(F, handler, Nothing, Nothing)
                      End Sub)
    End Sub

    Private Sub NewProject(ByVal type As Integer, ByVal subType As Integer, ByVal name As String)
        Wizard = Fill(type, subType, name)
        ' Wizard must be set first: the wizard is shown modally inside cmdNew_Click and answered
        ' by the timer.
        Command("cmdNew_Click")
    End Sub

    Private Function Conn(ByVal file As String) As String
        ' A Jet 4.0 connection string for reading a saved project file directly, apart from the
        ' form's own adapters.
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & file & ";Jet OLEDB:Database Password=<DB_PASSWORD>"
    End Function

    ''' <summary>The project name stored in file's ANA_CONFIG.</summary>
    Private Function StoredName(ByVal file As String) As String
        Dim config As New ANA_CONFIGTableAdapter
        config.Connection.ConnectionString = Conn(file)
        ' Takes the first ANA_CONFIG row; a file without a config row makes the index throw.
        Return config.GetData()(0).DESCRI
    End Function

    <Fact>
    Public Sub NewProject_SignsTheTemplateCopy_StoresTheConfiguration_AndShowsTheTypesSections()
        NewProject(3, 2, "Torri")

        Dim config = F.AnA_CONFIGTableAdapter.GetData()(0)
        Assert.Equal({3, 2}, {config.ID_TYPE, config.ID_SUBTYPE})
        Assert.Equal("Torri", config.DESCRI)
        ' KEY "AlreRia" in ANA_DB shows that the template copy was signed for this program.
        Assert.Equal("AlreRia", F.AnA_DBTableAdapter.GetData()(0).KEY)
        Assert.True(F.TW.Nodes.ContainsKey("BLOCKS") And F.TW.Nodes.ContainsKey("BLOCKS_FLOORS"))
        ' The second project replaces the first; a condominium's tree has no BLOCKS section.
        NewProject(2, 0, "Condominio")
        Assert.False(F.TW.Nodes.ContainsKey("BLOCKS"))
    End Sub

    <Fact>
    Public Sub SaveAsAndSave_WriteTheWorkingCopyCompacted_ToTheChosenFile()
        Dim file = Path.Combine(Dir, "saved.Contacts")
        NewProject(2, 0, "Salvato")
        FileAnswer = file
        ' Save As fixes glPrjFileName first; the apartment added after it reaches the file only
        ' through Save, so reading "A" back proves that Save wrote the later change.
        Command("cmdSaveAs_Click")
        F.DataRub.ANA_APT.Rows.Add(Guid.NewGuid, "A", "1", "2")
        F.ANA_APTTableAdapter.Update(F.DataRub.ANA_APT)
        Command("cmdSave_Click")

        Assert.Equal(file, glPrjFileName)
        ' The compacted copy is made as file & ".tmp", which must be gone after a successful save.
        Assert.False(IO.File.Exists(file & ".tmp"))
        Dim apt As New ANA_APTTableAdapter, data As New DataRub
        apt.Connection.ConnectionString = Conn(file)
        apt.Fill(data.ANA_APT)
        Assert.Equal("A", data.ANA_APT(0).Block)
    End Sub

    <Fact>
    Public Sub SaveAs_WhenCompactingFails_SaysSo_AndTheFileKeepsTheProject()
        Dim file = Path.Combine(Dir, "left.Contacts")
        ' A leftover .tmp in the way makes the compacting fail; the project must still reach the
        ' file.
        IO.File.WriteAllText(file & ".tmp", "left over by an earlier save")
        NewProject(2, 0, "Compatto")
        FileAnswer = file
        Command("cmdSaveAs_Click")

        Assert.StartsWith(Global.AlreRia.My.Resources.ERR_NOTSAVEFILE & vbCr, UiHelper.Messages.Last())
        Assert.Equal("Compatto", StoredName(file))
    End Sub

    <Fact>
    Public Sub YesToSave_ThenSaveAsCancelled_StopsOpenNewAndExit()
        NewProject(2, 0, "Non salvato")
        ' Reset because the count is shared and still holds the dialogs of earlier tests.
        FileDialogs = 0
        UiHelper.OnUi(Sub()
                          ' Each asks to save the project: Yes, then the Save As dialog is cancelled.
                          UiHelper.Answer(DialogResult.Yes)
                          CallPrivate(F, "cmdOpen_Click1", Nothing, Nothing)
                          ' Set so that, were New to go on after the cancelled Save As, the timer
                          ' would fill the wizard and glNAME_PRJ would change, failing the last
                          ' assert.
                          Wizard = Fill(1, 0, "Nuovo")
                          UiHelper.Answer(DialogResult.Yes)
                          CallPrivate(F, "cmdNew_Click", Nothing, Nothing)
                          Wizard = Nothing
                          Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
                          UiHelper.Answer(DialogResult.Yes)
                          CallPrivate(F, "FrmMain_FormClosing", F, closing)
                          ' Cancel left True keeps the window open after the cancelled Save As.
                          Assert.True(closing.Cancel)
                      End Sub)

        ' One Save As each for Open, New and closing; an Open dialog would have made four.
        Assert.Equal(3, FileDialogs) ' the three Save As, no Open
        Assert.Equal("Non salvato", glNAME_PRJ)
    End Sub

    <Fact>
    Public Sub Open_CopiesASavedProjectToTheWorkingFile_AndLoadsIt()
        Dim file = Path.Combine(Dir, "open.Contacts")
        NewProject(1, 0, "Villa")
        F.DataRub.ANA_APT.Rows.Add(Guid.NewGuid, "A", "1", "2")
        F.ANA_APTTableAdapter.Update(F.DataRub.ANA_APT)
        FileAnswer = file
        Command("cmdSaveAs_Click")
        ' Another project replaces Villa, so the assertions below can only pass if Open really
        ' loads the saved file.
        NewProject(2, 0, "Altro")

        FileAnswer = file
        Command("cmdOpen_Click1")

        Assert.Equal(file, glPrjFileName)
        ' The saved file is copied to the working copy under temp, which the form then uses.
        Assert.Equal(glPathCommonApplicationData & "\temp\tirubtmp.Contacts", GetPrivate(F, "lcCurPrj"))
        Assert.Equal({"Villa", "1"}, {glNAME_PRJ, CStr(glID_TYPE_PRJ)})
        Assert.Equal(1, F.DataRub.ANA_APT.Count)
    End Sub

    <Fact>
    Public Sub Open_OfAProjectThatFailsToLoad_DoesNotLetSaveWriteItOverTheProjectOpenBefore()
        Dim file = Path.Combine(Dir, "before.Contacts"), broken = Path.Combine(Dir, "broken.Contacts")
        NewProject(2, 0, "Prima")
        FileAnswer = file
        Command("cmdSaveAs_Click")
        ' A project of this program without its switchboard table: it is taken, then fails to load.
        IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "system", "tirub.bck"), broken)
        Call New JetOleDb.OleDbCommand("DROP TABLE ANA_SWITCHBOARD", New JetOleDb.OleDbConnection(Conn(broken))).ExecuteNonQuery()

        FileAnswer = broken
        Command("cmdOpen_Click1")
        ' After the failed open, Save must not write onto before.Contacts; its stored name stays
        ' "Prima".
        Command("cmdSave_Click")

        Assert.StartsWith(Global.AlreRia.My.Resources.IMPOSSILBEOPENFILE & vbCr, UiHelper.Messages.Last())
        Assert.Equal("Prima", StoredName(file))
    End Sub

    <Fact>
    Public Sub Open_RefusesAFileThatIsNoProject_WithTheReason()
        Dim file = Path.Combine(Dir, "notes.Contacts")
        IO.File.WriteAllText(file, "not a project")

        FileAnswer = file
        Command("cmdOpen_Click1")

        Assert.StartsWith(Global.AlreRia.My.Resources.IMPOSSILBEOPENFILE & vbCr, UiHelper.Messages.Last())
        ' Longer than the resource plus vbCr, so a reason follows the message.
        Assert.True(UiHelper.Messages.Last().Length > Global.AlreRia.My.Resources.IMPOSSILBEOPENFILE.Length + 1)
    End Sub

    ''' <summary>Validate_SignDB on a template copy signed with key and major: its result, its reason and the key left in the file.</summary>
    Private Function Validate(ByVal key As String, ByVal major As Integer, ByVal forceSign As Boolean) As Object()
        Dim file = Path.Combine(Dir, "sign.Contacts")
        ' A fresh template copy each call, overwriting the last one, whose ANA_DB row is then
        ' replaced by key and major.
        IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "system", "tirub.bck"), file, True)
        Dim sign As New ANA_DBTableAdapter
        sign.Connection.ConnectionString = Conn(file)
        sign.DeleteAll()
        sign.Insert(key, major, 0, 0)
        Dim args() As Object = {file, forceSign, ""}
        Dim result As Object = Nothing
        ' Validate_SignDB is private, so it is invoked by reflection; the array is passed for its
        ' ByRef reason, which comes back in args(2).
        UiHelper.OnUi(Sub() result = GetType(FrmMain).GetMethod("Validate_SignDB", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F, args))
        ' The KEY read after the call shows whether the file was signed or left as it was.
        Return {result, args(2), sign.GetData()(0).KEY}
    End Function

    <Fact>
    Public Sub Validate_SignDB_RefusesAProjectOfAnotherProgram_AndLeavesItUnsigned()
        Assert.Equal({False, Global.AlreRia.My.Resources.ERR_NOTFILEOK, "OtherProgram"}, Validate("OtherProgram", 2, False))
    End Sub

    <Fact>
    Public Sub Validate_SignDB_RefusesAnotherMajorVersion_EvenWhenForcedToSign()
        ' Major 3 is refused even with forceSign True, with NOTFILEVER's %1 replaced by "2.x", and
        ' the key stays as written.
        Assert.Equal({False, Replace(Global.AlreRia.My.Resources.NOTFILEVER, "%1", "2.x"), "AlreRia"}, Validate("AlreRia", 3, True))
    End Sub

    <Fact>
    Public Sub EditProject_ShowsTheStoredConfiguration_AndOKOnTheFirstPageKeepsItsType()
        NewProject(3, 1, "Parco")
        Dim shown As String = ""
        Wizard = Sub(w)
                     ' Booleans concatenated with a string render as "True"/"False", so
                     ' "ParcoTrueTrue" means name, big complex and alphanumeric were all shown as
                     ' stored by NewProject(3, 1).
                     shown = w.txtPrjName.Text & w.optCompoundBig.Checked & w.optAlphanumeric.Checked
                     CallPrivate(w, "cmdOk_Click", Nothing, Nothing)
                     ' Cancelled after OK on the first page, so the stored type must stay
                     ' Complesso.
                     w.DialogResult = DialogResult.Cancel
                 End Sub

        Command("cmdEditPrj_Click")

        Assert.Equal("ParcoTrueTrue", shown)
        Assert.Equal(enTypePRJ.Complesso, glID_TYPE_PRJ)
    End Sub

    <Fact>
    Public Sub StartedWithAProjectFile_NewProjectWorksOnThatFileInPlace()
        Dim file = Path.Combine(Dir, "launch.Contacts")
        IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "system", "tirub.bck"), file)
        Dim args As New ObjectModel.ReadOnlyCollection(Of String)({file})
        UiHelper.OnUi(Sub()
                          ' Startup also sets the interface language from the registry: keep the tests' own.
                          Dim ui = Threading.Thread.CurrentThread.CurrentUICulture
                          CallPrivate(Global.AlreRia.My.Application, "MyApplication_Startup", Nothing, New ApplicationServices.StartupEventArgs(args))
                          ' Restored right after the startup call, so the following tests run in
                          ' the culture they had before.
                          Threading.Thread.CurrentThread.CurrentUICulture = ui
                      End Sub)

        NewProject(2, 0, "Sul posto")

        Assert.Equal("Sul posto", StoredName(file))
        ' The adapters point at the given file itself, not at a working copy.
        Assert.Equal(file, F.ANA_APTTableAdapter.Connection.DataSource)
    End Sub

    <Fact>
    Public Sub Export_WritesOneXmlAndXsdPerTable_InAZipWithThePassword()
        Dim file = Path.Combine(Dir, "exp.zip")
        NewProject(2, 0, "Export")
        FileAnswer = file

        Command("CmdExpDB_Click")

        Assert.Equal(Global.AlreRia.My.Resources.EXPOK, UiHelper.Messages.Last())
        Using zip As New ZipFile(file)
            ' The password is set before entries are read, so encrypted entries can be opened.
            zip.Password = "<ZIP_PASSWORD>"
            Dim names = (From z As ZipEntry In zip Where z.IsCrypted Select z.Name).ToList()
            Assert.Contains("ANA_APT.XML", names)
            Assert.Contains("ANA_APT.XSD", names)
            Dim project As New JetOleDb.OleDbConnection(F.ANA_APTTableAdapter.Connection.ConnectionString)
            project.Open()
            ' The "TABLE" restriction counts only user tables, each expected as one XML and one
            ' XSD entry.
            Dim tables = project.GetOleDbSchemaTable(JetOleDb.OleDbSchemaGuid.Tables, {Nothing, Nothing, Nothing, "TABLE"}).Rows.Count
            project.Close()
            ' Only files, each encrypted: no folder entries.
            Assert.Equal({2 * tables, 2 * tables}, {names.Count, CInt(zip.Count)})
            ' ID_TYPE 2 comes from NewProject(2, ...), showing that the export holds this
            ' project's data.
            Assert.Contains("<ID_TYPE>2</ID_TYPE>", New StreamReader(zip.GetInputStream(zip.GetEntry("ANA_CONFIG.XML"))).ReadToEnd())
        End Using
    End Sub

    <Fact>
    Public Sub ExportDB_ToAFolderThatIsNotThere_SaysERREXPORT_WithTheReason()
        NewProject(2, 0, "Export")

        ' ExportDB is called directly, without the file dialog, with a path in a folder that does
        ' not exist, and must return False.
        UiHelper.OnUi(Sub() Assert.False(CallPrivate(F, "ExportDB", Path.Combine(Dir, "none", "exp.zip"))))

        Assert.StartsWith(Global.AlreRia.My.Resources.ERREXPORT & vbCr, UiHelper.Messages.Last())
    End Sub

End Class
