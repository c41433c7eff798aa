' Event handlers for a form where the user picks clothing insulation (clo) and activity values
' from preset tables, can enter manual corrections, and saves the result. Clothing items are held
' in the cloth_item array and mirrored in ListBox1. An optional correction line is kept at the end
' of the list but outside the array, so list indices and array indices must be reconciled when an
' item is removed. Tree and checked-list selections fill the display boxes with table midpoints,
' and the radio buttons set the caps that the correction buttons check against. Option Strict Off
' lets several handlers assign text directly to numeric fields and pass strings where numbers are
' expected.
Option Strict Off
Option Explicit On
Partial Public Class FormActivity_Clothing

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Removes the selected clothing line. If the line is the correction entry, only the correction
    ''' is cleared. Otherwise the matching cloth_item slot is deleted by shifting later slots down,
    ''' and ListBox1 and the clo total are rebuilt from the array.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim str_item As String
        Dim i As Integer
        Dim j As Integer
        Dim sum As Double

        ' Nothing selected means there is nothing to remove, so the array and list stay as they
        ' are.
        If ListBox1.SelectedItem Is Nothing Then Exit Sub

        str_item = ListBox1.SelectedItem
        i = ListBox1.SelectedIndex
        ' The correction line has no slot in cloth_item, so removing it only resets the correction
        ' pair and refreshes with the unchanged base AbbigliamentoClo.
        If DescrizioneParametroCorrettivoAbbigliamento <> "" And str_item = DescrizioneParametroCorrettivoAbbigliamento Then
            ListBox1.Items.Remove(str_item)
            ParametroCorrettivoAbbigliamento = 0
            DescrizioneParametroCorrettivoAbbigliamento = ""
            Refresh_valori_cloth(AbbigliamentoClo)
            Exit Sub
        End If
        ' If the correction line sits above the selection, list positions run one ahead of array
        ' positions. For example, with the correction at 0 and the selection at 2, the array slot
        ' is 1.
        j = ListBox1.Items.IndexOf(DescrizioneParametroCorrettivoAbbigliamento)
        If DescrizioneParametroCorrettivoAbbigliamento <> "" And j >= 0 And j < i Then i = i - 1
        ' Each slot from i onward takes the next slot's fields, which closes the gap left by the
        ' removed item.
        For j = i To Variabili.DIM_VESTB2VAL - 2
            cloth_item(j).IdVal = cloth_item(j + 1).IdVal
            cloth_item(j).IdKey = cloth_item(j + 1).IdKey
            cloth_item(j).Descrizione = cloth_item(j + 1).Descrizione
            cloth_item(j).Val1 = cloth_item(j + 1).Val1
            cloth_item(j).Val2 = cloth_item(j + 1).Val2
            cloth_item(j).Val3 = cloth_item(j + 1).Val3
            cloth_item(j).Val4 = cloth_item(j + 1).Val4
            cloth_item(j).Icona = cloth_item(j + 1).Icona
        Next
        ' Only IdVal and Descrizione of the freed last slot are blanked; the count scan below
        ' stops at the first empty Descrizione.
        cloth_item(Variabili.DIM_VESTB2VAL - 1).IdVal = ""
        cloth_item(Variabili.DIM_VESTB2VAL - 1).Descrizione = ""

        ' Because the last slot was just blanked, this scan stops by DIM_VESTB2VAL - 1 at the
        ' latest, leaving j equal to the number of items still stored.
        For j = 0 To Variabili.DIM_VESTB2VAL - 1
            If cloth_item(j).Descrizione = "" Then Exit For
        Next
        ListBox1.Items.Clear()
        sum = 0
        ' The list is rebuilt in the display style chosen by the radio buttons. RadioButton2
        ' prefixes each item with the description of its Tabella_Conf_VestB1 group, using IdKey -
        ' 1 as a zero-based index.
        For i = 0 To j - 1
            If RadioButton1.Checked Then
                ListBox1.Items.Add(cloth_item(i).Descrizione)
            ElseIf RadioButton2.Checked Then
                ListBox1.Items.Add(Variabili.Tabella_Conf_VestB1(cloth_item(i).IdKey - 1).Descrizione + " " + cloth_item(i).Descrizione)
            Else
                ListBox1.Items.Add(cloth_item(i).Descrizione)
            End If
            ' The new clo total is the sum of Val1 over the remaining items. For example, items of
            ' 0.5 and 0.3 give 0.8.
            sum = sum + System.Convert.ToDouble(cloth_item(i).Val1)
        Next
        ' The correction line is re-added last, which keeps it after every array-backed item.
        If DescrizioneParametroCorrettivoAbbigliamento <> "" Then ListBox1.Items.Add(DescrizioneParametroCorrettivoAbbigliamento)
        Refresh_valori_cloth(sum)
        Exit Sub

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Elimina_tutto_vestiario()

    End Sub

    ''' <summary>
    ''' Sets the caps used by the correction checks: MAX_VAL_CLO for clo, MAX_VAL_MET in met
    ''' (compared after multiplying by 58.15), and MAX_VAL_REND_MECC for mechanical efficiency. The
    ''' refresh routines run after all four values are assigned.
    ''' </summary>
    Private Sub RadioButton9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.CheckedChanged
        If RadioButton9.Checked = True Then
            MAX_VAL_CLO = 2
            MAX_VAL_MET = 4
            MIN_VAL_MET = 0.8
            MAX_VAL_REND_MECC = 25
            Refresh_limiti_cloth()
            Refresh_limiti_attivita()
        End If
    End Sub

    ''' <summary>
    ''' Same as RadioButton9, with wider caps of 4 clo, 10 met and 30 for efficiency.
    ''' </summary>
    Private Sub RadioButton10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged
        If RadioButton10.Checked = True Then
            MAX_VAL_CLO = 4
            MAX_VAL_MET = 10
            MIN_VAL_MET = 0.8
            MAX_VAL_REND_MECC = 30
            Refresh_limiti_cloth()
            Refresh_limiti_attivita()
        End If


    End Sub

    ''' <summary>
    ''' Same as RadioButton10, but allows up to 10 clo.
    ''' </summary>
    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.CheckedChanged
        If RadioButton11.Checked = True Then
            MAX_VAL_CLO = 10
            MAX_VAL_MET = 10
            MIN_VAL_MET = 0.8
            MAX_VAL_REND_MECC = 30
            Refresh_limiti_cloth()
            Refresh_limiti_attivita()
        End If


    End Sub

    ''' <summary>
    ''' Handles a three-level activity tree. Only leaf nodes, whose text matches neither a top-level
    ''' nor a sub-level table description, load values. The metabolic rate and efficiency become the
    ''' midpoints of the leaf row's ranges.
    ''' </summary>
    Private Sub TreeView2_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView2.AfterSelect

        Label8.Text = TXT_LABEL(1009)
        Label9.Text = TXT_LABEL(1010)

        Dim myitemExp As TreeNode = TreeView2.SelectedNode
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        ' Selecting a category node returns early, after the labels have been reset to their plain
        ' captions.
        For i = 0 To DIM_ATTE - 1
            If myitemExp.Text = Tabella_Conf_AttE(i).Descrizione Then
                Exit Sub
            End If
        Next
        For j = 0 To DIM_ATTE_SUB1 - 1
            If myitemExp.Text = Tabella_Conf_AttESub1(j).Descrizione Then
                Exit Sub
            End If
        Next
        ' A leaf is matched by its full path, grandparent\parent\description, so the same
        ' description under different branches resolves to the correct row.
        For k = 0 To DIM_ATTE_VAL - 1
            If myitemExp.FullPath = myitemExp.Parent.Parent.Text & "\" & myitemExp.Parent.Text & "\" & Tabella_Conf_AttEVal(k).Descrizione Then
                Exit For
            End If
        Next
        Label8.Text = TXT_LABEL(1009) + " " + Tabella_Conf_AttEVal(k).Val1 + " a " + Tabella_Conf_AttEVal(k).Val2 + " W/m2"
        Label9.Text = TXT_LABEL(1010) + " " + Tabella_Conf_AttEVal(k).Val3 + " a " + Tabella_Conf_AttEVal(k).Val4 + " %"
        Dim sIdKey As String = ""
        Dim sIdVal As String = ""
        Dim sIcona As String = ""
        Dim ival As Integer
        Dim val As Double
        sIcona = Tabella_Conf_AttEVal(k).IdVal
        sIdVal = Tabella_Conf_AttEVal(k).IdKey
        ' Finds the sub-level row whose IdVal equals the leaf row's IdKey, which is the leaf's
        ' parent entry in the table.
        For i = 0 To DIM_ATTE_SUB1 - 1
            If (Tabella_Conf_AttEVal(k).IdKey = Tabella_Conf_AttESub1(i).IdVal) Then Exit For
        Next
        sIdKey = Tabella_Conf_AttESub1(i).IdKey
        ival = CInt(sIdKey)
        ' The "00#" format zero-pads to three digits. For example, 7 becomes "007".
        sIdKey = ival.ToString("00#")
        ival = CInt(sIdVal)
        sIdVal = ival.ToString("00#")
        ival = CInt(sIcona)
        sIcona = ival.ToString("00#")

        ' The midpoint is rounded to two decimals by formatting and parsing back; both steps use
        ' the current culture. For example, 100 and 125 give 112.5 W/m2.
        val = CDbl(Tabella_Conf_AttEVal(k).Val1) + CDbl(Tabella_Conf_AttEVal(k).Val2)
        val = val / 2
        val = CDbl(Format(CDbl(val), "#0.00"))
        AttivitaMet = val
        LabelTextBox4.Text = CStr(AttivitaMet)
        ' Converts W/m2 to met by dividing by 58.15. For example, 112.5 / 58.15 = 1.934…, which is
        ' shown as 1.93.
        val = AttivitaMet / 58.15
        val = CDbl(Format(CDbl(val), "#0.00"))
        LabelTextBox5.Text = CStr(val)
        ' Efficiency is the midpoint of Val3 and Val4, rounded the same way.
        val = CDbl(Tabella_Conf_AttEVal(k).Val3) + CDbl(Tabella_Conf_AttEVal(k).Val4)
        val = val / 2
        val = CDbl(Format(CDbl(val), "#0.00"))
        AttivitaRend = val
        LabelTextBox6.Text = CStr(AttivitaRend)
        Attivita = myitemExp.Text
    End Sub

    ''' <summary>
    ''' Two-level variant of the activity tree. Leaves are matched by parent\description against
    ''' Tabella_Conf_AttBVal. Unlike TreeView2, the displayed efficiency includes
    ''' ParametroCorrettivoAttivitaRend.
    ''' </summary>
    Private Sub TreeView3_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView3.AfterSelect

        Label10.Text = TXT_LABEL(1009)
        Label11.Text = TXT_LABEL(1010)

        Dim myitemExp As TreeNode = TreeView3.SelectedNode
        Dim i As Integer
        Dim k As Integer
        ' A node whose text matches a category description is not a leaf, so only the label reset
        ' applies.
        For i = 0 To DIM_ATTB - 1
            If myitemExp.Text = Tabella_Conf_AttB(i).Descrizione Then
                Exit Sub
            End If
        Next
        For k = 0 To DIM_ATTBVAL - 1
            If myitemExp.FullPath = myitemExp.Parent.Text & "\" & Tabella_Conf_AttBVal(k).Descrizione Then
                Exit For
            End If
        Next
        Label10.Text = TXT_LABEL(1009) + " " + Tabella_Conf_AttBVal(k).Val1 + " a " + Tabella_Conf_AttBVal(k).Val2 + " W/m2"
        Label11.Text = TXT_LABEL(1010) + " " + Tabella_Conf_AttBVal(k).Val3 + " a " + Tabella_Conf_AttBVal(k).Val4 + " %"
        Dim sIdKey As String = Tabella_Conf_AttBVal(k).IdKey
        Dim ival As Integer
        Dim val As Double
        ival = CInt(sIdKey)
        sIdKey = ival.ToString("00#")
        Dim sIdVal As String = Tabella_Conf_AttBVal(k).IdVal
        ival = CInt(sIdVal)
        sIdVal = ival.ToString("00#")

        val = CDbl(Tabella_Conf_AttBVal(k).Val1) + CDbl(Tabella_Conf_AttBVal(k).Val2)
        val = val / 2
        val = CDbl(Format(CDbl(val), "#0.00"))
        AttivitaMet = val
        LabelTextBox4.Text = CStr(AttivitaMet)
        val = AttivitaMet / 58.15
        val = CDbl(Format(CDbl(val), "#0.00"))
        LabelTextBox5.Text = CStr(val)
        val = CDbl(Tabella_Conf_AttBVal(k).Val3) + CDbl(Tabella_Conf_AttBVal(k).Val4)
        val = val / 2
        val = CDbl(Format(CDbl(val), "#0.00"))
        AttivitaRend = val
        Attivita = myitemExp.Text
        ' AttivitaRend itself stays without the correction; only the displayed value adds it.
        LabelTextBox6.Text = CStr(AttivitaRend + ParametroCorrettivoAttivitaRend)

    End Sub

    ''' <summary>
    ''' Makes the checked list behave as a single choice: every item is unchecked, then only the
    ''' selected one is checked. Label14 shows that entry's clo.
    ''' </summary>
    Private Sub CheckedListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox1.SelectedIndexChanged

        Dim index As Integer = CheckedListBox1.SelectedIndex
        Dim i As Integer

        For i = 0 To DIM_VESTG - 1
            CheckedListBox1.SetItemChecked(i, False)
        Next
        CheckedListBox1.SetItemChecked(index, True)


        Label14.Text = TXT_LABEL(1008)
        Label14.Text += ": " + Tabella_Conf_VestG(CheckedListBox1.SelectedIndex).Val1 + " CLO"
        ' The outfit compositions are loaded and the clo value refreshed only while Panel4 is
        ' shown. Val1 is passed as a string and converted implicitly.
        If Panel4.Visible = True Then
            Aggiungi_composizioni_abbigliamento_giornaliero()
            Refresh_valori_cloth(Tabella_Conf_VestG(CheckedListBox1.SelectedIndex).Val1)
        End If
        'gestione fittizia della visualizzazione
        Dim scodice As String = ""
        Dim ival As Integer
        ' IdVal is parsed with CInt and zero-padded to three digits, so "5" becomes "005".
        scodice = Tabella_Conf_VestG(CheckedListBox1.SelectedIndex).IdVal
        ival = CInt(scodice)
        scodice = ival.ToString("00#")


        Exit Sub
    End Sub

    ''' <summary>
    ''' Work-clothing counterpart of CheckedListBox1, driven by Tabella_Conf_VestL and Panel3.
    ''' </summary>
    Private Sub CheckedListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox2.SelectedIndexChanged

        Dim index As Integer = CheckedListBox2.SelectedIndex
        Dim i As Integer
        For i = 0 To DIM_VESTL - 1
            CheckedListBox2.SetItemChecked(i, False)
        Next
        CheckedListBox2.SetItemChecked(index, True)

        Label13.Text = TXT_LABEL(1008)
        Label13.Text += ": " + Tabella_Conf_VestL(CheckedListBox2.SelectedIndex).Val1 + " CLO"
        If Panel3.Visible = True Then
            Aggiungi_composizioni_abbigliamento_lavoro()
            Refresh_valori_cloth(Tabella_Conf_VestL(CheckedListBox2.SelectedIndex).Val1)
        End If
        'gestione fittizia della visualizzazione
        Dim scodice As String = ""
        Dim ival As Integer
        scodice = Tabella_Conf_VestL(CheckedListBox2.SelectedIndex).IdVal
        ival = CInt(scodice)
        scodice = ival.ToString("00#")


        Exit Sub
    End Sub

    ''' <summary>
    ''' Applies and saves the current choice. The displayed values are copied into
    ''' CaratteristicheSoggetto, then written as tagged sections (clothing lines, clo value,
    ''' activity name, met value, efficiency) to a user-chosen .clt file and to ConfigSog.txt.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' ButtApplica is set before the all-zero check, so it stays True even when nothing is
        ' saved.
        ButtApplica = True
        ' Exits only when all five boxes read exactly "0". LabelTextBox2 and LabelTextBox4 take
        ' part in this check but are not written out.
        If LabelTextBox1.Text = "0" And LabelTextBox2.Text = "0" And LabelTextBox5.Text = "0" And LabelTextBox4.Text = "0" And LabelTextBox6.Text = "0" Then
            Exit Sub
        Else
            Dim str_item As String
            CaratteristicheSoggetto.ResistenzaTermica = LabelTextBox1.Text
            CaratteristicheSoggetto.EnergiaTermicaMetabolica = LabelTextBox5.Text
            CaratteristicheSoggetto.RendimentoMeccanico = LabelTextBox6.Text
            ' Each tag and each value sits on its own line. The clothing section holds every
            ' ListBox1 entry, including the correction line if present.
            Dim astr_string As String = "[Abbigliamento]"
            For Each str_item In ListBox1.Items
                astr_string += Environment.NewLine
                astr_string += str_item
            Next
            astr_string += Environment.NewLine
            astr_string += "[/Abbigliamento]"
            astr_string += Environment.NewLine
            astr_string += "[ValoreAbbigliamento]"
            astr_string += Environment.NewLine
            astr_string += LabelTextBox1.Text
            astr_string += Environment.NewLine
            astr_string += "[/ValoreAbbigliamento]"

            astr_string += Environment.NewLine
            astr_string += "[Metabolismo]"
            astr_string += Environment.NewLine
            astr_string += Attivita
            astr_string += Environment.NewLine
            astr_string += "[/Metabolismo]"

            astr_string += Environment.NewLine
            astr_string += "[ValoreMetabolismo]"
            astr_string += Environment.NewLine
            astr_string += LabelTextBox5.Text
            astr_string += Environment.NewLine
            astr_string += "[/ValoreMetabolismo]"

            astr_string += Environment.NewLine
            astr_string += "[ValoreRendimento]"
            astr_string += Environment.NewLine
            astr_string += LabelTextBox6.Text
            astr_string += Environment.NewLine
            astr_string += "[/ValoreRendimento]"

            Dim str_saveitem As String = astr_string
            Dim fileDialog As New SaveFileDialog
            With fileDialog
                .InitialDirectory = CartellaDiLavoro
                .DefaultExt = "clt"
                .Filter = "clt files (*.clt)|*.clt"
                .FilterIndex = 1
                .OverwritePrompt = True
            End With
            If fileDialog.ShowDialog() = DialogResult.OK Then
                Try
                    Dim filename As String = fileDialog.FileName
                    ' SaveFileDialog.FileName is a full path, and Path.Combine returns its second
                    ' argument when that argument is rooted, so the text is written to the chosen
                    ' location.
                    Dim fullpath As String = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, filename)
                    My.Computer.FileSystem.WriteAllText(fullpath, str_saveitem, False)
                    ' The same text also overwrites ConfigSog.txt in DirectFiles; False means
                    ' replace rather than append.
                    My.Computer.FileSystem.WriteAllText(DirectFiles & "\ConfigSog.txt", str_saveitem, False)
                    ' The explorer trees of the parent window are refreshed only when they have a
                    ' selected item.
                    If MDIParent1.ExpTree1.SelectedItem IsNot Nothing Then MDIParent1.ExpTree1.Refresh()
                    If MDIParent1.ExpTree2.SelectedItem IsNot Nothing Then MDIParent1.ExpTree2.Refresh()
                    ' The flag is reset and the form closes only after both writes succeed.
                    ' Cancelling the dialog leaves the form open.
                    fg_loadParameters = 0
                    Me.Close()
                Catch ex As Exception
                    Throw ex
                End Try
            End If
            Exit Sub

        End If


    End Sub

    ''' <summary>
    ''' Cancels without saving: ButtApplica becomes False before the form closes.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ButtApplica = False
        Me.Close()

    End Sub


    ''' <summary>
    ''' Allowed keys are digits (top row 48-57, keypad 96-105), Backspace 8, keypad decimal 110,
    ''' period 190, comma 188 and Enter 13. Any key pressed with Control or Shift held is blocked.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox3.KeyDown, TextBox2.KeyDown, TextBox6.KeyDown
        ' Initialize the flag to false.
        nonNumberEntered = False
        SaveNumberEntered = False

        ' Determine whether the keystroke is a number from the keypad.
        If e.Control = True Or e.Shift = True Then
            nonNumberEntered = True
        End If
        ' Enter (13) skips the key-code chain, but a Control or Shift modifier still marks it as
        ' blocked.
        If (e.KeyValue <> 13) Then

            If (e.KeyValue < 48 Or e.KeyValue > 57) Then
                If (e.KeyValue < 96 Or e.KeyValue > 105) Then
                    If e.KeyValue <> 8 Then
                        If e.KeyValue <> 110 And e.KeyValue <> 190 Then
                            If e.KeyValue <> 188 Then
                                ' Determine whether the keystroke is a another key
                                ' if not set nonNumberEntered to true.
                                nonNumberEntered = True

                            End If

                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' KeyPress follows KeyDown for the same keystroke and reads the flag KeyDown set, so blocked
    ''' keys never reach the text. An allowed period or comma is swapped to SeparatoreDecimale, so
    ''' either key types the current decimal separator.
    ''' </summary>
    Private Sub Form1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress, TextBox2.KeyPress, TextBox6.KeyPress
        If nonNumberEntered = True Then
            ' Do not display char
            e.Handled = True
        Else
            If SeparatoreDecimale = "," And e.KeyChar = "." Then
                e.KeyChar = CChar(",")
            Else
                If SeparatoreDecimale = "." And e.KeyChar = "," Then
                    e.KeyChar = CChar(".")
                End If
            End If
        End If
    End Sub


    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Elimina_tutto_vestiario()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Elimina_tutto_metabolismo()
    End Sub

    ''' <summary>
    ''' On the first focus after fg_CLO_Descrizione_custom is set, the box is emptied; the flag is
    ''' cleared at once so later visits keep the typed text.
    ''' </summary>
    Private Sub TextBox5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.Enter
        If fg_CLO_Descrizione_custom Then
            fg_CLO_Descrizione_custom = False
            TextBox5.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Sets or replaces the manual clo correction. TextBox5 gives its list label and TextBox6 its
    ''' value. The correction is rejected if the base clo plus the correction would exceed
    ''' MAX_VAL_CLO.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' A description already in the list, including the current correction's own label, stops
        ' the handler with no change.
        For index As Integer = 0 To ListBox1.Items.Count - 1
            If ListBox1.Items(index).ToString = TextBox5.Text Then
                Exit Sub
            End If
        Next
        ' The previous correction line is removed first, so at most one correction line is ever
        ' listed.
        ListBox1.Items.Remove(DescrizioneParametroCorrettivoAbbigliamento)
        ' An empty box or the StringaTesto(79) text counts as no correction.
        If TextBox6.Text = "" Or TextBox6.Text = StringaTesto(79) Then
            ParametroCorrettivoAbbigliamento = 0
            DescrizioneParametroCorrettivoAbbigliamento = ""
        Else
            ParametroCorrettivoAbbigliamento = System.Convert.ToDouble(TextBox6.Text)
            DescrizioneParametroCorrettivoAbbigliamento = TextBox5.Text
            ListBox1.Items.Add(DescrizioneParametroCorrettivoAbbigliamento)
        End If
        ' For example, with a cap of 2 clo, a base of 1.5 and a correction of 0.8, the total of
        ' 2.3 exceeds the cap. The correction is then undone and TextBox6 is reset to the
        ' StringaTesto(79) text.
        If AbbigliamentoClo + ParametroCorrettivoAbbigliamento > MAX_VAL_CLO Then
            MessageBox.Show(StringaTesto(87), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ParametroCorrettivoAbbigliamento = 0
            ListBox1.Items.Remove(DescrizioneParametroCorrettivoAbbigliamento)
            DescrizioneParametroCorrettivoAbbigliamento = ""
            TextBox6.Text = StringaTesto(79)
        End If
        ' The base AbbigliamentoClo is passed; the correction is held separately in
        ' ParametroCorrettivoAbbigliamento.
        Refresh_valori_cloth(AbbigliamentoClo)

    End Sub

    ''' <summary>
    ''' Applies manual activity values. TextBox2 holds the metabolic rate in W/m2 and TextBox3 the
    ''' efficiency; an empty box or the StringaTesto(79) text becomes 0. Each value is checked
    ''' against its cap and, if within it, replaces the displayed figures.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        If TextBox2.Text = "" Or TextBox2.Text = StringaTesto(79) Then
            ParametroCorrettivoAttivitaMet = 0

        Else
            ' The text is assigned to a numeric field through implicit conversion.
            ParametroCorrettivoAttivitaMet = TextBox2.Text

        End If
        If TextBox3.Text = "" Or TextBox3.Text = StringaTesto(79) Then

            ParametroCorrettivoAttivitaRend = 0
        Else
            ParametroCorrettivoAttivitaRend = TextBox3.Text
        End If
        ' The met cap is converted to W/m2 for the comparison. For example, MAX_VAL_MET = 4 gives
        ' a limit of 232.6.
        If ParametroCorrettivoAttivitaMet > MAX_VAL_MET * 58.15 Then
            MessageBox.Show(StringaTesto(87), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ParametroCorrettivoAttivitaMet = 0
            TextBox2.Text = StringaTesto(79)
        End If
        If ParametroCorrettivoAttivitaRend > MAX_VAL_REND_MECC Then
            MessageBox.Show(StringaTesto(87), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ParametroCorrettivoAttivitaRend = 0
            TextBox3.Text = StringaTesto(79)
        End If


        ' The displayed figures come from the manual values alone, not from any tree selection.
        ' For example, 116.3 W/m2 shows as 2.00 met.
        LabelTextBox4.Text = CStr(ParametroCorrettivoAttivitaMet)
        LabelTextBox5.Text = Format(ParametroCorrettivoAttivitaMet / 58.15, "#0.00")
        LabelTextBox6.Text = ParametroCorrettivoAttivitaRend.ToString
        ' The activity name saved by Button6 becomes the TextBox1 text.
        Attivita = TextBox1.Text


    End Sub

End Class
