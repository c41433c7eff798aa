' Produces printed output for the calculator form in two ways and handles Enter in one input box.
' The data print builds a plain-text report from the indexed text table StringaTesto, the entered
' quantities with their unit combo boxes, and the result labels, padding each caption to a fixed
' column. It saves that report to a file and, once the user confirms the print dialog, prints it
' through a PrintDocument whose page handler can reach a reader and font kept in form fields. The
' form print temporarily reshapes the form and sends its client area to a landscape preview.
' Pressing Enter in TextBox2 stores its number in rend and reruns Ricalcola.
Imports System.Drawing.Printing

Partial Public Class FormCalcolatriceModerati
    Inherits System.Windows.Forms.Form

#Region "Variabili"

    'Fanghi

    Private Structure Tipomisura
        ''' <summary>
        ''' One entered quantity: the report prints its ValDisplay followed by the unit selected in
        ''' the matching combo box.
        ''' </summary>
        Dim Unit As Integer
        Dim ValDisplay As Double
        Dim ValMeas As Double
    End Structure
#End Region


    Private Sub PrintDatiToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles ToolStripDropDownButton1.Click
        Dim indx, Cnt As Integer
        ' Caption column width: each padding loop runs from the text length to Cnt inclusive, so a
        ' 20-character caption gets 41 spaces and its value starts after 61 characters; a caption
        ' longer than 60 gets no spaces and its value follows it directly.
        Cnt = 60

        strFileName = DirectFiles & "\" & StrigaRiconoscimento & ".txt"
        ' Any previous report with the same name is removed before the new text is written.
        If (IO.File.Exists(strFileName)) Then IO.File.Delete(strFileName)

        testo = StringaTesto(482) & Environment.NewLine & Environment.NewLine & StringaTesto(329) + ": " + StringaTesto(107) & Environment.NewLine & Environment.NewLine & Environment.NewLine & Environment.NewLine & StringaTesto(398) & Environment.NewLine & Environment.NewLine & Environment.NewLine & StringaTesto(419)
        ' Heading row: caption column, then a second heading padded like a value, then a third
        ' heading, lining up over the rows below.
        For indx = StringaTesto(419).Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo + StringaTesto(479)
        ' Value column: looping from the length to 10 pads to 11 characters, e.g. a value "2.5"
        ' (length 3) gets 8 spaces before its unit.
        For indx = StringaTesto(479).Length To 10
            testo = testo + " "
        Next indx
        testo = testo + StringaTesto(478) & Environment.NewLine & Environment.NewLine & StringaTesto(440)
        For indx = StringaTesto(440).Length To Cnt
            testo = testo + " "
        Next indx
        ' The Double is turned into text by the same conversion CStr uses on the next line, so the
        ' measured width matches what was appended.
        testo = testo & ta.ValDisplay
        For indx = CStr(ta.ValDisplay).Length To 10
            testo = testo + " "
        Next indx
        testo = testo & ComboBox1.SelectedItem
        testo = testo + Environment.NewLine & StringaTesto(441)
        For indx = StringaTesto(441).Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo & tr.ValDisplay
        For indx = CStr(tr.ValDisplay).Length To 10
            testo = testo + " "
        Next indx
        testo = testo & ComboBox6.SelectedItem
        testo = testo & Environment.NewLine & StringaTesto(442)
        For indx = StringaTesto(442).Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo & va.ValDisplay
        For indx = CStr(va.ValDisplay).Length To 10
            testo = testo + " "
        Next indx
        testo = testo & ComboBox4.SelectedItem
        testo = testo & Environment.NewLine & StringaTesto(443)
        For indx = StringaTesto(443).Length To Cnt
            testo = testo + " "
        Next indx
        ' ur has no unit combo; it is printed as a bare number followed by a literal percent sign.
        testo = testo & ur
        For indx = CStr(ur).Length To 10
            testo = testo + " "
        Next indx
        testo = testo + "%" + Environment.NewLine & StringaTesto(451)
        For indx = StringaTesto(451).Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo & t0.ValDisplay
        For indx = CStr(t0.ValDisplay).Length To 10
            testo = testo + " "
        Next indx
        testo = testo & ComboBox5.SelectedItem & Environment.NewLine & Environment.NewLine & StringaTesto(444)
        For indx = StringaTesto(444).Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo & vest.ValDisplay
        For indx = CStr(vest.ValDisplay).Length To 10
            testo = testo + " "
        Next indx
        testo = testo & ComboBox2.SelectedItem & Environment.NewLine & StringaTesto(445)
        For indx = StringaTesto(445).Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo & activ.ValDisplay
        For indx = CStr(activ.ValDisplay).Length To 10
            testo = testo + " "
        Next indx
        testo = testo & ComboBox3.SelectedItem & Environment.NewLine & Environment.NewLine & Environment.NewLine & Lb_title01.Text & Environment.NewLine & Environment.NewLine

        'Risultati
        testo = testo + Lb_par01.Text
        ' The first result row has no unit label, and its value is not padded.
        For indx = Lb_par01.Text.Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo + Lb_val01.Text & Environment.NewLine + Lb_par02.Text
        For indx = Lb_par02.Text.Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo + Lb_val02.Text
        For indx = Lb_val02.Text.Length To 10
            testo = testo + " "
        Next indx
        testo = testo + Lb_um02.Text & Environment.NewLine + Lb_par03.Text
        For indx = Lb_par03.Text.Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo + Lb_val03.Text
        For indx = Lb_val03.Text.Length To 10
            testo = testo + " "
        Next indx
        testo = testo + Lb_um03.Text & Environment.NewLine + Lb_par04.Text
        For indx = Lb_par04.Text.Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo + Lb_val04.Text
        For indx = Lb_val04.Text.Length To 10
            testo = testo + " "
        Next indx
        testo = testo + Lb_um04.Text & Environment.NewLine + Lb_par05.Text
        For indx = Lb_par05.Text.Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo + Lb_val05.Text
        For indx = Lb_val05.Text.Length To 10
            testo = testo + " "
        Next indx
        testo = testo + Lb_um05.Text & Environment.NewLine + Lb_par06.Text
        For indx = Lb_par06.Text.Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo + Lb_val06.Text
        For indx = Lb_val06.Text.Length To 10
            testo = testo + " "
        Next indx
        testo = testo + Lb_um06.Text & Environment.NewLine + Lb_par07.Text
        For indx = Lb_par07.Text.Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo + Lb_val07.Text
        For indx = Lb_val07.Text.Length To 10
            testo = testo + " "
        Next indx
        testo = testo + Lb_um07.Text & Environment.NewLine + Lb_par08.Text
        For indx = Lb_par08.Text.Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo + Lb_val08.Text
        For indx = Lb_val08.Text.Length To 10
            testo = testo + " "
        Next indx
        testo = testo + Lb_um08.Text & Environment.NewLine + Lb_par09.Text
        For indx = Lb_par09.Text.Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo + Lb_val09.Text
        For indx = Lb_val09.Text.Length To 10
            testo = testo + " "
        Next indx
        testo = testo + Lb_um09.Text & Environment.NewLine + Lb_par10.Text
        For indx = Lb_par10.Text.Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo + Lb_val10.Text
        For indx = Lb_val10.Text.Length To 10
            testo = testo + " "
        Next indx
        ' Two summary rows follow the results table; the first value is shown with a percent sign,
        ' the second is not padded.
        testo = testo + Lb_um10.Text & Environment.NewLine & Environment.NewLine & Environment.NewLine & Label27.Text
        For indx = Label27.Text.Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo + Label41.Text
        For indx = Label41.Text.Length To 10
            testo = testo + " "
        Next indx
        testo = testo + "%" & Environment.NewLine & Environment.NewLine & Label18.Text
        For indx = Label18.Text.Length To Cnt
            testo = testo + " "
        Next indx
        testo = testo + Label40.Text & Environment.NewLine

        ' WriteAllText creates the file and replaces any content in it.
        System.IO.File.WriteAllText(strFileName, testo)

        ' Crea istanza su printDocument coo nlp log file. Setta delegate event handlers
        Dim pd As New Printing.PrintDocument()
        pd.DocumentName = "Text File Print Demo"
        ' Print to file, selection and page ranges are switched off, so the dialog only chooses a
        ' printer and its settings.
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = False
        PrintDialog1.Document = pd

        If (PrintDialog1.ShowDialog = DialogResult.OK) Then
            ' Reader and font go into form fields rather than locals so the PrintPage handler can
            ' use them; Courier New is monospaced, which keeps the space padding aligned in
            ' columns.
            objStreamToPrint = New IO.StreamReader(strFileName)
            objPrintFont = New Font("Courier new", 10)

            ' A new PrintDocument is created on each click, so the handler is attached once per
            ' document and does not pile up.
            AddHandler pd.PrintPage, AddressOf objPrintDocument_PrintPage
            pd.PrinterSettings = PrintDialog1.PrinterSettings
            Try
                pd.Print()
            Finally
                ' Runs whether Print returns or throws, so the file is closed and the field
                ' cleared before the next print.
                objStreamToPrint.Close()
                objStreamToPrint = Nothing
            End Try
        End If
    End Sub

    Private Sub PrintFormToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' The MDI parent is saved and cleared for the capture, then restored after printing.
        Dim tmp As Form = MdiParent
        MdiParent = Nothing

        ' Output goes to a preview window instead of straight to a printer.
        PrintForm1.PrintAction = Printing.PrintAction.PrintToPreview
        ' The toolbar is hidden and the two title labels shown only for the captured image; the
        ' same settings are reversed after Print.
        ToolStrip1.Visible = False
        Label10.Text = StringaTesto(482)
        Label15.Text = StringaTesto(118)
        Label15.Visible = True
        Label10.Visible = True

        Panel5.Location = New Point(0, 0)

        PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

        MdiParent = tmp
        ToolStrip1.Visible = True
        Label15.Visible = False
        Label10.Visible = False
        Panel5.Location = New Point(0, 0)
        ' The size is set to a fixed 1208 by 770 afterwards, whatever it was before printing.
        Me.Size = New System.Drawing.Size(1208, 770)
    End Sub

    Private Sub TextBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox2.KeyDown
        ' The flag is recomputed on each key press, and any Ctrl combination marks it.
        nonNumberEntered = False

        If e.Control = True Then
            nonNumberEntered = True
        End If

        ' The flag is set unless the key is Enter, a top-row or numeric-pad digit, Backspace (8),
        ' a minus key (109 numeric pad, 189 main), a decimal or period key (110, 190) or comma
        ' (188).
        If Not e.KeyValue = 13 Then
            If e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9 Then
                If e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9 Then
                    If e.KeyValue <> 8 Then
                        If e.KeyValue <> 109 And e.KeyValue <> 189 Then
                            If e.KeyValue <> 110 And e.KeyValue <> 190 Then
                                If e.KeyValue <> 188 Then nonNumberEntered = True
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Enter triggers recalculation even with Ctrl held. CDbl follows the current culture's
        ' number format, and text it cannot convert, including an empty box, sets rend to 0 first,
        ' e.g. "abc" gives 0.
        If (e.KeyValue = 13) Then
            Try
                rend = CDbl(TextBox2.Text)
            Catch ex As Exception
                rend = 0
            End Try

            Ricalcola()
        End If
    End Sub

End Class
