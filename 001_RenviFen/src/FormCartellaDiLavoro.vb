Imports System.IO
''' <summary>
''' Working folder of the program: kept in DirIni.txt, read by MDIParent1 at start; the explorer
''' of the main window is rooted on it again when it changes.
''' </summary>
Public Class FormCartellaDiLavoro

    Private Sub FormCartellaDiLavoro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Dizionario.StringaTesto(674)          'Cartella di lavoro
        Label1.Text = Dizionario.StringaTesto(674)
        Bt_dir.Text = Dizionario.StringaTesto(3383)     'Seleziona cartella
        Bt_apply.Text = Dizionario.StringaTesto(3381)   'OK
        Bt_exit.Text = Dizionario.StringaTesto(3382)    'Esci

        Val_dir.Text = Variabili.CartellaDiLavoro
    End Sub

    Private Sub Bt_dir_Click(sender As Object, e As EventArgs) Handles Bt_dir.Click
        FolderBrowserDialog1.SelectedPath = Val_dir.Text
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Val_dir.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' The folder is created if missing, as at start, then stored in CartellaDiLavoro and in
    ''' DirIni.txt.
    ''' </summary>
    Public Sub SaveParameters()
        Dim cartella As String = Val_dir.Text.Trim
        If Not Directory.Exists(cartella) Then
            Directory.CreateDirectory(cartella)
        End If
        Variabili.CartellaDiLavoro = cartella
        File.WriteAllText(String.Format("{0}{1}DirIni.txt", Variabili.DirectFiles, Path.DirectorySeparatorChar), Variabili.CartellaDiLavoro)
    End Sub

    Private Sub Bt_apply_Click(sender As Object, e As EventArgs) Handles Bt_apply.Click
        SaveParameters()
        MDIParent1.CaricaDirectory()
        Me.Close()
    End Sub

    Private Sub Bt_exit_Click(sender As Object, e As EventArgs) Handles Bt_exit.Click
        Me.Close()
    End Sub

End Class
