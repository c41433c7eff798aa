' Saves the form's current inputs to a .phs text file, opens such files through a shared routine,
' and prints text page by page. The save handler builds one newline-separated string in a fixed
' order from measurement values, combo selections, grid cells and flags. It then writes that
' string to the path the user picks and refreshes the parent window's explorer trees. The
' print-page handler only consumes the StreamReader and Font fields, so both must be assigned
' before printing starts.
Imports System.IO
Imports System.Drawing.Printing

Partial Public Class FormCalcolatriceSeveriCaldi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the file name most recently returned by the save dialog.
    ''' </summary>
    Private strFileName As String
    ''' <summary>
    ''' The reader's position carries over between PrintPage calls, so each page resumes where the
    ''' previous page stopped.
    ''' </summary>
    Dim objStreamToPrint As StreamReader
    Dim objPrintFont As Font
    Dim testo As String

    'Salvataggio della configurazione' presente all'apertura
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' The recognition string comes first and every later value takes exactly one line, so
        ' inserting or reordering a value shifts the line position of everything after it.
        Dim MisureAContenutoVariabile As String = StrigaRiconoscimento & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & ta.ValMeas & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & ComboBox7.SelectedItem & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & tr.ValMeas & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & ComboBox1.SelectedItem & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & Pa.ValMeas & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & va.ValMeas & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & ComboBox8.SelectedItem & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & vest.ValMeas & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & ComboBox2.SelectedItem & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & activ.ValMeas & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & ComboBox3.SelectedItem & Environment.NewLine
        ' Grid column 1, rows 0 to 7 and then row 13, are written; an empty cell or an unselected
        ' combo yields an empty line, because & treats Nothing as an empty string.
        MisureAContenutoVariabile = MisureAContenutoVariabile & DataGridView1.Item(1, 0).Value & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & DataGridView1.Item(1, 1).Value & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & DataGridView1.Item(1, 2).Value & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & DataGridView1.Item(1, 3).Value & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & DataGridView1.Item(1, 4).Value & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & DataGridView1.Item(1, 5).Value & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & DataGridView1.Item(1, 6).Value & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & DataGridView1.Item(1, 7).Value & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & Postura & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & flag_AbbFr & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & D_bool & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & Ddefspeed_bool & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & Ddefdir_bool & Environment.NewLine
        MisureAContenutoVariabile = MisureAContenutoVariabile & DataGridView1.Item(1, 13).Value & Environment.NewLine
        ' The dialog starts in the working folder, offers only .phs files and asks before
        ' replacing an existing file.
        With SaveFileDialog1
            .InitialDirectory = CartellaDiLavoro
            .DefaultExt = ("phs")
            .Filter = "phs files (*.phs)|*.phs"
            .FilterIndex = 1
            .OverwritePrompt = True

        End With
        ' If the dialog is cancelled, nothing is written.
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            Try
                strFileName = SaveFileDialog1.FileName
                ' Path.Combine returns the second argument unchanged when it is a rooted path, so
                ' the full path from the dialog overrides the Documents folder.
                Dim Percorso As String = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments,
                  strFileName)

                ' False overwrites any existing content instead of appending.
                My.Computer.FileSystem.WriteAllText(Percorso, MisureAContenutoVariabile, False)
                ' Each tree is refreshed only while it has a selected item.
                If MDIParent1.ExpTree1.SelectedItem IsNot Nothing Then MDIParent1.ExpTree1.Refresh()
                If MDIParent1.ExpTree2.SelectedItem IsNot Nothing Then MDIParent1.ExpTree2.Refresh()
            Catch ex As Exception
                Throw ex
            End Try
        End If


    End Sub
    'bottone Apri
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' All of the opening logic is in apriFile.
        apriFile()
    End Sub

    Private Sub objPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim linesPerPage As Single = 0
        Dim yPos As Single = 0
        Dim cantLines As Integer = 0
        Dim leftMargin As Single = 50
        Dim topMargin As Single = 50
        Dim line As String = Nothing

        ' Calcolo delle linee per pagina
        linesPerPage = e.MarginBounds.Height / objPrintFont.GetHeight(e.Graphics)

        ' Stampa del testo
        line = objStreamToPrint.ReadLine()
        While cantLines < linesPerPage And line IsNot Nothing
            ' Lines are placed from a fixed 50-unit offset, not from MarginBounds.Top.
            yPos = topMargin + cantLines * objPrintFont.GetHeight(e.Graphics)

            e.Graphics.DrawString(line, objPrintFont, System.Drawing.Brushes.Black, leftMargin, yPos, New StringFormat())
            cantLines += 1
            ' No line is read once the page is full, so a line read here is never left undrawn.
            If cantLines < linesPerPage Then line = objStreamToPrint.ReadLine()
        End While

        ' Chiedere se siano presenti altre pagine da stampare
        If line IsNot Nothing AndAlso objStreamToPrint.Peek() <> -1 Then
            ' Returning True makes the print system raise this event again for the next page.
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

End Class
