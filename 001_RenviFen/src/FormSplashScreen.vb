''' <summary>
''' Shown by MDIParent1's constructor for three seconds while the program sets itself up.
''' </summary>
Public Class FormSplashScreen

    Private Sub FormSplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

    ''' <summary>
    ''' The caller sleeps right after Refresh, so the window's pending events are handled first:
    ''' without them the window is never drawn (X11 maps it only through the event queue).
    ''' </summary>
    Public Overrides Sub Refresh()
        Application.DoEvents()
        MyBase.Refresh()
    End Sub

End Class
