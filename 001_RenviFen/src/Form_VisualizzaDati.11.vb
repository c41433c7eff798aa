' Retries iTextSharp's PdfWriter.GetInstance on the given document and stream, pausing between
' failed attempts.
Partial Class Form_VisualizzaDati
    Inherits System.Windows.Forms.Form

    Public Function PdfWriter_GetInstance(document As iTextSharp.text.Document, filestrm As IO.FileStream) As iTextSharp.text.pdf.PdfWriter

        Dim result As iTextSharp.text.pdf.PdfWriter = Nothing

        ' Six attempts, indices 0 to 5; every failure sleeps 300 ms, so the sixth failure rethrows
        ' after about 1.8 s of waiting.
        For indice As Integer = 0 To 5

            Try
                result = iTextSharp.text.pdf.PdfWriter.GetInstance(document, filestrm)
                Return result
            Catch ex As Exception
                Threading.Thread.Sleep(300)
                ' A bare Throw rethrows the caught exception with its original stack trace.
                If indice = 5 Then Throw
            End Try

        Next


        ' Not reached in practice: the last failed attempt rethrows its exception.
        Return result

    End Function

End Class
