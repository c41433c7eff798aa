' Lets the user build a clothing ensemble and choose a metabolic activity, showing insulation in
' clo and in m2C/W. The load handler localizes the captions, fills four tree views and two checked
' lists from the shared Tabella_Conf_* tables, then resets the ensemble and, if requested, reloads
' a saved one. The clothing radio buttons choose which of the overlapping panels is visible, and
' Button1 adds items from whichever panel is showing. Added garments occupy slots of the shared
' cloth_item array. Refresh_valori_cloth turns their summed clo, plus
' ParametroCorrettivoAbbigliamento, into the displayed values.
Partial Public Class FormActivity_Clothing
    Inherits Form

    Private Sub FormActivity_Clothing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' Clears the shared recipe, the apply flag and the subject's thermal characteristics, so
        ' each opening starts from zero values.
        RicettaMetClo.descrizione = ""
        RicettaMetClo.valore = 0

        ButtApplica = False

        Me.Text = StringaTesto(75)

        ' Panel11 covers the whole form while the controls are built and filled; it is undocked
        ' and hidden again at the end of this handler.
        Panel11.Dock = DockStyle.Fill
        Panel11.Visible = True

        CaratteristicheSoggetto.ResistenzaTermica = 0
        CaratteristicheSoggetto.EnergiaTermicaMetabolica = 0
        CaratteristicheSoggetto.RendimentoMeccanico = 0
        LabelTextBox1.Text = "0"
        LabelTextBox2.Text = "0"
        LabelTextBox4.Text = "0"
        LabelTextBox5.Text = "0"
        LabelTextBox6.Text = "0"

        ' Panels 1, 5, 3, 4, 2 and 6 share the same origin and overlap, and the
        ' Visualizza_tabelle_* methods decide which ones are visible. Panel7 sits to the right of
        ' the narrower panels 1 and 5 and is shown only together with them.
        Panel1.Location = New Point(16, 103)
        Panel1.Size = New Size(483, 484)

        Panel5.Location = New Point(16, 103)
        Panel5.Size = New Size(483, 484)


        Panel3.Location = New Point(16, 103)
        Panel3.Size = New Size(849, 492)

        Panel4.Location = New Point(16, 103)
        Panel4.Size = New Size(849, 492)

        Panel7.Location = New Point(596, 103)
        Panel7.Size = New Size(269, 484)

        Panel2.Location = New Point(16, 103)
        Panel2.Size = New Size(849, 492)

        Panel6.Location = New Point(16, 103)
        Panel6.Size = New Size(849, 492)

        GroupBox7.Text = StringaTesto(77)
        TextBox1.Text = StringaTesto(78)
        TextBox2.Text = StringaTesto(79)
        TextBox3.Text = StringaTesto(79)
        Label2.Text = "MET(" + StringaTesto(81) + ")"
        Label21.Text = "W(" + StringaTesto(83) + ")"
        Label28.Text = StringaTesto(82)
        Label26.Text = StringaTesto(81)
        Label30.Text = StringaTesto(83)

        GroupBox8.Text = StringaTesto(86)
        TextBox5.Text = StringaTesto(78)
        TextBox6.Text = StringaTesto(79)
        Label37.Text = StringaTesto(85)

        Button5.Text = StringaTesto(6)
        Button6.Text = StringaTesto(3401)

        Button9.Text = StringaTesto(101)
        Button8.Text = StringaTesto(101)

        Label33.Text = StringaTesto(3398)
        Label34.Text = StringaTesto(3399)
        Button4.Text = StringaTesto(3400)
        Button7.Text = StringaTesto(3400)

        RadioButton9.Text = Dizionario.TXT_LABEL(1022)
        RadioButton10.Text = Dizionario.TXT_LABEL(1023)
        RadioButton11.Text = Dizionario.TXT_LABEL(1024)
        RadioButton5.Text = Dizionario.TXT_LABEL(1060)
        RadioButton6.Text = Dizionario.TXT_LABEL(1061)

        RadioButton9.Checked = True

        ' Upper limits used by the ensemble total check and by the limit labels: 2 clo, 4 met and
        ' 25 % mechanical efficiency.
        MAX_VAL_CLO = 2
        MAX_VAL_MET = 4
        MAX_VAL_REND_MECC = 25

        GroupBox2.Text = Dizionario.TXT_LABEL(1025)
        GroupBox4.Text = Dizionario.TXT_LABEL(1026)
        GroupBox4.Text = Dizionario.TXT_LABEL(1094)
        Label17.Text = Dizionario.TXT_LABEL(1008)
        Label18.Text = StringaTesto(85)


        Me.Text = Dizionario.TXT_LABEL(322)
        TabPage1.Text = Dizionario.TXT_LABEL(1014)
        TabPage2.Text = Dizionario.TXT_LABEL(1015)
        GroupBox3.Text = Dizionario.TXT_LABEL(1015)


        GroupBox1.Text = Dizionario.TXT_LABEL(1011)

        RadioButton1.Text = Dizionario.TXT_LABEL(1013)
        RadioButton2.Text = Dizionario.TXT_LABEL(1012)
        RadioButton3.Text = Dizionario.TXT_LABEL(1016)
        RadioButton4.Text = Dizionario.TXT_LABEL(1017)


        ' Default modes are detailed garments for clothing and the Panel2 table for activity.
        RadioButton1.Checked = True
        RadioButton2.Checked = False
        RadioButton3.Checked = False
        RadioButton4.Checked = False

        RadioButton6.Checked = True
        RadioButton5.Checked = False

        Label1.Text = Dizionario.TXT_LABEL(1005)
        Label3.Text = Dizionario.TXT_LABEL(1006)
        Label5.Text = Dizionario.TXT_LABEL(1007)
        Label7.Text = Dizionario.TXT_LABEL(1008)
        Label8.Text = Dizionario.TXT_LABEL(1009)
        Label9.Text = Dizionario.TXT_LABEL(1010)
        Label10.Text = Dizionario.TXT_LABEL(1009)
        Label11.Text = Dizionario.TXT_LABEL(1010)
        Label12.Text = Dizionario.TXT_LABEL(1008)
        Label13.Text = ""
        Label14.Text = ""

        Label29.Text = Dizionario.TXT_LABEL(1062)
        Label25.Text = Dizionario.TXT_LABEL(1063)

        Refresh_valori_cloth(0)


        Dim Nodo1 As TreeNode
        Dim Nodo2 As TreeNode
        Dim ct1 = 0
        Dim ct2 = 0


        ''-------Riempiamo il treeview_Abbygliamento dettagliato che comprende i capi d' abbigliamento----------

        ct1 = 0
        ct2 = 0
        ' Each category row gets a node, then ct1 walks the value table while its rows share the
        ' category's IdKey. ct1 never goes back, so value rows must be grouped by category in the
        ' same order as the category table; otherwise later categories get no children.
        For i = 0 To DIM_VESTB2 - 1
            Nodo1 = TreeView1.Nodes.Add(Tabella_Conf_VestB2(i).Descrizione)
            Do Until Tabella_Conf_VestB2(i).IdKey <> Tabella_Conf_VestB2Val(ct1).IdKey

                Nodo1.Nodes.Add(Tabella_Conf_VestB2Val(ct1).Descrizione)
                ct1 = ct1 + 1
            Loop
        Next

        ''-------Riempiamo il treeview_Attività è comprende la tabella attività dettagliata ----------
        ct1 = 0
        ct2 = 0
        For i = 0 To DIM_ATTE - 1
            Nodo1 = TreeView2.Nodes.Add(Tabella_Conf_AttE(i).Descrizione)
            ' Builds three levels: ct1 walks the sub-activity rows of each activity by IdKey, and
            ' for each sub-activity ct2 walks the value rows whose IdKey equals that row's IdVal.
            ' Both counters only move forward, so both child tables must be grouped and ordered
            ' like their parents.
            Do Until Tabella_Conf_AttE(i).IdKey <> Tabella_Conf_AttESub1(ct1).IdKey

                Nodo2 = Nodo1.Nodes.Add(Tabella_Conf_AttESub1(ct1).Descrizione)
                Do Until Tabella_Conf_AttESub1(ct1).IdVal <> Tabella_Conf_AttEVal(ct2).IdKey
                    Nodo2.Nodes.Add(Tabella_Conf_AttEVal(ct2).Descrizione)
                    ct2 += 1
                Loop
                ct1 += 1
            Loop
        Next


        ''-------Riempiamo il treeview_Attività è comprende la tabella attività generica ----------
        ct1 = 0
        ct2 = 0
        For i = 0 To DIM_ATTB - 1
            Nodo1 = TreeView3.Nodes.Add(Tabella_Conf_AttB(i).Descrizione)
            Do Until Tabella_Conf_AttB(i).IdKey <> Tabella_Conf_AttBVal(ct1).IdKey

                Nodo1.Nodes.Add(Tabella_Conf_AttBVal(ct1).Descrizione)
                ct1 = ct1 + 1
            Loop
        Next


        ''-------Riempiamo il treeview Tabella grezza che comprende i capi d' abbigliamento-----------
        ct1 = 0
        ct2 = 0
        For i = 0 To DIM_VESTB1 - 1
            Nodo1 = TreeView4.Nodes.Add(Tabella_Conf_VestB1(i).Descrizione)
            Do Until Tabella_Conf_VestB1(i).IdKey <> Tabella_Conf_VestB1Val(ct1).IdKey

                Nodo1.Nodes.Add(Tabella_Conf_VestB1Val(ct1).Descrizione)
                ct1 = ct1 + 1
            Loop
        Next

        ' Work and everyday compositions are flat lists, and their positions match the table
        ' indices used by the Aggiungi_composizioni_* methods.
        For i = 0 To DIM_VESTL - 1
            CheckedListBox2.Items.Add(Tabella_Conf_VestL(i).Descrizione, False)
        Next

        For i = 0 To DIM_VESTG - 1
            CheckedListBox1.Items.Add(Tabella_Conf_VestG(i).Descrizione, False)
        Next

        ' Panels are chosen and the ensemble is cleared before the auto-load, because
        ' Elimina_tutto_vestiario empties ListBox1 and would wipe the loaded lines.
        Visualizza_tabelle_abbigliamento()
        Visualizza_tabelle_attivita()

        Elimina_tutto_vestiario()
        Elimina_tutto_metabolismo()

        If fg_AutoLoad_Met_Clo = True Then
            Try
                ListBox1.Items.Clear()
                Dim nome = LoadVest.Trim.Replace(vbLf, "")
                Dim items() = nome.Split(vbCrLf)
                Dim tot = 0.0
                For i = 0 To items.Length - 1
                    ListBox1.Items.Add(items(i))
                    Dim itms() = items(i).Split("=")
                    tot += Convert.ToDouble(itms(0).Trim)
                Next
                ' The totals go straight to the text boxes without Refresh_valori_cloth, so
                ' AbbigliamentoClo keeps the zero set by the earlier reset and no correction is
                ' added.
                LabelTextBox1.Text = Convert.ToString(tot)
                LabelTextBox2.Text = Convert.ToString(tot * 0.155)
            Catch ex As Exception

            End Try
        End If

        Refresh_limiti_cloth()
        Refresh_limiti_attivita()

        Panel11.Dock = DockStyle.None
        Panel11.Visible = False
    End Sub
    ''' <summary>
    ''' Both activity panels are hidden first, then the one matching the checked radio button is
    ''' shown and enabled: Panel2 for RadioButton6, Panel6 for RadioButton5.
    ''' </summary>
    Private Sub Visualizza_tabelle_attivita()
        Panel2.Visible = False
        Panel2.Enabled = False
        Panel6.Visible = False
        Panel6.Enabled = False

        If RadioButton6.Checked = True Then
            Panel2.Enabled = True
            Panel2.Visible = True

        End If

        If RadioButton5.Checked = True Then
            Panel6.Enabled = True
            Panel6.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Hides the four clothing panels, then shows the one for the checked radio button. The garment
    ''' modes (RadioButton1 and RadioButton2) also show the add buttons and the totals panel Panel7.
    ''' The composition modes (RadioButton3 and RadioButton4) hide them.
    ''' </summary>
    Private Sub Visualizza_tabelle_abbigliamento()
        Panel5.Visible = False
        Panel5.Enabled = False

        Panel1.Visible = False
        Panel1.Enabled = False

        Panel4.Visible = False
        Panel4.Enabled = False

        Panel3.Visible = False
        Panel3.Enabled = False

        If RadioButton1.Checked = True Then
            Panel1.Enabled = True
            Panel1.Visible = True

            Button1.Enabled = True
            Button1.Visible = True
            Button2.Enabled = True
            Button2.Visible = True
            Button3.Enabled = True
            Button3.Visible = True

            Panel7.Enabled = True
            Panel7.Visible = True
        End If

        If RadioButton2.Checked = True Then
            Panel5.Enabled = True
            Panel5.Visible = True


            Button1.Enabled = True
            Button1.Visible = True
            Button2.Enabled = True
            Button2.Visible = True
            Button3.Enabled = True
            Button3.Visible = True

            Panel7.Enabled = True
            Panel7.Visible = True
        End If

        If RadioButton3.Checked = True Then
            Button1.Enabled = False
            Button1.Visible = False
            Button2.Enabled = False
            Button2.Visible = False
            Button3.Enabled = False
            Button3.Visible = False

            Panel7.Enabled = False
            Panel7.Visible = False

            Panel3.Enabled = True
            Panel3.Visible = True
        End If

        If RadioButton4.Checked = True Then

            Button1.Enabled = False
            Button1.Visible = False
            Button2.Enabled = False
            Button2.Visible = False
            Button3.Enabled = False
            Button3.Visible = False


            Panel7.Enabled = False
            Panel7.Visible = False

            Panel4.Enabled = True
            Panel4.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Shows the type, fibre, percentage, picture and clo of the selected detailed garment. The
    ''' labels are reset to their plain captions first, because the values are appended with +=.
    ''' </summary>
    Private Sub TreeView1_AfterSelect1(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        Label1.Text = Dizionario.TXT_LABEL(1005)
        Label3.Text = Dizionario.TXT_LABEL(1006)
        Label5.Text = Dizionario.TXT_LABEL(1007)
        Label7.Text = Dizionario.TXT_LABEL(1008)

        Dim NodoAttivo As TreeNode = TreeView1.SelectedNode

        ''--------------------------------------------------------------------
        Dim i = 0
        Dim ct2 = 0

        For i = 0 To DIM_VESTB2 - 1
            ' A node whose text equals a category description is treated as a category and only
            ' gets the default picture.
            If NodoAttivo.Text = Tabella_Conf_VestB2(i).Descrizione Then
                '' SKIP
                PictureBox1.Image = System.Drawing.Image.FromFile(((My.Application.Info.DirectoryPath) & "\RenviFen\Microclima\" & "B0_0" & ".bmp").Replace("\"c, IO.Path.DirectorySeparatorChar))

                Exit Sub
            End If
        Next

        '''''''''' SEGUE SOLO NEL CASO SI TRATTI DI SELEZIONE  CAPO DI BASE

        i = NodoAttivo.Parent.Index

        ' Finds the first value row of the parent category. IdKey is the 1-based category
        ' position, so the scan stops at the first row with IdKey >= index + 1, and for the first
        ' category ct2 stays 0. Adding the child index then gives the row. For example, with key 1
        ' on rows 0-3 and key 2 on rows 4-5, parent index 2 stops at row 6, and child index 1
        ' gives ct2 = 6 - 1 + 2 = 7.
        If i > 0 Then
            For ct2 = 0 To DIM_VESTB2VAL - 1

                If i <= CDbl(Tabella_Conf_VestB2Val(ct2).IdKey) - 1 Then
                    Exit For
                End If

            Next
        End If

        i = NodoAttivo.Index
        ct2 = (ct2 - 1) + (i + 1)

        Label3.Text += ": " + Tabella_Conf_VestB2Val(ct2).Val4 + " %"

        PictureBox1.Image = System.Drawing.Image.FromFile(((My.Application.Info.DirectoryPath) & "\RenviFen\Microclima\" & Tabella_Conf_VestB2Val(ct2).Val2 & ".bmp").Replace("\"c, IO.Path.DirectorySeparatorChar))
        Label7.Text += ": " + Tabella_Conf_VestB2Val(ct2).Val1 + " CLO"

        ' Val3 is matched against IdIdent in the material table to get the type and fibre.
        For i = 0 To DIM_VESTB3 - 1
            If Tabella_Conf_VestB2Val(ct2).Val3 = Tabella_Conf_VestB3(i).IdIdent Then
                Exit For
            End If
        Next

        Label1.Text += ": " + Tabella_Conf_VestB3(i).Tipo
        Label5.Text += ": " + Tabella_Conf_VestB3(i).Fibra

    End Sub


    ''' <summary>
    ''' Works like the detailed tree, but for the typical garment tree, and shows only clo; category
    ''' nodes leave the label at its caption.
    ''' </summary>
    Private Sub TreeView4_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView4.AfterSelect
        Label12.Text = Dizionario.TXT_LABEL(1008)


        Dim NodoAttivo As TreeNode = TreeView4.SelectedNode


        ''--------------------------------------------------------------------
        Dim i = 0
        Dim ct2 = 0

        For i = 0 To DIM_VESTB1 - 1
            If NodoAttivo.Text = Tabella_Conf_VestB1(i).Descrizione Then
                Exit Sub
            End If
        Next


        i = NodoAttivo.Parent.Index

        ' Uses the same row lookup as TreeView1_AfterSelect1, over the typical value table.
        If i > 0 Then
            For ct2 = 0 To DIM_VESTB_VAL - 1

                If i <= CDbl(Tabella_Conf_VestB1Val(ct2).IdKey) - 1 Then
                    Exit For
                End If

            Next
        End If

        i = NodoAttivo.Index
        ct2 = (ct2 - 1) + (i + 1)

        Label12.Text += ": " + Tabella_Conf_VestB1Val(ct2).Val1 + " CLO"

    End Sub

    ''' <summary>
    ''' Changing the clothing mode swaps the visible panel and discards the current ensemble.
    ''' CheckedChanged fires both for the button being cleared and for the one being checked, so
    ''' both steps run twice per switch with the same result.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        Visualizza_tabelle_abbigliamento()
        Elimina_tutto_vestiario()
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        Visualizza_tabelle_abbigliamento()
        Elimina_tutto_vestiario()
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        Visualizza_tabelle_abbigliamento()
        Elimina_tutto_vestiario()
    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        Visualizza_tabelle_abbigliamento()
        Elimina_tutto_vestiario()
    End Sub
    ''' <summary>
    ''' Changing the activity mode only swaps panels; the metabolic values are kept.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        Visualizza_tabelle_attivita()
    End Sub

    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged
        Visualizza_tabelle_attivita()
    End Sub
    ''' <summary>
    ''' Replaces the list with the work composition selected in the checked list. With no selection
    ''' the index is -1: the table access raises after the list has been cleared, and the empty
    ''' catch leaves the list empty. cloth_item and the clo totals are not changed.
    ''' </summary>
    Private Sub Aggiungi_composizioni_abbigliamento_lavoro()

        Dim ii = CheckedListBox2.SelectedIndex

        Try

            ListBox1.Items.Clear()
            ListBox1.Items.Add(Tabella_Conf_VestL(ii).Descrizione)

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Works like the work composition, using the everyday table.
    ''' </summary>
    Private Sub Aggiungi_composizioni_abbigliamento_giornaliero()
        Dim ii = CheckedListBox1.SelectedIndex

        Try
            ListBox1.Items.Clear()
            ListBox1.Items.Add(Tabella_Conf_VestG(ii).Descrizione)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Aggiungi_capi_singoli_dettagliati()

        ' With nothing selected, a double click or a Button1 press does nothing.
        If TreeView1.SelectedNode Is Nothing Then Exit Sub

        Dim NodoAttivo As TreeNode = TreeView1.SelectedNode

        ''--------------------------------------------------------------------
        Dim i = 0
        Dim ct1 = 0
        Dim ct2 = 0
        Dim val As Double
        ' Label1 here is a local Double holding the running clo total, and it shadows the form's
        ' label of the same name.
        Dim Label1 As Double
        Dim a As String
        Dim b As String

        Dim MaterialeTipoNome As String
        Dim MaterialeTipoId As String

        ' Category nodes are not garments, so they jump to Fine, which clears the selection.
        For i = 0 To DIM_VESTB2 - 1
            If NodoAttivo.Text = Tabella_Conf_VestB2(i).Descrizione Then
                GoTo Fine
            End If
        Next

        '''''''''' SEGUE SOLO NEL CASO SI TRATTI DI SELEZIONE  CAPO DI BASE

        i = NodoAttivo.Parent.Index

        ' Locates the value row exactly as TreeView1_AfterSelect1 does.
        If i > 0 Then
            For ct2 = 0 To DIM_VESTB2VAL - 1

                If i <= CDbl(Tabella_Conf_VestB2Val(ct2).IdKey) - 1 Then
                    Exit For
                End If

            Next
        End If

        i = NodoAttivo.Index
        ct2 = (ct2 - 1) + (i + 1)


        ' A garment whose IdVal is already in a slot is rejected with a warning.
        For i = 0 To DIM_VESTB2VAL - 1
            If cloth_item(i).IdVal = Tabella_Conf_VestB2Val(ct2).IdVal Then
                MsgBox(Dizionario.TXT_LABEL(1020), MsgBoxStyle.Exclamation)

                GoTo Fine
            End If
        Next

        ' The first slot with an empty description is taken as free, because clearing a slot
        ' empties that field.
        For i = 0 To DIM_VESTB2VAL - 1
            If cloth_item(i).Descrizione = "" Then
                Exit For

            End If
        Next

        cloth_item(i) = Tabella_Conf_VestB2Val(ct2)

        Label1 = 0
        val = CDbl(Tabella_Conf_VestB2Val(ct2).Val1)
        a = String.Format("{0:f2}", val)
        b = Tabella_Conf_VestB2(CDbl(Tabella_Conf_VestB2Val(ct2).IdKey) - 1).Descrizione & " " & Tabella_Conf_VestB2Val(ct2).Descrizione

        ' Filling the description marks the slot as used. The text is the clo with two decimals,
        ' then =, then the category and garment names; this is the form the auto-load parses back.
        cloth_item(i).Descrizione = a & " = " & b
        ' Sums Val1 over all slots, where free slots hold 0. The slot at which the running total
        ' first passes MAX_VAL_CLO is emptied, and the addition ends without touching the list.
        ' For example, slots of 0.5 and 1.0 plus a new 0.8 run 0.5, 1.5, 2.3, so the third slot is
        ' cleared and the total stays 1.5.
        For ct1 = 0 To DIM_VESTB2VAL - 1
            Label1 += CDbl(cloth_item(ct1).Val1)
            If Label1 > MAX_VAL_CLO Then
                Label1 -= CDbl(cloth_item(ct1).Val1)
                MsgBox(Dizionario.TXT_LABEL(1021))

                cloth_item(ct1).IdVal = ""
                cloth_item(ct1).IdKey = ""
                cloth_item(ct1).Descrizione = ""

                cloth_item(ct1).Val1 = "0"
                cloth_item(ct1).Val2 = "0"
                cloth_item(ct1).Val3 = "0"
                cloth_item(ct1).Val4 = "0"
                cloth_item(ct1).Icona = ""

                GoTo Fine

            End If

        Next

        ListBox1.Items.Add(a & " = " & b)

        ' Label1 now holds the full ensemble total, which becomes AbbigliamentoClo.
        Refresh_valori_cloth(Label1)

        MaterialeTipoNome = Tabella_Conf_VestB3(CInt(Tabella_Conf_VestB2Val(ct2).Val3)).IdIdent
        MaterialeTipoId = Tabella_Conf_VestB2Val(ct2).IdVal

        For ct1 = 0 To DIM_VESTB2VAL - 1
            If Tabella_Conf_VestB2(ct1).IdKey = Tabella_Conf_VestB2Val(ct2).IdKey Then

                Exit For

            End If
        Next

' Each GoTo and the normal end reach this label, so the tree selection is cleared on all of these
' paths.
Fine:
        TreeView1.SelectedNode = Nothing

    End Sub

    ''' <summary>
    ''' Adds the selected typical garment to cloth_item with the same duplicate and MAX_VAL_CLO
    ''' checks as the detailed version, but finds the value row by description.
    ''' </summary>
    Private Sub Aggiungi_capi_singoli_tipici()

        If TreeView4.SelectedNode Is Nothing Then Exit Sub

        Dim NodoAttivo As TreeNode = TreeView4.SelectedNode

        ''--------------------------------------------------------------------
        Dim i = 0
        Dim ct1 = 0
        Dim ct2 = 0
        Dim val As Double

        For i = 0 To DIM_VESTB1 - 1
            If NodoAttivo.Text = Tabella_Conf_VestB1(i).Descrizione Then
                GoTo Fine
            End If
        Next

        '''''''''' SEGUE SOLO NEL CASO SI TRATTI DI SELEZIONE  CAPO DI BASE

        For ct2 = 0 To DIM_VESTB_VAL - 1
            ' For a second-level node, FullPath is the parent text, the default \ separator and
            ' the node text, so this stops at the first value row whose description equals the
            ' node text.
            If NodoAttivo.FullPath = NodoAttivo.Parent.Text & "\" & Tabella_Conf_VestB1Val(ct2).Descrizione Then
                Exit For
            End If
        Next




        For i = 0 To DIM_VESTB_VAL - 1
            If cloth_item(i).IdVal = Tabella_Conf_VestB1Val(ct2).IdVal Then
                MsgBox(Dizionario.TXT_LABEL(1020), MsgBoxStyle.Exclamation)
                GoTo Fine
            End If
        Next

        For i = 0 To DIM_VESTB_VAL - 1
            If cloth_item(i).Descrizione = "" Then
                Exit For

            End If
        Next

        cloth_item(i) = Tabella_Conf_VestB1Val(ct2)

        val = 0

        For ct1 = 0 To DIM_VESTB_VAL - 1
            val += Convert.ToDouble(cloth_item(ct1).Val1)
            If val > MAX_VAL_CLO Then
                val -= Convert.ToDouble(cloth_item(ct1).Val1)
                MsgBox(Dizionario.TXT_LABEL(1021))

                cloth_item(ct1).IdVal = ""
                cloth_item(ct1).IdKey = ""
                cloth_item(ct1).Descrizione = ""

                cloth_item(ct1).Val1 = "0"
                cloth_item(ct1).Val2 = "0"
                cloth_item(ct1).Val3 = "0"
                cloth_item(ct1).Val4 = "0"
                cloth_item(ct1).Icona = ""

                GoTo Fine

            End If

        Next


        ' Unlike the detailed version, this list line has no clo prefix, and the slot keeps the
        ' table's own description.
        ListBox1.Items.Add(Tabella_Conf_VestB1(CDbl(Tabella_Conf_VestB1Val(ct2).IdKey) - 1).Descrizione & " " & Tabella_Conf_VestB1Val(ct2).Descrizione)

        Refresh_valori_cloth(val)

Fine:
        TreeView4.SelectedNode = Nothing

    End Sub

    ''' <summary>
    ''' Sets the activity limit texts: the met bounds and their W/m2 equivalents at 58.15 W/m2 per
    ''' met, so the upper bound of 4 met reads 232.6. Mechanical efficiency runs from 0 to
    ''' MAX_VAL_REND_MECC percent.
    ''' </summary>
    Private Sub Refresh_limiti_attivita()
        Label27.Text = MIN_VAL_MET.ToString & " <= met <= " & MAX_VAL_MET.ToString
        Label31.Text = (58.15 * MIN_VAL_MET).ToString & " <= m2C/W <= " & (58.15 * MAX_VAL_MET).ToString
        Label32.Text = "0 <= % <= " & MAX_VAL_REND_MECC.ToString
    End Sub
    ''' <summary>
    ''' Stores the raw ensemble clo in AbbigliamentoClo, then shows it plus
    ''' ParametroCorrettivoAbbigliamento, in clo and in m2C/W at 0.155 per clo; for example, 1.2 clo
    ''' with no correction shows 0.186. num is reused for the corrected value, so the stored value
    ''' stays uncorrected.
    ''' </summary>
    Private Sub Refresh_valori_cloth(num As Double)
        AbbigliamentoClo = num
        num = AbbigliamentoClo + ParametroCorrettivoAbbigliamento
        Label15.Text = String.Format("{0}: {1} CLO", Dizionario.TXT_LABEL(1008), num)
        Label23.Text = String.Format("{0} m2C/W", Convert.ToString(num * 0.155))

        Label20.Text = "m2C/W"

        LabelTextBox1.Text = Convert.ToString(num)
        LabelTextBox2.Text = Convert.ToString(num * 0.155)

        Refresh_limiti_cloth()

    End Sub
    ''' <summary>
    ''' Sets the clothing limit texts: 0 to MAX_VAL_CLO clo, which is 0 to 0.31 m2C/W at the value
    ''' of 2 set on load. Two further labels copy the same texts.
    ''' </summary>
    Private Sub Refresh_limiti_cloth()
        Label16.Text = "0" + " <= clo <= " + Convert.ToString(MAX_VAL_CLO)
        Label22.Text = "0" + " <= m2C/W <= " + Convert.ToString(0.155 * MAX_VAL_CLO)

        Label24.Text = Label22.Text

        Label19.Text = Label16.Text
    End Sub
    ''' <summary>
    ''' Empties ListBox1 and resets each cloth_item slot to the free state. It also shows the
    ''' default picture, drops the correction and its description, and resets both the stored and
    ''' the displayed clo to zero.
    ''' </summary>
    Private Sub Elimina_tutto_vestiario()
        Dim ct2 As Integer

        ListBox1.Items.Clear()
        For ct2 = 0 To DIM_VESTB2VAL - 1
            cloth_item(ct2).IdVal = ""
            cloth_item(ct2).IdKey = ""
            cloth_item(ct2).Descrizione = ""

            cloth_item(ct2).Val1 = "0"
            cloth_item(ct2).Val2 = "0"
            cloth_item(ct2).Val3 = "0"
            cloth_item(ct2).Val4 = "0"
            cloth_item(ct2).Icona = ""
        Next
        PictureBox1.Image = System.Drawing.Image.FromFile(((My.Application.Info.DirectoryPath) & "\RenviFen\Microclima\" & "B0_0" & ".bmp").Replace("\"c, IO.Path.DirectorySeparatorChar))

        ParametroCorrettivoAbbigliamento = 0
        DescrizioneParametroCorrettivoAbbigliamento = ""

        AbbigliamentoClo = 0

        TextBox5.Text = StringaTesto(78)
        TextBox6.Text = StringaTesto(79)

        Refresh_valori_cloth(0)
    End Sub
    ''' <summary>
    ''' Only the two metabolic text boxes are reset; the activity selections stay as they are.
    ''' </summary>
    Private Sub Elimina_tutto_metabolismo()
        LabelTextBox5.Text = "0"
        LabelTextBox6.Text = "0"

    End Sub

    Private Sub TreeView1_DoubleClick1(sender As Object, e As EventArgs) Handles TreeView1.DoubleClick
        Aggiungi_capi_singoli_dettagliati()
    End Sub

    Private Sub TreeView4_DoubleClick(sender As Object, e As EventArgs) Handles TreeView4.DoubleClick
        Aggiungi_capi_singoli_tipici()
    End Sub

    ''' <summary>
    ''' Adds from whichever clothing panel is visible; Visualizza_tabelle_abbigliamento shows one of
    ''' the four per checked radio button.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If Panel1.Visible = True Then
            Aggiungi_capi_singoli_dettagliati()
        End If

        If Panel5.Visible = True Then
            Aggiungi_capi_singoli_tipici()
        End If

        If Panel3.Visible = True Then
            Aggiungi_composizioni_abbigliamento_lavoro()
        End If

        If Panel4.Visible = True Then
            Aggiungi_composizioni_abbigliamento_giornaliero()
        End If
    End Sub

End Class
