' Reads the list of recorded sessions from an instrument over a serial port and lets the user
' choose which to download. When the form is first shown, it opens the port and sends a bare
' carriage return, then sends "LR". The reply is parsed into one grid row per session. The checked
' rows are turned into "KR" page-range commands and shared arrays, which ScaricoDati then
' processes. The form can also send an erase command ("LE"), reveal an emergency-dump button
' through Ctrl+Z, and pass a row's path to MDIParent1 for opening. MDIParent1 stays disabled from
' Load until FormClosing, which also closes the port.
Imports System.IO.Ports
Imports System.IO.Directory
Imports System.Threading
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Text

Public Class FormScaricoDati_HD37
 

  ''' <summary>
  ''' KeyDown sets this flag when Ctrl is held. CntrZ is set when Z arrives while that flag was
  ''' still set from the previous KeyDown. KeyPress reads both flags to detect Ctrl+Z.
  ''' </summary>
  Dim nonNumberEntered As Boolean
  Dim CntrZ As Boolean

  ''' <summary>
  ''' The order in which these columns are added in Load sets the cell indexes 0 to 8.
  ''' CreaCartellaSessione, DumpToolStripButton_Click and ToolStripMenuItem2_Click address cells by
  ''' those numbers.
  ''' </summary>
  Dim datagridCheckFile As New DataGridViewCheckBoxColumn
  Dim datagridSessione As New DataGridViewTextBoxColumn
  Dim datagridInizio As New DataGridViewTextBoxColumn
  Dim datagridFine As New DataGridViewTextBoxColumn
  Dim datagridPagine As New DataGridViewTextBoxColumn

  Dim datagridFromPagine As New DataGridViewTextBoxColumn
  Dim datagridToPagine As New DataGridViewTextBoxColumn

  Dim datagridPercorso As New DataGridViewTextBoxColumn
  Dim datagridState As New DataGridViewImageColumn

  ''' <summary>
  ''' Holds the number of sessions from ElencoSessioni. RicercaFileLogStrumento then lowers it by
  ''' one so it can serve as the ReDim upper bound for the dump arrays.
  ''' </summary>
  Dim NumeroFileStrumento As Integer
  ''' <summary>
  ''' ToolStripButton4_Click sets this flag, and the start of each dump clears it.
  ''' </summary>
  Dim fg_req_dump_break As Boolean
  Dim fg_warning_dump As Integer = 0
  Dim fg_warning_dump_page As Integer = 0
  Dim fg_message As Boolean
  ''' <summary>
  ''' Is True only while RicercaFileLogStrumento waits for the session list, so that incoming bytes
  ''' advance the progress bar.
  ''' </summary>
  Dim fg_serial As Boolean = False
  '#########################################################################
  Private Sub FormScaricoDati_HD37_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    fg_message = False
    fg_req_dump_break = False
    ToolStripButton6.Visible = False
    ' Setting TopMost on and then off brings the form to the front without keeping it above other
    ' windows.
    Me.TopMost = True
    Me.TopMost = False

    ' The parent stays disabled, which makes this form modal in effect; FormClosing enables it
    ' again.
    RenviFen.MDIParent1.Enabled = False
    Me.Text = StringaTesto(1107)
    Me.ToolStripButton6.Text = "Emergency dump"
    Me.ToolStripButton6.ToolTipText = "Emergency dump"
    ToolStripStatusLabel1.Text = ""
    ToolStripStatusLabel2.Text = ""
    ToolStripStatusLabel3.Text = ""
    ToolStripStatusLabel4.Text = ""
    ToolStripStatusLabel5.Text = StringaTesto(1142)

    ToolStripStatusLabel2.Visible = False
    ToolStripStatusLabel3.Visible = False
    ToolStripStatusLabel4.Visible = False


    ToolStripProgressBar1.Value = ToolStripProgressBar1.Minimum
    ToolStripProgressBar1.Visible = True

    ToolStripProgressBar2.Value = ToolStripProgressBar2.Minimum
    ToolStripProgressBar2.Visible = False

    DumpToolStripButton.Text = StringaTesto(1108)
    DumpToolStripButton.ToolTipText = StringaTesto(1108)
    ToolStripButton5.Text = StringaTesto(1109)
    ToolStripButton5.ToolTipText = StringaTesto(1109)
    ToolStripButton1.Text = StringaTesto(1110)
    ToolStripButton1.ToolTipText = StringaTesto(1110)
    ToolStripButton2.Text = StringaTesto(1111)
    ToolStripButton2.ToolTipText = StringaTesto(1111)
    ToolStripButton3.Text = StringaTesto(1112)
    ToolStripButton3.ToolTipText = StringaTesto(1112)
    ToolStripMenuItem2.Text = StringaTesto(1113)
    ToolStripMenuItem2.ToolTipText = StringaTesto(1113)

    'PER VISUALIZZARE IL PDF NELLA DATAGRID
    datagridCheckFile = New DataGridViewCheckBoxColumn
    dataGridView1.Columns.AddRange(New DataGridViewColumn() {datagridCheckFile})
    datagridCheckFile.HeaderText = "  "
    datagridCheckFile.Name = "datagridCheckFile"

    'PER VISUALIZZARE LA SESSIONE NELLA DATAGRID
    datagridSessione = New DataGridViewTextBoxColumn
    dataGridView1.Columns.AddRange(New DataGridViewColumn() {datagridSessione})
    datagridSessione.HeaderText = StringaTesto(1102)
    datagridSessione.Name = "datagridSessione"
    datagridSessione.Visible = True

    'PER VISUALIZZARE IL DATA INIZIO SESSIONE NELLA DATAGRID
    datagridInizio = New DataGridViewTextBoxColumn
    dataGridView1.Columns.AddRange(New DataGridViewColumn() {datagridInizio})
    datagridInizio.HeaderText = StringaTesto(1103)
    datagridInizio.Name = "datagridInizio"

    'PER VISUALIZZARE IL DATA FINE SESSIONE NELLA DATAGRID
    datagridFine = New DataGridViewTextBoxColumn
    dataGridView1.Columns.AddRange(New DataGridViewColumn() {datagridFine})
    datagridFine.HeaderText = StringaTesto(1104)
    datagridFine.Name = "datagridFine"


    'PER VISUALIZZARE IL NUMERO DI PAGINE NELLA DATAGRID
    datagridPagine = New DataGridViewTextBoxColumn
    dataGridView1.Columns.AddRange(New DataGridViewColumn() {datagridPagine})
    datagridPagine.HeaderText = StringaTesto(1105)
    datagridPagine.Name = "datagridPagine"

    'PER VISUALIZZARE IL NUMERO DI PAGINE NELLA DATAGRID
    datagridFromPagine = New DataGridViewTextBoxColumn
    dataGridView1.Columns.AddRange(New DataGridViewColumn() {datagridFromPagine})
    datagridFromPagine.HeaderText = "From Page"
    datagridFromPagine.Name = "datagridFromPagine"
    datagridFromPagine.Visible = False


    'PER VISUALIZZARE IL NUMERO DI PAGINE NELLA DATAGRID
    datagridToPagine = New DataGridViewTextBoxColumn
    dataGridView1.Columns.AddRange(New DataGridViewColumn() {datagridToPagine})
    datagridToPagine.HeaderText = "To Page"
    datagridToPagine.Name = "datagridToPagine"
    datagridToPagine.Visible = False

    'PER VISUALIZZARE LO STATO NELLA DATAGRID
    datagridState = New DataGridViewImageColumn
    dataGridView1.Columns.AddRange(New DataGridViewColumn() {datagridState})
    datagridState.HeaderText = "   "
    datagridState.Name = "datagridState"

    'PER VISUALIZZARE IL PERCORSO NELLA DATAGRID
    datagridPercorso = New DataGridViewTextBoxColumn
    dataGridView1.Columns.AddRange(New DataGridViewColumn() {datagridPercorso})
    ' Pads the header with Me.Width + 1 spaces (the loop in InserisciBlank runs from 0 to n),
    ' which widens the path column.
    datagridPercorso.HeaderText = StringaTesto(1106) & InserisciBlank(Me.Width)
    datagridPercorso.Name = "datagridPercorso"


    ' BaudRate and PortCom are set outside this form. The line settings are fixed at 8 data bits,
    ' no parity, one stop bit and no handshaking, with RTS and DTR raised.
    SerialPort1.BaudRate = BaudRate
    SerialPort1.PortName = PortCom
    SerialPort1.DataBits = 8
    SerialPort1.Parity = Parity.None
    SerialPort1.StopBits = StopBits.One
    SerialPort1.Handshake = Handshake.None
    SerialPort1.Encoding = System.Text.Encoding.Default
    SerialPort1.RtsEnable = True
    SerialPort1.DtrEnable = True


    ' Leaves only the checkbox column editable.
    dataGridViewReadOnly()

  End Sub
  '################################
  Private Sub AperturaSeriale()
    Dim myStr As String = ""

    ' A bare carriage return is sent, and the reply up to the next carriage return is read and
    ' thrown away. If no carriage return arrives within the read timeout, ReadTo throws.
    SerialPort1.ReadTimeout = 3000
    SerialPort1.Write("" & Chr(13))

    myStr = SerialPort1.ReadTo(Chr(13))
    SerialPort1.DiscardInBuffer()

    If SerialPort1.BytesToRead > 0 Then myStr = SerialPort1.ReadExisting

  End Sub
  '#########################################################################
  Private Sub FormScaricoDati_HD37_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
    Dim ex As Exception
    Try
      Me.Cursor = Cursors.WaitCursor
      ' The form is enabled again inside RicercaFileLogStrumento, or below when the port is not
      ' used or cannot be read.
      Me.Enabled = False
      ToolStripStatusLabel1.Text = StringaTesto(1119)
      Me.Refresh()


      ' The port is opened only when SerialON is above 1. Otherwise the form stays empty but
      ' usable.
      If SerialON > 1 Then
        SerialPort1.Open()
        AperturaSeriale()
        RicercaFileLogStrumento()
      Else
        Me.Cursor = Cursors.Default
        Me.Enabled = True
      End If

      ToolStripProgressBar1.Visible = False
    Catch ex
      Me.Cursor = Cursors.Default
      Me.Enabled = True
      MessageBox.Show(ex.Message, StringaTesto(572), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Try
  End Sub
  '#########################################################################
  Private Sub RicercaFileLogStrumento()
    Dim st As String
    Dim i As Integer
    Dim k As Integer = 0
    NumeroFileStrumento = 0
    If SerialPort1.IsOpen Then

      ' Clears whatever the wake-up exchange left in the buffer, so that ReadTo sees only the
      ' reply to "LR".
      SerialPort1.DiscardInBuffer()
      SerialPort1.ReadTimeout = 14000
      SerialPort1.WriteTimeout = 3000

      ' Each attempt waits up to 14 s for the "|" that ends the reply. The counter k rises on
      ' every timeout or error. The first four failures resend the command, and the fifth closes
      ' the form, so at most five requests are made.
      Do
        SerialPort1.Write("LR" & Chr(13) & Chr(10))
        fg_serial = True

        NumeroFileStrumento = 0

        Try
          st = SerialPort1.ReadTo("|").Trim
          ' The "&" characters are stripped so that only the session lines reach ElencoSessioni.
          st = st.Replace("&", "").Trim
          fg_serial = False
          Exit Do 'OK

        Catch ex As Exception
          k += 1
          If k < 5 Then
          Else
            fg_serial = False
            Me.Close()  'abort
            Exit Sub
          End If
        End Try
      Loop




      fg_message = False
      ToolStripStatusLabel1.Text = ""
      ToolStripProgressBar1.Value = ToolStripProgressBar1.Minimum
      Me.Cursor = Cursors.Default
      Me.Enabled = True
      Me.TopMost = True
      Me.TopMost = False

      ' A False result means no valid session was found or the parse failed. The user is told, and
      ' the form closes before the arrays are sized.
      If ElencoSessioni(st) = False Then
        Dim result As MsgBoxStyle
        result = MessageBox.Show(StringaTesto(672), StringaTesto(572), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
        Exit Sub
      End If

      ' ReDim takes an upper bound, not a count. For example, 3 sessions become 2, which gives
      ' arrays indexed from 0 to 2. This value is never 0 here, because a count of 0 already
      ' closed the form above.
      If NumeroFileStrumento > 0 Then NumeroFileStrumento -= 1 'INDEX ZERO 


      'DIMENSIONO I VETTORI DEL DUMP CORRETTAMENTE IN BASE AL NUMERO DI SESSIONI
      ReDim VettoreElencoFileDump(NumeroFileStrumento)
      ReDim VettorePathFileDump(NumeroFileStrumento)

      For i = 0 To NumeroFileStrumento  'INDEX ZERO
        VettoreElencoFileDump(i) = 0
        VettorePathFileDump(i) = ""
      Next

    End If

  End Sub
  '#########################################################################
  Private Function ElencoSessioni(ByVal Sessioni As String) As Boolean 'st viene valorizzata con il numero di sessioni (1..64) e le diverse date.
    Dim TmpSessioni() As String = {}
    Dim ripristino() As String
    Dim TmpNumeroDiFile As Integer
    Dim freeBlocks As Integer
    Dim sessione(63) As String
    Dim FromDate(63) As String
    Dim ToDate(63) As String
    Dim FromPage(63) As Integer
    Dim ToPage(63) As Integer



    Try

      NumeroFileStrumento = 0
      TmpSessioni = Sessioni.Split(Chr(13))

      For i = 0 To 63
        ripristino = TmpSessioni(i).Split(CChar(";")) 'numerosessione-fromdata;todata;fromPage;ToPage ES:002-0003;11/08/2021 11:11:00; 04/05/11 11:00:00;0001;0300
        sessione(i) = ripristino(0).Trim 'numerosessione
        If sessione(i).Contains("-") Then
        Else
          FromDate(i) = ripristino(1)
          ToDate(i) = ripristino(2)
          FromPage(i) = Convert.ToInt32(ripristino(3))
          ToPage(i) = Convert.ToInt32(ripristino(4))
        End If
      Next

      ' The grid is cleared only after all 64 lines have parsed, so a reply that fails to parse
      ' leaves the earlier rows in place.
      dataGridView1.Rows.Clear()
      TmpNumeroDiFile = 0
      For i = 0 To 63
        If sessione(i).Contains("-") Then
        Else
          Call CreaCartellaSessione(sessione(i), FromDate(i), ToDate(i), FromPage(i).ToString, ToPage(i).ToString)
          TmpNumeroDiFile += 1
        End If
      Next
      NumeroFileStrumento = TmpNumeroDiFile

    Catch

    End Try

    If NumeroFileStrumento = 0 Then
      Return False
    Else
      Return True
    End If
  End Function
  '######################################################################
  Private Function CreaCartellaSessione(ByVal sessione As String, ByVal fromDate As String, ByVal toDate As String, ByVal fromPage As String, ByVal ToPage As String) As String
    Dim CartellaSessione As String
    Dim TmpNumerosessione As Integer

    CartellaSessione = sessione & "     " & fromDate & "     " & toDate & "     " & fromPage & " " & ToPage & "   "
    ' The row count before Add is the index of the new row.
    TmpNumerosessione = dataGridView1.Rows.Count
    dataGridView1.Rows.Add()

    dataGridView1.Rows.Item(TmpNumerosessione).Cells(0).Value = False
    dataGridView1.Rows.Item(TmpNumerosessione).Cells(1).Value = sessione
    dataGridView1.Rows.Item(TmpNumerosessione).Cells(2).Value = fromDate
    dataGridView1.Rows.Item(TmpNumerosessione).Cells(3).Value = toDate
    ' Convert.ToInt16 limits page numbers to 32767. A larger value throws, and ElencoSessioni
    ' catches the exception.
    dataGridView1.Rows.Item(TmpNumerosessione).Cells(4).Value = calcoloPagine(Convert.ToInt16(fromPage), Convert.ToInt16(ToPage))
    dataGridView1.Rows.Item(TmpNumerosessione).Cells(5).Value = fromPage
    dataGridView1.Rows.Item(TmpNumerosessione).Cells(6).Value = ToPage

    dataGridView1.Rows.Item(TmpNumerosessione).Cells(7).Value = My.Resources.Transparent
    dataGridView1.Rows.Item(TmpNumerosessione).Cells(8).Value = ""

    Return CartellaSessione
  End Function
  '###########################################
  Private Function calcoloPagine(ByVal fromPage As Integer, ByVal ToPage As Integer) As String
    Dim pag As Integer
    pag = ToPage - fromPage + 1
    calcoloPagine = pag.ToString("D4")

  End Function

  '#########################################################################
  Public Sub dataGridViewReadOnly()

    dataGridView1.ReadOnly = False
    datagridCheckFile.ReadOnly = False
    datagridSessione.ReadOnly = True
    datagridInizio.ReadOnly = True
    datagridFine.ReadOnly = True
    datagridPagine.ReadOnly = True
    datagridFromPagine.ReadOnly = True
    datagridToPagine.ReadOnly = True
    datagridState.ReadOnly = True
    datagridPercorso.ReadOnly = True

  End Sub
  '#########################################################################
  Private Function InserisciBlank(ByVal n As Integer) As String
    Dim st As String = ""
    If n > 0 Then
      Try
        For i = 0 To n
          st &= " "
        Next
      Catch ex As Exception
        st = ""
      End Try

    End If
    Return st

  End Function
  '#########################################################################
  Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
    Me.Close()

  End Sub
  '#########################################################################
  Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
    Dim i As Integer

    dataGridView1.ReadOnly = True
    For i = 0 To dataGridView1.Rows.Count - 1
      dataGridView1.Rows.Item(i).Cells(0).Value = True
    Next
    dataGridViewReadOnly()

  End Sub
  '#########################################################################
  Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
    Dim i As Integer

    dataGridView1.ReadOnly = True
    For i = 0 To dataGridView1.Rows.Count - 1
      dataGridView1.Rows.Item(i).Cells(0).Value = False
    Next
    dataGridViewReadOnly()

  End Sub
  '#########################################################################
  Private Sub DumpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DumpToolStripButton.Click
    Dim i As Integer
    Dim k As Integer
    fg_req_dump_break = False
    ' Commits a checkbox edit that is still in progress, so the last click counts as checked.
    dataGridView1.EndEdit()

    dataGridView1.ReadOnly = True
    ToolStripProgressBar1.Value = ToolStripProgressBar1.Minimum
    ToolStripProgressBar1.Visible = True

    Me.Cursor = Cursors.WaitCursor

    ' The first pass counts the checked rows, and the count sizes the four dump arrays. The second
    ' pass fills them in grid order.
    k = 0
    For i = 0 To dataGridView1.Rows.Count - 1
      If dataGridView1.Rows.Item(i).Cells(0).Value = True Then
        k += 1
      End If
    Next

    If k > 0 Then
      ReDim SessioniDump(k - 1)
      ReDim DataSessioniDump(k - 1)
      ReDim SessioniDumpIni(k - 1)
      ReDim SessioniDumpEnd(k - 1)

      k = 0
      For i = 0 To dataGridView1.Rows.Count - 1
        If dataGridView1.Rows.Item(i).Cells(0).Value = True Then

          ' Records which grid row the k-th selected session came from. VettoreElencoFileDump was
          ' sized to the full session count, so k never passes its bound.
          VettoreElencoFileDump(k) = i
          ' Builds the download command from the hidden page-range cells. For example, pages 1 to
          ' 300 give "KR 0001 0300".
          SessioniDump(k) = "KR " & Convert.ToInt32(dataGridView1.Rows.Item(i).Cells(5).Value).ToString("D4") & " " & Convert.ToInt32(dataGridView1.Rows.Item(i).Cells(6).Value).ToString("D4")
          SessioniDumpIni(k) = Convert.ToInt32(dataGridView1.Rows.Item(i).Cells(5).Value)
          SessioniDumpEnd(k) = Convert.ToInt32(dataGridView1.Rows.Item(i).Cells(6).Value)


          ' Flattens the start date into a token. For example, "11/08/2021 11:11:00" loses "/" and
          ' ":" to give "11082021 111100", and the space then becomes "_" to give
          ' "11082021_111100".
          Dim date_start As String = dataGridView1.Rows.Item(i).Cells(2).Value.ToString.Trim
          date_start = date_start.Replace("/", "")
          date_start = date_start.Replace(":", "")
          date_start = date_start.Replace("-", "")
          date_start = date_start.Replace(" ", "_")
          DataSessioniDump(k) = date_start
          k += 1
        End If

      Next


      ToolStripButton6.Visible = False
      ' The Dump button is disabled while ScaricoDati runs, so a second click cannot start another
      ' dump.
      DumpToolStripButton.Enabled = False
      ScaricoDati() 'dump start
      DumpToolStripButton.Enabled = True


    Else
      MessageBox.Show(StringaTesto(1117), StringaTesto(1116), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      Me.Cursor = Cursors.Default
    End If

    dataGridViewReadOnly()

  End Sub
  '#########################################################################
  Private Function Controllo_stringa(ByVal stx As String) As String
    If stx.Length = 1 Then
      Return "0" & stx
    Else
      Return stx
    End If
  End Function
  '#########################################################################
  Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
    Dim bidi As MsgBoxStyle
    Dim car As String = ""
    dataGridView1.ReadOnly = True
    ' The confirmation box defaults to Cancel, so pressing Enter does not erase by accident.
    bidi = MessageBox.Show(StringaTesto(670), StringaTesto(572), MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
    If bidi = MsgBoxResult.Ok Then
      SerialPort1.DiscardInBuffer()
      ' ReadByte waits up to 14 s, as the dump's reads do, for the reply to the erase command;
      ' without one, nothing is cleared.
      SerialPort1.ReadTimeout = 14000
      SerialPort1.WriteTimeout = 3000
      SerialPort1.Write("LE" & Environment.NewLine)
      Try
        car = Convert.ToChar(SerialPort1.ReadByte())
      Catch ex As Exception
      End Try

      ' A reply of "&" counts as confirmation. Only then are the grid rows and TextBox1 cleared.
      If car = "&" Then
        bidi = MessageBox.Show(StringaTesto(671), StringaTesto(572), MessageBoxButtons.OK, MessageBoxIcon.Information)
        dataGridView1.Rows.Clear()
        TextBox1.Text = ""
      End If
    End If
    dataGridViewReadOnly()

  End Sub
  '#########################################################################
  Private Sub FormScaricoDati_HD37_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    ' The port is closed here, whichever way the form closes: the Close button, an abort after
    ' retries, or an empty session list.
    If SerialPort1.IsOpen Then
      SerialPort1.Close()
    End If

    ' Refreshes whichever tree MDIParent1 is showing, so that newly downloaded files appear there.
    If MDIParent1.ExpTree1.Visible = True Then
      MDIParent1.CaricaDirectory()
      MDIParent1.ExpTree1.Refresh()
    Else
      MDIParent1.ExpTree2.Refresh()
    End If
    RenviFen.MDIParent1.Enabled = True

  End Sub

  '#########################################################################
  Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
    Dim tmpSTato As Integer
    Dim indice As Integer
    Try
      'Trova riga selezionata
      'Controllo se ho una selezione sicuramente valida...
      Dim st As String
      ' Looks for the first row whose state is exactly &H61. If none matches, the loop ends with
      ' indice equal to Rows.Count, and the range check below skips everything.
      For indice = 0 To dataGridView1.Rows.Count - 1
        tmpSTato = dataGridView1.Rows.GetRowState(indice)
        If tmpSTato = &H61 Then Exit For
      Next indice

      If indice >= 0 And indice < dataGridView1.Rows.Count Then
        st = dataGridView1.Rows(indice).Cells(8).Value.ToString
        If st = "" Then Exit Sub
        'Pulizia stringa dai doppi \

        If st.Contains("\\") Then st = st.Replace("\\", "\")

        If st.Contains(".dlg") Then

          csiPathFile = st
          Dim stTmp() As String = st.Split("\")
          csiNameFile = stTmp(stTmp.Length - 1)
          xName = csiNameFile
          xPath = csiPathFile

          ' The path is rebuilt under DirectFiles, with the file name used as both the folder and
          ' the file. For example, "x.dlg" gives DirectFiles & "\x.dlg\x.dlg".
          ' AperturaAutomaticaFile and FileDiLavoro then pass it to the code that opens it.
          csiPathFile = DirectFiles & "\" & xName & "\" & csiNameFile
          AperturaAutomaticaFile = True
          FileDiLavoro = csiPathFile

        Else
          'non è un dlg
          MessageBox.Show(StringaTesto(902), StringaTesto(318), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
      End If

    Catch ex As Exception
      Me.Enabled = True
      MessageBox.Show(StringaTesto(902), StringaTesto(318), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      Me.Enabled = True
    End Try
  End Sub
  '#########################################################################
  Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

    ' DataReceived runs on a port thread, so the progress step is posted to the UI thread with
    ' BeginInvoke.
    If fg_serial = True Then
      Me.BeginInvoke(New MethodInvoker(AddressOf AvanzaProgresso))
    End If
  End Sub
  '#########################################################################
  Private Sub AvanzaProgresso()
    ' The bar stops at its maximum, however many chunks arrive.
    If ToolStripProgressBar1.Value < ToolStripProgressBar1.Maximum Then ToolStripProgressBar1.Value += 1
  End Sub
  '#########################################################################
  Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    fg_req_dump_break = True
  End Sub

    Private Sub ToolStripButton4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        FormhelpDumpView.Show()
    End Sub


    '#########################################################################
    '#########################################################################
    '#########################################################################
    Private Sub FormScaricoDati_HD37_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
          Handles Me.KeyPress, dataGridView1.KeyPress, ToolStrip1.KeyPress, SplitContainer1.KeyPress, TextBox1.KeyPress, StatusStrip1.KeyPress, StatusStrip2.KeyPress

        'If non è stato premuto CTRL non fa nulla
        If nonNumberEntered = True Then
            ' A key pressed after Ctrl that was not Z clears the Ctrl state, and nothing else
            ' happens.
            If CntrZ = False Then
                nonNumberEntered = False
                Exit Sub
            End If
        End If

        If nonNumberEntered = True Then
            If CntrZ = True Then
                ' Ctrl+Z is consumed and toggles the emergency-dump button.
                e.Handled = True
                If ToolStripButton6.Visible = True Then
                    ToolStripButton6.Visible = False
                Else
                    ToolStripButton6.Visible = True
                End If
            End If
        End If

    End Sub
    '#########################################################################
    Private Sub FormScaricoDati_HD37_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
  Handles Me.KeyDown, dataGridView1.KeyDown, ToolStrip1.KeyDown, SplitContainer1.KeyDown, TextBox1.KeyDown, StatusStrip1.KeyDown, StatusStrip2.KeyDown

        CntrZ = False
        'VERIFICA CHE POSSANO ESSERE TASTI CTRL+ Z
        If nonNumberEntered = True Then
            ' When the previous KeyDown had Ctrl held, this key marks Ctrl+Z.
            If e.KeyValue = &H5A Then 'ricerca la coppia CNTRL + z

                Dim tasto1 As Integer
                tasto1 = 0
                CntrZ = True

            End If
        Else
            CntrZ = False
        End If
        '----------------


        nonNumberEntered = False
        'memorizzo il controllo
        If e.Control Then
            nonNumberEntered = True
        End If

    End Sub
    '#########################################################################
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ToolStripButton6.Visible = False
        ' The normal Dump button is disabled during the emergency dump, so the two cannot run
        ' together.
        DumpToolStripButton.Enabled = False
        EmergencyDump()
        DumpToolStripButton.Enabled = True
    End Sub


End Class
