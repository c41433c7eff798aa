' Handles part of the data-viewing form: report, file-split and chart-setup actions, storing a
' file as a MySQL blob row, loading report settings from a text file, and wheel scrolling of the
' graph panel. Settings flow from Load_configuration, which cuts the file into lines, to
' Load_parametro, which writes each recognised key=value pair into fields of Variabili. The chart
' handlers do nothing unless fg_ViewData is True, and they pass NomeFileMySQL to dialogs and
' chart-info calls. Bt_Apply copies check states into fg_ShowCurve before saving chart info and
' rebuilding the graphs.
Imports System.IO
Imports System
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Globalization
Imports System.Drawing
Imports System.Drawing.Image
Imports System.Drawing.Imaging
Imports ZedGraph
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.Net.Mail

Partial Public Class Form_VisualizzaDati
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bundles a ZedGraph PointPairList with a LineItem so both can be stored and passed around as
    ''' one value.
    ''' </summary>
    Public Structure ZedgraphCurve
        Public List As PointPairList
        Public Curve As LineItem
    End Structure

    ''' <summary>
    ''' The report button only delegates; all report building happens in StampaReportGenerico.
    ''' </summary>
    Private Sub ToolStripButton_PrintReport_Click(sender As Object, e As EventArgs) Handles TSB_report.Click
        StampaReportGenerico()
    End Sub

    Private Sub VisualizzaReport(ByVal filePath As String)
        ' senza un programma associato ai PDF (Mono su Linux) il report resta nella cartella di lavoro
        Try
            ' Passing a bare file path lets the operating system pick the viewer; any exception
            ' becomes a warning box, so the caller carries on whether or not the report opened.
            Process.Start(filePath)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the file at filePath as a new row of RenviFen.documents and returns True only if
    ''' every statement succeeded. The shared connection must already be open, because the commands
    ''' here never open it.
    ''' </summary>
    Private Function CreateTableDocuments(ByVal filePath As String, ByVal myUniqueFileName As String, ByVal myTimeStamp As String) As Boolean
        ' The read happens before the first Try, so an I/O error on filePath reaches the caller as
        ' an exception instead of a False result. The whole file is held in memory and sent as one
        ' parameter.
        Dim bytes As Byte() = File.ReadAllBytes(filePath)
        Try
            Dim db As String = "RenviFen"

            'crea il database se non esiste
            Dim Myquery As MySqlCommand = New MySqlCommand("create database if not exists " & db & ";", Variabili.MySQL_VisualizzaDati_Connection)
            Myquery.ExecuteNonQuery()

            ' Selects RenviFen as the default database of the shared connection, which also
            ' affects later commands on that connection.
            Myquery = New MySqlCommand("use " & db & ";", Variabili.MySQL_VisualizzaDati_Connection)
            Myquery.ExecuteNonQuery()
        Catch ex As Exception
            ' The exception is discarded, so callers see only False and not the reason.
            Return False
        End Try

        ' The table name is qualified with RenviFen, so creating and inserting do not depend on
        ' the "use" above. The red, ver and app column groups each hold a date, flag, login and
        ' note.
        Try
            ' Some fragments start with a tab and others with two spaces; MySQL treats both as
            ' whitespace, so the mix has no effect on the statement.
            Dim CreateTable As String = ""
            CreateTable += "create table if not exists RenviFen.documents ("
            CreateTable += vbTab & "id int(11) not null auto_increment,"
            CreateTable += vbTab & "date_red datetime null default null,"
            CreateTable += vbTab & "fg_red int(11) null default null,"
            CreateTable += vbTab & "login_red varchar(50) null default null,"
            CreateTable += "  note_red text null default null,"
            CreateTable += vbTab & "date_ver datetime null default null,"
            CreateTable += vbTab & "fg_ver int(11) null default null,"
            CreateTable += vbTab & "login_ver varchar(50) null default null,"
            CreateTable += "  note_ver text null default null,"
            CreateTable += vbTab & "date_app datetime null default null,"
            CreateTable += vbTab & "fg_app int(11) null default null,"
            CreateTable += vbTab & "login_app varchar(50) null default null,"
            CreateTable += "  note_app text null default null,"
            CreateTable += vbTab & "status int(11) null default null,"
            CreateTable += vbTab & "name varchar(200) null default null,"
            CreateTable += vbTab & "doc longblob null default null,"
            CreateTable += vbTab & "primary key (id))"
            ' Because of "if not exists", a table that already exists keeps its own definition and
            ' these collation, engine and row-format options are not reapplied.
            CreateTable += " collate='utf8_general_ci'"
            CreateTable += " engine=myisam"
            CreateTable += " row_format=fixed;"

            Dim Myquery As MySqlCommand = New MySqlCommand(CreateTable, Variabili.MySQL_VisualizzaDati_Connection)
            ' The table statement and the insert are separate statements, so the table can be
            ' created even when the insert below fails; later calls then reuse it.
            Myquery.ExecuteNonQuery()
            'insert documents nella tabella documents. 

            Dim Query As String = "insert into RenviFen.documents (date_red,fg_red,login_red,note_red,date_ver,fg_ver,login_ver,note_ver,date_app,fg_app,login_app,note_app,status,name,doc) "
            ' Fixed values: the red group gets flag 1 and the supplied timestamp, with empty login
            ' and note. The ver and app groups get flag 0, null dates and empty notes but already
            ' carry logins. Status starts at 0. The quoted numbers are converted by MySQL into the
            ' int columns.
            Query += "values(@DateRed,'1','','',null,'0',@LoginVer,'',null,'0',@LoginApp,'','0',@Name,@ImageData);"
            Myquery = New MySqlCommand(Query, Variabili.MySQL_VisualizzaDati_Connection)

            With Myquery
                ' AddWithValue infers each parameter type from the .NET value, so myTimeStamp goes
                ' as text and must be in a form the server accepts for a datetime column.
                .Parameters.AddWithValue("@DateRed", myTimeStamp)
                .Parameters.AddWithValue("@LoginVer", Variabili.vfc)
                .Parameters.AddWithValue("@LoginApp", Variabili.apr)
                .Parameters.AddWithValue("@Name", myUniqueFileName)
                ' A Byte() value binds as binary data, which fills the longblob column with the
                ' file exactly as read.
                .Parameters.AddWithValue("@ImageData", bytes)
                .ExecuteNonQuery()
            End With

        Catch ex As Exception
            ' Any failure in creating the table or inserting the row ends here with False.
            Return False
        End Try

        Return True 'successo
    End Function

#Region "load configuration"
    ''' <summary>
    ''' Applies one "key=value" line to the matching Variabili field. Keys are compared after
    ''' trimming, but text values are stored untrimmed, so a space after "=" stays in the setting.
    ''' Split cuts at every "=", so in "TextBox_titolo=a=b" only "a" is kept. Callers must pass text
    ''' containing "=", otherwise parsed(1) does not exist. A key that matches nothing changes no
    ''' field and raises no error.
    ''' </summary>
    Public Sub Load_parametro(ByVal par As String)
        Dim parsed As String() = par.Split(New Char() {"="c})
        Dim ListaChiavi As New List(Of String)

        ' The position of each key must match the position of its If block below, because each
        ' block reads ListaChiavi(i) after i has been stepped once per block. A new key therefore
        ' needs its block inserted at the same place.
        ListaChiavi.Add("CheckBox_titolo") '0
        ListaChiavi.Add("TextBox_titolo") '1
        ListaChiavi.Add("CheckBox_sottotitolo") '2
        ListaChiavi.Add("Textbox_sottotitolo") '3
        ListaChiavi.Add("CheckBox_titolo_note") '4
        ListaChiavi.Add("TextBox_titolo_note") '5
        ListaChiavi.Add("CheckBox_testo_note") '6
        ListaChiavi.Add("TextBox_testo_note") '7
        ListaChiavi.Add("CheckBox_application_scope") '8
        ListaChiavi.Add("TextBox_application_scope") '9
        ListaChiavi.Add("CheckBox_standards") '10
        ListaChiavi.Add("TextBox_standards") '11
        ListaChiavi.Add("CheckBox_redatto") '12
        ListaChiavi.Add("TextBox_redatto") '13
        ListaChiavi.Add("CheckBox_verificato") '14
        ListaChiavi.Add("TextBox_verificato") '15
        ListaChiavi.Add("CheckBox_approvato") '16
        ListaChiavi.Add("TextBox_approvato") '17
        ListaChiavi.Add("PictureBox_logo_path") '18
        ListaChiavi.Add("TextBox_header_1") '19
        ListaChiavi.Add("TextBox_header_2") '20
        ListaChiavi.Add("TextBox_header_3") '21
        ListaChiavi.Add("TextBox_footer") '22
        ListaChiavi.Add("CheckBox_username") '23
        ListaChiavi.Add("TextBox_username") '24
        ListaChiavi.Add("CheckBox_nome_cognome") '25
        ListaChiavi.Add("TextBox_nome_cognome") '26
        ListaChiavi.Add("CheckBox_stampa_copertina") '27
        ListaChiavi.Add("CheckBox_stampa_grafici") '28
        ListaChiavi.Add("CheckBox_datetime") '29
        ListaChiavi.Add("CheckBox_stampa_dati") '30
        ListaChiavi.Add("CheckBox_stampa_statistica") '31
        ListaChiavi.Add("CheckBox_Y_axis") '32
        ListaChiavi.Add("CheckBox_one_graph") '33
        ListaChiavi.Add("CheckBox_stampa_statistica_giornaliera") '34
        ListaChiavi.Add("CheckBox_MKT_giornaliero") '35

        ListaChiavi.Add("CheckBox_redatto_cfr") '36
        ListaChiavi.Add("ComboBox_redatto_cfr") '37
        ListaChiavi.Add("CheckBox_verificato_cfr")  '38
        ListaChiavi.Add("ComboBox_verificato_cfr")  '39
        ListaChiavi.Add("CheckBox_approvato_cfr")  '40
        ListaChiavi.Add("ComboBox_approvato_cfr")  '41

        ListaChiavi.Add("CheckBox_firma_cfr")  '42
        ListaChiavi.Add("PictureBox_firma_cfr")  '43


        ' Boolean keys become True only for "true" in any letter case with any surrounding spaces;
        ' anything else, including "1" or "yes", sets False. Example: " CheckBox_titolo = TRUE "
        ' trims to "CheckBox_titolo", matches index 0, and "TRUE" lowers to "true", so
        ' fg_CheckBox_titolo is True.
        Dim i As Integer = 0
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_titolo = True
            Else
                Variabili.fg_CheckBox_titolo = False
            End If
            ' Exit Sub after a match stops the scan, so the first list entry equal to the key
            ' wins. A key repeated in the file is applied again on each occurrence, so the last
            ' one sets the final value.
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            ' Text keys keep the value exactly as split, including inner and trailing spaces.
            Variabili.TextBox_titolo = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_sottotitolo = True
            Else
                Variabili.fg_CheckBox_sottotitolo = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            Variabili.TextBox_sottotitolo = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_titolo_note = True
            Else
                Variabili.fg_CheckBox_titolo_note = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            Variabili.TextBox_titolo_note = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_testo_note = True
            Else
                Variabili.fg_CheckBox_testo_note = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            Variabili.TextBox_testo_note = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_application_scope = True
            Else
                Variabili.fg_CheckBox_application_scope = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            Variabili.TextBox_application_scope = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_standards = True
            Else
                Variabili.fg_CheckBox_standards = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            Variabili.TextBox_standards = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_redatto = True
            Else
                Variabili.fg_CheckBox_redatto = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            Variabili.TextBox_redatto = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_verificato = True
            Else
                Variabili.fg_CheckBox_verificato = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            Variabili.TextBox_verificato = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_approvato = True
            Else
                Variabili.fg_CheckBox_approvato = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            Variabili.TextBox_approvato = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            ' The logo key stores only the path text in FileNameLogo.nome; no file is opened here.
            Variabili.FileNameLogo.nome = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            Variabili.TextBox_header_1 = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            Variabili.TextBox_header_2 = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            Variabili.TextBox_header_3 = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            Variabili.TextBox_footer = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_username = True
            Else
                Variabili.fg_CheckBox_username = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            Variabili.TextBox_username = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_nome_cognome = True
            Else
                Variabili.fg_CheckBox_nome_cognome = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            Variabili.TextBox_nome_cognome = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_stampa_copertina = True
            Else
                Variabili.fg_CheckBox_stampa_copertina = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_stampa_grafici = True
            Else
                Variabili.fg_CheckBox_stampa_grafici = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_datetime = True
            Else
                Variabili.fg_CheckBox_datetime = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_stampa_dati = True
            Else
                Variabili.fg_CheckBox_stampa_dati = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_stampa_statistica = True
            Else
                Variabili.fg_CheckBox_stampa_statistica = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_Y_axis = True
            Else
                Variabili.fg_CheckBox_Y_axis = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_one_graph = True
            Else
                Variabili.fg_CheckBox_one_graph = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_stampa_statistica_giornaliera = True
            Else
                Variabili.fg_CheckBox_stampa_statistica_giornaliera = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_MKT_giornaliero = True
            Else
                Variabili.fg_CheckBox_MKT_giornaliero = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_redatto_cfr = True
            Else
                Variabili.fg_CheckBox_redatto_cfr = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            ' The cfr combo keys store the raw text, so a value that is not a list entry is still
            ' kept as given.
            Variabili.ComboBox_redatto_cfr = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_verificato_cfr = True
            Else
                Variabili.fg_CheckBox_verificato_cfr = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            Variabili.ComboBox_verificato_cfr = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_approvato_cfr = True
            Else
                Variabili.fg_CheckBox_approvato_cfr = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            Variabili.ComboBox_approvato_cfr = parsed(1)
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            If parsed(1).Trim.ToLower(CultureInfo.InvariantCulture) = "true" Then
                Variabili.fg_CheckBox_firma_cfr = True
            Else
                Variabili.fg_CheckBox_firma_cfr = False
            End If
            Exit Sub
        End If
        i += 1
        If ListaChiavi(i).Trim = parsed(0).Trim Then
            ' This is the last key, at index 43. A key that passes this test unmatched leaves the
            ' method with every setting unchanged.
            Variabili.PictureBox_firma_cfr = parsed(1)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Reads settings files written as "name=value" lines and feeds each one to Load_parametro in
    ''' file order.
    ''' </summary>
    Public Sub Load_configuration(ByVal safefilename As String)
        Try
            ' The text is split on carriage returns only. With CRLF endings the line feed stays at
            ' the start of the next piece and the Trim below removes it. A file using only LF
            ' breaks stays one piece, so at most its first key is looked up.
            Dim lines As String() = File.ReadAllText(safefilename).Split(Convert.ToChar(vbCr))    'split file content into an array of string
            If lines.Length > 0 Then
                For i = 0 To lines.Length - 1
                    lines(i) = lines(i).Trim
                    ' Lines without "=" (blank lines or free text) are skipped, which also
                    ' guarantees Load_parametro gets a second split element.
                    If lines(i).Contains("=") = True Then   'load configuration "__name__=__var_value__" pairs
                        Load_parametro(lines(i))
                    End If
                Next i
            End If
        Catch ex As Exception
            ' A missing or unreadable file or any exception while applying lines is shown to the
            ' user. Settings applied before the failing line stay in Variabili.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#End Region

    Private Sub ToolStripButton12_Click(sender As Object, e As EventArgs) Handles TSB_filesplit.Click
        ' The dialog receives the current MySQL file name through Tag and runs modally, so this
        ' form waits until it closes.
        FormSplitFile.Tag = NomeFileMySQL
        FormSplitFile.ShowDialog()
    End Sub

    Private Sub TSB_graph_setup_Click(sender As Object, e As EventArgs) Handles TSB_graph_setup.Click
        If fg_ViewData = False Then
            Exit Sub
        End If

        ' The chart settings dialog opens modeless and topmost, so the user can keep working with
        ' this form while it stays in front.
        With ChartSettingsDialog
            .Tag = NomeFileMySQL
            .TopMost = True
            .Show()
        End With
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CB_CheckAll.CheckedChanged
        ' Copies the master check box state onto every item, checking or clearing the whole list
        ' at once.
        For i As Integer = 0 To Checklistbox.Items.Count - 1
            Checklistbox.SetItemChecked(i, CB_CheckAll.Checked)
        Next
    End Sub

    Private Sub Bt_Apply_Click(sender As Object, e As EventArgs) Handles Bt_Apply.Click
        If fg_ViewData = False Then
            Exit Sub
        End If
        ' The loop runs over fg_ShowCurve, not over the list, so the list must have at least as
        ' many items or GetItemChecked throws; extra list items are ignored.
        For i As Integer = 0 To fg_ShowCurve.Length - 1
            fg_ShowCurve(i) = Checklistbox.GetItemChecked(i)
        Next
        ' fg_ShowCurve is filled before these three calls, so saving chart info, relocating and
        ' reloading all run after the check states have been copied.
        Scrivi_InfoChart("db_renvifen", NomeFileMySQL)
        ReLocationGraphs()

        Load_Graphs()
    End Sub

    Public Sub Reload()
        If fg_ViewData = False Then
            Exit Sub
        End If
        ' Curve texts reload only when Leggi_InfoChart reports success; otherwise the form is left
        ' as it is.
        If Leggi_InfoChart("db_renvifen", NomeFileMySQL) = True Then
            Load_CurveText()
        End If
    End Sub

    Private Sub Bt_Reload_Click(sender As Object, e As EventArgs) Handles Bt_Reload.Click
        Reload()
    End Sub

    Private Sub Panel_MultiGraphs_MouseWheel(sender As Object, e As MouseEventArgs) Handles Panel_MultiGraphs.MouseWheel
        Panel_MultiGraphs.SuspendLayout()

        ' The new position starts from the current value plus the wheel delta, then moves one page
        ' the opposite way, using Panel2's height minus 10 as the page. Example with value 1000,
        ' Panel2 height 410 and delta +120: 1000 + 120 - 400 gives 720. With delta -120 the result
        ' is 1000 - 120 + 400, which gives 1280. A zero delta leaves the value unchanged.
        Dim val As Integer = Panel_MultiGraphs.VerticalScroll.Value + e.Delta

        If e.Delta > 0 Then
            val = val - (Me.SplitContainer1.Panel2.Size.Height - 10)
        ElseIf e.Delta < 0 Then
            val = val + (Me.SplitContainer1.Panel2.Size.Height - 10)
        End If

        ' Clamping keeps the value inside the scroll bar range, because setting
        ' VerticalScroll.Value outside Minimum to Maximum throws.
        If val < Panel_MultiGraphs.VerticalScroll.Minimum Then
            val = Panel_MultiGraphs.VerticalScroll.Minimum
        ElseIf val > Panel_MultiGraphs.VerticalScroll.Maximum Then
            val = Panel_MultiGraphs.VerticalScroll.Maximum
        End If

        Panel_MultiGraphs.VerticalScroll.Value = val
        ' Layout was suspended so the scroll change and the relayout happen as one update;
        ' PerformLayout then applies it once.
        Panel_MultiGraphs.ResumeLayout(False)
        Panel_MultiGraphs.PerformLayout()

    End Sub

End Class
