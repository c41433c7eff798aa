<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentPdf_Setup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.CheckBox_titolo = New System.Windows.Forms.CheckBox()
        Me.TextBox_titolo = New System.Windows.Forms.TextBox()
        Me.CheckBox_sottotitolo = New System.Windows.Forms.CheckBox()
        Me.TextBox_sottotitolo = New System.Windows.Forms.TextBox()
        Me.CheckBox_titolo_note = New System.Windows.Forms.CheckBox()
        Me.TextBox_titolo_note = New System.Windows.Forms.TextBox()
        Me.CheckBox_testo_note = New System.Windows.Forms.CheckBox()
        Me.TextBox_testo_note = New System.Windows.Forms.TextBox()
        Me.CheckBox_application_scope = New System.Windows.Forms.CheckBox()
        Me.TextBox_application_scope = New System.Windows.Forms.TextBox()
        Me.CheckBox_standards = New System.Windows.Forms.CheckBox()
        Me.TextBox_standards = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_stampa_copertina = New System.Windows.Forms.CheckBox()
        Me.CheckBox_stampa_grafici = New System.Windows.Forms.CheckBox()
        Me.CheckBox_stampa_dati = New System.Windows.Forms.CheckBox()
        Me.CheckBox_stampa_statistica = New System.Windows.Forms.CheckBox()
        Me.CheckBox_stampa_statistica_giornaliera = New System.Windows.Forms.CheckBox()
        Me.CheckBox_MKT_giornaliero = New System.Windows.Forms.CheckBox()
        Me.CheckBox_datetime = New System.Windows.Forms.CheckBox()
        Me.CheckBox_one_graph = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Y_axis = New System.Windows.Forms.CheckBox()
        Me.Label_logo = New System.Windows.Forms.Label()
        Me.PictureBox_logo = New System.Windows.Forms.PictureBox()
        Me.Bt_logo = New System.Windows.Forms.Button()
        Me.Label_header_1 = New System.Windows.Forms.Label()
        Me.TextBox_header_1 = New System.Windows.Forms.TextBox()
        Me.Label_header_2 = New System.Windows.Forms.Label()
        Me.TextBox_header_2 = New System.Windows.Forms.TextBox()
        Me.Label_header_3 = New System.Windows.Forms.Label()
        Me.TextBox_header_3 = New System.Windows.Forms.TextBox()
        Me.Label_footer = New System.Windows.Forms.Label()
        Me.TextBox_footer = New System.Windows.Forms.TextBox()
        Me.CheckBox_redatto = New System.Windows.Forms.CheckBox()
        Me.TextBox_redatto = New System.Windows.Forms.TextBox()
        Me.CheckBox_verificato = New System.Windows.Forms.CheckBox()
        Me.TextBox_verificato = New System.Windows.Forms.TextBox()
        Me.CheckBox_approvato = New System.Windows.Forms.CheckBox()
        Me.TextBox_approvato = New System.Windows.Forms.TextBox()
        Me.CheckBox_username = New System.Windows.Forms.CheckBox()
        Me.TextBox_username = New System.Windows.Forms.TextBox()
        Me.CheckBox_nome_cognome = New System.Windows.Forms.CheckBox()
        Me.TextBox_nome_cognome = New System.Windows.Forms.TextBox()
        Me.CheckBox_redatto_cfr = New System.Windows.Forms.CheckBox()
        Me.ComboBox_redatto_cfr = New System.Windows.Forms.ComboBox()
        Me.CheckBox_verificato_cfr = New System.Windows.Forms.CheckBox()
        Me.ComboBox_verificato_cfr = New System.Windows.Forms.ComboBox()
        Me.CheckBox_approvato_cfr = New System.Windows.Forms.CheckBox()
        Me.ComboBox_approvato_cfr = New System.Windows.Forms.ComboBox()
        Me.CheckBox_firma_cfr = New System.Windows.Forms.CheckBox()
        Me.TextBox_firma_cfr = New System.Windows.Forms.TextBox()
        Me.Bt_firma = New System.Windows.Forms.Button()
        Me.Cb_head_report = New System.Windows.Forms.CheckBox()
        Me.Bt_rubrica = New System.Windows.Forms.Button()
        Me.GroupBox_int = New System.Windows.Forms.GroupBox()
        Me.Lb_int_ditta = New System.Windows.Forms.Label()
        Me.Val_int_ditta = New System.Windows.Forms.TextBox()
        Me.Lb_int_ind = New System.Windows.Forms.Label()
        Me.Val_int_ind = New System.Windows.Forms.TextBox()
        Me.Lb_int_citta = New System.Windows.Forms.Label()
        Me.Val_int_citta = New System.Windows.Forms.TextBox()
        Me.Lb_int_prov = New System.Windows.Forms.Label()
        Me.Val_int_prov = New System.Windows.Forms.TextBox()
        Me.Lb_int_stato = New System.Windows.Forms.Label()
        Me.Val_int_stato = New System.Windows.Forms.TextBox()
        Me.Lb_int_ref = New System.Windows.Forms.Label()
        Me.Val_int_ref = New System.Windows.Forms.TextBox()
        Me.Lb_int_tel = New System.Windows.Forms.Label()
        Me.Val_int_tel = New System.Windows.Forms.TextBox()
        Me.Lb_int_mail = New System.Windows.Forms.Label()
        Me.Val_int_mail = New System.Windows.Forms.TextBox()
        Me.GroupBox_sede = New System.Windows.Forms.GroupBox()
        Me.Lb_sede_ditta = New System.Windows.Forms.Label()
        Me.Val_sede_ditta = New System.Windows.Forms.TextBox()
        Me.Lb_sede_ind = New System.Windows.Forms.Label()
        Me.Val_sede_ind = New System.Windows.Forms.TextBox()
        Me.Lb_sede_citta = New System.Windows.Forms.Label()
        Me.Val_sede_citta = New System.Windows.Forms.TextBox()
        Me.Lb_sede_prov = New System.Windows.Forms.Label()
        Me.Val_sede_prov = New System.Windows.Forms.TextBox()
        Me.Lb_sede_stato = New System.Windows.Forms.Label()
        Me.Val_sede_stato = New System.Windows.Forms.TextBox()
        Me.Lb_sede_ref = New System.Windows.Forms.Label()
        Me.Val_sede_ref = New System.Windows.Forms.TextBox()
        Me.Lb_sede_tel = New System.Windows.Forms.Label()
        Me.Val_sede_tel = New System.Windows.Forms.TextBox()
        Me.Lb_sede_mail = New System.Windows.Forms.Label()
        Me.Val_sede_mail = New System.Windows.Forms.TextBox()
        Me.GroupBox_aut = New System.Windows.Forms.GroupBox()
        Me.Lb_aut_ditta = New System.Windows.Forms.Label()
        Me.Val_aut_ditta = New System.Windows.Forms.TextBox()
        Me.Lb_aut_ind = New System.Windows.Forms.Label()
        Me.Val_aut_ind = New System.Windows.Forms.TextBox()
        Me.Lb_aut_citta = New System.Windows.Forms.Label()
        Me.Val_aut_citta = New System.Windows.Forms.TextBox()
        Me.Lb_aut_prov = New System.Windows.Forms.Label()
        Me.Val_aut_prov = New System.Windows.Forms.TextBox()
        Me.Lb_aut_stato = New System.Windows.Forms.Label()
        Me.Val_aut_stato = New System.Windows.Forms.TextBox()
        Me.Lb_aut_ref = New System.Windows.Forms.Label()
        Me.Val_aut_ref = New System.Windows.Forms.TextBox()
        Me.Lb_aut_tel = New System.Windows.Forms.Label()
        Me.Val_aut_tel = New System.Windows.Forms.TextBox()
        Me.Lb_aut_mail = New System.Windows.Forms.Label()
        Me.Val_aut_mail = New System.Windows.Forms.TextBox()
        Me.Bt_apply = New System.Windows.Forms.Button()
        Me.Bt_exit = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox_int.SuspendLayout()
        Me.GroupBox_sede.SuspendLayout()
        Me.GroupBox_aut.SuspendLayout()
        CType(Me.PictureBox_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(768, 490)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CheckBox_titolo)
        Me.TabPage1.Controls.Add(Me.TextBox_titolo)
        Me.TabPage1.Controls.Add(Me.CheckBox_sottotitolo)
        Me.TabPage1.Controls.Add(Me.TextBox_sottotitolo)
        Me.TabPage1.Controls.Add(Me.CheckBox_titolo_note)
        Me.TabPage1.Controls.Add(Me.TextBox_titolo_note)
        Me.TabPage1.Controls.Add(Me.CheckBox_testo_note)
        Me.TabPage1.Controls.Add(Me.TextBox_testo_note)
        Me.TabPage1.Controls.Add(Me.CheckBox_application_scope)
        Me.TabPage1.Controls.Add(Me.TextBox_application_scope)
        Me.TabPage1.Controls.Add(Me.CheckBox_standards)
        Me.TabPage1.Controls.Add(Me.TextBox_standards)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(760, 464)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label_logo)
        Me.TabPage2.Controls.Add(Me.PictureBox_logo)
        Me.TabPage2.Controls.Add(Me.Bt_logo)
        Me.TabPage2.Controls.Add(Me.Label_header_1)
        Me.TabPage2.Controls.Add(Me.TextBox_header_1)
        Me.TabPage2.Controls.Add(Me.Label_header_2)
        Me.TabPage2.Controls.Add(Me.TextBox_header_2)
        Me.TabPage2.Controls.Add(Me.Label_header_3)
        Me.TabPage2.Controls.Add(Me.TextBox_header_3)
        Me.TabPage2.Controls.Add(Me.Label_footer)
        Me.TabPage2.Controls.Add(Me.TextBox_footer)
        Me.TabPage2.Controls.Add(Me.CheckBox_redatto)
        Me.TabPage2.Controls.Add(Me.TextBox_redatto)
        Me.TabPage2.Controls.Add(Me.CheckBox_verificato)
        Me.TabPage2.Controls.Add(Me.TextBox_verificato)
        Me.TabPage2.Controls.Add(Me.CheckBox_approvato)
        Me.TabPage2.Controls.Add(Me.TextBox_approvato)
        Me.TabPage2.Controls.Add(Me.CheckBox_username)
        Me.TabPage2.Controls.Add(Me.TextBox_username)
        Me.TabPage2.Controls.Add(Me.CheckBox_nome_cognome)
        Me.TabPage2.Controls.Add(Me.TextBox_nome_cognome)
        Me.TabPage2.Controls.Add(Me.CheckBox_redatto_cfr)
        Me.TabPage2.Controls.Add(Me.ComboBox_redatto_cfr)
        Me.TabPage2.Controls.Add(Me.CheckBox_verificato_cfr)
        Me.TabPage2.Controls.Add(Me.ComboBox_verificato_cfr)
        Me.TabPage2.Controls.Add(Me.CheckBox_approvato_cfr)
        Me.TabPage2.Controls.Add(Me.ComboBox_approvato_cfr)
        Me.TabPage2.Controls.Add(Me.CheckBox_firma_cfr)
        Me.TabPage2.Controls.Add(Me.TextBox_firma_cfr)
        Me.TabPage2.Controls.Add(Me.Bt_firma)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(760, 464)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Cb_head_report)
        Me.TabPage3.Controls.Add(Me.Bt_rubrica)
        Me.TabPage3.Controls.Add(Me.GroupBox_int)
        Me.TabPage3.Controls.Add(Me.GroupBox_sede)
        Me.TabPage3.Controls.Add(Me.GroupBox_aut)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(760, 464)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'CheckBox_titolo
        '
        Me.CheckBox_titolo.Location = New System.Drawing.Point(10, 10)
        Me.CheckBox_titolo.Name = "CheckBox_titolo"
        Me.CheckBox_titolo.Size = New System.Drawing.Size(220, 20)
        Me.CheckBox_titolo.TabIndex = 4
        Me.CheckBox_titolo.Text = "CheckBox_titolo"
        Me.CheckBox_titolo.UseVisualStyleBackColor = True
        '
        'TextBox_titolo
        '
        Me.TextBox_titolo.Location = New System.Drawing.Point(236, 10)
        Me.TextBox_titolo.Name = "TextBox_titolo"
        Me.TextBox_titolo.Size = New System.Drawing.Size(510, 20)
        Me.TextBox_titolo.TabIndex = 5
        '
        'CheckBox_sottotitolo
        '
        Me.CheckBox_sottotitolo.Location = New System.Drawing.Point(10, 38)
        Me.CheckBox_sottotitolo.Name = "CheckBox_sottotitolo"
        Me.CheckBox_sottotitolo.Size = New System.Drawing.Size(220, 20)
        Me.CheckBox_sottotitolo.TabIndex = 6
        Me.CheckBox_sottotitolo.Text = "CheckBox_sottotitolo"
        Me.CheckBox_sottotitolo.UseVisualStyleBackColor = True
        '
        'TextBox_sottotitolo
        '
        Me.TextBox_sottotitolo.Location = New System.Drawing.Point(236, 38)
        Me.TextBox_sottotitolo.Name = "TextBox_sottotitolo"
        Me.TextBox_sottotitolo.Size = New System.Drawing.Size(510, 20)
        Me.TextBox_sottotitolo.TabIndex = 7
        '
        'CheckBox_titolo_note
        '
        Me.CheckBox_titolo_note.Location = New System.Drawing.Point(10, 66)
        Me.CheckBox_titolo_note.Name = "CheckBox_titolo_note"
        Me.CheckBox_titolo_note.Size = New System.Drawing.Size(220, 20)
        Me.CheckBox_titolo_note.TabIndex = 8
        Me.CheckBox_titolo_note.Text = "CheckBox_titolo_note"
        Me.CheckBox_titolo_note.UseVisualStyleBackColor = True
        '
        'TextBox_titolo_note
        '
        Me.TextBox_titolo_note.Location = New System.Drawing.Point(236, 66)
        Me.TextBox_titolo_note.Name = "TextBox_titolo_note"
        Me.TextBox_titolo_note.Size = New System.Drawing.Size(510, 20)
        Me.TextBox_titolo_note.TabIndex = 9
        '
        'CheckBox_testo_note
        '
        Me.CheckBox_testo_note.Location = New System.Drawing.Point(10, 94)
        Me.CheckBox_testo_note.Name = "CheckBox_testo_note"
        Me.CheckBox_testo_note.Size = New System.Drawing.Size(220, 20)
        Me.CheckBox_testo_note.TabIndex = 10
        Me.CheckBox_testo_note.Text = "CheckBox_testo_note"
        Me.CheckBox_testo_note.UseVisualStyleBackColor = True
        '
        'TextBox_testo_note
        '
        Me.TextBox_testo_note.Location = New System.Drawing.Point(236, 94)
        Me.TextBox_testo_note.Multiline = True
        Me.TextBox_testo_note.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_testo_note.Name = "TextBox_testo_note"
        Me.TextBox_testo_note.Size = New System.Drawing.Size(510, 70)
        Me.TextBox_testo_note.TabIndex = 11
        '
        'CheckBox_application_scope
        '
        Me.CheckBox_application_scope.Location = New System.Drawing.Point(10, 172)
        Me.CheckBox_application_scope.Name = "CheckBox_application_scope"
        Me.CheckBox_application_scope.Size = New System.Drawing.Size(220, 20)
        Me.CheckBox_application_scope.TabIndex = 12
        Me.CheckBox_application_scope.Text = "CheckBox_application_scope"
        Me.CheckBox_application_scope.UseVisualStyleBackColor = True
        '
        'TextBox_application_scope
        '
        Me.TextBox_application_scope.Location = New System.Drawing.Point(236, 172)
        Me.TextBox_application_scope.Multiline = True
        Me.TextBox_application_scope.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_application_scope.Name = "TextBox_application_scope"
        Me.TextBox_application_scope.Size = New System.Drawing.Size(510, 50)
        Me.TextBox_application_scope.TabIndex = 13
        '
        'CheckBox_standards
        '
        Me.CheckBox_standards.Location = New System.Drawing.Point(10, 230)
        Me.CheckBox_standards.Name = "CheckBox_standards"
        Me.CheckBox_standards.Size = New System.Drawing.Size(220, 20)
        Me.CheckBox_standards.TabIndex = 14
        Me.CheckBox_standards.Text = "CheckBox_standards"
        Me.CheckBox_standards.UseVisualStyleBackColor = True
        '
        'TextBox_standards
        '
        Me.TextBox_standards.Location = New System.Drawing.Point(236, 230)
        Me.TextBox_standards.Multiline = True
        Me.TextBox_standards.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_standards.Name = "TextBox_standards"
        Me.TextBox_standards.Size = New System.Drawing.Size(510, 50)
        Me.TextBox_standards.TabIndex = 15
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox_stampa_copertina)
        Me.GroupBox1.Controls.Add(Me.CheckBox_stampa_grafici)
        Me.GroupBox1.Controls.Add(Me.CheckBox_stampa_dati)
        Me.GroupBox1.Controls.Add(Me.CheckBox_stampa_statistica)
        Me.GroupBox1.Controls.Add(Me.CheckBox_stampa_statistica_giornaliera)
        Me.GroupBox1.Controls.Add(Me.CheckBox_MKT_giornaliero)
        Me.GroupBox1.Controls.Add(Me.CheckBox_datetime)
        Me.GroupBox1.Controls.Add(Me.CheckBox_one_graph)
        Me.GroupBox1.Controls.Add(Me.CheckBox_Y_axis)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 292)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(736, 110)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.Text = "GroupBox1"
        '
        'CheckBox_stampa_copertina
        '
        Me.CheckBox_stampa_copertina.Location = New System.Drawing.Point(12, 22)
        Me.CheckBox_stampa_copertina.Name = "CheckBox_stampa_copertina"
        Me.CheckBox_stampa_copertina.Size = New System.Drawing.Size(230, 22)
        Me.CheckBox_stampa_copertina.TabIndex = 17
        Me.CheckBox_stampa_copertina.Text = "CheckBox_stampa_copertina"
        Me.CheckBox_stampa_copertina.UseVisualStyleBackColor = True
        '
        'CheckBox_stampa_grafici
        '
        Me.CheckBox_stampa_grafici.Location = New System.Drawing.Point(252, 22)
        Me.CheckBox_stampa_grafici.Name = "CheckBox_stampa_grafici"
        Me.CheckBox_stampa_grafici.Size = New System.Drawing.Size(230, 22)
        Me.CheckBox_stampa_grafici.TabIndex = 18
        Me.CheckBox_stampa_grafici.Text = "CheckBox_stampa_grafici"
        Me.CheckBox_stampa_grafici.UseVisualStyleBackColor = True
        '
        'CheckBox_stampa_dati
        '
        Me.CheckBox_stampa_dati.Location = New System.Drawing.Point(492, 22)
        Me.CheckBox_stampa_dati.Name = "CheckBox_stampa_dati"
        Me.CheckBox_stampa_dati.Size = New System.Drawing.Size(230, 22)
        Me.CheckBox_stampa_dati.TabIndex = 19
        Me.CheckBox_stampa_dati.Text = "CheckBox_stampa_dati"
        Me.CheckBox_stampa_dati.UseVisualStyleBackColor = True
        '
        'CheckBox_stampa_statistica
        '
        Me.CheckBox_stampa_statistica.Location = New System.Drawing.Point(12, 50)
        Me.CheckBox_stampa_statistica.Name = "CheckBox_stampa_statistica"
        Me.CheckBox_stampa_statistica.Size = New System.Drawing.Size(230, 22)
        Me.CheckBox_stampa_statistica.TabIndex = 20
        Me.CheckBox_stampa_statistica.Text = "CheckBox_stampa_statistica"
        Me.CheckBox_stampa_statistica.UseVisualStyleBackColor = True
        '
        'CheckBox_stampa_statistica_giornaliera
        '
        Me.CheckBox_stampa_statistica_giornaliera.Location = New System.Drawing.Point(252, 50)
        Me.CheckBox_stampa_statistica_giornaliera.Name = "CheckBox_stampa_statistica_giornaliera"
        Me.CheckBox_stampa_statistica_giornaliera.Size = New System.Drawing.Size(230, 22)
        Me.CheckBox_stampa_statistica_giornaliera.TabIndex = 21
        Me.CheckBox_stampa_statistica_giornaliera.Text = "CheckBox_stampa_statistica_giornaliera"
        Me.CheckBox_stampa_statistica_giornaliera.UseVisualStyleBackColor = True
        '
        'CheckBox_MKT_giornaliero
        '
        Me.CheckBox_MKT_giornaliero.Location = New System.Drawing.Point(492, 50)
        Me.CheckBox_MKT_giornaliero.Name = "CheckBox_MKT_giornaliero"
        Me.CheckBox_MKT_giornaliero.Size = New System.Drawing.Size(230, 22)
        Me.CheckBox_MKT_giornaliero.TabIndex = 22
        Me.CheckBox_MKT_giornaliero.Text = "CheckBox_MKT_giornaliero"
        Me.CheckBox_MKT_giornaliero.UseVisualStyleBackColor = True
        '
        'CheckBox_datetime
        '
        Me.CheckBox_datetime.Location = New System.Drawing.Point(12, 78)
        Me.CheckBox_datetime.Name = "CheckBox_datetime"
        Me.CheckBox_datetime.Size = New System.Drawing.Size(230, 22)
        Me.CheckBox_datetime.TabIndex = 23
        Me.CheckBox_datetime.Text = "CheckBox_datetime"
        Me.CheckBox_datetime.UseVisualStyleBackColor = True
        '
        'CheckBox_one_graph
        '
        Me.CheckBox_one_graph.Location = New System.Drawing.Point(252, 78)
        Me.CheckBox_one_graph.Name = "CheckBox_one_graph"
        Me.CheckBox_one_graph.Size = New System.Drawing.Size(230, 22)
        Me.CheckBox_one_graph.TabIndex = 24
        Me.CheckBox_one_graph.Text = "CheckBox_one_graph"
        Me.CheckBox_one_graph.UseVisualStyleBackColor = True
        '
        'CheckBox_Y_axis
        '
        Me.CheckBox_Y_axis.Location = New System.Drawing.Point(492, 78)
        Me.CheckBox_Y_axis.Name = "CheckBox_Y_axis"
        Me.CheckBox_Y_axis.Size = New System.Drawing.Size(230, 22)
        Me.CheckBox_Y_axis.TabIndex = 25
        Me.CheckBox_Y_axis.Text = "CheckBox_Y_axis"
        Me.CheckBox_Y_axis.UseVisualStyleBackColor = True
        '
        'Label_logo
        '
        Me.Label_logo.Location = New System.Drawing.Point(10, 10)
        Me.Label_logo.Name = "Label_logo"
        Me.Label_logo.Size = New System.Drawing.Size(220, 20)
        Me.Label_logo.TabIndex = 26
        Me.Label_logo.Text = "Label_logo"
        Me.Label_logo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox_logo
        '
        Me.PictureBox_logo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_logo.Location = New System.Drawing.Point(236, 10)
        Me.PictureBox_logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_logo.Name = "PictureBox_logo"
        Me.PictureBox_logo.Size = New System.Drawing.Size(200, 60)
        Me.PictureBox_logo.TabIndex = 27
        '
        'Bt_logo
        '
        Me.Bt_logo.Location = New System.Drawing.Point(446, 10)
        Me.Bt_logo.Name = "Bt_logo"
        Me.Bt_logo.Size = New System.Drawing.Size(150, 30)
        Me.Bt_logo.TabIndex = 28
        Me.Bt_logo.Text = "Bt_logo"
        Me.Bt_logo.UseVisualStyleBackColor = True
        '
        'Label_header_1
        '
        Me.Label_header_1.Location = New System.Drawing.Point(10, 80)
        Me.Label_header_1.Name = "Label_header_1"
        Me.Label_header_1.Size = New System.Drawing.Size(220, 20)
        Me.Label_header_1.TabIndex = 29
        Me.Label_header_1.Text = "Label_header_1"
        Me.Label_header_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_header_1
        '
        Me.TextBox_header_1.Location = New System.Drawing.Point(236, 80)
        Me.TextBox_header_1.Name = "TextBox_header_1"
        Me.TextBox_header_1.Size = New System.Drawing.Size(510, 20)
        Me.TextBox_header_1.TabIndex = 30
        '
        'Label_header_2
        '
        Me.Label_header_2.Location = New System.Drawing.Point(10, 106)
        Me.Label_header_2.Name = "Label_header_2"
        Me.Label_header_2.Size = New System.Drawing.Size(220, 20)
        Me.Label_header_2.TabIndex = 31
        Me.Label_header_2.Text = "Label_header_2"
        Me.Label_header_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_header_2
        '
        Me.TextBox_header_2.Location = New System.Drawing.Point(236, 106)
        Me.TextBox_header_2.Name = "TextBox_header_2"
        Me.TextBox_header_2.Size = New System.Drawing.Size(510, 20)
        Me.TextBox_header_2.TabIndex = 32
        '
        'Label_header_3
        '
        Me.Label_header_3.Location = New System.Drawing.Point(10, 132)
        Me.Label_header_3.Name = "Label_header_3"
        Me.Label_header_3.Size = New System.Drawing.Size(220, 20)
        Me.Label_header_3.TabIndex = 33
        Me.Label_header_3.Text = "Label_header_3"
        Me.Label_header_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_header_3
        '
        Me.TextBox_header_3.Location = New System.Drawing.Point(236, 132)
        Me.TextBox_header_3.Name = "TextBox_header_3"
        Me.TextBox_header_3.Size = New System.Drawing.Size(510, 20)
        Me.TextBox_header_3.TabIndex = 34
        '
        'Label_footer
        '
        Me.Label_footer.Location = New System.Drawing.Point(10, 158)
        Me.Label_footer.Name = "Label_footer"
        Me.Label_footer.Size = New System.Drawing.Size(220, 20)
        Me.Label_footer.TabIndex = 35
        Me.Label_footer.Text = "Label_footer"
        Me.Label_footer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_footer
        '
        Me.TextBox_footer.Location = New System.Drawing.Point(236, 158)
        Me.TextBox_footer.Name = "TextBox_footer"
        Me.TextBox_footer.Size = New System.Drawing.Size(510, 20)
        Me.TextBox_footer.TabIndex = 36
        '
        'CheckBox_redatto
        '
        Me.CheckBox_redatto.Location = New System.Drawing.Point(10, 190)
        Me.CheckBox_redatto.Name = "CheckBox_redatto"
        Me.CheckBox_redatto.Size = New System.Drawing.Size(220, 20)
        Me.CheckBox_redatto.TabIndex = 37
        Me.CheckBox_redatto.Text = "CheckBox_redatto"
        Me.CheckBox_redatto.UseVisualStyleBackColor = True
        '
        'TextBox_redatto
        '
        Me.TextBox_redatto.Location = New System.Drawing.Point(236, 190)
        Me.TextBox_redatto.Name = "TextBox_redatto"
        Me.TextBox_redatto.Size = New System.Drawing.Size(510, 20)
        Me.TextBox_redatto.TabIndex = 38
        '
        'CheckBox_verificato
        '
        Me.CheckBox_verificato.Location = New System.Drawing.Point(10, 216)
        Me.CheckBox_verificato.Name = "CheckBox_verificato"
        Me.CheckBox_verificato.Size = New System.Drawing.Size(220, 20)
        Me.CheckBox_verificato.TabIndex = 39
        Me.CheckBox_verificato.Text = "CheckBox_verificato"
        Me.CheckBox_verificato.UseVisualStyleBackColor = True
        '
        'TextBox_verificato
        '
        Me.TextBox_verificato.Location = New System.Drawing.Point(236, 216)
        Me.TextBox_verificato.Name = "TextBox_verificato"
        Me.TextBox_verificato.Size = New System.Drawing.Size(510, 20)
        Me.TextBox_verificato.TabIndex = 40
        '
        'CheckBox_approvato
        '
        Me.CheckBox_approvato.Location = New System.Drawing.Point(10, 242)
        Me.CheckBox_approvato.Name = "CheckBox_approvato"
        Me.CheckBox_approvato.Size = New System.Drawing.Size(220, 20)
        Me.CheckBox_approvato.TabIndex = 41
        Me.CheckBox_approvato.Text = "CheckBox_approvato"
        Me.CheckBox_approvato.UseVisualStyleBackColor = True
        '
        'TextBox_approvato
        '
        Me.TextBox_approvato.Location = New System.Drawing.Point(236, 242)
        Me.TextBox_approvato.Name = "TextBox_approvato"
        Me.TextBox_approvato.Size = New System.Drawing.Size(510, 20)
        Me.TextBox_approvato.TabIndex = 42
        '
        'CheckBox_username
        '
        Me.CheckBox_username.Location = New System.Drawing.Point(10, 268)
        Me.CheckBox_username.Name = "CheckBox_username"
        Me.CheckBox_username.Size = New System.Drawing.Size(220, 20)
        Me.CheckBox_username.TabIndex = 43
        Me.CheckBox_username.Text = "CheckBox_username"
        Me.CheckBox_username.UseVisualStyleBackColor = True
        '
        'TextBox_username
        '
        Me.TextBox_username.Location = New System.Drawing.Point(236, 268)
        Me.TextBox_username.Name = "TextBox_username"
        Me.TextBox_username.Size = New System.Drawing.Size(510, 20)
        Me.TextBox_username.TabIndex = 44
        '
        'CheckBox_nome_cognome
        '
        Me.CheckBox_nome_cognome.Location = New System.Drawing.Point(10, 294)
        Me.CheckBox_nome_cognome.Name = "CheckBox_nome_cognome"
        Me.CheckBox_nome_cognome.Size = New System.Drawing.Size(220, 20)
        Me.CheckBox_nome_cognome.TabIndex = 45
        Me.CheckBox_nome_cognome.Text = "CheckBox_nome_cognome"
        Me.CheckBox_nome_cognome.UseVisualStyleBackColor = True
        '
        'TextBox_nome_cognome
        '
        Me.TextBox_nome_cognome.Location = New System.Drawing.Point(236, 294)
        Me.TextBox_nome_cognome.Name = "TextBox_nome_cognome"
        Me.TextBox_nome_cognome.Size = New System.Drawing.Size(510, 20)
        Me.TextBox_nome_cognome.TabIndex = 46
        '
        'CheckBox_redatto_cfr
        '
        Me.CheckBox_redatto_cfr.Location = New System.Drawing.Point(10, 326)
        Me.CheckBox_redatto_cfr.Name = "CheckBox_redatto_cfr"
        Me.CheckBox_redatto_cfr.Size = New System.Drawing.Size(220, 20)
        Me.CheckBox_redatto_cfr.TabIndex = 47
        Me.CheckBox_redatto_cfr.Text = "CheckBox_redatto_cfr"
        Me.CheckBox_redatto_cfr.UseVisualStyleBackColor = True
        '
        'ComboBox_redatto_cfr
        '
        Me.ComboBox_redatto_cfr.Location = New System.Drawing.Point(236, 326)
        Me.ComboBox_redatto_cfr.Name = "ComboBox_redatto_cfr"
        Me.ComboBox_redatto_cfr.Size = New System.Drawing.Size(300, 21)
        Me.ComboBox_redatto_cfr.TabIndex = 48
        '
        'CheckBox_verificato_cfr
        '
        Me.CheckBox_verificato_cfr.Location = New System.Drawing.Point(10, 352)
        Me.CheckBox_verificato_cfr.Name = "CheckBox_verificato_cfr"
        Me.CheckBox_verificato_cfr.Size = New System.Drawing.Size(220, 20)
        Me.CheckBox_verificato_cfr.TabIndex = 49
        Me.CheckBox_verificato_cfr.Text = "CheckBox_verificato_cfr"
        Me.CheckBox_verificato_cfr.UseVisualStyleBackColor = True
        '
        'ComboBox_verificato_cfr
        '
        Me.ComboBox_verificato_cfr.Location = New System.Drawing.Point(236, 352)
        Me.ComboBox_verificato_cfr.Name = "ComboBox_verificato_cfr"
        Me.ComboBox_verificato_cfr.Size = New System.Drawing.Size(300, 21)
        Me.ComboBox_verificato_cfr.TabIndex = 50
        '
        'CheckBox_approvato_cfr
        '
        Me.CheckBox_approvato_cfr.Location = New System.Drawing.Point(10, 378)
        Me.CheckBox_approvato_cfr.Name = "CheckBox_approvato_cfr"
        Me.CheckBox_approvato_cfr.Size = New System.Drawing.Size(220, 20)
        Me.CheckBox_approvato_cfr.TabIndex = 51
        Me.CheckBox_approvato_cfr.Text = "CheckBox_approvato_cfr"
        Me.CheckBox_approvato_cfr.UseVisualStyleBackColor = True
        '
        'ComboBox_approvato_cfr
        '
        Me.ComboBox_approvato_cfr.Location = New System.Drawing.Point(236, 378)
        Me.ComboBox_approvato_cfr.Name = "ComboBox_approvato_cfr"
        Me.ComboBox_approvato_cfr.Size = New System.Drawing.Size(300, 21)
        Me.ComboBox_approvato_cfr.TabIndex = 52
        '
        'CheckBox_firma_cfr
        '
        Me.CheckBox_firma_cfr.Location = New System.Drawing.Point(10, 404)
        Me.CheckBox_firma_cfr.Name = "CheckBox_firma_cfr"
        Me.CheckBox_firma_cfr.Size = New System.Drawing.Size(220, 20)
        Me.CheckBox_firma_cfr.TabIndex = 53
        Me.CheckBox_firma_cfr.Text = "CheckBox_firma_cfr"
        Me.CheckBox_firma_cfr.UseVisualStyleBackColor = True
        '
        'TextBox_firma_cfr
        '
        Me.TextBox_firma_cfr.Location = New System.Drawing.Point(236, 404)
        Me.TextBox_firma_cfr.Name = "TextBox_firma_cfr"
        Me.TextBox_firma_cfr.Size = New System.Drawing.Size(400, 20)
        Me.TextBox_firma_cfr.TabIndex = 54
        '
        'Bt_firma
        '
        Me.Bt_firma.Location = New System.Drawing.Point(646, 402)
        Me.Bt_firma.Name = "Bt_firma"
        Me.Bt_firma.Size = New System.Drawing.Size(100, 24)
        Me.Bt_firma.TabIndex = 55
        Me.Bt_firma.Text = "..."
        Me.Bt_firma.UseVisualStyleBackColor = True
        '
        'Cb_head_report
        '
        Me.Cb_head_report.Location = New System.Drawing.Point(10, 8)
        Me.Cb_head_report.Checked = True
        Me.Cb_head_report.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Cb_head_report.Name = "Cb_head_report"
        Me.Cb_head_report.Size = New System.Drawing.Size(400, 22)
        Me.Cb_head_report.TabIndex = 56
        Me.Cb_head_report.Text = "Cb_head_report"
        Me.Cb_head_report.UseVisualStyleBackColor = True
        '
        'Bt_rubrica
        '
        Me.Bt_rubrica.Image = My.Resources.Resources.address_book_32
        Me.Bt_rubrica.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_rubrica.Location = New System.Drawing.Point(560, 4)
        Me.Bt_rubrica.Name = "Bt_rubrica"
        Me.Bt_rubrica.Size = New System.Drawing.Size(186, 34)
        Me.Bt_rubrica.TabIndex = 57
        Me.Bt_rubrica.Text = "Bt_rubrica"
        Me.Bt_rubrica.UseVisualStyleBackColor = True
        '
        'GroupBox_int
        '
        Me.GroupBox_int.Controls.Add(Me.Lb_int_ditta)
        Me.GroupBox_int.Controls.Add(Me.Val_int_ditta)
        Me.GroupBox_int.Controls.Add(Me.Lb_int_ind)
        Me.GroupBox_int.Controls.Add(Me.Val_int_ind)
        Me.GroupBox_int.Controls.Add(Me.Lb_int_citta)
        Me.GroupBox_int.Controls.Add(Me.Val_int_citta)
        Me.GroupBox_int.Controls.Add(Me.Lb_int_prov)
        Me.GroupBox_int.Controls.Add(Me.Val_int_prov)
        Me.GroupBox_int.Controls.Add(Me.Lb_int_stato)
        Me.GroupBox_int.Controls.Add(Me.Val_int_stato)
        Me.GroupBox_int.Controls.Add(Me.Lb_int_ref)
        Me.GroupBox_int.Controls.Add(Me.Val_int_ref)
        Me.GroupBox_int.Controls.Add(Me.Lb_int_tel)
        Me.GroupBox_int.Controls.Add(Me.Val_int_tel)
        Me.GroupBox_int.Controls.Add(Me.Lb_int_mail)
        Me.GroupBox_int.Controls.Add(Me.Val_int_mail)
        Me.GroupBox_int.Location = New System.Drawing.Point(10, 44)
        Me.GroupBox_int.Name = "GroupBox_int"
        Me.GroupBox_int.Size = New System.Drawing.Size(240, 412)
        Me.GroupBox_int.TabIndex = 58
        Me.GroupBox_int.Text = "GroupBox_int"
        '
        'Lb_int_ditta
        '
        Me.Lb_int_ditta.Location = New System.Drawing.Point(10, 22)
        Me.Lb_int_ditta.Name = "Lb_int_ditta"
        Me.Lb_int_ditta.Size = New System.Drawing.Size(220, 18)
        Me.Lb_int_ditta.TabIndex = 59
        Me.Lb_int_ditta.Text = "Lb_int_ditta"
        Me.Lb_int_ditta.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_int_ditta
        '
        Me.Val_int_ditta.Location = New System.Drawing.Point(10, 40)
        Me.Val_int_ditta.Name = "Val_int_ditta"
        Me.Val_int_ditta.Size = New System.Drawing.Size(220, 20)
        Me.Val_int_ditta.TabIndex = 60
        '
        'Lb_int_ind
        '
        Me.Lb_int_ind.Location = New System.Drawing.Point(10, 70)
        Me.Lb_int_ind.Name = "Lb_int_ind"
        Me.Lb_int_ind.Size = New System.Drawing.Size(220, 18)
        Me.Lb_int_ind.TabIndex = 61
        Me.Lb_int_ind.Text = "Lb_int_ind"
        Me.Lb_int_ind.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_int_ind
        '
        Me.Val_int_ind.Location = New System.Drawing.Point(10, 88)
        Me.Val_int_ind.Name = "Val_int_ind"
        Me.Val_int_ind.Size = New System.Drawing.Size(220, 20)
        Me.Val_int_ind.TabIndex = 62
        '
        'Lb_int_citta
        '
        Me.Lb_int_citta.Location = New System.Drawing.Point(10, 118)
        Me.Lb_int_citta.Name = "Lb_int_citta"
        Me.Lb_int_citta.Size = New System.Drawing.Size(220, 18)
        Me.Lb_int_citta.TabIndex = 63
        Me.Lb_int_citta.Text = "Lb_int_citta"
        Me.Lb_int_citta.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_int_citta
        '
        Me.Val_int_citta.Location = New System.Drawing.Point(10, 136)
        Me.Val_int_citta.Name = "Val_int_citta"
        Me.Val_int_citta.Size = New System.Drawing.Size(220, 20)
        Me.Val_int_citta.TabIndex = 64
        '
        'Lb_int_prov
        '
        Me.Lb_int_prov.Location = New System.Drawing.Point(10, 166)
        Me.Lb_int_prov.Name = "Lb_int_prov"
        Me.Lb_int_prov.Size = New System.Drawing.Size(220, 18)
        Me.Lb_int_prov.TabIndex = 65
        Me.Lb_int_prov.Text = "Lb_int_prov"
        Me.Lb_int_prov.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_int_prov
        '
        Me.Val_int_prov.Location = New System.Drawing.Point(10, 184)
        Me.Val_int_prov.Name = "Val_int_prov"
        Me.Val_int_prov.Size = New System.Drawing.Size(220, 20)
        Me.Val_int_prov.TabIndex = 66
        '
        'Lb_int_stato
        '
        Me.Lb_int_stato.Location = New System.Drawing.Point(10, 214)
        Me.Lb_int_stato.Name = "Lb_int_stato"
        Me.Lb_int_stato.Size = New System.Drawing.Size(220, 18)
        Me.Lb_int_stato.TabIndex = 67
        Me.Lb_int_stato.Text = "Lb_int_stato"
        Me.Lb_int_stato.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_int_stato
        '
        Me.Val_int_stato.Location = New System.Drawing.Point(10, 232)
        Me.Val_int_stato.Name = "Val_int_stato"
        Me.Val_int_stato.Size = New System.Drawing.Size(220, 20)
        Me.Val_int_stato.TabIndex = 68
        '
        'Lb_int_ref
        '
        Me.Lb_int_ref.Location = New System.Drawing.Point(10, 262)
        Me.Lb_int_ref.Name = "Lb_int_ref"
        Me.Lb_int_ref.Size = New System.Drawing.Size(220, 18)
        Me.Lb_int_ref.TabIndex = 69
        Me.Lb_int_ref.Text = "Lb_int_ref"
        Me.Lb_int_ref.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_int_ref
        '
        Me.Val_int_ref.Location = New System.Drawing.Point(10, 280)
        Me.Val_int_ref.Name = "Val_int_ref"
        Me.Val_int_ref.Size = New System.Drawing.Size(220, 20)
        Me.Val_int_ref.TabIndex = 70
        '
        'Lb_int_tel
        '
        Me.Lb_int_tel.Location = New System.Drawing.Point(10, 310)
        Me.Lb_int_tel.Name = "Lb_int_tel"
        Me.Lb_int_tel.Size = New System.Drawing.Size(220, 18)
        Me.Lb_int_tel.TabIndex = 71
        Me.Lb_int_tel.Text = "Lb_int_tel"
        Me.Lb_int_tel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_int_tel
        '
        Me.Val_int_tel.Location = New System.Drawing.Point(10, 328)
        Me.Val_int_tel.Name = "Val_int_tel"
        Me.Val_int_tel.Size = New System.Drawing.Size(220, 20)
        Me.Val_int_tel.TabIndex = 72
        '
        'Lb_int_mail
        '
        Me.Lb_int_mail.Location = New System.Drawing.Point(10, 358)
        Me.Lb_int_mail.Name = "Lb_int_mail"
        Me.Lb_int_mail.Size = New System.Drawing.Size(220, 18)
        Me.Lb_int_mail.TabIndex = 73
        Me.Lb_int_mail.Text = "Lb_int_mail"
        Me.Lb_int_mail.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_int_mail
        '
        Me.Val_int_mail.Location = New System.Drawing.Point(10, 376)
        Me.Val_int_mail.Name = "Val_int_mail"
        Me.Val_int_mail.Size = New System.Drawing.Size(220, 20)
        Me.Val_int_mail.TabIndex = 74
        '
        'GroupBox_sede
        '
        Me.GroupBox_sede.Controls.Add(Me.Lb_sede_ditta)
        Me.GroupBox_sede.Controls.Add(Me.Val_sede_ditta)
        Me.GroupBox_sede.Controls.Add(Me.Lb_sede_ind)
        Me.GroupBox_sede.Controls.Add(Me.Val_sede_ind)
        Me.GroupBox_sede.Controls.Add(Me.Lb_sede_citta)
        Me.GroupBox_sede.Controls.Add(Me.Val_sede_citta)
        Me.GroupBox_sede.Controls.Add(Me.Lb_sede_prov)
        Me.GroupBox_sede.Controls.Add(Me.Val_sede_prov)
        Me.GroupBox_sede.Controls.Add(Me.Lb_sede_stato)
        Me.GroupBox_sede.Controls.Add(Me.Val_sede_stato)
        Me.GroupBox_sede.Controls.Add(Me.Lb_sede_ref)
        Me.GroupBox_sede.Controls.Add(Me.Val_sede_ref)
        Me.GroupBox_sede.Controls.Add(Me.Lb_sede_tel)
        Me.GroupBox_sede.Controls.Add(Me.Val_sede_tel)
        Me.GroupBox_sede.Controls.Add(Me.Lb_sede_mail)
        Me.GroupBox_sede.Controls.Add(Me.Val_sede_mail)
        Me.GroupBox_sede.Location = New System.Drawing.Point(260, 44)
        Me.GroupBox_sede.Name = "GroupBox_sede"
        Me.GroupBox_sede.Size = New System.Drawing.Size(240, 412)
        Me.GroupBox_sede.TabIndex = 75
        Me.GroupBox_sede.Text = "GroupBox_sede"
        '
        'Lb_sede_ditta
        '
        Me.Lb_sede_ditta.Location = New System.Drawing.Point(10, 22)
        Me.Lb_sede_ditta.Name = "Lb_sede_ditta"
        Me.Lb_sede_ditta.Size = New System.Drawing.Size(220, 18)
        Me.Lb_sede_ditta.TabIndex = 76
        Me.Lb_sede_ditta.Text = "Lb_sede_ditta"
        Me.Lb_sede_ditta.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_sede_ditta
        '
        Me.Val_sede_ditta.Location = New System.Drawing.Point(10, 40)
        Me.Val_sede_ditta.Name = "Val_sede_ditta"
        Me.Val_sede_ditta.Size = New System.Drawing.Size(220, 20)
        Me.Val_sede_ditta.TabIndex = 77
        '
        'Lb_sede_ind
        '
        Me.Lb_sede_ind.Location = New System.Drawing.Point(10, 70)
        Me.Lb_sede_ind.Name = "Lb_sede_ind"
        Me.Lb_sede_ind.Size = New System.Drawing.Size(220, 18)
        Me.Lb_sede_ind.TabIndex = 78
        Me.Lb_sede_ind.Text = "Lb_sede_ind"
        Me.Lb_sede_ind.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_sede_ind
        '
        Me.Val_sede_ind.Location = New System.Drawing.Point(10, 88)
        Me.Val_sede_ind.Name = "Val_sede_ind"
        Me.Val_sede_ind.Size = New System.Drawing.Size(220, 20)
        Me.Val_sede_ind.TabIndex = 79
        '
        'Lb_sede_citta
        '
        Me.Lb_sede_citta.Location = New System.Drawing.Point(10, 118)
        Me.Lb_sede_citta.Name = "Lb_sede_citta"
        Me.Lb_sede_citta.Size = New System.Drawing.Size(220, 18)
        Me.Lb_sede_citta.TabIndex = 80
        Me.Lb_sede_citta.Text = "Lb_sede_citta"
        Me.Lb_sede_citta.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_sede_citta
        '
        Me.Val_sede_citta.Location = New System.Drawing.Point(10, 136)
        Me.Val_sede_citta.Name = "Val_sede_citta"
        Me.Val_sede_citta.Size = New System.Drawing.Size(220, 20)
        Me.Val_sede_citta.TabIndex = 81
        '
        'Lb_sede_prov
        '
        Me.Lb_sede_prov.Location = New System.Drawing.Point(10, 166)
        Me.Lb_sede_prov.Name = "Lb_sede_prov"
        Me.Lb_sede_prov.Size = New System.Drawing.Size(220, 18)
        Me.Lb_sede_prov.TabIndex = 82
        Me.Lb_sede_prov.Text = "Lb_sede_prov"
        Me.Lb_sede_prov.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_sede_prov
        '
        Me.Val_sede_prov.Location = New System.Drawing.Point(10, 184)
        Me.Val_sede_prov.Name = "Val_sede_prov"
        Me.Val_sede_prov.Size = New System.Drawing.Size(220, 20)
        Me.Val_sede_prov.TabIndex = 83
        '
        'Lb_sede_stato
        '
        Me.Lb_sede_stato.Location = New System.Drawing.Point(10, 214)
        Me.Lb_sede_stato.Name = "Lb_sede_stato"
        Me.Lb_sede_stato.Size = New System.Drawing.Size(220, 18)
        Me.Lb_sede_stato.TabIndex = 84
        Me.Lb_sede_stato.Text = "Lb_sede_stato"
        Me.Lb_sede_stato.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_sede_stato
        '
        Me.Val_sede_stato.Location = New System.Drawing.Point(10, 232)
        Me.Val_sede_stato.Name = "Val_sede_stato"
        Me.Val_sede_stato.Size = New System.Drawing.Size(220, 20)
        Me.Val_sede_stato.TabIndex = 85
        '
        'Lb_sede_ref
        '
        Me.Lb_sede_ref.Location = New System.Drawing.Point(10, 262)
        Me.Lb_sede_ref.Name = "Lb_sede_ref"
        Me.Lb_sede_ref.Size = New System.Drawing.Size(220, 18)
        Me.Lb_sede_ref.TabIndex = 86
        Me.Lb_sede_ref.Text = "Lb_sede_ref"
        Me.Lb_sede_ref.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_sede_ref
        '
        Me.Val_sede_ref.Location = New System.Drawing.Point(10, 280)
        Me.Val_sede_ref.Name = "Val_sede_ref"
        Me.Val_sede_ref.Size = New System.Drawing.Size(220, 20)
        Me.Val_sede_ref.TabIndex = 87
        '
        'Lb_sede_tel
        '
        Me.Lb_sede_tel.Location = New System.Drawing.Point(10, 310)
        Me.Lb_sede_tel.Name = "Lb_sede_tel"
        Me.Lb_sede_tel.Size = New System.Drawing.Size(220, 18)
        Me.Lb_sede_tel.TabIndex = 88
        Me.Lb_sede_tel.Text = "Lb_sede_tel"
        Me.Lb_sede_tel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_sede_tel
        '
        Me.Val_sede_tel.Location = New System.Drawing.Point(10, 328)
        Me.Val_sede_tel.Name = "Val_sede_tel"
        Me.Val_sede_tel.Size = New System.Drawing.Size(220, 20)
        Me.Val_sede_tel.TabIndex = 89
        '
        'Lb_sede_mail
        '
        Me.Lb_sede_mail.Location = New System.Drawing.Point(10, 358)
        Me.Lb_sede_mail.Name = "Lb_sede_mail"
        Me.Lb_sede_mail.Size = New System.Drawing.Size(220, 18)
        Me.Lb_sede_mail.TabIndex = 90
        Me.Lb_sede_mail.Text = "Lb_sede_mail"
        Me.Lb_sede_mail.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_sede_mail
        '
        Me.Val_sede_mail.Location = New System.Drawing.Point(10, 376)
        Me.Val_sede_mail.Name = "Val_sede_mail"
        Me.Val_sede_mail.Size = New System.Drawing.Size(220, 20)
        Me.Val_sede_mail.TabIndex = 91
        '
        'GroupBox_aut
        '
        Me.GroupBox_aut.Controls.Add(Me.Lb_aut_ditta)
        Me.GroupBox_aut.Controls.Add(Me.Val_aut_ditta)
        Me.GroupBox_aut.Controls.Add(Me.Lb_aut_ind)
        Me.GroupBox_aut.Controls.Add(Me.Val_aut_ind)
        Me.GroupBox_aut.Controls.Add(Me.Lb_aut_citta)
        Me.GroupBox_aut.Controls.Add(Me.Val_aut_citta)
        Me.GroupBox_aut.Controls.Add(Me.Lb_aut_prov)
        Me.GroupBox_aut.Controls.Add(Me.Val_aut_prov)
        Me.GroupBox_aut.Controls.Add(Me.Lb_aut_stato)
        Me.GroupBox_aut.Controls.Add(Me.Val_aut_stato)
        Me.GroupBox_aut.Controls.Add(Me.Lb_aut_ref)
        Me.GroupBox_aut.Controls.Add(Me.Val_aut_ref)
        Me.GroupBox_aut.Controls.Add(Me.Lb_aut_tel)
        Me.GroupBox_aut.Controls.Add(Me.Val_aut_tel)
        Me.GroupBox_aut.Controls.Add(Me.Lb_aut_mail)
        Me.GroupBox_aut.Controls.Add(Me.Val_aut_mail)
        Me.GroupBox_aut.Location = New System.Drawing.Point(510, 44)
        Me.GroupBox_aut.Name = "GroupBox_aut"
        Me.GroupBox_aut.Size = New System.Drawing.Size(240, 412)
        Me.GroupBox_aut.TabIndex = 92
        Me.GroupBox_aut.Text = "GroupBox_aut"
        '
        'Lb_aut_ditta
        '
        Me.Lb_aut_ditta.Location = New System.Drawing.Point(10, 22)
        Me.Lb_aut_ditta.Name = "Lb_aut_ditta"
        Me.Lb_aut_ditta.Size = New System.Drawing.Size(220, 18)
        Me.Lb_aut_ditta.TabIndex = 93
        Me.Lb_aut_ditta.Text = "Lb_aut_ditta"
        Me.Lb_aut_ditta.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_aut_ditta
        '
        Me.Val_aut_ditta.Location = New System.Drawing.Point(10, 40)
        Me.Val_aut_ditta.Name = "Val_aut_ditta"
        Me.Val_aut_ditta.Size = New System.Drawing.Size(220, 20)
        Me.Val_aut_ditta.TabIndex = 94
        '
        'Lb_aut_ind
        '
        Me.Lb_aut_ind.Location = New System.Drawing.Point(10, 70)
        Me.Lb_aut_ind.Name = "Lb_aut_ind"
        Me.Lb_aut_ind.Size = New System.Drawing.Size(220, 18)
        Me.Lb_aut_ind.TabIndex = 95
        Me.Lb_aut_ind.Text = "Lb_aut_ind"
        Me.Lb_aut_ind.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_aut_ind
        '
        Me.Val_aut_ind.Location = New System.Drawing.Point(10, 88)
        Me.Val_aut_ind.Name = "Val_aut_ind"
        Me.Val_aut_ind.Size = New System.Drawing.Size(220, 20)
        Me.Val_aut_ind.TabIndex = 96
        '
        'Lb_aut_citta
        '
        Me.Lb_aut_citta.Location = New System.Drawing.Point(10, 118)
        Me.Lb_aut_citta.Name = "Lb_aut_citta"
        Me.Lb_aut_citta.Size = New System.Drawing.Size(220, 18)
        Me.Lb_aut_citta.TabIndex = 97
        Me.Lb_aut_citta.Text = "Lb_aut_citta"
        Me.Lb_aut_citta.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_aut_citta
        '
        Me.Val_aut_citta.Location = New System.Drawing.Point(10, 136)
        Me.Val_aut_citta.Name = "Val_aut_citta"
        Me.Val_aut_citta.Size = New System.Drawing.Size(220, 20)
        Me.Val_aut_citta.TabIndex = 98
        '
        'Lb_aut_prov
        '
        Me.Lb_aut_prov.Location = New System.Drawing.Point(10, 166)
        Me.Lb_aut_prov.Name = "Lb_aut_prov"
        Me.Lb_aut_prov.Size = New System.Drawing.Size(220, 18)
        Me.Lb_aut_prov.TabIndex = 99
        Me.Lb_aut_prov.Text = "Lb_aut_prov"
        Me.Lb_aut_prov.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_aut_prov
        '
        Me.Val_aut_prov.Location = New System.Drawing.Point(10, 184)
        Me.Val_aut_prov.Name = "Val_aut_prov"
        Me.Val_aut_prov.Size = New System.Drawing.Size(220, 20)
        Me.Val_aut_prov.TabIndex = 100
        '
        'Lb_aut_stato
        '
        Me.Lb_aut_stato.Location = New System.Drawing.Point(10, 214)
        Me.Lb_aut_stato.Name = "Lb_aut_stato"
        Me.Lb_aut_stato.Size = New System.Drawing.Size(220, 18)
        Me.Lb_aut_stato.TabIndex = 101
        Me.Lb_aut_stato.Text = "Lb_aut_stato"
        Me.Lb_aut_stato.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_aut_stato
        '
        Me.Val_aut_stato.Location = New System.Drawing.Point(10, 232)
        Me.Val_aut_stato.Name = "Val_aut_stato"
        Me.Val_aut_stato.Size = New System.Drawing.Size(220, 20)
        Me.Val_aut_stato.TabIndex = 102
        '
        'Lb_aut_ref
        '
        Me.Lb_aut_ref.Location = New System.Drawing.Point(10, 262)
        Me.Lb_aut_ref.Name = "Lb_aut_ref"
        Me.Lb_aut_ref.Size = New System.Drawing.Size(220, 18)
        Me.Lb_aut_ref.TabIndex = 103
        Me.Lb_aut_ref.Text = "Lb_aut_ref"
        Me.Lb_aut_ref.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_aut_ref
        '
        Me.Val_aut_ref.Location = New System.Drawing.Point(10, 280)
        Me.Val_aut_ref.Name = "Val_aut_ref"
        Me.Val_aut_ref.Size = New System.Drawing.Size(220, 20)
        Me.Val_aut_ref.TabIndex = 104
        '
        'Lb_aut_tel
        '
        Me.Lb_aut_tel.Location = New System.Drawing.Point(10, 310)
        Me.Lb_aut_tel.Name = "Lb_aut_tel"
        Me.Lb_aut_tel.Size = New System.Drawing.Size(220, 18)
        Me.Lb_aut_tel.TabIndex = 105
        Me.Lb_aut_tel.Text = "Lb_aut_tel"
        Me.Lb_aut_tel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_aut_tel
        '
        Me.Val_aut_tel.Location = New System.Drawing.Point(10, 328)
        Me.Val_aut_tel.Name = "Val_aut_tel"
        Me.Val_aut_tel.Size = New System.Drawing.Size(220, 20)
        Me.Val_aut_tel.TabIndex = 106
        '
        'Lb_aut_mail
        '
        Me.Lb_aut_mail.Location = New System.Drawing.Point(10, 358)
        Me.Lb_aut_mail.Name = "Lb_aut_mail"
        Me.Lb_aut_mail.Size = New System.Drawing.Size(220, 18)
        Me.Lb_aut_mail.TabIndex = 107
        Me.Lb_aut_mail.Text = "Lb_aut_mail"
        Me.Lb_aut_mail.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Val_aut_mail
        '
        Me.Val_aut_mail.Location = New System.Drawing.Point(10, 376)
        Me.Val_aut_mail.Name = "Val_aut_mail"
        Me.Val_aut_mail.Size = New System.Drawing.Size(220, 20)
        Me.Val_aut_mail.TabIndex = 108
        '
        'Bt_apply
        '
        Me.Bt_apply.Image = My.Resources.Resources.printer_32
        Me.Bt_apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_apply.Location = New System.Drawing.Point(540, 504)
        Me.Bt_apply.Name = "Bt_apply"
        Me.Bt_apply.Size = New System.Drawing.Size(113, 46)
        Me.Bt_apply.TabIndex = 109
        Me.Bt_apply.Text = "Bt_apply"
        Me.Bt_apply.UseVisualStyleBackColor = True
        '
        'Bt_exit
        '
        Me.Bt_exit.Image = My.Resources.Resources.exit1
        Me.Bt_exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_exit.Location = New System.Drawing.Point(661, 504)
        Me.Bt_exit.Name = "Bt_exit"
        Me.Bt_exit.Size = New System.Drawing.Size(113, 46)
        Me.Bt_exit.TabIndex = 110
        Me.Bt_exit.Text = "Bt_exit"
        Me.Bt_exit.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        '
        'DocumentPdf_Setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 560)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Bt_apply)
        Me.Controls.Add(Me.Bt_exit)
        Me.AcceptButton = Me.Bt_apply
        Me.CancelButton = Me.Bt_exit
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "DocumentPdf_Setup"
        Me.Text = "DocumentPdf_Setup"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox_int.ResumeLayout(False)
        Me.GroupBox_sede.ResumeLayout(False)
        Me.GroupBox_aut.ResumeLayout(False)
        CType(Me.PictureBox_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox_titolo As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_titolo As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_sottotitolo As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_sottotitolo As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_titolo_note As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_titolo_note As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_testo_note As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_testo_note As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_application_scope As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_application_scope As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_standards As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_standards As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_stampa_copertina As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_stampa_grafici As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_stampa_dati As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_stampa_statistica As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_stampa_statistica_giornaliera As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_MKT_giornaliero As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_datetime As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_one_graph As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Y_axis As System.Windows.Forms.CheckBox
    Friend WithEvents Label_logo As System.Windows.Forms.Label
    Friend WithEvents PictureBox_logo As System.Windows.Forms.PictureBox
    Friend WithEvents Bt_logo As System.Windows.Forms.Button
    Friend WithEvents Label_header_1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_header_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_header_2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_header_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_header_3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_header_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label_footer As System.Windows.Forms.Label
    Friend WithEvents TextBox_footer As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_redatto As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_redatto As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_verificato As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_verificato As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_approvato As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_approvato As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_username As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_username As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_nome_cognome As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_nome_cognome As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_redatto_cfr As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox_redatto_cfr As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_verificato_cfr As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox_verificato_cfr As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_approvato_cfr As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox_approvato_cfr As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_firma_cfr As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_firma_cfr As System.Windows.Forms.TextBox
    Friend WithEvents Bt_firma As System.Windows.Forms.Button
    Friend WithEvents Cb_head_report As System.Windows.Forms.CheckBox
    Friend WithEvents Bt_rubrica As System.Windows.Forms.Button
    Friend WithEvents GroupBox_int As System.Windows.Forms.GroupBox
    Friend WithEvents Lb_int_ditta As System.Windows.Forms.Label
    Friend WithEvents Val_int_ditta As System.Windows.Forms.TextBox
    Friend WithEvents Lb_int_ind As System.Windows.Forms.Label
    Friend WithEvents Val_int_ind As System.Windows.Forms.TextBox
    Friend WithEvents Lb_int_citta As System.Windows.Forms.Label
    Friend WithEvents Val_int_citta As System.Windows.Forms.TextBox
    Friend WithEvents Lb_int_prov As System.Windows.Forms.Label
    Friend WithEvents Val_int_prov As System.Windows.Forms.TextBox
    Friend WithEvents Lb_int_stato As System.Windows.Forms.Label
    Friend WithEvents Val_int_stato As System.Windows.Forms.TextBox
    Friend WithEvents Lb_int_ref As System.Windows.Forms.Label
    Friend WithEvents Val_int_ref As System.Windows.Forms.TextBox
    Friend WithEvents Lb_int_tel As System.Windows.Forms.Label
    Friend WithEvents Val_int_tel As System.Windows.Forms.TextBox
    Friend WithEvents Lb_int_mail As System.Windows.Forms.Label
    Friend WithEvents Val_int_mail As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_sede As System.Windows.Forms.GroupBox
    Friend WithEvents Lb_sede_ditta As System.Windows.Forms.Label
    Friend WithEvents Val_sede_ditta As System.Windows.Forms.TextBox
    Friend WithEvents Lb_sede_ind As System.Windows.Forms.Label
    Friend WithEvents Val_sede_ind As System.Windows.Forms.TextBox
    Friend WithEvents Lb_sede_citta As System.Windows.Forms.Label
    Friend WithEvents Val_sede_citta As System.Windows.Forms.TextBox
    Friend WithEvents Lb_sede_prov As System.Windows.Forms.Label
    Friend WithEvents Val_sede_prov As System.Windows.Forms.TextBox
    Friend WithEvents Lb_sede_stato As System.Windows.Forms.Label
    Friend WithEvents Val_sede_stato As System.Windows.Forms.TextBox
    Friend WithEvents Lb_sede_ref As System.Windows.Forms.Label
    Friend WithEvents Val_sede_ref As System.Windows.Forms.TextBox
    Friend WithEvents Lb_sede_tel As System.Windows.Forms.Label
    Friend WithEvents Val_sede_tel As System.Windows.Forms.TextBox
    Friend WithEvents Lb_sede_mail As System.Windows.Forms.Label
    Friend WithEvents Val_sede_mail As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_aut As System.Windows.Forms.GroupBox
    Friend WithEvents Lb_aut_ditta As System.Windows.Forms.Label
    Friend WithEvents Val_aut_ditta As System.Windows.Forms.TextBox
    Friend WithEvents Lb_aut_ind As System.Windows.Forms.Label
    Friend WithEvents Val_aut_ind As System.Windows.Forms.TextBox
    Friend WithEvents Lb_aut_citta As System.Windows.Forms.Label
    Friend WithEvents Val_aut_citta As System.Windows.Forms.TextBox
    Friend WithEvents Lb_aut_prov As System.Windows.Forms.Label
    Friend WithEvents Val_aut_prov As System.Windows.Forms.TextBox
    Friend WithEvents Lb_aut_stato As System.Windows.Forms.Label
    Friend WithEvents Val_aut_stato As System.Windows.Forms.TextBox
    Friend WithEvents Lb_aut_ref As System.Windows.Forms.Label
    Friend WithEvents Val_aut_ref As System.Windows.Forms.TextBox
    Friend WithEvents Lb_aut_tel As System.Windows.Forms.Label
    Friend WithEvents Val_aut_tel As System.Windows.Forms.TextBox
    Friend WithEvents Lb_aut_mail As System.Windows.Forms.Label
    Friend WithEvents Val_aut_mail As System.Windows.Forms.TextBox
    Friend WithEvents Bt_apply As System.Windows.Forms.Button
    Friend WithEvents Bt_exit As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
