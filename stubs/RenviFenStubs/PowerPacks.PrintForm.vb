' Stand-in for Microsoft.VisualBasic.PowerPacks.Printing.PrintForm (Visual Basic Power Packs): prints a screen copy
' of a form, whole window or client area, to the printer, a print preview or a file through a PrintDocument.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Microsoft.VisualBasic.PowerPacks.Printing

    Public Class PrintForm
        Inherits Component

        Public Enum PrintOption
            ClientAreaOnly
            CompatibleModeFullWindow
        End Enum

        Private m_settings As PrinterSettings

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property DocumentName As String = "document"
        Public Property Form As Form
        Public Property PrintAction As PrintAction = PrintAction.PrintToPrinter
        Public Property PrintFileName As String

        ''' <summary>The default printer's settings until others are given.</summary>
        Public Property PrinterSettings As PrinterSettings
            Get
                If m_settings Is Nothing Then m_settings = New PrinterSettings()
                Return m_settings
            End Get
            Set(value As PrinterSettings)
                m_settings = value
            End Set
        End Property

        Public Sub Print(printForm As Form, printFormOption As PrintOption)
            ' The form is copied from the screen once it has painted its latest changes.
            printForm.Refresh()
            Application.DoEvents()
            Dim area As Rectangle = If(printFormOption = PrintOption.ClientAreaOnly, printForm.RectangleToScreen(printForm.ClientRectangle), printForm.Bounds)
            Dim image As New Bitmap(area.Width, area.Height)
            Using g As Graphics = Graphics.FromImage(image)
                g.CopyFromScreen(area.Location, Point.Empty, area.Size)
            End Using
            Using doc As New PrintDocument()
                doc.DocumentName = DocumentName
                doc.PrinterSettings = PrinterSettings
                doc.DefaultPageSettings.Landscape = PrinterSettings.DefaultPageSettings.Landscape
                If PrintAction = PrintAction.PrintToFile Then
                    doc.PrinterSettings.PrintToFile = True
                    doc.PrinterSettings.PrintFileName = PrintFileName
                End If
                ' The image is scaled to fit inside the margins, keeping its proportions.
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        Dim m As Rectangle = e.MarginBounds
                        Dim scale As Single = Math.Min(1.0F, Math.Min(CSng(m.Width / image.Width), CSng(m.Height / image.Height)))
                        e.Graphics.DrawImage(image, m.Left, m.Top, image.Width * scale, image.Height * scale)
                        e.HasMorePages = False
                    End Sub
                If PrintAction = PrintAction.PrintToPreview Then
                    Using preview As New PrintPreviewDialog()
                        preview.Document = doc
                        preview.ShowDialog()
                    End Using
                Else
                    doc.Print()
                End If
            End Using
            image.Dispose()
        End Sub

    End Class

End Namespace
