' Calculates statistics on the C2 measurements, saves and prints the data log shown in TextBox1,
' and routes the loaded instrument data to the right analysis form after setting the Licenza
' flags. strFileName is set by the save dialog, then read by printing (as the file to print) and
' by elabora (copied to NomeFile). The print click opens objStreamToPrint and objPrintFont, and
' the PrintPage handler uses them while Print runs. elabora sets Licenza either directly or
' through VerificaAbilitazioneCodici before FormRiassuntoCodiciStrumento is shown.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text

Partial Public Class FormElaborazioneDati
    Inherits System.Windows.Forms.Form

#Region "Dichiarazione variabili"

    'serial number file testo licenza
#End Region


    ''' <summary>
    ''' calcola la deviazione standard della grandezza richiesta
    ''' </summary>
    ''' <param name="Grandezza">numero della grandezza da calcolare ,vedere codice sotto nell'istruzione case</param>
    ''' <returns>ritorna la deviazione standard della grandezza richiesta</returns>
    Private Function CalcoloDeviazioneStandardC2(ByVal Grandezza As Integer)
        ' Gives the population standard deviation (dividing by N, not N-1) of one quantity,
        ' indexed 0 to 10 as in the Select Case. The average must already be stored in MisuraC2(0)
        ' for that quantity. With a zero count the division gives NaN, and the CInt conversion
        ' below raises an exception.
        Dim i As Integer
        Dim Somma As Double = 0
        'somma dei quadrati degli scarti dalla media:
        Select Case Grandezza
            Case 0
                For i = 1 To NumeroRecord(0)
                    ' i runs from 1 to N, but the index is i - 1, so records 0 to N-1 are summed.
                    Somma += (MisuraC2(i - 1).Lx_1.meas - MisuraC2(0).Lx_1.avg) ^ 2
                Next
            Case 1
                For i = 1 To NumeroRecord(1)
                    Somma += (MisuraC2(i - 1).Lx_2.meas - MisuraC2(0).Lx_2.avg) ^ 2
                Next
            Case 2
                For i = 1 To NumeroRecord(2)
                    Somma += (MisuraC2(i - 1).Ta.meas - MisuraC2(0).Ta.avg) ^ 2
                Next
            Case 3
                For i = 1 To NumeroRecord(3)
                    Somma += (MisuraC2(i - 1).Trh.meas - MisuraC2(0).Trh.avg) ^ 2
                Next
            Case 4
                For i = 1 To NumeroRecord(4)
                    Somma += (MisuraC2(i - 1).RH.meas - MisuraC2(0).RH.avg) ^ 2
                Next
            Case 5
                For i = 1 To NumeroRecord(5)
                    Somma += (MisuraC2(i - 1).Va.meas - MisuraC2(0).Va.avg) ^ 2
                Next
            Case 6
                For i = 1 To NumeroRecord(6)
                    Somma += (MisuraC2(i - 1).Fl.meas - MisuraC2(0).Fl.avg) ^ 2
                Next
            Case 7
                For i = 1 To NumeroRecord(7)
                    Somma += (MisuraC2(i - 1).Tv.meas - MisuraC2(0).Tv.avg) ^ 2
                Next
            Case 8
                For i = 1 To NumeroRecord(8)
                    Somma += (MisuraC2(i - 1).CO2.meas - MisuraC2(0).CO2.avg) ^ 2
                Next
            Case 9
                For i = 1 To NumeroRecord(9)
                    Somma += (MisuraC2(i - 1).Tr.meas - MisuraC2(0).Tr.avg) ^ 2
                Next
            Case 10
                For i = 1 To NumeroRecord(10)
                    Somma += (MisuraC2(i - 1).CO.meas - MisuraC2(0).CO.avg) ^ 2
                Next
        End Select
        'calcolo della deviazione standard
        Somma = Math.Sqrt(Somma / NumeroRecord(Grandezza))
        ' Rounds to four decimals by scaling. For example, 1.234567 becomes 12345.67, CInt gives
        ' 12346, and the result is 1.2346. CInt uses banker's rounding on exact halves and
        ' overflows for deviations above about 214748.
        Somma = Somma * 10000
        Somma = CInt(Somma) / 10000

        ' The function has no As clause, so the Double is returned boxed as Object.
        Return Somma
    End Function

#Region "GUI"
    ''' <summary>
    ''' click su toolbar per salvare un file in formato dlg
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        ' The dialog starts in CartellaDiLavoro and proposes the current strFileName with the .dlg
        ' filter.
        With SaveFileDialog1
            .InitialDirectory = CartellaDiLavoro
            .DefaultExt = "dlg"
            .FileName = strFileName
            .Filter = "Data Log Files (*.dlg)|*.dlg"
            .FilterIndex = 1
            .OverwritePrompt = True
        End With


        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                strFileName = SaveFileDialog1.FileName
                ' SaveFileDialog.FileName is a full, rooted path, so Path.Combine returns it
                ' unchanged and the file goes where the user chose, not into My Documents.
                Dim path As String = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, strFileName)
                ' The False argument overwrites any existing file instead of appending to it.
                My.Computer.FileSystem.WriteAllText(path, TextBox1.Text, False)
                ' strFileName now points to the saved file, which printing and elabora read later.
                FileToolStripStatusLabel.Text = strFileName
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
                ' On failure the error is shown and the explorer trees below are not refreshed.
                Exit Sub
            End Try
        End If


        ' Refreshes the parent window's explorer trees so the new file can appear, but only for a
        ' tree that has a selected item.
        If Not MDIParent1.ExpTree1.SelectedItem Is Nothing Then
            MDIParent1.ExpTree1.Refresh()
        End If

        If Not MDIParent1.ExpTree2.SelectedItem Is Nothing Then
            MDIParent1.ExpTree2.Refresh()
        End If

    End Sub

    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click
        ' Creates a new instance of PrintDocument.  
        Dim objPrintDocument As New PrintDocument()
        ' This name is what appears in the print queue.
        objPrintDocument.DocumentName = "Text File Print Demo"

        ' Only whole-document printing is offered: no print-to-file, selection or page range.
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = False
        PrintDialog1.Document = objPrintDocument

        If (PrintDialog1.ShowDialog() = DialogResult.OK) Then
            ' The file on disk at strFileName is printed, not the current TextBox1 text. Unsaved
            ' edits are therefore not printed.
            objStreamToPrint = New StreamReader(strFileName)
            objPrintFont = New Font("Courier new", 8)

            ' The handler is attached to a fresh PrintDocument on each click, so it never runs
            ' twice per page.
            AddHandler objPrintDocument.PrintPage, AddressOf objPrintDocument_PrintPage

            objPrintDocument.PrinterSettings = PrintDialog1.PrinterSettings

            Try
                ' Print raises PrintPage once per page before returning. The Finally block then
                ' releases the reader and font, even if printing fails.
                objPrintDocument.Print()
            Finally
                objStreamToPrint.Close()
                objStreamToPrint = Nothing
                objPrintFont.Dispose()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Each call continues reading from wherever objStreamToPrint stopped on the previous page.
    ''' </summary>
    Private Sub objPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'This event will raise for each page.  
        'so we need to check weather stream is read completly or not.  

        Dim intLinesPrinted As Integer
        Dim fltLinesPerPage, fltYPos, fltLeftMargin, fltTopMargin As Single
        Dim strLine As String

        fltLinesPerPage = 0
        fltYPos = 0
        intLinesPrinted = 0
        fltLeftMargin = e.MarginBounds.Left
        fltTopMargin = e.MarginBounds.Top

        'calculate the number of lines per page   
        fltLinesPerPage = e.MarginBounds.Height / objPrintFont.GetHeight(e.Graphics)

        strLine = objStreamToPrint.ReadLine()

        ' Because the count is compared with a fractional limit, 80.5 lines per page prints 81
        ' lines, the last one partly below the bottom margin.
        Do While (intLinesPrinted < fltLinesPerPage And Not (strLine Is Nothing))
            fltYPos = fltTopMargin + (intLinesPrinted * objPrintFont.GetHeight(e.Graphics))
            e.Graphics.DrawString(strLine, objPrintFont, Brushes.Black, fltLeftMargin, fltYPos, New StringFormat())
            intLinesPrinted += 1
            ' No new line is read once the page is full. The line kept in strLine has already been
            ' printed, and the next page starts with a fresh ReadLine, so no line is skipped.
            If intLinesPrinted < fltLinesPerPage Then
                strLine = objStreamToPrint.ReadLine()
            End If
        Loop

        ' A non-null strLine requests another page. If the file ends exactly at a page boundary,
        ' one more page is requested and it prints nothing.
        If Not (strLine Is Nothing) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub
    Private Sub elabora()
        ' CO2 models are matched by substring and go to FormAnalisiDati with all six Licenza flags
        ' cleared. The D and E firmware names below are matched exactly.
        If (Load_model_name_high.Contains(NomeFirmwareCO2)) Or (Load_model_name_high.Contains(NomeFirmwareCO2Compatto)) Or (Load_model_name_high.Contains(NomeFirmwareCO2CompattoNoRH)) Then

            Licenza(0) = False
            Licenza(1) = False
            Licenza(2) = False
            Licenza(3) = False
            Licenza(4) = False
            Licenza(5) = False
            FormAnalisiDati.Show()
            Me.Close()
        Else
            'elaborazione dati da strumento
            If Load_model_name_high = NomeFirmwareD Then
                'abilitazione ad elaborare firmware d
                Licenza(0) = False
                Licenza(1) = False
                ' Firmware D enables only index 2. Firmware E below enables indices 0 and 2.
                Licenza(2) = True
                Licenza(3) = False
                Licenza(4) = False
                Licenza(5) = False
            ElseIf Load_model_name_high = NomeFirmwareE Then 'firmware E

                Licenza(0) = True
                Licenza(1) = False
                Licenza(2) = True
                Licenza(3) = False
                Licenza(4) = False
                Licenza(5) = False
            Else
                'verifica abilitazione file codici cold
                VerificaAbilitazioneCodici(0)

                'verifica abilitazione file codici discomfort
                VerificaAbilitazioneCodici(1)

                'verifica abilitazione file codici hot
                VerificaAbilitazioneCodici(2)

                'verifica abilitazione file codici consumption
                VerificaAbilitazioneCodici(4)

                'verifica abilitazione file codici C
                VerificaAbilitazioneCodici(5)
            End If

            ' In the license-file branch, index 3 is not changed, so it keeps its earlier value.
            FormRiassuntoCodiciStrumento.Show()
            ' Setting TopMost on and then off brings the form to the front without keeping it
            ' always on top.
            FormRiassuntoCodiciStrumento.TopMost = True : FormRiassuntoCodiciStrumento.TopMost = False
            ' The current file name is handed to NomeFile before this form closes.
            NomeFile = strFileName
            Me.Close()
        End If
    End Sub

    Private Sub ElabToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElabToolStripButton.Click

        elabora()


    End Sub


    ''' <summary>
    ''' Sets Licenza(type) to True only when strCod matches a code computed from TestoDisplay. That
    ''' code comes from encrypting the line after "Sample interval=" with the serial number found
    ''' inside the decrypted license file.
    ''' </summary>
    Private Sub VerificaAbilitazioneCodici(ByVal type As Integer)
        'verifica se è presente file chiavetta per questa opzione e serial number scritto nella chiavetta
        Dim NomeFileLicenza As String = ""
        Dim NomeFileLicenzaOLD As String = ""
        Dim strContenutoFile As String = ""
        Dim strContenutoFile2 As String = ""
        Dim strSerialNumDaFileCodici As String = ""
        Dim strCodiceCalcolato As String
        Dim strTipoLicenza As String
        Dim i As Integer
        Dim dataCrypted As String = ""
        Dim PProgLog() As String
        Dim strTMP2() As String

        strTipoLicenza = ""


        ' The loop resets the same element, SerialNumDecod_1(type), on each of its five passes.
        For i = 0 To 4
            SerialNumDecod_1(type) = ""
        Next

        ' False is the default, and any exception in the Try block below leaves it False.
        Licenza(type) = False
        ' Type 3, or any other value, leaves the names empty. File.Exists is then given the
        ' directory path, returns False, and the flag stays False.
        Select Case type
            Case 0
                NomeFileLicenza = "RenviFenCold.act"
                NomeFileLicenzaOLD = "RenviFenCold.txt"

            Case 1
                NomeFileLicenza = "RenviFenDiscomfort.act"
                NomeFileLicenzaOLD = "RenviFenDiscomfort.txt"

            Case 2
                NomeFileLicenza = "RenviFenhot.act"
                NomeFileLicenzaOLD = "RenviFenhot.txt"

            Case 4
                NomeFileLicenza = "RenviFenHD32.1progB.act"
                NomeFileLicenzaOLD = "RenviFenHD32.1progB.txt"

            Case 5
                NomeFileLicenza = "RenviFenHD32.1progC.act"
                NomeFileLicenzaOLD = "RenviFenHD32.1progC.txt"
        End Select


        'lettura file crypted, decrypted e serial number
        If Not File.Exists(DirectFiles & "\" & NomeFileLicenza) Then
            Licenza(type) = False
        Else
            Try
                'file criptato
                strContenutoFile = File.ReadAllText(DirectFiles & "\" & NomeFileLicenza, System.Text.Encoding.UTF8)
                Try
                    ' If the .act file has no second line, accessing strTMP2(1) throws. The
                    ' handler then appends a CRLF and the old .txt file's contents, if that file
                    ' exists, to the .act file.
                    strTMP2 = strContenutoFile.Split(Chr(13))
                    strTMP2(1) = ""
                Catch ex As Exception
                    If File.Exists(DirectFiles & "\" & NomeFileLicenzaOLD) Then
                        strContenutoFile2 = vbCrLf
                        strContenutoFile2 &= File.ReadAllText(DirectFiles & "\" & NomeFileLicenzaOLD, System.Text.Encoding.UTF8)
                        File.AppendAllText(DirectFiles & "\" & NomeFileLicenza, strContenutoFile2, System.Text.Encoding.UTF8)
                    End If

                End Try

                'recupero serial number scritto in modo chiaro nel file
                strContenutoFile = File.ReadAllText(DirectFiles & "\" & NomeFileLicenza, System.Text.Encoding.UTF8)
                Try
                    PProgLog = strContenutoFile.Split(Chr(13))
                    If PProgLog(1).Contains(Chr(10)) Then
                        PProgLog(1) = PProgLog(1).Replace(Chr(10), "")
                    End If

                    strContenutoFile = PProgLog(0)

                    For i = 0 To PProgLog.Length - 1
                        If PProgLog(i).Contains(Chr(10)) Then
                            PProgLog(i) = PProgLog(i).Replace(Chr(10), "")
                        End If

                        If PProgLog(i).Contains("<numerodiserie>") Then
                            SerialNumDecod_1(type) = Trim(PProgLog(i))
                            SerialNumDecod_1(type) = SerialNumDecod_1(type).Replace("<numerodiserie>", "")
                            SerialNumDecod_1(type) = SerialNumDecod_1(type).Replace("</numerodiserie>", "")
                            Exit For
                        End If
                    Next

                Catch ex As Exception

                End Try

                'decripta il file e mette tutto in dataCrypted
                dataCrypted = xTripleDES.decripta(strContenutoFile, Mid(Load_sernum_rx, 4))
                dataCrypted = dataCrypted.Replace(Chr(13) & Chr(10), Chr(13))
                ' When decryption yields dictionary text 706, the method returns with the flag
                ' still False.
                If dataCrypted = Dizionario.StringaTesto(706) Then
                    Exit Sub
                End If
                strTMP2 = dataCrypted.Split(Chr(13))
                For i = 0 To strTMP2.Length - 1
                    If strTMP2(i).Contains("<numerodiserie>") Then
                        strSerialNumDaFileCodici = Trim(strTMP2(i))
                        strSerialNumDaFileCodici = strSerialNumDaFileCodici.Replace("<numerodiserie>", "")
                        strSerialNumDaFileCodici = strSerialNumDaFileCodici.Replace("</numerodiserie>", "")
                        Exit For
                    End If
                Next

                ' Line endings are normalised to CR so the text can be split on a single
                ' character.
                TestoDisplay = TestoDisplay.Replace(Chr(13) & Chr(10), Chr(13))
                Dim strTemp() As String
                strTemp = TestoDisplay.Split(Chr(13))

                i = 0
                ' If no line contains "Sample interval=", i runs past the end of the array. The
                ' exception is caught below and the flag stays False.
                Do Until strTemp(i).Contains("Sample interval=")
                    i += 1
                Loop


                strCodiceCalcolato = criptaDES(strTemp(i + 1), strSerialNumDaFileCodici)

                ' An ordinal comparison: any difference, including letter case, leaves the option
                ' disabled.
                If String.Equals(strCod, strCodiceCalcolato) = False Then
                    Licenza(type) = False
                Else
                    Licenza(type) = True
                    For i = 0 To strTMP2.Length - 1
                        If strTMP2(i).Contains("<tipolicenza>") Then
                            strTipoLicenza = Trim(strTMP2(i))
                            strTipoLicenza = strTipoLicenza.Replace("<tipolicenza>", "")
                            strTipoLicenza = strTipoLicenza.Replace("</tipolicenza>", "")
                            Exit For
                        End If
                    Next
                End If

            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Empties the text, progress and file label, and disables save, print and processing.
    ''' </summary>
    Private Sub ClearData()

        TextBox1.Clear()
        ToolStripProgressBar1.Value = 0
        FileToolStripStatusLabel.Text = ""
        SaveToolStripButton.Enabled = False
        PrintToolStripButton.Enabled = False
        ElabToolStripButton.Enabled = False
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' Closes this form without processing the data.
        Me.Close()
    End Sub

#End Region


End Class
