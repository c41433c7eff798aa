''' <summary>
''' Shows the MySQL address book table in a grid and lets the user delete, add or edit contacts, or
''' copy one contact into the PDF setup form. The constructor lays out the window, sets localized
''' texts and fills the grid by calling LoadMySQL_to_DatagridView_address. Every handler reads the
''' grid by fixed column positions: column 0 holds the hidden id and columns 1 to 8 hold the eight
''' contact fields. Deleting goes through DeleteFromMySQL on a connection of its own and then
''' reloads the grid. Adding and editing both prefill the shared Form_addressBook and open it as a
''' modal dialog.
''' </summary>
Public Class FormRubrica
    Dim flag_cancel As Boolean

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Window and panel geometry are set in code after InitializeComponent, so these values
        ' replace whatever the designer set.
        Size = New Size(1041, 767)
        Panel1B.Size = New Size(775, 646)
        Panel1B.Location = New Point(242, 11)
        Text = Dizionario.StringaTesto(276)

        ' Label1B repeats the window title, so both show the same localized text.
        Label1B.Text = Text

        ToolTip1.SetToolTip(Bt_mod, Dizionario.StringaTesto(3371))
        ToolTip1.SetToolTip(Bt_del, Dizionario.StringaTesto(3372))
        ToolTip1.SetToolTip(Bt_add, Dizionario.StringaTesto(3373))
        ToolTip1.SetToolTip(Bt_exit, Dizionario.StringaTesto(3374))

        ' Each caption joins two dictionary entries with a space, for example StringaTesto(3370) &
        ' " " & StringaTesto(610).
        Label1A.Text = String.Format("{0} {1}", Dizionario.StringaTesto(3370), Dizionario.StringaTesto(610))
        Label2A.Text = String.Format("{0} {1}", Dizionario.StringaTesto(3370), Dizionario.StringaTesto(313))
        Label3A.Text = String.Format("{0} {1}", Dizionario.StringaTesto(3370), Dizionario.StringaTesto(314))


        ' The grid is filled during construction, so a database error here is raised from New and
        ' the form is never created.
        LoadMySQL_to_DatagridView_address()
    End Sub

    Private Sub FormRubrica_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        flag_cancel = False
    End Sub

    Private Sub FormRubrica_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        flag_cancel = False
        flag_cancel = True
    End Sub

    Public Sub LoadMySQL_to_DatagridView_address()

        Dim nomeDB As String = "db_renvifen"
        Dim dt As New DataTable
        Dim nomeTabella As String = tb_addressbook
        ' Reads every column of the table that tb_addressbook names; the header and hidden-id code
        ' below needs at least nine columns in this order.
        Dim cmd As String = String.Format("select * from {0}.{1};", nomeDB, nomeTabella)
        Dim dataAdapter_0 As New MySql.Data.MySqlClient.MySqlDataAdapter(cmd, MySQL_VisualizzaDati_Connection)
        Dim sqlBuilder As New MySql.Data.MySqlClient.MySqlCommandBuilder(dataAdapter_0)
        dataAdapter_0.Fill(dt)
        ' Auto sizing is turned off while the DataSource is bound and set to Fill afterwards, so
        ' the columns are sized once over the loaded data.
        DataGridView_address.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView_address.DataSource = dt
        DataGridView_address.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        With DataGridView_address
            ' Headers for columns 1 to 8 come from dictionary entries 452 to 459 in order; a table
            ' with fewer than nine columns makes these indexers throw.
            .Columns(1).HeaderText = Dizionario.StringaTesto(452)
            .Columns(2).HeaderText = Dizionario.StringaTesto(453)
            .Columns(3).HeaderText = Dizionario.StringaTesto(454)
            .Columns(4).HeaderText = Dizionario.StringaTesto(455)
            .Columns(5).HeaderText = Dizionario.StringaTesto(456)
            .Columns(6).HeaderText = Dizionario.StringaTesto(457)
            .Columns(7).HeaderText = Dizionario.StringaTesto(458)
            .Columns(8).HeaderText = Dizionario.StringaTesto(459)
            ' Column 0 holds the row id that DeleteFromMySQL and Bt_mod_Click read, so it is
            ' hidden but must stay first.
            .Columns(0).Visible = False
        End With 'DataGridView_address

    End Sub

    Private Sub DataGridView_KeyDown(ByVal sender As System.Object, _
  ByVal e As System.Windows.Forms.KeyEventArgs) _
  Handles DataGridView_address.KeyDown

        ' Key value 46 is the Delete key; any other key falls through to the grid's normal
        ' handling.
        If e.KeyValue = 46 Then

            ' MessageBoxDefaultButton.Button2 makes No the default, so pressing Enter does not
            ' delete. The DialogResult is cast to MsgBoxResult, whose Yes and No have the same
            ' numeric values.
            Dim risposta As MsgBoxResult = CType(MessageBox.Show(Dizionario.StringaTesto(611), Dizionario.StringaTesto(612), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2), MsgBoxResult)

            ' Marking the key as handled on both answers stops the grid from acting on the Delete
            ' key itself.
            If risposta = MsgBoxResult.No Then e.Handled = True
            If risposta = MsgBoxResult.Yes Then
                e.Handled = True
                Try
                    ' Deletes by the first selected row, not the current cell's row. With no
                    ' selected row, SelectedRows(0) throws, and the Catch below shows the message.
                    DeleteFromMySQL(DataGridView_address.SelectedRows(0).Index)
                    LoadMySQL_to_DatagridView_address()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            End If

        End If

    End Sub

    ''' <summary>
    ''' Deletes the contact in the given grid row on its own connection. It returns without a
    ''' message when there is no MySQL connection or when the table setup fails. A failure creating
    ''' or selecting the database, or running the delete, is passed to the caller.
    ''' </summary>
    Private Sub DeleteFromMySQL(selectedRow As Integer)

        Dim nomeDB As String = "db_renvifen"
        Dim nomeTabella As String = "addressbook"

        ' **********************************************************
        ' STEP 1 VERIFICO CHE IL DATABASE ESISTA
        ' E SE E' RAGGIUNGIBILE
        ' **********************************************************

        Dim id_cod As Integer = Convert.ToInt32(DataGridView_address.Item(0, selectedRow).Value)

        ' When there is no MySQL connection the method returns without deleting, and the caller
        ' still reloads the grid.
        If fg_MySQL_Connect = False Then
            Exit Sub
        End If

        ' Builds a new connection from the shared server settings instead of reusing the grid's
        ' MySQL_VisualizzaDati_Connection, and closes it before returning.
        Dim MySQL_connection As New MySql.Data.MySqlClient.MySqlConnection(String.Format("server={0};port={1};user id={2}; password={3};Allow User Variables=True; convert zero datetime=True", Server_MySQL_Text, Port_MySQL_Text, UserId_MySQL_Text, Password_MySQL_Text))

        ' Open is outside the Try blocks, so a connection failure goes to the caller and there is
        ' nothing to close.
        MySQL_connection.Open()

        Try
            ' verifica DB
            Dim mysqlCommand As New MySql.Data.MySqlClient.MySqlCommand(String.Format("create database if not exists {0};", nomeDB), MySQL_connection)
            ' Creating the database if missing and then selecting it with "use" means the
            ' statements below run against db_renvifen even on a fresh server.
            mysqlCommand.ExecuteNonQuery()
            mysqlCommand = New MySql.Data.MySqlClient.MySqlCommand(String.Format("use {0};", nomeDB), MySQL_connection)
            mysqlCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' Each Catch closes the connection before Throw rethrows the original exception, so a
            ' failure at any step leaves no open connection.
            MySQL_connection.Close()
            Throw
        End Try

        Try

            ' Runs the statement from Template_Address for this database and table before the
            ' delete; if it fails, the error is rethrown like the others.
            Dim template_clienti As String = Template_Address(nomeDB, nomeTabella)
            Dim mysqlCommand As New MySql.Data.MySqlClient.MySqlCommand(template_clienti, MySQL_connection)
            mysqlCommand.ExecuteNonQuery()

        Catch ex As Exception
            MySQL_connection.Close()
            Throw
        End Try

        ' elimina la riga id
        Try
            Dim mysqlCommand_0 As MySql.Data.MySqlClient.MySqlCommand
            ' The id was converted to Int32, so only digits reach the SQL text. For example, id 17
            ' gives "delete from db_renvifen.addressbook where id=17".
            Dim command_0 As String = String.Format("delete from {0}.{1} where id={2}", nomeDB, nomeTabella, id_cod)
            mysqlCommand_0 = New MySql.Data.MySqlClient.MySqlCommand(command_0, MySQL_connection)
            mysqlCommand_0.ExecuteNonQuery()
        Catch ex As Exception
            ' chiudo la connessione e passo l'errore al chiamante
            MySQL_connection.Close()
            Throw
        End Try

        ' Reached only when every step succeeded; each failure path has already closed the
        ' connection.
        MySQL_connection.Close()

    End Sub

    Private Sub Label1A_Click(sender As Object, e As EventArgs) Handles Label1A.Click


        ' An empty grid has no row to copy, so the click does nothing.
        If DataGridView_address.Rows.Count = 0 Then Exit Sub

        Dim selectedRow As Integer
        ' Uses the row of the current cell, which may differ from the selected rows that the
        ' delete code uses.
        selectedRow = DataGridView_address.CurrentRow.Index
        If selectedRow < 0 Then Exit Sub

        Try


            With DataGridView_address

                ' Copies columns 1 to 8 into AnagraficaIntestazione. A database NULL arrives as
                ' DBNull, whose ToString gives an empty string.
                AnagraficaIntestazione.Ditta = .Item(1, selectedRow).Value.ToString
                AnagraficaIntestazione.Indirizzo = .Item(2, selectedRow).Value.ToString
                AnagraficaIntestazione.Citta = .Item(3, selectedRow).Value.ToString
                AnagraficaIntestazione.Provincia = .Item(4, selectedRow).Value.ToString
                AnagraficaIntestazione.Stato = .Item(5, selectedRow).Value.ToString
                AnagraficaIntestazione.Referente = .Item(6, selectedRow).Value.ToString
                AnagraficaIntestazione.Telefono = .Item(7, selectedRow).Value.ToString
                AnagraficaIntestazione.E_mail = .Item(8, selectedRow).Value.ToString

            End With 'DataGridView_address

            ' Pushes the same eight values into the header fields of DocumentPdf_Setup, so the
            ' shared record and the form stay in step.
            With DocumentPdf_Setup


                .Val_int_ditta.Text = AnagraficaIntestazione.Ditta
                .Val_int_ind.Text = AnagraficaIntestazione.Indirizzo
                .Val_int_citta.Text = AnagraficaIntestazione.Citta
                .Val_int_prov.Text = AnagraficaIntestazione.Provincia
                .Val_int_stato.Text = AnagraficaIntestazione.Stato
                .Val_int_ref.Text = AnagraficaIntestazione.Referente
                .Val_int_tel.Text = AnagraficaIntestazione.Telefono
                .Val_int_mail.Text = AnagraficaIntestazione.E_mail

            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub Label2A_Click(sender As Object, e As EventArgs) Handles Label2A.Click
        ' Same flow as Label1A_Click, but the row goes into AnagraficaCliente and the Val_sede
        ' fields.
        If DataGridView_address.Rows.Count = 0 Then Exit Sub

        Dim selectedRow As Integer
        selectedRow = DataGridView_address.CurrentRow.Index
        If selectedRow < 0 Then Exit Sub

        Try

            With DataGridView_address

                ' The column order must match the header order set in
                ' LoadMySQL_to_DatagridView_address.
                AnagraficaCliente.Ditta = .Item(1, selectedRow).Value.ToString
                AnagraficaCliente.Indirizzo = .Item(2, selectedRow).Value.ToString
                AnagraficaCliente.Citta = .Item(3, selectedRow).Value.ToString
                AnagraficaCliente.Provincia = .Item(4, selectedRow).Value.ToString
                AnagraficaCliente.Stato = .Item(5, selectedRow).Value.ToString
                AnagraficaCliente.Referente = .Item(6, selectedRow).Value.ToString
                AnagraficaCliente.Telefono = .Item(7, selectedRow).Value.ToString
                AnagraficaCliente.E_mail = .Item(8, selectedRow).Value.ToString

            End With 'DataGridView_address

            ' Fills the Val_sede fields of DocumentPdf_Setup from the record just copied.
            With DocumentPdf_Setup

                .Val_sede_ditta.Text = AnagraficaCliente.Ditta
                .Val_sede_ind.Text = AnagraficaCliente.Indirizzo
                .Val_sede_citta.Text = AnagraficaCliente.Citta
                .Val_sede_prov.Text = AnagraficaCliente.Provincia
                .Val_sede_stato.Text = AnagraficaCliente.Stato
                .Val_sede_ref.Text = AnagraficaCliente.Referente
                .Val_sede_tel.Text = AnagraficaCliente.Telefono
                .Val_sede_mail.Text = AnagraficaCliente.E_mail

            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub Label3A_Click(sender As Object, e As EventArgs) Handles Label3A.Click

        ' Same flow again, but the target is AnagraficaAutore and the Val_aut fields.
        If DataGridView_address.Rows.Count = 0 Then Exit Sub

        Dim selectedRow As Integer
        selectedRow = DataGridView_address.CurrentRow.Index
        If selectedRow < 0 Then Exit Sub

        Try

            With DataGridView_address

                ' A cell whose Value is Nothing would throw here; the Catch shows the message and
                ' leaves the fields already assigned as they are.
                AnagraficaAutore.Ditta = .Item(1, selectedRow).Value.ToString
                AnagraficaAutore.Indirizzo = .Item(2, selectedRow).Value.ToString
                AnagraficaAutore.Citta = .Item(3, selectedRow).Value.ToString
                AnagraficaAutore.Provincia = .Item(4, selectedRow).Value.ToString
                AnagraficaAutore.Stato = .Item(5, selectedRow).Value.ToString
                AnagraficaAutore.Referente = .Item(6, selectedRow).Value.ToString
                AnagraficaAutore.Telefono = .Item(7, selectedRow).Value.ToString
                AnagraficaAutore.E_mail = .Item(8, selectedRow).Value.ToString

            End With 'DataGridView_address

            ' Fills the Val_aut fields of DocumentPdf_Setup from the author record.
            With DocumentPdf_Setup

                .Val_aut_ditta.Text = AnagraficaAutore.Ditta
                .Val_aut_ind.Text = AnagraficaAutore.Indirizzo
                .Val_aut_citta.Text = AnagraficaAutore.Citta
                .Val_aut_prov.Text = AnagraficaAutore.Provincia
                .Val_aut_stato.Text = AnagraficaAutore.Stato
                .Val_aut_ref.Text = AnagraficaAutore.Referente
                .Val_aut_tel.Text = AnagraficaAutore.Telefono
                .Val_aut_mail.Text = AnagraficaAutore.E_mail

            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub Bt_del_Click(sender As Object, e As EventArgs) Handles Bt_del.Click

        ' The row-count check runs before the prompt, so an empty grid never asks for
        ' confirmation.
        If DataGridView_address.Rows.Count = 0 Then Exit Sub
        ' conferma
        Dim risposta As MsgBoxResult = CType(MessageBox.Show(Dizionario.StringaTesto(611), Dizionario.StringaTesto(612), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2), MsgBoxResult)

        ' Any answer other than Yes, including closing the box, cancels the delete.
        If risposta <> MsgBoxResult.Yes Then Exit Sub

        Try

            ' Delete and reload share one Try, so if the delete fails the grid is not reloaded and
            ' keeps its old rows.
            DeleteFromMySQL(DataGridView_address.SelectedRows(0).Index)
            LoadMySQL_to_DatagridView_address()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub Bt_add_Click(sender As Object, e As EventArgs) Handles Bt_add.Click

        With Form_addressBook

            ' A new entry gets id "-1" and empty fields, where Bt_mod_Click passes the row's real
            ' id and values.
            .Lb_id.Text = "-1"
            .tb_name_address = tb_addressbook

            .Val_ditta.Text = ""
            .Val_ind.Text = ""
            .Val_citta.Text = ""
            .Val_prov.Text = ""
            .Val_stato.Text = ""
            .Val_ref.Text = ""
            .Val_tel.Text = ""
            .Val_mail.Text = ""

            ' ShowDialog blocks until the dialog closes; this handler does not reload the grid
            ' afterwards.
            .ShowDialog()

        End With 'Form_addressBook

    End Sub

    Private Sub Bt_mod_Click(sender As Object, e As EventArgs) Handles Bt_mod.Click


        If DataGridView_address.Rows.Count = 0 Then Exit Sub

        Dim selectedRow As Integer
        selectedRow = DataGridView_address.CurrentRow.Index
        If selectedRow < 0 Then Exit Sub

        With Form_addressBook

            ' The hidden column 0 id goes into Lb_id, and the table name is passed along so the
            ' dialog works on the same table as the grid.
            .Lb_id.Text = DataGridView_address.Item(0, selectedRow).Value.ToString
            .tb_name_address = tb_addressbook

            .Val_ditta.Text = DataGridView_address.Item(1, selectedRow).Value.ToString
            .Val_ind.Text = DataGridView_address.Item(2, selectedRow).Value.ToString
            .Val_citta.Text = DataGridView_address.Item(3, selectedRow).Value.ToString
            .Val_prov.Text = DataGridView_address.Item(4, selectedRow).Value.ToString
            .Val_stato.Text = DataGridView_address.Item(5, selectedRow).Value.ToString
            .Val_ref.Text = DataGridView_address.Item(6, selectedRow).Value.ToString
            .Val_tel.Text = DataGridView_address.Item(7, selectedRow).Value.ToString
            .Val_mail.Text = DataGridView_address.Item(8, selectedRow).Value.ToString

            .ShowDialog()

        End With

    End Sub

    Private Sub Bt_exit_Click(sender As Object, e As EventArgs) Handles Bt_exit.Click

        ' Closing raises FormClosing, which clears flag_cancel.
        Close()

    End Sub


End Class
