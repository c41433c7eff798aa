Imports System.ComponentModel
Imports System.Drawing.Printing
Imports PdfSharpCore
Imports PdfSharpCore.Drawing
Imports PdfSharpCore.Pdf
Imports MigraDocCore.DocumentObjectModel
Imports MigraDocCore.Rendering
Imports ZedGraph


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Variables"




#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
