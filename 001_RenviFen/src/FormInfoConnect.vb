Imports System.IO
Public Class FormInfoConnect

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        'carico immagine HD32.3TC 
        Dim fs As FileStream
        Dim fname = String.Format("{0}{1}HD32.3TC.png", My.Application.Info.DirectoryPath, System.IO.Path.DirectorySeparatorChar)
        fs = New FileStream(fname, FileMode.Open, FileAccess.Read)
        ' The stream is opened with FileMode.Open, so a missing image file throws here and the
        ' form cannot be constructed.
        PictureBox_HD32_3TC.Image = New Bitmap(Image.FromStream(fs))
        fs.Close()

        'caricamento immagine HD21ABE17
        fname = String.Format("{0}{1}HD21ABE17.png", My.Application.Info.DirectoryPath, System.IO.Path.DirectorySeparatorChar)
        fs = New FileStream(fname, FileMode.Open, FileAccess.Read)
        PictureBox_HD21ABE17.Image = New Bitmap(Image.FromStream(fs))
        fs.Close()

        'caricamento immagine HD32.1 fronte
        fname = String.Format("{0}{1}HD32.1fronte.jpg", My.Application.Info.DirectoryPath, System.IO.Path.DirectorySeparatorChar)
        fs = New FileStream(fname, FileMode.Open, FileAccess.Read)
        PictureBox_HD32_1.Image = New Bitmap(Image.FromStream(fs))
        fs.Close()

        'caricamento immagine HD32.3 fronte
        fname = String.Format("{0}{1}HD32.3fronte.jpg", My.Application.Info.DirectoryPath, System.IO.Path.DirectorySeparatorChar)
        fs = New FileStream(fname, FileMode.Open, FileAccess.Read)
        PictureBox_HD32_3.Image = New Bitmap(Image.FromStream(fs))
        fs.Close()

        'controllo se esiste il file impostazioni
        ' se non esiste lo creo altrimenti lo carico
        Dim FileEsiste = System.IO.File.Exists(String.Format("{0}{1}ConnectionType.txt", Variabili.DirectFiles, System.IO.Path.DirectorySeparatorChar))
        ' On first run the file is created as "1;1", meaning show this dialog at connection and
        ' HD32.3TC selected.
        If FileEsiste = False Then
            'scrivo riga
            System.IO.File.WriteAllText(String.Format("{0}{1}ConnectionType.txt", Variabili.DirectFiles, System.IO.Path.DirectorySeparatorChar), "1" + ";" + "1")
        End If
        ' The settings file holds "show;device". Each field counts as true only when it is exactly
        ' "1" after trimming. If the text has no ';', valori has one element and valori(1) throws.
        Dim valori() As String = File.ReadAllText(String.Format("{0}{1}ConnectionType.txt", Variabili.DirectFiles, System.IO.Path.DirectorySeparatorChar)).Trim().Split(Convert.ToChar(";"))
        If valori(0).Trim = "1" Then
            'apro form
            Variabili.fg_Select_device_show_on_connect = True
        Else
            Variabili.fg_Select_device_show_on_connect = False
        End If
        ' Any value other than "1", including an empty field, selects the other instrument family.
        If valori(1).Trim = "1" Then
            Variabili.fg_HD32_3TC_device_selected = True
        Else
            Variabili.fg_HD32_3TC_device_selected = False
        End If
    End Sub


    ''' <summary>
    ''' Exactly one of the two buttons is enabled. The folder choice is for HD32.3TC and the serial
    ''' port setup is for the other family.
    ''' </summary>
    Private Sub AbilitazioneButton()
        '------------
        'abilita/disabilita Button3 se è selezionato o meno HD32.3tc
        '------------
        If RadioButton1.Checked = True Then
            Button3.Enabled = True
            Bt_ConnectioSetup.Enabled = False
        Else
            Button3.Enabled = False
            Bt_ConnectioSetup.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' This handles both radio buttons, so a switch raises it twice, once for the button losing its
    ''' check and once for the one gaining it. Both runs read only RadioButton1, so they reach the
    ''' same state.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        '------------
        ' aggiorna la variabile che definisce la tipologia di strumento da connettere
        '- vero HD32.3TC
        '- falso HD32.3TC thermal microclimate
        '------------
        Variabili.fg_HD32_3TC_device_selected = RadioButton1.Checked
        With MDIParent1

            ' HD32.3TC shows Import and hides Dump and the status labels. The other family does
            ' the reverse, and the wait form's label follows the same rule.
            If Variabili.fg_HD32_3TC_device_selected = True Then
                .TSB_Import.Visible = True
                .TSM_Import.Visible = True
                .TSB_Dump.Visible = False
                .TSM_Dump.Visible = False
                .ToolStripStatusLabel2.Visible = False
                .ToolStripStatusLabel1.Visible = False
                FormWaitNewConnection.ToolStripStatusLabel2.Visible = False
            Else
                .TSB_Import.Visible = False
                .TSM_Import.Visible = False
                .TSB_Dump.Visible = True
                .TSM_Dump.Visible = True
                .ToolStripStatusLabel2.Visible = True
                .ToolStripStatusLabel1.Visible = True
                FormWaitNewConnection.ToolStripStatusLabel2.Visible = True
            End If

        End With

        'aggiorna abilitazione pulsanti
        AbilitazioneButton()

    End Sub

    ''' <summary>
    ''' Settings are written before closing, and fg_connection_request tells the caller to connect.
    ''' </summary>
    Private Sub Bt_apply_Click(sender As Object, e As EventArgs) Handles Bt_apply.Click
        '------------
        ' salva le impustazioni e chiude
        '------------
        'salvo parametri
        SaveParameters()

        'modifico stato dello stumento da connettere
        ' se HD32.3TC abilito selezione import e setup
        With MDIParent1
            ' The main window is re-enabled only for HD32.3TC. For the other family its enabled
            ' state is left as it was.
            If Variabili.fg_HD32_3TC_device_selected = True Then
                .Enabled = True
                .TSM_Dump.Enabled = True

                'aggiorna funzioni con connessione
                .Refresh()
            End If
        End With

        'segnalo che devo connettermi
        Variabili.fg_connection_request = True

        'chiudo form
        Me.Close()
    End Sub

    ''' <summary>
    ''' LoadParameters re-reads the file and resets the radio buttons, which raises CheckedChanged
    ''' and restores the menus to the saved choice.
    ''' </summary>
    Private Sub Bt_exit_Click(sender As Object, e As EventArgs) Handles Bt_exit.Click
        '------------
        ' ripristina impostazioni e chiude
        '------------
        'seleziono opzione precedente
        LoadParameters()
        'segnalo nessuna connessione richiesta
        Variabili.fg_connection_request = False
        'chiudo form
        Me.Close()
    End Sub

    ''' <summary>
    ''' This writes the same "show;device" format the constructor reads. For example, a ticked
    ''' checkbox with the second family chosen gives "1;0".
    ''' </summary>
    Private Sub SaveParameters()
        '------------
        ' salva le impostazioni di connessione 
        '------------
        'aggiorna variabile con scelta strumento da gestire
        Variabili.fg_HD32_3TC_device_selected = RadioButton1.Checked

        'aggiorna valore apertura automatica form di scelta device
        Variabili.fg_Select_device_show_on_connect = CheckBox1.Checked

        'stringa di dati per file impostazioni
        Dim str_dati As String = ""
        'visualizzazione selezione device
        If Variabili.fg_Select_device_show_on_connect = True Then
            str_dati &= "1"
        Else
            str_dati &= "0"
        End If

        'selezionataHD32.3TC
        If Variabili.fg_HD32_3TC_device_selected = True Then
            str_dati &= ";1"
        Else
            str_dati &= ";0"
        End If

        'carico su disco
        System.IO.File.WriteAllText(String.Format("{0}{1}ConnectionType.txt", Variabili.DirectFiles, System.IO.Path.DirectorySeparatorChar), str_dati)

    End Sub

    ''' <summary>
    ''' This repeats the constructor's file handling and then selects a radio button. A change of
    ''' selection raises CheckedChanged, which also updates the menus and the button enabling.
    ''' </summary>
    Private Sub LoadParameters()
        '------------
        ' carica impostazioni all'apertura del programma
        '------------
        ' controllo se esiste il file impostazioni
        ' se non esiste lo creo altrimenti lo carico
        Dim FileEsiste = System.IO.File.Exists(String.Format("{0}{1}ConnectionType.txt", Variabili.DirectFiles, System.IO.Path.DirectorySeparatorChar))
        If FileEsiste = False Then
            'scrivo riga
            System.IO.File.WriteAllText(String.Format("{0}{1}ConnectionType.txt", Variabili.DirectFiles, System.IO.Path.DirectorySeparatorChar), "1" + ";" + "1")
        End If
        Dim valori() As String = File.ReadAllText(String.Format("{0}{1}ConnectionType.txt", Variabili.DirectFiles, System.IO.Path.DirectorySeparatorChar)).Trim().Split(Convert.ToChar(";"))
        'gestione apertura form selezione device
        If valori(0).Trim = "1" Then
            'visualizzazione selezione device
            Variabili.fg_Select_device_show_on_connect = True
        Else
            Variabili.fg_Select_device_show_on_connect = False
        End If

        'gestione device selezionato per connessione
        If valori(1).Trim = "1" Then
            'selezionata = True
            Variabili.fg_HD32_3TC_device_selected = True

        Else
            'selezionata = False
            Variabili.fg_HD32_3TC_device_selected = False

        End If

        'seleziono strumento
        With MDIParent1
            If Variabili.fg_HD32_3TC_device_selected = True Then
                'seleziono opzione disponibili per HD32.3TC
                .ToolStripStatusLabel2.Visible = False
                .ToolStripStatusLabel1.Visible = False
                FormWaitNewConnection.ToolStripStatusLabel2.Visible = False
                ' Checking RadioButton1 already clears RadioButton2, because both sit in the same
                ' container.
                RadioButton1.Checked = True
                RadioButton2.Checked = False
            Else
                'seleziono opzione disponibili per thermal microclimate
                .ToolStripStatusLabel2.Visible = True
                .ToolStripStatusLabel1.Visible = True
                FormWaitNewConnection.ToolStripStatusLabel2.Visible = True
                RadioButton1.Checked = False
                RadioButton2.Checked = True
            End If
        End With

    End Sub

    ''' <summary>
    ''' The folder is saved to DirHD32_3TC.txt only when the user confirms with OK. On cancel, the
    ''' variable, the file and the main window stay unchanged.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'selezione cartella di lavoro per il salvaggio dei dati HD32.3TC
        Dim fbd As New FolderBrowserDialog With {
            .SelectedPath = Variabili.CartellaDiLavoro_HD32_3TC
        }
        Dim result As DialogResult = fbd.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            Try
                Variabili.CartellaDiLavoro_HD32_3TC = fbd.SelectedPath
                Label2.Text = Variabili.CartellaDiLavoro_HD32_3TC

                'aggiorno e salvo impostazioni selezioanta
                System.IO.File.WriteAllText(String.Format("{0}{1}DirHD32_3TC.txt", Variabili.DirectFiles, System.IO.Path.DirectorySeparatorChar), Variabili.CartellaDiLavoro_HD32_3TC)

            Catch ex As Exception
                Throw ex
            End Try
            'abilita MDIparents1
            MDIParent1.Enabled = True
            'aggiorna legenda
            MDIParent1.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Load runs after the constructor, so the settings file already exists and
    ''' fg_Select_device_show_on_connect is already set before CheckBox1 reads it.
    ''' </summary>
    Private Sub FormInfoConnect_Load(sender As Object, e As EventArgs) Handles Me.Load
        '----------------------
        ' imposto e carico traduzioni 
        '----------------------
        Me.Text = "RenviFen"
        Label1.Text = Dizionario.StringaTesto(3380) 'Select Operative Mode
        Label2.Text = Variabili.CartellaDiLavoro_HD32_3TC
        Bt_apply.Text = Dizionario.StringaTesto(3381) 'OK
        Bt_exit.Text = Dizionario.StringaTesto(3382) 'Exit
        Button3.Text = Dizionario.StringaTesto(3383) 'Select Directory
        Bt_ConnectioSetup.Text = Dizionario.StringaTesto(3384)
        Dim desc As String = "HD32.3TC Thermal Comfort"
        RadioButton1.Text = desc
        CheckBox1.Text = Dizionario.StringaTesto(3385) 'Show this dialog at Connection
        If Variabili.fg_Select_device_show_on_connect = True Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
        Label5.Text = Dizionario.StringaTesto(3386) 'Other Available Device
        Dim str As String = "" 'testo per Label3
        str &= "HD32.1 Thermal Microclimate"
        str &= Environment.NewLine
        str &= "HD32.2 WBGT Index"
        str &= Environment.NewLine
        str &= "HD32.3 WBGT - PMV"
        str &= Environment.NewLine
        str &= "HD37AB1347 Indoor Air Quality"
        str &= Environment.NewLine
        str &= "HD21AB17 Indoor Air Quality"
        str &= Environment.NewLine
        str &= "HD21AB Indoor Air Quality"
        Label3.Text = str
        ' RadioButton2 has no text of its own. Label3 shows the device list beside it, and
        ' clicking that list selects the button.
        RadioButton2.Text = ""  'gestione selezione a vuoto
        'devo caricare le impostazioni correnti
        LoadParameters()
        'modifco lo stato dei pulsanti 
        AbilitazioneButton()

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        'gestione selezione testo su radio  senza seleziona su image
        RadioButton2.Checked = True
        ' CheckedChanged fires only when the value changes, so this keeps the flag false even if
        ' RadioButton2 was already checked.
        Variabili.fg_HD32_3TC_device_selected = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Bt_ConnectioSetup.Click
        '----------
        'imposto porta com connessione HD32.3TC
        '----------
        'cerco le porte COM disponibili

        Dim ports() As String = System.IO.Ports.SerialPort.GetPortNames

        ' With no COM ports the user is warned and the setup dialog is not opened.
        If ports.Length = 0 Then
            System.Windows.Forms.MessageBox.Show(Dizionario.StringaTesto(3387), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Exit Sub
        End If

        'apro maschera
        FormImpostaConnessioneSeriale.ShowDialog()

    End Sub


End Class
