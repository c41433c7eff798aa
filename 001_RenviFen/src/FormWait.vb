''' <summary>
''' Progress window of the MySQL installation (MDIParent1 CopiaFileMySQL): each step appends its
''' text to Label3.
''' </summary>
Public Class FormWait

End Class
