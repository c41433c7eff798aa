' The main MDI window's constructor sets up the per-user data folder and the stored database
' session before the form is used. It shows a splash form, calls the serial, directory and string
' loaders, then writes any missing settings files with defaults and copies any missing resources
' from the application folder. It then reads back the default clo/met values, two connection-type
' flags that decide which toolbar and menu items are visible, and the session row in
' MySQL_CurrentSession.xml, whose password field is decrypted with RijndaelSimple. CopiaFileMySQL
' builds and starts a local MySQL server as a Windows service from a bundled folder, and CopiaFile
' empties the data folder and refills it from the application folder.
Imports System
Imports System.Data
Imports System.Text
Imports System.IO
Imports System.Threading

Imports MySql.Data
Imports MySql.Data.MySqlClient

Imports ExpTreeLib
Imports System.Security.Cryptography

Imports System.Xml
Imports System.Net.Sockets

Imports System.Runtime.InteropServices

Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html

Imports System.Data.OleDb

Imports Microsoft.Win32

Imports System.Drawing.Drawing2D

Imports System.Security
Imports Microsoft.VisualBasic.Devices
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Drawing.Printing
Imports System.Collections.Generic
Imports System.Math
Imports System.ServiceProcess
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Deployment.Compression
Imports Microsoft.Deployment.Compression.Cab


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    Dim fg_button1 As Boolean = True
    ''' <summary>
    ''' Starts at the earliest value a Date can hold, the same as Date.MinValue.
    ''' </summary>
    Dim testTime As Date = New Date(1, 1, 1, 0, 0, 0)
    Private m_ChildFormNumber As Integer = 0

    Public Sub New()
        MyBase.New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        TSS_Command.Text = "" ' fa finta di cancellare per togliere il testo che è stato messo per vedere la riga sul designer
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False


        ' Blanks the status label so nothing shows until a connection state is set.
        MySQL_status.Text = ""

        ' Refresh forces the splash form to paint now, because the following Sleep blocks this
        ' thread for 3000 ms and no paint message would be handled during the wait.
        FormSplashScreen.Show()
        FormSplashScreen.Refresh()
        System.Threading.Thread.Sleep(3000)
        FormSplashScreen.Close()


        ' Makes the explorer tree fill its container, and attaches the system image lists to Lv1,
        ' once with True and once with False as the second argument.
        ExpTree1.Dock = DockStyle.Fill
        SystemImageListManager.SetListViewImageList(Lv1, False, False)
        SystemImageListManager.SetListViewImageList(Lv1, True, False)

        ' non funzionava l'import del file .csv e per l'azzeramento della memoria
        Control.CheckForIllegalCrossThreadCalls = False

        ' These three loaders run before anything below, because every later file path is built on
        ' DirectFiles and the default session name comes from StringaTesto.
        Call ConfiguraSeriale()

        Call CaricaDirectory()

        Call CaricaStringhe()

        ' *********** x installation *******************
        If System.IO.File.Exists(String.Format("{0}{1}default_clo_met.txt", DirectFiles, Path.DirectorySeparatorChar)) = False Then
            ' Default content has the form key=value;key=value, and it is the same text that is
            ' written back below when parsing fails.
            Dim s_default As String = "clo=1;met=1"
            File.WriteAllText(String.Format("{0}{1}default_clo_met.txt", DirectFiles, Path.DirectorySeparatorChar), s_default, Encoding.UTF8)
        End If


        Dim fg_met_clo As Boolean = True
        Dim s_met_clo As String = File.ReadAllText(String.Format("{0}{1}default_clo_met.txt", DirectFiles, Path.DirectorySeparatorChar)).Trim()
        Dim s_met_clo_vet() As String = s_met_clo.Split(Convert.ToChar(";"))
        ' With fewer than two fields both defaults fall back to 1.0 and the flag is cleared, but a
        ' first field containing "=" is still parsed below and can override clo_default.
        If s_met_clo_vet.Length < 2 Then
            clo_default = 1.0
            met_default = 1.0
            fg_met_clo = False
        End If
        If s_met_clo_vet(0).Contains("=") = True Then
            Try
                clo_default = Convert.ToDouble(s_met_clo_vet(0).Split("="c)(1).Trim().Replace(".", SeparatoreDecimale))
            Catch ex As Exception
                clo_default = 1.0
                fg_met_clo = False
            End Try
        End If
        ' The length check keeps the index 1 access in range when the file holds a single field.
        If s_met_clo_vet.Length >= 2 AndAlso s_met_clo_vet(1).Contains("=") = True Then
            Try
                met_default = Convert.ToDouble(s_met_clo_vet(1).Split("="c)(1).Trim().Replace(".", SeparatoreDecimale))
            Catch ex As Exception
                met_default = 1.0
                fg_met_clo = False
            End Try
        End If
        ' Any failed field rewrites the whole file with the 1/1 defaults, even if the other field
        ' parsed correctly and was kept in memory.
        If fg_met_clo = False Then
            File.WriteAllText(String.Format("{0}{1}default_clo_met.txt", DirectFiles, Path.DirectorySeparatorChar), "clo=1;met=1", Encoding.UTF8)
        End If


        ' *********** x installation *******************
        If System.IO.File.Exists(String.Format("{0}{1}scale_scroll.txt", DirectFiles, Path.DirectorySeparatorChar)) = False Then
            ' Written only when missing, so values already saved by the user are never replaced
            ' here.
            Dim s_default As String = "10;0"
            File.WriteAllText(String.Format("{0}{1}scale_scroll.txt", DirectFiles, Path.DirectorySeparatorChar), s_default, Encoding.UTF8)
        End If

        '*******************

        If File.Exists(String.Format("{0}{1}ColorList.txt", DirectFiles, Path.DirectorySeparatorChar)) = False Then
            ' Written only on first run; an existing list is left as it is.
            File.WriteAllText(String.Format("{0}{1}ColorList.txt", DirectFiles, Path.DirectorySeparatorChar), "-65536, -16776961, -16744448, -5952982, -2987746, -6632142, -8355840, -4343957, -6270419, -1120086, -3308225, -2968436, -989556, -4684277, -8388608, -9728477, -10496, -16728065, -65281, -38476, -6943, -12525360, -40121, -2180985, -13447886, -8355712, -65281, -16, -7114533, -744352, -12156236", Encoding.UTF8)
        End If


        If File.Exists(String.Format("{0}{1}ColorGraph.txt", DirectFiles, Path.DirectorySeparatorChar)) = False Then
            File.WriteAllText(String.Format("{0}{1}ColorGraph.txt", DirectFiles, Path.DirectorySeparatorChar), "-1, -16777216", Encoding.UTF8)
        End If
        ' ********************
        '   x installation

        Dim DirectAppl As String = String.Format("{0}{1}", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar)
        Dim DirectFi As String = String.Format("{0}{1}", DirectFiles, Path.DirectorySeparatorChar)
        ' Each resource is copied only when absent, so a file already in the data folder is kept
        ' even though the copy itself would overwrite.
        If File.Exists(String.Format("{0}{1}white.bmp", DirectFiles, Path.DirectorySeparatorChar)) = False Then
            File.Copy(DirectAppl + "white.bmp", DirectFi + "white.bmp", True)
        End If
        If File.Exists(String.Format("{0}{1}white.png", DirectFiles, Path.DirectorySeparatorChar)) = False Then
            File.Copy(DirectAppl + "white.png", DirectFi + "white.png", True)
        End If
        If File.Exists(String.Format("{0}{1}ConfigSog.txt", DirectFiles, Path.DirectorySeparatorChar)) = False Then
            File.Copy(DirectAppl + "ConfigSog.txt", DirectFi + "ConfigSog.txt", True)
        End If
        If File.Exists(String.Format("{0}{1}License_ENG.txt", DirectFiles, Path.DirectorySeparatorChar)) = False Then
            File.Copy(DirectAppl + "License_ENG.txt", DirectFi + "License_ENG.txt", True)
        End If
        If File.Exists(String.Format("{0}{1}License_ITA.txt", DirectFiles, Path.DirectorySeparatorChar)) = False Then
            File.Copy(DirectAppl + "License_ITA.txt", DirectFi + "License_ITA.txt", True)
        End If

        '***********************************************************************
        ' immagine Bianca
        '***********************************************************************
        ' Image_StreamWhite mi serve per rispondere alla query From SAMPLINGS
        '  quando non c'è più immagine da visualizzare nella hard disk del pc
        Using ds_stream As MemoryStream = New System.IO.MemoryStream
        ' The nested Using blocks keep the file stream open for as long as the Image exists, which
        ' GDI+ requires for images loaded from a stream, and they dispose the image before the
        ' stream.
        Using str_whiteBMP As System.IO.FileStream = New System.IO.FileStream(String.Format("{0}{1}white.bmp", DirectFiles, Path.DirectorySeparatorChar), FileMode.Open, FileAccess.Read)
        Using img_white As System.Drawing.Image = System.Drawing.Image.FromStream(str_whiteBMP)
        ' The white image is decoded and saved again as BMP into memory, so Image_StreamWhite
        ' holds a complete BMP byte array.
        img_white.Save(ds_stream, System.Drawing.Imaging.ImageFormat.Bmp)
        ' ToArray copies only the written bytes. Its size is ds_stream.Length, not the
        ' capacity.
        Image_StreamWhite = ds_stream.ToArray()
        End Using
        ds_stream.Close()
        str_whiteBMP.Close()
        End Using
        End Using
        '***********************************************************************
        ' immagine Bianca
        '***********************************************************************


        ' per gestire MySQL

        Dim UserId_Generica As String = "root" ' utente minimale come password
        ' The default password stored in a new session file is the encrypted form of this text,
        ' made with the same RijndaelSimple parameters that are used to decrypt it below.
        Dim UserId_Generica_enc As String = RijndaelSimple.Encrypt(UserId_Generica, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)
        dataCurr_MySQL.Rows.Clear()

        ' The six string columns are added here, so dataCurr_MySQL must not already hold columns
        ' with these names when the constructor runs.
        dataCurr_MySQL.Columns.Add("Id_MySQL", Type.GetType("System.String"))
        dataCurr_MySQL.Columns.Add("SessionName_MySQL", Type.GetType("System.String"))
        dataCurr_MySQL.Columns.Add("Server_MySQL", Type.GetType("System.String"))
        dataCurr_MySQL.Columns.Add("UserId_MySQL", Type.GetType("System.String"))
        dataCurr_MySQL.Columns.Add("Password_MySQL", Type.GetType("System.String"))
        dataCurr_MySQL.Columns.Add("Port_MySQL", Type.GetType("System.String"))

        fg_first_Mysql_connection = False

        ' On first run a single default session row is written with its schema, so the ReadXml
        ' below can restore the columns, and fg_first_Mysql_connection marks this as the first
        ' connection.
        If System.IO.File.Exists(String.Format("{0}{1}MySQL_CurrentSession.xml", DirectFiles, Path.DirectorySeparatorChar)) = False Then
            dataCurr_MySQL.Rows.Clear()
            dataCurr_MySQL.Rows.Add(1)
            dataCurr_MySQL.Rows(0)(0) = "1"
            dataCurr_MySQL.Rows(0)(1) = StringaTesto(2472) ' Default session name
            dataCurr_MySQL.Rows(0)(2) = "127.0.0.1"
            dataCurr_MySQL.Rows(0)(3) = "root"
            dataCurr_MySQL.Rows(0)(4) = UserId_Generica_enc
            dataCurr_MySQL.Rows(0)(5) = "23306"
            dataCurr_MySQL.WriteXml(String.Format("{0}{1}MySQL_CurrentSession.xml", DirectFiles, Path.DirectorySeparatorChar), XmlWriteMode.WriteSchema)
            dataCurr_MySQL.Rows.Clear()
            fg_first_Mysql_connection = True 'prima connessione
        End If
        dataCurr_MySQL.Rows.Clear()
        ' Only row 0 is used: column 2 is the server, 3 the user, 4 the encrypted password and 5
        ' the port. A file with no rows would make these accesses throw.
        dataCurr_MySQL.ReadXml(String.Format("{0}{1}MySQL_CurrentSession.xml", DirectFiles, Path.DirectorySeparatorChar))
        Server_MySQL_Text = dataCurr_MySQL.Rows(0)(2).ToString
        UserId_MySQL_Text = dataCurr_MySQL.Rows(0)(3).ToString
        UserId_Generica_enc = dataCurr_MySQL.Rows(0)(4).ToString
        ' The stored value is decrypted, so Password_MySQL_Text holds plain text while the file
        ' keeps only the encrypted form.
        UserId_Generica = RijndaelSimple.Decrypt(UserId_Generica_enc, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)
        Password_MySQL_Text = UserId_Generica
        Port_MySQL_Text = dataCurr_MySQL.Rows(0)(5).ToString
        fg_creoDataBase_InfoNet_MySQL = False ' da creare
        fg_creoDataBase_DatiNet_MySQL = False  ' da creare

        If File.Exists(String.Format("{0}{1}ConnectionType.txt", DirectFiles, Path.DirectorySeparatorChar)) = False Then
            ' Default is "1;1", which sets both connection flags below to True.
            File.WriteAllText(String.Format("{0}{1}ConnectionType.txt", DirectFiles, Path.DirectorySeparatorChar), "1;1")
        End If
        Dim s_ConnectionType As String = File.ReadAllText(String.Format("{0}{1}ConnectionType.txt", DirectFiles, Path.DirectorySeparatorChar)).Trim()
        Dim s_ConnectionType_vet() As String = s_ConnectionType.Split(Convert.ToChar(";"))
        ' Each field is compared as text after trimming: "0;1" gives False then True, and any
        ' value other than "1" counts as False. A file without a ";" makes index 1 throw.
        If s_ConnectionType_vet(0).Trim() = "1" Then
            fg_Select_device_show_on_connect = True
        Else
            fg_Select_device_show_on_connect = False
        End If
        If s_ConnectionType_vet(1).Trim() = "1" Then
            fg_HD32_3TC_device_selected = True
        Else
            fg_HD32_3TC_device_selected = False
        End If

        ' The two modes are exclusive: Import items and hidden status labels for one, Dump items
        ' and visible status labels for the other, including the label on FormWaitNewConnection.
        If fg_HD32_3TC_device_selected = True Then
            TSB_Import.Visible = True
            TSM_Import.Visible = True
            TSB_Dump.Visible = False
            TSM_Dump.Visible = False
            ToolStripStatusLabel2.Visible = False
            ToolStripStatusLabel1.Visible = False
            FormWaitNewConnection.ToolStripStatusLabel2.Visible = False
        Else
            TSB_Import.Visible = False
            TSM_Import.Visible = False
            TSB_Dump.Visible = True
            TSM_Dump.Visible = True
            ToolStripStatusLabel2.Visible = True
            ToolStripStatusLabel1.Visible = True
            FormWaitNewConnection.ToolStripStatusLabel2.Visible = True
        End If


    End Sub

    ''' <summary>
    ''' Copies a directory tree, creating destination folders as needed. Subdirectories are read
    ''' before the destination is created, so a destination inside the source is not copied into
    ''' itself. CopyTo is called without overwrite, so a file that already exists at the target
    ''' throws an IOException and stops the copy.
    ''' </summary>
    Private Shared Sub CopyDirectory(ByVal sourceDir As String, ByVal destinationDir As String, ByVal recursive As Boolean)
        ' Get information about the source directory
        Dim dir = New DirectoryInfo(sourceDir)

        ' Check if the source directory exists
        If Not dir.Exists Then
            Throw New DirectoryNotFoundException($"Source directory not found: {dir.FullName}")
        End If

        ' Cache directories before we start copying
        Dim dirs As DirectoryInfo() = dir.GetDirectories()

        ' Create the destination directory
        Directory.CreateDirectory(destinationDir)

        ' Get the files in the source directory and copy to the destination directory
        For Each file As FileInfo In dir.GetFiles()
            Dim targetFilePath As String = Path.Combine(destinationDir, file.Name)
            file.CopyTo(targetFilePath)
        Next

        ' If recursive and copying subdirectories, recursively call this method
        If recursive Then
            For Each subDir As DirectoryInfo In dirs
                Dim newDestinationDir As String = Path.Combine(destinationDir, subDir.Name)
                CopyDirectory(subDir.FullName, newDestinationDir, True)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Scans every installed service and matches the exact service name; it returns False when no
    ''' service carries that name.
    ''' </summary>
    Private Function serviceExists(ServiceName As String) As Boolean

        Dim services As ServiceController() = ServiceController.GetServices()
        For Each Svc As ServiceController In services
            If Svc.ServiceName = ServiceName Then Return True
        Next
        Return False
    End Function

    Private Sub CopiaFileMySQL()
        ' On platforms other than Windows NT nothing is created or started.
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then Exit Sub ' Windows service only; elsewhere the server is started apart (README)

        ' utilizzare Form_wait

        FormWait.Show() ' ***************************************************************************

        ' TopMost keeps the progress form above the main window while each step appends its status
        ' text to Label3.
        FormWait.TopMost = True
        FormWait.Label3.Text = ""
        FormWait.Refresh()

        Dim MySQLServiceName As String = "mysql_delta"
        Dim MySQLCfgName As String = "my_delta.ini"
        Dim MySQLServicePort As String = "23306"  ' da non cambiare. è quella configurata nei dati del connettore già installato il quel computer da HD32_3TC.exe
        Dim sourceDir As String = String.Format("{0}{1}mysql_delta", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar)
        ' rootDir is the first path segment of the application folder. For example,
        ' "C:\Programs\App\mysql_delta" gives "C:", so destinationDir is "C:\mysql_delta" and the
        ' ini file below is "C:\my_delta.ini".
        Dim subSourceDir() As String = sourceDir.Split(Path.DirectorySeparatorChar)
        Dim rootDir As String = subSourceDir(0)
        Dim destinationDir As String = String.Format("{0}{1}{2}", rootDir, Path.DirectorySeparatorChar, MySQLServiceName)
        Dim destBin As String = String.Format("{0}{1}bin", destinationDir, Path.DirectorySeparatorChar)
        DirMySQL = destinationDir
        Dim MySQLCfgPath As String = String.Format("{0}{1}{2}", rootDir, Path.DirectorySeparatorChar, MySQLCfgName)
        Dim myCmd As String

        ' The bundled server is copied only when the target folder is missing; an existing folder
        ' is used as it is, even if it is incomplete.
        If Directory.Exists(destinationDir) = False Then
            FormWait.Label3.Text += StringaTesto(3408)  ' creazione cartelle
            FormWait.Refresh()
            Directory.CreateDirectory(destinationDir)
            CopyDirectory(sourceDir, destinationDir, True) ' ********************
            FormWait.Label3.Text += StringaTesto(3409) + vbCrLf ' ok
            FormWait.Refresh()
        End If

        ' The ini file is written only once, so basedir, port and datadir keep the values from
        ' that first run.
        If File.Exists(MySQLCfgPath) = False Then
            Dim s As String = "[mysqld]"
            s = s + vbCrLf
            s = s + "# set basedir to your installation path"
            s = s + vbCrLf
            s = s + String.Format("basedir={0}", destinationDir)
            s = s + vbCrLf
            s = s + String.Format("port={0}", MySQLServicePort)
            s = s + vbCrLf
            s = s + "#bind-address = 127.0.0.1"
            s = s + vbCrLf
            s = s + "# set datadir to the location of your data directory"
            s = s + vbCrLf
            s = s + String.Format("datadir={0}{1}data", destinationDir, Path.DirectorySeparatorChar)
            File.WriteAllText(MySQLCfgPath, s)
            FormWait.Label3.Text += StringaTesto(3410) + vbCrLf ' creazione file di ini
            FormWait.Refresh()
        End If


        myCmd = String.Format("{0}{1}mysqld --initialize-insecure", destBin, Path.DirectorySeparatorChar)
        Dim myProc As New Process()
        ' With rootDir "C:" this gives "C:\\mysql_delta\\bin\\mysqld"; the doubled separators are
        ' passed to the shell as built.
        myProc.StartInfo.FileName = String.Format("{0}{1}{2}{3}{4}{5}bin{6}{7}mysqld", rootDir, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar, MySQLServiceName, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)
        ' The "runas" verb is honoured only when UseShellExecute is True, which is set below; it
        ' asks for elevation before mysqld starts.
        myProc.StartInfo.Verb = "runas" ' è necessario per generare da amministratore
        myProc.StartInfo.Arguments = "--initialize-insecure"
        myProc.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        myProc.StartInfo.UseShellExecute = True
        ' Initialization runs only while the data folder is missing, and WaitForExit blocks until
        ' mysqld has created it, so the service install below finds the data in place.
        If Directory.Exists(String.Format("{0}{1}data", destinationDir, Path.DirectorySeparatorChar)) = False Then
            FormWait.Label3.Text += StringaTesto(3411) ' creazione database MySQL
            FormWait.Refresh()
            myProc.Start()
            myProc.WaitForExit()
            FormWait.Label3.Text += StringaTesto(3409) + vbCrLf ' ok
            FormWait.Refresh()
        End If

        ' The same Process object is reused with new arguments; Start launches a second mysqld run
        ' that registers the service against the ini file written above.
        If serviceExists(MySQLServiceName) = False Then
            FormWait.Label3.Text += StringaTesto(3412) ' creazione servizio Windows per MySQL
            FormWait.Refresh()
            myProc.StartInfo.FileName = String.Format("{0}{1}{2}{3}{4}{5}bin{6}{7}mysqld", rootDir, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar, MySQLServiceName, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)
            myProc.StartInfo.Arguments = String.Format("--install {0} --defaults-file={1}{2}{3}{4}", MySQLServiceName, rootDir, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar, MySQLCfgName)
            myProc.Start()
            myProc.WaitForExit()
            FormWait.Label3.Text += StringaTesto(3409) + vbCrLf ' ok
            FormWait.Refresh()
        End If

        Try
            FormWait.Label3.Text += StringaTesto(3413) 'avvio MySQL come servizio Windows
            FormWait.Refresh()
            Dim MySQLService As New ServiceController(MySQLServiceName)
            ' Start is requested only for a stopped or stopping service, and the code does not
            ' wait for it to reach Running. Any exception closes the progress form and shows its
            ' message.
            If MySQLService.Status.Equals(ServiceControllerStatus.Stopped) Or MySQLService.Status.Equals(ServiceControllerStatus.StopPending) Then
                MySQLService.Start()
            End If
            FormWait.Label3.Text += StringaTesto(3409) + vbCrLf ' ok
            FormWait.Refresh()
        Catch ex As Exception
            FormWait.Close() '****************************************************************************************
            MessageBox.Show(ex.Message, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        FormWait.Close() '****************************************************************************************

    End Sub


    ''' <summary>
    ''' Rebuilds the data folder from the application folder. The folder is deleted first and any
    ''' error from that is swallowed, so files that could not be deleted stay in place and
    ''' CreateDirectory just returns the existing folder.
    ''' </summary>
    Private Sub CopiaFile()

        Dim DirectAppl As String = String.Format("{0}{1}", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar)
        Dim DirectFi As String = String.Format("{0}{1}", DirectFiles, Path.DirectorySeparatorChar)

        ' ********* x il reset giornaliero
        If Directory.Exists(DirectFiles) = True Then
            Try
                Directory.Delete(DirectFiles, True)
            Catch ex As Exception
            End Try
        End If
        Directory.CreateDirectory(DirectFiles)


        ' x installation
        File.Copy(DirectAppl + "white.bmp", DirectFi + "white.bmp", True)
        File.Copy(DirectAppl + "Graph_PMV.bmp", DirectFi + "Graph_PMV.bmp", True)
        File.Copy(DirectAppl + "Graph_RH.bmp", DirectFi + "Graph_RH.bmp", True)
        File.Copy(DirectAppl + "Graph_Ta.bmp", DirectFi + "Graph_Ta.bmp", True)
        File.Copy(DirectAppl + "Graph_Tg.bmp", DirectFi + "Graph_Tg.bmp", True)
        File.Copy(DirectAppl + "Graph_Tr.bmp", DirectFi + "Graph_Tr.bmp", True)
        File.Copy(DirectAppl + "Graph_Tw.bmp", DirectFi + "Graph_Tw.bmp", True)
        File.Copy(DirectAppl + "Graph_Va.bmp", DirectFi + "Graph_Va.bmp", True)
        File.Copy(DirectAppl + "Graph_Dt.bmp", DirectFi + "Graph_Dt.bmp", True)

        File.Copy(DirectAppl + "Graph_Tb.bmp", DirectFi + "Graph_Tb.bmp", True)
        File.Copy(DirectAppl + "Graph_Tf.bmp", DirectFi + "Graph_Tf.bmp", True)
        File.Copy(DirectAppl + "Graph_Th.bmp", DirectFi + "Graph_Th.bmp", True)
        File.Copy(DirectAppl + "Graph_Tk.bmp", DirectFi + "Graph_Tk.bmp", True)
        File.Copy(DirectAppl + "ConfigSog.txt", DirectFi + "ConfigSog.txt", True)

        ' Because the folder was just deleted, this copy is skipped only when the earlier delete
        ' failed and left the file behind, which keeps the existing serial settings.
        If File.Exists(DirectFi + "SerialConn.txt") = False Then
            File.Copy(DirectAppl + "SerialConn.txt", DirectFi + "SerialConn.txt", True)
        End If
        File.Copy(DirectAppl + "View.txt", DirectFi + "View.txt", True)
        File.Copy(DirectAppl + "AutoConn.txt", DirectFi + "AutoConn.txt", True)

        File.Copy(DirectAppl + "Calc_Discomfort.txt", DirectFi + "Calc_Discomfort.txt", True)
        File.Copy(DirectAppl + "Calc_FREDDI.txt", DirectFi + "Calc_FREDDI.txt", True)
        File.Copy(DirectAppl + "Calc_PMV.txt", DirectFi + "Calc_PMV.txt", True)
        File.Copy(DirectAppl + "Calc_PSICROMETRO.txt", DirectFi + "Calc_PSICROMETRO.txt", True)
        File.Copy(DirectAppl + "Calc_SEVERICALDI.txt", DirectFi + "Calc_SEVERICALDI.txt", True)
        File.Copy(DirectAppl + "Calc_WBGT.txt", DirectFi + "Calc_WBGT.txt", True)

        File.Copy(DirectAppl + "License_ENG.txt", DirectFi + "License_ENG.txt", True)
        File.Copy(DirectAppl + "License_ITA.txt", DirectFi + "License_ITA.txt", True)


        ' *********
        'x installation
        File.Copy(DirectAppl + "Stringhe.txt", DirectFi + "Stringhe.txt", True)
        File.Copy(DirectAppl + "Stringhe_Discomfort.txt", DirectFi + "Stringhe_Discomfort.txt", True)
        File.Copy(DirectAppl + "Stringhe_Discomfort_BRA.txt", DirectFi + "Stringhe_Discomfort_BRA.txt", True)
        File.Copy(DirectAppl + "Stringhe_Discomfort_ENG.txt", DirectFi + "Stringhe_Discomfort_ENG.txt", True)
        File.Copy(DirectAppl + "Stringhe_Discomfort_FRA.txt", DirectFi + "Stringhe_Discomfort_FRA.txt", True)
        File.Copy(DirectAppl + "Stringhe_Discomfort_POR.txt", DirectFi + "Stringhe_Discomfort_POR.txt", True)
        File.Copy(DirectAppl + "Stringhe_Discomfort_SPA.txt", DirectFi + "Stringhe_Discomfort_SPA.txt", True)
        File.Copy(DirectAppl + "Stringhe_PMV.txt", DirectFi + "Stringhe_PMV.txt", True)
        File.Copy(DirectAppl + "Stringhe_PMV_BRA.txt", DirectFi + "Stringhe_PMV_BRA.txt", True)
        File.Copy(DirectAppl + "Stringhe_PMV_ENG.txt", DirectFi + "Stringhe_PMV_ENG.txt", True)
        File.Copy(DirectAppl + "Stringhe_PMV_FRA.txt", DirectFi + "Stringhe_PMV_FRA.txt", True)
        File.Copy(DirectAppl + "Stringhe_PMV_POR.txt", DirectFi + "Stringhe_PMV_POR.txt", True)
        File.Copy(DirectAppl + "Stringhe_PMV_SPA.txt", DirectFi + "Stringhe_PMV_SPA.txt", True)
        File.Copy(DirectAppl + "Stringhe_DR.txt", DirectFi + "Stringhe_DR.txt", True)
        File.Copy(DirectAppl + "Stringhe_DR_BRA.txt", DirectFi + "Stringhe_DR_BRA.txt", True)
        File.Copy(DirectAppl + "Stringhe_DR_ENG.txt", DirectFi + "Stringhe_DR_ENG.txt", True)
        File.Copy(DirectAppl + "Stringhe_DR_FRA.txt", DirectFi + "Stringhe_DR_FRA.txt", True)
        File.Copy(DirectAppl + "Stringhe_DR_POR.txt", DirectFi + "Stringhe_DR_POR.txt", True)
        File.Copy(DirectAppl + "Stringhe_DR_SPA.txt", DirectFi + "Stringhe_DR_SPA.txt", True)
        File.Copy(DirectAppl + "Stringhe_SevCaldi.txt", DirectFi + "Stringhe_SevCaldi.txt", True)
        File.Copy(DirectAppl + "Stringhe_SevCaldi_BRA.txt", DirectFi + "Stringhe_SevCaldi_BRA.txt", True)
        File.Copy(DirectAppl + "Stringhe_SevCaldi_ENG.txt", DirectFi + "Stringhe_SevCaldi_ENG.txt", True)
        File.Copy(DirectAppl + "Stringhe_SevCaldi_FRA.txt", DirectFi + "Stringhe_SevCaldi_FRA.txt", True)
        File.Copy(DirectAppl + "Stringhe_SevCaldi_POR.txt", DirectFi + "Stringhe_SevCaldi_POR.txt", True)
        File.Copy(DirectAppl + "Stringhe_SevCaldi_SPA.txt", DirectFi + "Stringhe_SevCaldi_SPA.txt", True)
        File.Copy(DirectAppl + "Stringhe_SevFreddi.txt", DirectFi + "Stringhe_SevFreddi.txt", True)
        File.Copy(DirectAppl + "Stringhe_SevFreddi_BRA.txt", DirectFi + "Stringhe_SevFreddi_BRA.txt", True)
        File.Copy(DirectAppl + "Stringhe_SevFreddi_ENG.txt", DirectFi + "Stringhe_SevFreddi_ENG.txt", True)
        File.Copy(DirectAppl + "Stringhe_SevFreddi_FRA.txt", DirectFi + "Stringhe_SevFreddi_FRA.txt", True)
        File.Copy(DirectAppl + "Stringhe_SevFreddi_POR.txt", DirectFi + "Stringhe_SevFreddi_POR.txt", True)
        File.Copy(DirectAppl + "Stringhe_SevFreddi_SPA.txt", DirectFi + "Stringhe_SevFreddi_SPA.txt", True)
        File.Copy(DirectAppl + "Stringhe_WBGT.txt", DirectFi + "Stringhe_WBGT.txt", True)
        File.Copy(DirectAppl + "Stringhe_WBGT_BRA.txt", DirectFi + "Stringhe_WBGT_BRA.txt", True)
        File.Copy(DirectAppl + "Stringhe_WBGT_ENG.txt", DirectFi + "Stringhe_WBGT_ENG.txt", True)
        File.Copy(DirectAppl + "Stringhe_WBGT_FRA.txt", DirectFi + "Stringhe_WBGT_FRA.txt", True)
        File.Copy(DirectAppl + "Stringhe_WBGT_POR.txt", DirectFi + "Stringhe_WBGT_POR.txt", True)
        File.Copy(DirectAppl + "Stringhe_WBGT_SPA.txt", DirectFi + "Stringhe_WBGT_SPA.txt", True)

        ' The CSV templates are reset to the copies shipped with the application, so any data
        ' written to them earlier in the data folder is lost.
        File.Copy(DirectAppl + "Output.csv", DirectFi + "Output.csv", True)
        File.Copy(DirectAppl + "datiIntestazione.csv", DirectFi + "datiIntestazione.csv", True)
        File.Copy(DirectAppl + "dati.csv", DirectFi + "dati.csv", True)

        File.Copy(DirectAppl + "VisForm.txt", DirectFi + "VisForm.txt", True)

    End Sub

End Class
