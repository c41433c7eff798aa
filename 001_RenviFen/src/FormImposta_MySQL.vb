Imports System.IO
Imports MySql.Data.MySqlClient
''' <summary>
''' MySQL server, port, user and password of the current session. They are kept in
''' MySQL_CurrentSession.xml, the file MDIParent1 reads at start, with the password encrypted by
''' RijndaelSimple; applying them reconnects the program.
''' </summary>
Public Class FormImposta_MySQL

    Private Sub FormImposta_MySQL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Dizionario.StringaTesto(3388)         'MySQL
        Lb_server.Text = Dizionario.StringaTesto(3430)  'Server
        Lb_port.Text = Dizionario.StringaTesto(3431)    'Porta
        Lb_user.Text = Dizionario.StringaTesto(3432)    'Utente
        Lb_password.Text = Dizionario.StringaTesto(3433) 'Password
        Bt_apply.Text = Dizionario.StringaTesto(3308)   'Applica
        Bt_exit.Text = Dizionario.StringaTesto(3374)    'Esci

        Val_server.Text = Server_MySQL_Text
        Val_port.Text = Port_MySQL_Text
        Val_user.Text = UserId_MySQL_Text
        Val_password.Text = Password_MySQL_Text
    End Sub

    ''' <summary>
    ''' Writes the values into the first row of MySQL_CurrentSession.xml, in the columns MDIParent1
    ''' reads (2 server, 3 user, 4 encrypted password, 5 port), and into the session variables.
    ''' </summary>
    Public Sub SaveParameters()
        Dim nomeFile As String = String.Format("{0}{1}MySQL_CurrentSession.xml", DirectFiles, Path.DirectorySeparatorChar)
        Dim dataSession As New DataTable
        dataSession.ReadXml(nomeFile)

        Server_MySQL_Text = Val_server.Text.Trim
        Port_MySQL_Text = Val_port.Text.Trim
        UserId_MySQL_Text = Val_user.Text.Trim
        Password_MySQL_Text = Val_password.Text

        dataSession.Rows(0)(2) = Server_MySQL_Text
        dataSession.Rows(0)(3) = UserId_MySQL_Text
        dataSession.Rows(0)(4) = RijndaelSimple.Encrypt(Password_MySQL_Text, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)
        dataSession.Rows(0)(5) = Port_MySQL_Text
        dataSession.WriteXml(nomeFile, XmlWriteMode.WriteSchema)
    End Sub

    ''' <summary>
    ''' Opens the program's connection with the session values, as MDIParent1 does at start, and
    ''' creates the root database and infonet there. A refused login throws, with
    ''' fg_MySQL_Connect left False.
    ''' </summary>
    Public Sub ConnettiMySQL()
        fg_MySQL_Connect = False
        Dim MyConnectionString = String.Format("server={0};port={1};user id={2}; password={3};Allow User Variables=True; convert zero datetime=True",
                                              Server_MySQL_Text, Port_MySQL_Text, UserId_MySQL_Text, Password_MySQL_Text)
        If MySQL_Connection IsNot Nothing Then MySQL_Connection.Close()
        MySQL_Connection = New MySqlConnection(MyConnectionString)
        MySQL_Connection.Open()
        fg_MySQL_Connect = True

        CreateRootDataBase("db_renvifen")
        CreaInfonet_MySQL()
    End Sub

    Private Sub Bt_apply_Click(sender As Object, e As EventArgs) Handles Bt_apply.Click
        SaveParameters()

        Try
            ConnettiMySQL()
            MDIParent1.MySQL_status.Text = String.Format("{0} {1}:{2}", Dizionario.StringaTesto(3254), Server_MySQL_Text, Port_MySQL_Text)
            MDIParent1.MySQL_status.BackColor = System.Drawing.Color.Green
            MDIParent1.MySQL_status.ForeColor = System.Drawing.Color.White
            Me.Close()
        Catch ex As Exception
            MDIParent1.MySQL_status.Text = Dizionario.StringaTesto(3255)
            MDIParent1.MySQL_status.BackColor = System.Drawing.Color.Red
            MDIParent1.MySQL_status.ForeColor = System.Drawing.Color.White
            MessageBox.Show(ex.Message, Dizionario.StringaTesto(3255), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Bt_exit_Click(sender As Object, e As EventArgs) Handles Bt_exit.Click
        Me.Close()
    End Sub

End Class
