Imports System.IO

''' <summary>
''' Download of the logged memory for the instruments other than the IAQ ones (FormScaricoDati_HD37): the instrument
''' lists its logging sessions (LR: 64 slots "nnn;first record;last record;first page;last page", an empty one with a
''' "-", up to "|"), and each ticked session is read by its pages (KR first last, up to "|") into a log file of the
''' working folder, laid out as the monitor writes it, which the file tree then imports.
''' </summary>
Public Class FormScaricoDati

    Private Sub FormScaricoDati_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main window stays disabled while this form is open; FormClosing enables it again.
        MDIParent1.Enabled = False
        Me.Text = StringaTesto(1107)
        DumpToolStripButton.Text = StringaTesto(1108)
        ToolStripButton5.Text = StringaTesto(1109)
        ToolStripButton2.Text = StringaTesto(1111)
        ToolStripButton3.Text = StringaTesto(1112)
        ToolStripStatusLabel1.Text = ""
        ' 0 tick, 1 session, 2 start, 3 end, 4 pages, 5 and 6 first and last page (hidden), 7 file
        dataGridView1.Columns.Add(New DataGridViewCheckBoxColumn With {.HeaderText = "  "})
        For Each n As Integer In {1102, 1103, 1104, 1105}
            dataGridView1.Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = StringaTesto(n), .ReadOnly = True})
        Next
        dataGridView1.Columns.Add(New DataGridViewTextBoxColumn With {.Visible = False})
        dataGridView1.Columns.Add(New DataGridViewTextBoxColumn With {.Visible = False})
        dataGridView1.Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = StringaTesto(1106), .ReadOnly = True})

        SerialPort1.BaudRate = BaudRate
        SerialPort1.PortName = PortCom
        SerialPort1.DataBits = 8
        SerialPort1.Parity = IO.Ports.Parity.None
        SerialPort1.StopBits = IO.Ports.StopBits.One
        SerialPort1.Handshake = IO.Ports.Handshake.None
        SerialPort1.Encoding = System.Text.Encoding.Default
        SerialPort1.ReadTimeout = 14000
        SerialPort1.WriteTimeout = 3000
    End Sub

    Private Sub FormScaricoDati_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If SerialON <= 1 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ToolStripStatusLabel1.Text = StringaTesto(1119)
        Me.Refresh()
        Try
            SerialPort1.Open()
            ' a bare CR first, as the other windows open the instrument
            SerialPort1.Write(vbCr)
            SerialPort1.ReadTo(vbCr)
            SerialPort1.DiscardInBuffer()
            SerialPort1.Write("LR" & vbCrLf)
            For Each riga As String In SerialPort1.ReadTo("|").Split(vbCr)
                Dim campi() As String = riga.Split(";"c)
                If campi.Length < 5 OrElse campi(0).Trim = "" OrElse campi(0).Contains("-") Then Continue For
                Dim da As Integer = CInt(campi(3)), a As Integer = CInt(campi(4))
                dataGridView1.Rows.Add(False, campi(0).Trim, campi(1).Trim, campi(2).Trim, (a - da + 1).ToString("D4"), da, a, "")
            Next
        Catch ex As Exception
            MessageBox.Show(StringaTesto(50), StringaTesto(572), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        ToolStripStatusLabel1.Text = ""
        Me.Cursor = Cursors.Default
        If dataGridView1.Rows.Count = 0 Then
            MessageBox.Show(StringaTesto(672), StringaTesto(572), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
    End Sub

    Private Sub DumpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DumpToolStripButton.Click
        dataGridView1.EndEdit()     ' a tick just clicked counts
        Dim righe = dataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) CBool(r.Cells(0).Value)).ToList
        If righe.Count = 0 Then
            MessageBox.Show(StringaTesto(1117), StringaTesto(1116), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' the program's letter ends the log number, as in the monitor's files ("00A", "00B", "00C")
        Dim lettera As String = If(ProgrammaOperativo = Prog_B Or ProgrammaOperativo = Prog_B1, "B", If(ProgrammaOperativo = Prog_C, "C", "A"))
        Me.Cursor = Cursors.WaitCursor
        DumpToolStripButton.Enabled = False
        ToolStripProgressBar1.Maximum = righe.Count
        ToolStripProgressBar1.Value = 0
        For Each r As DataGridViewRow In righe
            Dim sessione As String = r.Cells(1).Value.ToString
            ToolStripStatusLabel1.Text = StringaTesto(1108) & " " & sessione
            StatusStrip1.Refresh()
            Dim testo As String
            Try
                SerialPort1.DiscardInBuffer()
                SerialPort1.Write("KR " & CInt(r.Cells(5).Value).ToString("D4") & " " & CInt(r.Cells(6).Value).ToString("D4") & vbCrLf)
                testo = SerialPort1.ReadTo("|")
            Catch ex As Exception
                MessageBox.Show(StringaTesto(50), StringaTesto(572), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit For
            End Try
            If testo.Contains("Date=") Then
                ' "13/12/2024 09:00:00" gives "13122024_090000"
                Dim inizio As String = r.Cells(2).Value.ToString.Replace("/", "").Replace(":", "").Replace("-", "").Replace(" ", "_")
                Dim percorso As String = Path.Combine(CartellaDiLavoro, String.Format("{0}_{1}_{2}.dlg", sernum_rx.Replace("SN=", "").Trim, sessione, inizio))
                File.WriteAllText(percorso, "Dump Log n.= " & sessione & lettera & vbNewLine & DescrizioneStrumento & testo.TrimStart(vbCr, vbLf) &
                                  "-->End of Log Session " & sessione & lettera & "<--" & vbNewLine, System.Text.Encoding.Default)
                r.Cells(0).Value = False
                r.Cells(7).Value = percorso
            End If
            ToolStripProgressBar1.Value += 1
        Next
        ToolStripStatusLabel1.Text = ""
        DumpToolStripButton.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click, ToolStripButton3.Click
        For Each r As DataGridViewRow In dataGridView1.Rows
            r.Cells(0).Value = (sender Is ToolStripButton2)
        Next
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Me.Close()
    End Sub

    Private Sub FormScaricoDati_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If SerialPort1.IsOpen Then SerialPort1.Close()
        ' the tree shows the files just written
        If MDIParent1.ExpTree1.Visible = True Then
            MDIParent1.CaricaDirectory()
            MDIParent1.ExpTree1.Refresh()
        Else
            MDIParent1.ExpTree2.Refresh()
        End If
        MDIParent1.Enabled = True
    End Sub

End Class
