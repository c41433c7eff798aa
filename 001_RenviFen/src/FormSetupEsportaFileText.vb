Imports System.IO
''' <summary>
''' Separatori del file di testo esportato, salvati in SetupText.txt (cartella dei file del programma) una riga
''' ciascuno: data, ora, decimale, campo; il tabulatore come campo si scrive "^t".
''' </summary>
Public Class FormSetupEsportaFileText

    ''' <summary>
    ''' Labels come from the program's dictionary, then the boxes show the separators currently in
    ''' use.
    ''' </summary>
    Private Sub FormSetupEsportaFileText_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Dizionario.StringaTesto(2603)
        Lb_data.Text = Dizionario.StringaTesto(2604)
        Lb_ora.Text = Dizionario.StringaTesto(2605)
        Lb_decimale.Text = Dizionario.StringaTesto(2606)
        Lb_campo.Text = Dizionario.StringaTesto(2607)
        Bt_apply.Text = Dizionario.StringaTesto(3381)
        Bt_exit.Text = Dizionario.StringaTesto(3382)

        Val_data.Text = Separatore_Data_file_text
        Val_ora.Text = Separatore_Ora_file_text
        Val_decimale.Text = Separatore_Decimale_file_text
        ' A tab is shown as the marker "^t", the same text Bt_apply turns back into vbTab.
        Val_campo.Text = If(Separatore_Campo_file_text = vbTab, "^t", Separatore_Campo_file_text)
    End Sub

    Private Sub Bt_apply_Click(sender As Object, e As EventArgs) Handles Bt_apply.Click
        ' Trimmed, so a separator typed as spaces alone is stored as an empty string.
        Separatore_Data_file_text = Val_data.Text.Trim
        Separatore_Ora_file_text = Val_ora.Text.Trim
        Separatore_Decimale_file_text = Val_decimale.Text.Trim
        Separatore_Campo_file_text = If(Val_campo.Text.Trim = "^t", vbTab, Val_campo.Text.Trim)
        ' Writes the marker "^t", not the tab, as the fourth line; the globals above are already
        ' changed if this write throws, and the dialog then stays open.
        File.WriteAllText(String.Format("{0}{1}SetupText.txt", DirectFiles, Path.DirectorySeparatorChar),
                          String.Join(vbCrLf, {Val_data.Text.Trim, Val_ora.Text.Trim, Val_decimale.Text.Trim, Val_campo.Text.Trim}))
        ' Closes the modal dialog.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
