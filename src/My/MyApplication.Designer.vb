Namespace My

    Partial Friend Class MyApplication

        Public Shared glDBLaunch As String
        Public Shared glFirstLoad As Boolean
        Public Shared glLogging As Boolean

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim strArg As String, strCulture As String
            Dim strRegKey As String
            If e.CommandLine.Count > 0 Then
                For Each strArg In e.CommandLine
                    If strArg = "/LOG" Then
                        glLogging = True
                    Else
                        If System.IO.File.Exists(strArg) Then
                            glDBLaunch = Replace(strArg, """", "")
                        End If
                    End If
                Next
            End If
            strRegKey = CStr("HKEY_LOCAL_MACHINE\SOFTWARE\CALRAVIA\" & ModGen.glRegRootEntry)
            strCulture = CStr(Microsoft.Win32.Registry.GetValue(strRegKey, "UICULTURE", ""))
            Try
                My.Application.ChangeUICulture(strCulture)
            Catch ex As Exception
                My.Application.ChangeUICulture("EN")
            End Try
            ModGen.SetRight2Left(My.Forms.FrmMain)
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = True
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = My.Forms.FrmMain
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateSplashScreen()
            Me.SplashScreen = My.Forms.Splash
        End Sub
    End Class
End Namespace
