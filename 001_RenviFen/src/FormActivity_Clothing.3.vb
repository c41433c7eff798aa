' Handles the closing of the clothing and activity form. If ButtApplica is not True, it first
' zeroes three values in Variabili.CaratteristicheSoggetto. If any of four text boxes holds
' something other than "0", it asks the user Yes/No/Cancel. Yes parses the boxes back into those
' globals, builds a tagged text block from the list items and values, and writes it both to a
' user-chosen .clt file and to ConfigSog.txt, then refreshes the trees in MDIParent1. No lets the
' close go ahead with the zeroed values, and Cancel keeps the form open.
Partial Public Class FormActivity_Clothing
    Inherits System.Windows.Forms.Form

    'Quando chiudi la form
    Private Sub FormActivity_Clothing_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When ButtApplica is True the close goes ahead and the global values are left exactly as
        ' they were.
        If ButtApplica = True Then
            e.Cancel = False
        Else
            ' The values are cleared before the prompt is shown, so after No or Cancel they stay
            ' at zero, even though Cancel keeps the form open.
            Variabili.CaratteristicheSoggetto.ResistenzaTermica = 0
            Variabili.CaratteristicheSoggetto.EnergiaTermicaMetabolica = 0
            Variabili.CaratteristicheSoggetto.RendimentoMeccanico = 0
            ' The check is a plain text comparison, so "0.0" counts as changed. If all four boxes
            ' read "0", no prompt appears and the form closes with the zeroed values.
            If LabelTextBox1.Text <> "0" Or LabelTextBox2.Text <> "0" Or LabelTextBox5.Text <> "0" Or LabelTextBox6.Text <> "0" Then
                Dim result As DialogResult
                ' Button3 is Cancel, so pressing Enter keeps the form open.
                result = MessageBox.Show(Dizionario.StringaTesto(571), Dizionario.StringaTesto(572), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
                If result = DialogResult.No Then
                    e.Cancel = False
                End If
                If result = DialogResult.Cancel Then
                    e.Cancel = True
                End If
                If result = DialogResult.Yes Then

                    ' CDbl parses using the current culture. Non-numeric text throws here, before
                    ' any dialog opens, and the exception leaves the handler.
                    Variabili.CaratteristicheSoggetto.ResistenzaTermica = CDbl(LabelTextBox1.Text)           'Passo i valori morfologici alla variabile globale
                    Variabili.CaratteristicheSoggetto.EnergiaTermicaMetabolica = CDbl(LabelTextBox5.Text)           'Passo i valori morfologici alla variabile globale
                    Variabili.CaratteristicheSoggetto.RendimentoMeccanico = CDbl(LabelTextBox6.Text)           'Passo i valori morfologici alla variabile globale
                    Dim DatiAbbigliamento As String 'Definisco variabile DatiAbbigliamento
                    Dim aus As String
                    ' With list items A and B, the block starts with "[Abbigliamento]", then A and
                    ' B each on their own line, then "[/Abbigliamento]". After that come the
                    ' clothing value, Attivita, the metabolism value and the efficiency value,
                    ' each between its own open and close tags.
                    DatiAbbigliamento = "[Abbigliamento]"
                    ' Each list item must convert to String, because aus is typed as String.
                    For Each aus In ListBox1.Items
                        DatiAbbigliamento = DatiAbbigliamento + Environment.NewLine
                        DatiAbbigliamento = DatiAbbigliamento + aus
                    Next
                    DatiAbbigliamento = DatiAbbigliamento & Environment.NewLine
                    DatiAbbigliamento = DatiAbbigliamento & "[/Abbigliamento]"
                    DatiAbbigliamento = DatiAbbigliamento & Environment.NewLine
                    DatiAbbigliamento = DatiAbbigliamento & "[ValoreAbbigliamento]"
                    DatiAbbigliamento = DatiAbbigliamento & Environment.NewLine
                    DatiAbbigliamento = DatiAbbigliamento & LabelTextBox1.Text
                    DatiAbbigliamento = DatiAbbigliamento & Environment.NewLine
                    DatiAbbigliamento = DatiAbbigliamento & "[/ValoreAbbigliamento]"
                    DatiAbbigliamento = DatiAbbigliamento & Environment.NewLine
                    DatiAbbigliamento = DatiAbbigliamento + "[Metabolismo]"
                    DatiAbbigliamento = DatiAbbigliamento + Environment.NewLine
                    DatiAbbigliamento = DatiAbbigliamento + Attivita
                    DatiAbbigliamento = DatiAbbigliamento + Environment.NewLine
                    DatiAbbigliamento = DatiAbbigliamento + "[/Metabolismo]"
                    DatiAbbigliamento = DatiAbbigliamento + Environment.NewLine
                    DatiAbbigliamento = DatiAbbigliamento + "[ValoreMetabolismo]"
                    DatiAbbigliamento = DatiAbbigliamento + Environment.NewLine
                    DatiAbbigliamento = DatiAbbigliamento + LabelTextBox5.Text
                    DatiAbbigliamento = DatiAbbigliamento + Environment.NewLine
                    DatiAbbigliamento = DatiAbbigliamento + "[/ValoreMetabolismo]"
                    DatiAbbigliamento = DatiAbbigliamento + Environment.NewLine
                    DatiAbbigliamento = DatiAbbigliamento + "[ValoreRendimento]"
                    DatiAbbigliamento = DatiAbbigliamento + Environment.NewLine
                    DatiAbbigliamento = DatiAbbigliamento + LabelTextBox6.Text
                    DatiAbbigliamento = DatiAbbigliamento + Environment.NewLine
                    DatiAbbigliamento = DatiAbbigliamento + "[/ValoreRendimento]"
                    Dim Dati As String
                    Dati = DatiAbbigliamento
                    ' If the user dismisses this dialog, nothing is written and e.Cancel is left
                    ' unchanged.
                    Dim i As New SaveFileDialog
                    'Dichiaro una nuova istanza del controllo DialogBox in i
                    With i
                        .InitialDirectory = Variabili.CartellaDiLavoro
                        .DefaultExt = "clt"
                        .Filter = "clt files (*.clt)|*.clt"
                        .FilterIndex = 1
                        .OverwritePrompt = True
                    End With
                    If i.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Try
                            Dim fileName As String
                            fileName = i.FileName
                            ' SaveFileDialog.FileName is a full path, and Path.Combine returns a
                            ' rooted second argument as it is, so fileName2 ends up as the chosen
                            ' path.
                            Dim fileName2 As String = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, fileName)
                            ' False overwrites the file instead of appending. The same text then
                            ' goes to ConfigSog.txt in Variabili.DirectFiles.
                            My.Computer.FileSystem.WriteAllText(fileName2, Dati, False)
                            'Scrivo il file su system
                            My.Computer.FileSystem.WriteAllText(Variabili.DirectFiles + "\ConfigSog.txt", Dati, False)
                            'Se viene modificato aggiorno i tree
                            If MDIParent1.ExpTree1.SelectedItem IsNot Nothing Then
                                ' A tree is refreshed only when it has a selected item.
                                MDIParent1.ExpTree1.Refresh()    'refresh the tree
                            End If
                            If MDIParent1.ExpTree2.SelectedItem IsNot Nothing Then
                                MDIParent1.ExpTree2.Refresh()    'refresh the tree
                            End If
                            e.Cancel = False
                        Catch ex As Exception
                            ' Any failure while writing the files is passed on out of the closing
                            ' handler.
                            Throw ex
                        End Try
                    End If
                End If
            End If
        End If
    End Sub

End Class
