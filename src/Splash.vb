''' <summary>
''' Shown by My.Application while the program starts, and by cmdAbout as the About box.
''' </summary>
Public Class Splash

    Private Sub Splash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblTitle.Text = My.Application.Info.Title
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

    ' As the About box (shown modally) a click closes it; at start My.Application closes it.
    Private Sub Splash_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, PictureBox1.Click, lblTitle.Click, lblVersion.Click
        If Me.Modal Then Me.Close()
    End Sub
End Class
