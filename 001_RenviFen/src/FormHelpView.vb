#Region "Class Information"
'--------------------------------------------------------------------------------------------------
' Class Name    : FormHelpView
' 
' Base Class    : Inherits Form
'
' Summary       : Form view help..
'
'--------------------------------------------------------------------------------------------------
#End Region
''' <summary>
''' Shows the bundled HTML help in an embedded browser. On load it sets the title and size, points
''' the browser at the help home page under the application folder, and keeps the browser hidden.
''' The DocumentCompleted handler then reveals it once the page has loaded.
''' </summary>
Public Class FormHelpView

#Region "Default windows procedures Event"

    ' ****************************************************************************
    ' <summary>
    ' Event occurring when the form loads
    ' </summary>
    '
    ' <remarks>
    ' </remarks>
    ' ****************************************************************************
    Private Sub FormHelpView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim _path As String

        'Window title
        Me.Text = "Help RenviFen"
        'Window size
        Me.ClientSize = New System.Drawing.Size(800, 600)
        ' The parts are joined with no separator, so the application directory value must end in a
        ' path separator.
        _path = Startup.GetAppDir & "Help_DL10\Home.htm"
        webBrowser1.Url = New System.Uri(_path, System.UriKind.Absolute)
        webBrowser1.Visible = False

    End Sub

#End Region
#Region " WebBrowser Events "
    Private Sub webBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles webBrowser1.DocumentCompleted
        webBrowser1.Visible = True
    End Sub

#End Region

End Class
