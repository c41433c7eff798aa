Imports System.Globalization
Imports System.IO
Imports System.Text

Public Class FormSplitFile

    Dim iniFile As Integer = 0
    Dim endFile As Integer = 0
    Dim endText As String = CStr(0)
    Dim iniNewFile As Integer = 0
    Dim endNewFile As Integer = 0
    Dim intestazione As String = ""
    Dim sRows() As String
    Dim sernumFile_R As String

    Private Sub FormSplit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'aggiorno il linguaggio
        Me.Text = StringaTesto(896)
        Button1.Text = StringaTesto(897)
        Button2.Text = StringaTesto(898)
        Label1.Text = StringaTesto(899)
        Label2.Text = StringaTesto(900)
        ToolStripStatusLabel1.Text = csiPathFile
        ToolStripStatusLabel1.ToolTipText = csiPathFile

        If VerificaIntegritaFile(csiPathFile) = True Then

            Dim fileContent As String = My.Computer.FileSystem.ReadAllText(csiPathFile, System.Text.Encoding.Default)
            sRows = fileContent.Split(CChar(vbCr))
            For LL = 0 To sRows.Length - 1
                sRows(LL) = sRows(LL).Trim
                If sRows(LL).Contains("SN=") Then
                    If sRows(LL).Length < 30 Then
                        sernumFile_R = sRows(LL)
                    End If
                End If
            Next

            'prelevo il codice col numero di riga in cui inizia la registrazione
            For LL = 0 To sRows.Length - 1
                If sRows(LL).Contains("Sample interval=") Then
                    iniFile = LL + 1
                    Exit For
                End If
            Next

            'prelevo il codice col numero di riga in cui finisci la registrazione
            For LL = sRows.Length - 1 To 0 Step -1
                If sRows(LL).Contains("-->End of Log Session") Then
                    endText = sRows(LL)
                    endFile = LL - 1
                    Exit For
                End If
            Next

            'estraggo l'intestazione del file che vado a separare
            Dim sb3 As StringBuilder = New StringBuilder()
            For j = 0 To iniFile - 1
                sb3.Append(sRows(j))
                sb3.Append(Environment.NewLine)
            Next
            intestazione = sb3.ToString

            DataGridView1.Rows.Clear()
            DataGridView1.Rows.Add(endFile - iniFile + 1)
            Dim iPos As Long = 0
            For L1 = iniFile To endFile
                DataGridView1.Rows(CInt(iPos)).Cells(0).Value = sRows(L1)
                ComboBox1.Items.Add(sRows(L1))
                ComboBox2.Items.Add(sRows(L1))
                iPos += 1
            Next
            'di partenza tutta la registrazione: dal primo all'ultimo campione
            If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0 : ComboBox2.SelectedIndex = ComboBox2.Items.Count - 1
        Else
            MessageBox.Show(StringaTesto(902), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
        End If
    End Sub

    Private Function VerificaIntegritaFile(path As String) As Boolean
        Dim Result_crc As String
        Dim monostring As String
        Dim tipoModello As String
        If TipoFile = 1 Then
            'apro il file per il conteggio delle righe effettive...
            Dim fileContent As String = My.Computer.FileSystem.ReadAllText(csiPathFile, System.Text.Encoding.Default)
            sRows = fileContent.Split(CChar(vbCr))

            For LL = 0 To sRows.Length - 1
                sRows(LL) = sRows(LL).Trim
            Next

            'prelevo il codice MODEl del file originale
            tipoModello = ""
            For LL = 0 To sRows.Length - 1
                If sRows(LL).ToUpper(CultureInfo.InvariantCulture).StartsWith("MODEL") Then
                    tipoModello = sRows(LL).ToUpper(CultureInfo.InvariantCulture)
                    Exit For
                End If
            Next

            'estraggo il penultimo codice se non è modello 5 TC e se è dati registrati su RAM
            'conto il numero di righe...
            Dim index As Integer
            For index = sRows.Length - 1 To 1 Step -1
                If sRows(index).Contains("-->End of Log Session") Then
                    Exit For
                End If
            Next

            'se il file è dati su RAM...
            Dim result As Boolean = True
            If index < sRows.Length - 2 Then
                If tipoModello <> "MODEL HD32.3TC" Then
                    'verifico se il file è stato modificato oppure no
                    Dim strEnd As String = sRows(index + 1)
                    Dim StrCrc32 As String = sRows(index + 2)
                    'Verifico il Checksum in archivio e controllo che non ci sia stato 
                    '       nessun cambiamento nel file selezionato
                    '--------------------------------------------------------------------------------------
                    monostring = fileContent.Replace(StrCrc32, "")
                    Dim Monostring2 As String = monostring
                    Monostring2 = Monostring2.Replace(strEnd, "")
                    Result_crc = FormAmbientiSeveriCaldi.ComputeSHA1(monostring)

                    result = String.Equals(StrCrc32, Result_crc)
                    If result = False Then
                        'File è stato modificato non posso importarlo' del
                        'file ALERT che non e' stata mantenuta l'integrita'
                        'Della registrazione...
                        MessageBox.Show(StringaTesto(586), StringaTesto(587), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Me.Close()
                    End If
                Else
                    'dati registrati su SD Card HD32.3 TC non ha CodeEndOfLogSession
                End If
            End If

            Return result
        Else
            Return False
        End If
    End Function

    Private Function AggiungiCodice(ByVal testo As String) As String
        Return testo
    End Function

    Private Function SalvaFile(ByVal testo As String) As Boolean
        Dim fileName As String
        With SaveFileDialog1
            .InitialDirectory = csiPathFile
            .DefaultExt = "dlg"
            .FileName = csiNameFile
            .Filter = "Data Log Files (*.dlg)|*.dlg"
            .FilterIndex = 1
            .OverwritePrompt = True
            .Title = Me.Text
        End With
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                'lavoro sul file scelto
                fileName = SaveFileDialog1.FileName
                Dim fullPathName As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, fileName)
                My.Computer.FileSystem.WriteAllText(fullPathName, testo, False)
            Catch ex As Exception
                'lancio l'eccezione al chiamante in modo che gestisca lui il problema
                Throw ex
            End Try
            'aggiorno l'espolaree dell'utility
            If MDIParent1.ExpTree1.SelectedItem IsNot Nothing Then MDIParent1.ExpTree1.Refresh()
            If MDIParent1.ExpTree2.SelectedItem IsNot Nothing Then MDIParent1.ExpTree2.Refresh()
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub CreaFile()
        '2) Salvo con nome il nuovo file(Intestazione + parte scelta)
        If endNewFile < iniNewFile Then
            MessageBox.Show(StringaTesto(903), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Dim sb3 As StringBuilder = New StringBuilder()
            For j = iniNewFile To endNewFile
                sb3.Append(sRows(iniFile + (j)))
                sb3.Append(Environment.NewLine)
            Next
            Dim nuovoFile As String = intestazione & sb3.ToString & endText & Environment.NewLine
            nuovoFile = InserisciCodice(nuovoFile, Mid(sernumFile_R, 4))

            'salvo il file
            If SalvaFile(AggiungiCodice(nuovoFile)) = True Then
                MessageBox.Show(StringaTesto(901), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CreaFile()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        iniNewFile = ComboBox1.SelectedIndex
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        endNewFile = ComboBox2.SelectedIndex
    End Sub
End Class
