Imports System.IO

Partial Public Class FormScaricoDati_HD37

    ' Sessions ticked for the download, in grid order: the KR command that reads their pages, their start as
    ' "ddMMyyyy_HHmmss" for the file name, first and last page. VettoreElencoFileDump(k) is the grid row of session k,
    ' VettorePathFileDump(row) the file written for that row; xPath the file last opened from the list.
    Dim SessioniDump() As String
    Dim DataSessioniDump() As String
    Dim SessioniDumpIni() As Integer
    Dim SessioniDumpEnd() As Integer
    Dim VettoreElencoFileDump() As Integer
    Dim VettorePathFileDump() As String
    Dim xPath As String

    ''' <summary>
    ''' Downloads each ticked session into a log file of its own in the working folder. The row then shows the file
    ''' and a tick and is unticked; a session that gives nothing leaves its row as it was.
    ''' </summary>
    Private Sub ScaricoDati()
        ToolStripProgressBar2.Maximum = SessioniDump.Length
        ToolStripProgressBar2.Value = 0
        ToolStripProgressBar2.Visible = True
        For k = 0 To SessioniDump.Length - 1
            If fg_req_dump_break Then Exit For
            Dim riga As Integer = VettoreElencoFileDump(k)
            Dim sessione As String = dataGridView1.Rows(riga).Cells(1).Value.ToString
            ToolStripStatusLabel1.Text = StringaTesto(1108) & " " & sessione
            StatusStrip1.Refresh()
            Dim percorso As String = ScriviDump(SessioniDump(k), sessione, String.Format("{0}_{1}_{2}.dlg", sernum_rx.Replace("SN=", "").Trim, sessione, DataSessioniDump(k)))
            If percorso <> "" Then
                VettorePathFileDump(riga) = percorso
                dataGridView1.Rows(riga).Cells(0).Value = False
                dataGridView1.Rows(riga).Cells(7).Value = My.Resources.check
                dataGridView1.Rows(riga).Cells(8).Value = percorso
                TextBox1.AppendText(percorso & vbCrLf)
            End If
            ToolStripProgressBar2.Value = k + 1
        Next
        ToolStripStatusLabel1.Text = ""
        ToolStripProgressBar1.Visible = False
        ToolStripProgressBar2.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Emergency dump (Ctrl+Z): the whole memory, page 1 to the last page of the session list (9999 when the list is
    ''' empty), into one log file, for when the sessions cannot be read one by one.
    ''' </summary>
    Private Sub EmergencyDump()
        Dim ultima As Integer = 0
        For i = 0 To dataGridView1.Rows.Count - 1
            ultima = Math.Max(ultima, Convert.ToInt32(dataGridView1.Rows(i).Cells(6).Value))
        Next
        If ultima = 0 Then ultima = 9999
        Me.Cursor = Cursors.WaitCursor
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Minimum
        ToolStripProgressBar1.Visible = True
        Dim percorso As String = ScriviDump("KR 0001 " & ultima.ToString("D4"), "000", String.Format("{0}_emergency_{1:ddMMyyyy_HHmmss}.dlg", sernum_rx.Replace("SN=", "").Trim, DateTime.Now))
        If percorso <> "" Then TextBox1.AppendText(percorso & vbCrLf)
        ToolStripProgressBar1.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reads the pages of one KR command (a "Sample interval" line and the records, up to "|") and writes them as a log
    ''' file named nome in the working folder, laid out as the monitor's: "Dump Log n.=" line, the instrument's
    ''' description, the pages, the end marker. Returns the path, or "" when no record came.
    ''' </summary>
    Private Function ScriviDump(ByVal comando As String, ByVal sessione As String, ByVal nome As String) As String
        Dim testo As String
        Try
            SerialPort1.DiscardInBuffer()
            SerialPort1.ReadTimeout = 14000
            SerialPort1.WriteTimeout = 3000
            fg_serial = True
            SerialPort1.Write(comando & Chr(13) & Chr(10))
            testo = SerialPort1.ReadTo("|")
        Catch ex As Exception
            fg_serial = False
            MessageBox.Show(StringaTesto(50), StringaTesto(572), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return ""
        End Try
        fg_serial = False
        If Not testo.Contains("Date=") Then Return ""
        Dim percorso As String = Path.Combine(CartellaDiLavoro, nome)
        File.WriteAllText(percorso, "Dump Log n.= " & sessione & "A" & vbNewLine & DescrizioneStrumento & testo.TrimStart(vbCr, vbLf) &
                          "-->End of Log Session " & sessione & "A<--" & vbNewLine, System.Text.Encoding.Default)
        Return percorso
    End Function

End Class
