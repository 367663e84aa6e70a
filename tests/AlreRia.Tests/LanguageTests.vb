Imports System.Threading
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.ApplicationServices
Imports AlreRia

''' <summary>
''' The Language menu on a main window of its own, built from the Italian and English satellites
''' beside the program. Each test gives back the UI culture and the registry value it changed.
''' </summary>
Public Class LanguageTests

    Private Const Key As String = "SOFTWARE\CALRAVIA\ALRERIA_0200"

    ''' <summary>Runs test on the UI thread, then restores its UI culture and the chosen language in the registry.</summary>
    Private Sub Keeping(ByVal test As Action)
        Dim old = Registry.GetValue("HKEY_LOCAL_MACHINE\" & Key, "UICULTURE", Nothing)
        Try
            OnUi(Sub()
                     Dim culture = Thread.CurrentThread.CurrentUICulture
                     Try
                         test()
                     Finally
                         Thread.CurrentThread.CurrentUICulture = culture
                     End Try
                 End Sub)
        Finally
            If old IsNot Nothing Then
                Registry.SetValue("HKEY_LOCAL_MACHINE\" & Key, "UICULTURE", old)
            Else
                Using k = Registry.LocalMachine.OpenSubKey(Key, True)
                    If k IsNot Nothing Then k.DeleteValue("UICULTURE", False)
                End Using
                ' The key, and CALRAVIA above it, go when nothing else is kept in them.
                For Each name In {Key, "SOFTWARE\CALRAVIA"}
                    Using k = Registry.LocalMachine.OpenSubKey(name)
                        If k Is Nothing OrElse k.ValueCount + k.SubKeyCount > 0 Then Exit For
                    End Using
                    Registry.LocalMachine.DeleteSubKey(name)
                Next
            End If
        End Try
    End Sub

    ''' <summary>Starts the program's settings anew: returns the UI culture the start chose.</summary>
    Private Function NextStart() As String
        Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.InvariantCulture
        CallPrivate(AlreRia.My.MyProject.Application, "MyApplication_Startup", Nothing, New StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)({})))
        Return Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName
    End Function

    <Fact>
    Public Sub ChoosingItalianoThenEnglish_ChecksEach_RelabelsTheWindow_AndTheNextStartOpensInTheLastChosen()
        Keeping(Sub()
                    ' The program's main window is made before the start below changes the culture.
                    Dim main = AlreRia.My.MyProject.Forms.FrmMain
                    Using f As New FrmMain
                        f.Show()
                        CallPrivate(f, "InitTWContact")
                        Dim it = f.cmdLang.Commands("LANG_it"), en = f.cmdLang.Commands("LANG_en")
                        Assert.Equal({"Italiano", "English"}, {it.Text, en.Text})

                        CallPrivate(f, "ChangeLangEvent", it, New Janus.Windows.UI.CommandBars.CommandEventArgs(it))
                        Assert.Equal(Janus.Windows.UI.InheritableBoolean.True, it.Checked)
                        Assert.Equal({"&Lingua", "Viste", "Contatti"}, {f.cmdLang.Text, f.uipContactFolderView.Text, f.TW.Nodes("ROOT").Text})
                        Assert.Equal("it", NextStart())

                        CallPrivate(f, "ChangeLangEvent", en, New Janus.Windows.UI.CommandBars.CommandEventArgs(en))
                        Assert.Equal({Janus.Windows.UI.InheritableBoolean.True, Janus.Windows.UI.InheritableBoolean.False}, {en.Checked, it.Checked})
                        Assert.Equal({"&Language", "Views", "Contacts"}, {f.cmdLang.Text, f.uipContactFolderView.Text, f.TW.Nodes("ROOT").Text})
                    End Using
                    Assert.Equal("en", NextStart())
                End Sub)
    End Sub

    <Fact>
    Public Sub InItalian_TheWizardAndTheBadgeDialogShowTheirCaptionsInItalian()
        Keeping(Sub()
                    AlreRia.My.MyProject.Application.ChangeUICulture("it")
                    Using w As New frmNewPrj, b As New frmReadBadge
                        Assert.Equal({"Nuovo progetto", "Edificio", "&Annulla"}, {w.Text, w.fraBuilding.Text, w.cmdCancel.Text})
                        Assert.Equal({"Lettore di badge", "&Interrompi"}, {b.Label1.Text, b.cmdAbort.Text})
                    End Using
                End Sub)
    End Sub

    <Fact>
    Public Sub MakeLangMenu_ChecksTheLanguageTheProgramStartedIn()
        Keeping(Sub()
                    AlreRia.My.MyProject.Application.ChangeUICulture("it")
                    Using f As New FrmMain
                        CallPrivate(f, "MakeLangMenu")
                        Assert.Equal(Janus.Windows.UI.InheritableBoolean.True, f.cmdLang.Commands("LANG_it").Checked)
                    End Using
                End Sub)
    End Sub

End Class
