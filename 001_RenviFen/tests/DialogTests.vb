Imports System.Data
Imports RenviFen

' The shell's dialogs on a files folder of their own; the MySQL one also against the
' MariaDB server of the README (127.0.0.1:23306, root/root).
Public Class DialogTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own folder, because xUnit makes a new instance of the class for every
    ''' test, so no session or settings file is shared between tests; Dispose deletes the folder
    ''' with all its contents.
    ''' </summary>
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "rf_dialogs_" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' This is the session file the MySQL dialog starts from and SaveParameters rewrites.
    ''' ScriviSessione creates it again before each MySQL test.
    ''' </summary>
    Private ReadOnly sessione As String = Path.Combine(cartella, "MySQL_CurrentSession.xml")

    ' The globals the dialogs change, given back to the tests that follow.
    Private ReadOnly prima() As Object = {Variabili.DirectFiles, Variabili.CartellaDiLavoro, Variabili.Server_MySQL_Text, Variabili.UserId_MySQL_Text,
                                          Variabili.Password_MySQL_Text, Variabili.Port_MySQL_Text, Variabili.MySQL_Connection, Variabili.fg_MySQL_Connect}

    ''' <summary>
    ''' Field initializers run before this body, so prima has already captured the globals before
    ''' DirectFiles is pointed at the test folder. The dictionary labels are loaded before any test
    ''' creates a dialog.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(cartella)
        Variabili.DirectFiles = cartella
        Dizionario.CaricaLabel()
    End Sub

    ' The session file as MDIParent1 writes it on the first start.
    Private Sub ScriviSessione(ByVal server As String, ByVal utente As String, ByVal password As String, ByVal porta As String)
        ' The reads below find columns by index (2 server, 3 user, 4 password, 5 port), so they
        ' depend on this column order.
        Dim dt As New DataTable("MySQL_CurrentSession")
        For Each colonna As String In {"Id_MySQL", "SessionName_MySQL", "Server_MySQL", "UserId_MySQL", "Password_MySQL", "Port_MySQL"}
            dt.Columns.Add(colonna, GetType(String))
        Next
        ' The file stores only the encrypted password, made with the same parameters the test
        ' later passes to Decrypt. The globals below receive the plain values, as if the program
        ' had already read the file.
        dt.Rows.Add("1", "Default", server, utente, RijndaelSimple.Encrypt(password, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize), porta)
        ' WriteSchema writes the column definitions into the file, so ReadXml can rebuild the
        ' table without being given a schema first.
        dt.WriteXml(sessione, XmlWriteMode.WriteSchema)
        Variabili.Server_MySQL_Text = server
        Variabili.UserId_MySQL_Text = utente
        Variabili.Password_MySQL_Text = password
        Variabili.Port_MySQL_Text = porta
    End Sub

    <Fact>
    Public Sub MySQL_settings_are_saved_and_read_back()
        ScriviSessione("127.0.0.1", "root", "root", "23306")
        Using f As New FormImposta_MySQL
            f.Show()
            Assert.Equal("23306", f.Val_port.Text)
            f.Val_server.Text = "db.example"
            f.Val_port.Text = "3307"
            f.Val_user.Text = "renvifen"
            ' A semicolon, spaces, a quote and an accented letter must all survive both encryption
            ' and the XML round trip without change.
            f.Val_password.Text = "pa;ss 'è"
            f.SaveParameters()
        End Using
        ' Read back as MDIParent1.New does at the next start.
        Dim letta As New DataTable
        letta.ReadXml(sessione)
        Assert.Equal({"db.example", "renvifen", "3307"}, {letta.Rows(0)(2).ToString, letta.Rows(0)(3).ToString, letta.Rows(0)(5).ToString})
        ' The stored text must differ from the plain password, and decrypting it must give the
        ' plain password back exactly.
        Assert.NotEqual("pa;ss 'è", letta.Rows(0)(4).ToString)
        Assert.Equal("pa;ss 'è", RijndaelSimple.Decrypt(letta.Rows(0)(4).ToString, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize))
    End Sub

    ''' <summary>
    ''' Both cases write the same session and change only the password before saving. The right
    ''' password connects; a wrong one makes ConnettiMySQL throw some MySqlException. In both cases
    ''' the global flag must end equal to connesso.
    ''' </summary>
    <Theory>
    <InlineData("root", True)>
    <InlineData("not-the-password", False)>
    Public Sub MySQL_reconnects_only_with_the_right_password(ByVal password As String, ByVal connesso As Boolean)
        ScriviSessione("127.0.0.1", "root", "root", "23306")
        Using f As New FormImposta_MySQL
            f.Show()
            f.Val_password.Text = password
            f.SaveParameters()
            If connesso Then
                f.ConnettiMySQL()
            Else
                Assert.ThrowsAny(Of MySql.Data.MySqlClient.MySqlException)(Sub() f.ConnettiMySQL())
            End If
        End Using
        Assert.Equal(connesso, Variabili.fg_MySQL_Connect)
    End Sub

    <Fact>
    Public Sub Working_folder_change_is_kept_in_DirIni()
        ' Neither level exists yet, so SaveParameters has to create the whole path, as the
        ' Directory.Exists check confirms.
        Dim nuova As String = Path.Combine(cartella, "lavoro", "misure")
        Variabili.CartellaDiLavoro = cartella
        Using f As New FormCartellaDiLavoro
            f.Show()
            Assert.Equal(cartella, f.Val_dir.Text)
            f.Val_dir.Text = nuova
            f.SaveParameters()
        End Using
        Assert.True(Directory.Exists(nuova))
        Assert.Equal(nuova, Variabili.CartellaDiLavoro)
        ' DirIni.txt is written into DirectFiles, which is the test folder here. CRLFs are removed
        ' before comparing, so a line break written after the path does not fail the check.
        Assert.Equal(nuova, File.ReadAllText(Path.Combine(cartella, "DirIni.txt")).Replace(vbCrLf, ""))
    End Sub

    <Fact>
    Public Sub Activation_refuses_a_wrong_code()
        Using f As New FormAttivazioneModuli
            f.Show()
            f.ComboBox_modulo.SelectedIndex = 0
            f.Val_sn.Text = "12345678"
            f.Val_codice.Text = "0123456789ABCDEF0123456789ABCDEF"
            ' The test expects this serial and code pair to be refused, with no activation file
            ' written and Licenza(0) left False.
            Assert.False(f.AttivaModulo())
        End Using
        Assert.False(File.Exists(Path.Combine(cartella, "RenviFenCold.act")))
        Assert.False(Variabili.Licenza(0))
    End Sub

    <Fact>
    Public Sub Licence_request_print_holds_what_was_typed()
        ' The My.Forms default instances are used, so the report form read below is the same one
        ' that Bt_print filled.
        Dim f = Global.RenviFen.My.MyProject.Forms.FormRichiestaLicenza
        f.Show()
        f.Val_azienda.Text = "Acme Srl"
        f.Val_sn.Text = "14012345"
        f.CB_caldi.Checked = True
        f.Bt_print.PerformClick()
        Dim r = Global.RenviFen.My.MyProject.Forms.FormReportRichLic
        ' Single throws unless the viewer holds exactly one TextBox.
        Dim pagina = r.CrystalReportViewer1.Controls.OfType(Of TextBox).Single().Text
        ' Both forms are closed before the asserts, so a failing assert does not leave them open
        ' for later tests.
        r.Close() : f.Close()
        Assert.Contains("ValoreNomeAzienda: Acme Srl", pagina)
        Assert.Contains("ValoreNumeroSerieStrumento: 14012345", pagina)
        Assert.Contains("SWDL10Caldi: " & Dizionario.StringaTesto(615), pagina)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(cartella, True)
        ' The connection opened by the reconnect test is closed before the saved connection object
        ' is put back.
        Variabili.MySQL_Connection.Close()
        Variabili.DirectFiles = CStr(prima(0)) : Variabili.CartellaDiLavoro = CStr(prima(1))
        Variabili.Server_MySQL_Text = CStr(prima(2)) : Variabili.UserId_MySQL_Text = CStr(prima(3))
        Variabili.Password_MySQL_Text = CStr(prima(4)) : Variabili.Port_MySQL_Text = CStr(prima(5))
        Variabili.MySQL_Connection = CType(prima(6), MySql.Data.MySqlClient.MySqlConnection) : Variabili.fg_MySQL_Connect = CBool(prima(7))
    End Sub

End Class
