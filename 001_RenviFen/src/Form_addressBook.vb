' Edits one address-book entry (company, address, city, province, country, contact person,
' phone/fax, email) and writes it to a MySQL table. When Apply is pressed, the table name in
' tb_name_address and the id in the hidden Lb_id go to SaveAddressToMySQL. That method opens a
' connection, makes sure the database and table exist, then inserts or updates the row.
' AddAddressParameters binds the eight text boxes to the @ placeholders that both statements
' share. Afterwards FormRubrica reloads its grid, so the caller must set tb_name_address and Lb_id
' before Apply is used.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Drawing.Text


Public Class Form_addressBook
    ''' <summary>
    ''' Name of the target table, set from outside the form; it stays Nothing until a caller assigns
    ''' it.
    ''' </summary>
    Public tb_name_address As String

    ''' <summary>
    ''' Captions come from StringaTesto by number, so the form shows whatever text those numbers map
    ''' to.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Lb_ditta.Text = StringaTesto(452)     '452 "Ditta"
        Lb_ind.Text = StringaTesto(453)     '453 "Indirizzo"
        Lb_citta.Text = StringaTesto(454)     '454 "Città"
        Lb_prov.Text = StringaTesto(455)     '455 "Provincia"
        Lb_stato.Text = StringaTesto(456)     '456 "Stato"
        Lb_ref.Text = StringaTesto(457)     '457 "Persona Referente"
        Lb_tel.Text = StringaTesto(458)     '458 "Telefono / Fax"
        Lb_mail.Text = StringaTesto(459)     '459 "Email"
        ' Lb_id holds the record id that Apply reads back, so it stays hidden rather than shown to
        ' the user.
        Lb_id.Visible = False

        Me.Text = StringaTesto(276)     ' "Indirizzo"

        Bt_apply.Text = StringaTesto(3308)     ' "Applica"
        Bt_exit.Text = StringaTesto(3374)     ' "Esci"

    End Sub


    Private Sub Form_addressBook_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Bt_exit_Click(sender As Object, e As EventArgs) Handles Bt_exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' An id of -1 inserts a new row, and any other id updates the row with that id. Each failing
    ''' step shows its message in a box instead of throwing.
    ''' </summary>
    Private Sub SaveAddressToMySQL(ByVal tb_name As String, ByVal id As Integer)
        Dim DatabaseName As String = "db_renvifen"
        Dim Sql As String
        Dim mycon As MySqlConnection
        Dim mycmd As MySqlCommand
        Dim Testo As String

        ' When fg_MySQL_Connect is false nothing is saved, yet Bt_apply_Click still reloads the
        ' grid.
        If Not fg_MySQL_Connect Then Exit Sub

        ' The connection string names no database because it may not exist yet; the "use"
        ' statement below selects it.
        mycon = New MySqlConnection(String.Format("server={0};port={1};user id={2}; password={3};Allow User Variables=True; convert zero datetime=True", Server_MySQL_Text, Port_MySQL_Text, UserId_MySQL_Text, Password_MySQL_Text))
        mycon.Open()

        'Crea database se non esiste
        Try
            Sql = String.Format("create database if not exists {0};", DatabaseName)
            mycmd = New MySqlCommand(Sql, mycon)
            mycmd.ExecuteNonQuery()
            Sql = String.Format("use {0};", DatabaseName)
            mycmd = New MySqlCommand(Sql, mycon)
            mycmd.ExecuteNonQuery()
        Catch ex As Exception
            ' With no Using block, every early exit must close the connection itself.
            mycon.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        'Crea tabella indirizzi se non esiste
        Try
            Dim Str As String
            Str = Template_Address(DatabaseName, tb_name)
            mycmd = New MySqlCommand(Str, mycon)
            mycmd.ExecuteNonQuery()
        Catch ex As Exception
            mycon.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        ' -1 comes from Lb_id for a contact that has no row yet.
        If id = -1 Then
            ' aggiunge una nuova stringa
            Dim str_col As String
            ' The placeholders below must follow the same column order as Template_Address_Col.
            str_col = Template_Address_Col()
            str_col += "values ("
            str_col += "@ditta,"
            str_col += "@ind,"
            str_col += "@citta,"
            str_col += "@prov,"
            str_col += "@stato,"
            str_col += "@ref,"
            str_col += "@tel,"
            str_col += "@mail)"

            Try
                ' REPLACE acts as INSERT unless a unique key collides, in which case MySQL deletes
                ' the old row and inserts this one.
                Testo = String.Format("replace into {0}.{1}", DatabaseName, tb_name)
                Testo += str_col

                mycmd = New MySqlCommand(Testo, mycon)
                AddAddressParameters(mycmd)
                mycmd.ExecuteNonQuery()
            Catch ex As Exception
                ' After an insert or update error, execution still reaches the Close below.
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        Else
            Try
                ' Only id and the names are formatted into the text; the form values travel as
                ' parameters.
                Testo = String.Format("update {0}.{1} set company=@ditta, address=@ind, city=@citta, province=@prov, country=@stato, contact_person=@ref, tel_fax=@tel, email=@mail where id={2};",
                                      DatabaseName, tb_name, id)
                mycmd = New MySqlCommand(Testo, mycon)
                AddAddressParameters(mycmd)
                mycmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try

        End If

        mycon.Close()


    End Sub

    ''' <summary>
    ''' Both statements use these eight names, so any renamed placeholder must change here too.
    ''' </summary>
    Private Sub AddAddressParameters(ByVal cmd As MySqlCommand)
        cmd.Parameters.AddWithValue("@ditta", Val_ditta.Text)
        cmd.Parameters.AddWithValue("@ind", Val_ind.Text)
        cmd.Parameters.AddWithValue("@citta", Val_citta.Text)
        cmd.Parameters.AddWithValue("@prov", Val_prov.Text)
        cmd.Parameters.AddWithValue("@stato", Val_stato.Text)
        cmd.Parameters.AddWithValue("@ref", Val_ref.Text)
        cmd.Parameters.AddWithValue("@tel", Val_tel.Text)
        cmd.Parameters.AddWithValue("@mail", Val_mail.Text)
    End Sub

    Private Sub Bt_apply_Click(sender As Object, e As EventArgs) Handles Bt_apply.Click
        ' Lb_id.Text must hold a whole number, with -1 meaning a new contact.
        ' Any other text makes Convert throw before anything is saved.
        SaveAddressToMySQL(tb_name_address, Convert.ToInt32(Lb_id.Text))
        ' This reload runs whether or not the save succeeded.
        FormRubrica.LoadMySQL_to_DatagridView_address()
    End Sub

End Class
