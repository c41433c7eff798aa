' Lets the user choose a logo image, shows it in PictureBox1, copies it into DirectFiles and saves
' its path to logo_file.txt, falling back to a white image if loading fails. FileNameLogo holds
' the shared logo path and the flag set by CheckBox1. Two toolbar buttons open other forms.
Option Explicit On

Partial Public Class FormAnagraficaPMV
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim nomefile As String = ""
        With OpenFileDialog1
            .Filter = "Image files (*.jpg)|*.jpg|(*.bmp)|*.bmp"
            .FilterIndex = 1
            .FileName = ""
        End With
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            FileNameLogo.nome = OpenFileDialog1.FileName
            Try
                ' Any exception here, from disposing the old image or loading the new file, goes
                ' to the fallback, which resets the path to DirectFiles\white.bmp.
                PictureBox1.Image.Dispose()
                PictureBox1.Image = System.Drawing.Image.FromFile(FileNameLogo.nome)
            Catch ex As Exception
                PictureBox1.Image = My.Resources.white
                FileNameLogo.nome = DirectFiles & "\white.bmp"
            End Try
            ' The path still matches the chosen file only if loading succeeded. The copy is
            ' skipped when the file already sits in DirectFiles, by a case-insensitive full-path
            ' comparison.
            If FileNameLogo.nome = OpenFileDialog1.FileName Then
                If Not String.Equals(System.IO.Path.GetFullPath(FileNameLogo.nome), System.IO.Path.GetFullPath(DirectFiles & "\" & OpenFileDialog1.SafeFileName), StringComparison.OrdinalIgnoreCase) Then
                    System.IO.File.Copy(FileNameLogo.nome, DirectFiles & "\" & OpenFileDialog1.SafeFileName, True)
                End If
                FileNameLogo.nome = DirectFiles & "\" & OpenFileDialog1.SafeFileName
            End If
            ' Overwrites logo_file.txt with the final path, either the copy or the white fallback.
            System.IO.File.WriteAllText(DirectFiles & "\logo_file.txt", FileNameLogo.nome)
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The flag always mirrors the checkbox state.
        If CheckBox1.Checked Then
            FileNameLogo.flag = True
        Else
            FileNameLogo.flag = False
        End If

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormRubrica.Show()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MDIParentEditorTesto.Show()
    End Sub
End Class
