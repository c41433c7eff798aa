' Closes the form on one button, and on the other resets the logo to a white bitmap and saves that
' path to logo_file.txt under DirectFiles.
Partial Public Class FormAnagraficaPMV
    Inherits System.Windows.Forms.Form

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PictureBox1.Image = My.Resources.white
        FileNameLogo.nome = DirectFiles + "\white.bmp"
        FileNameLogo.flag = True ' logo generale

        ' WriteAllText replaces any earlier contents, so the file then holds only this path.
        IO.File.WriteAllText(DirectFiles + "\logo_file.txt", FileNameLogo.nome)
    End Sub
End Class
