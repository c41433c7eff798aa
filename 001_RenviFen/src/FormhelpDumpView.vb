#Region "Class Information"
'--------------------------------------------------------------------------------------------------
' Class Name    : FormhelpDumpView
' 
' Base Class    : Inherits Form
'
' Summary       : Form view help..
'
'--------------------------------------------------------------------------------------------------
#End Region

Public Class FormhelpDumpView

#Region "Default windows procedures Event"

    ' ****************************************************************************
    ' <summary>
    ' Event occurring when the form loads
    ' </summary>
    '
    ' <remarks>
    ' </remarks>
    ' ****************************************************************************
    Private Sub FormhelpDumpView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim _path As String

        'Window title
        Me.Text = "Help RenviFen"
        'Window size
        Me.ClientSize = New System.Drawing.Size(800, 600)
        ' Shows the same help set opened at a named anchor inside Main.htm. Loading follows the
        ' same pattern: it sets the window, points the browser at the page, and hides the browser.
        ' The DocumentCompleted handler then makes it visible once the page has loaded.
        _path = Startup.GetAppDir & "Help_DL10\Main.htm" & "#DownloadHD37"
        ' UriKind.Absolute makes the Uri constructor throw if the joined path is not rooted,
        ' including its fragment.
        webBrowser1.Url = New System.Uri(_path, System.UriKind.Absolute)
        ' The browser stays hidden until webBrowser1_DocumentCompleted sets Visible back to True.
        webBrowser1.Visible = False
    End Sub


#End Region

#Region " WebBrowser Events "
    Private Sub webBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles webBrowser1.DocumentCompleted
        webBrowser1.Visible = True
    End Sub

#End Region
End Class
