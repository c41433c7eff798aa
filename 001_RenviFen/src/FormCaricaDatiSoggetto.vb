Imports System.IO

''' <summary>
''' Subject data asked for by the five analysis buttons of the data viewer before their form opens:
''' clothing (text and clo), activity (text and met) and mechanical efficiency (%). They are read
''' from the current subject file ConfigSog.txt, or from a .clt file, in the sections
''' FormActivity_Clothing writes. Apply leaves them in strVest/strVestVal, strActiv/strActivVal and
''' Rend and sets fg_CaricoDatiSoggetto; any other way of closing leaves the flag False.
''' </summary>
Public Class FormCaricaDatiSoggetto

    Private Sub FormCaricaDatiSoggetto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = StringaTesto(121)
        Label_1.Text = StringaTesto(121)
        Label_12.Text = StringaTesto(3375) 'Vestiti:
        Label_6.Text = StringaTesto(3376) 'Attività:
        L_12.Text = StringaTesto(123).Trim() & " (" & StringaTesto(85).Trim() & ")"
        L_14.Text = StringaTesto(124).Trim() & " (met)"
        L_16.Text = StringaTesto(3440) & " (%)" '"Mechanical efficiency"
        Bt_open.Text = StringaTesto(3441) '"Open..."
        Bt_apply.Text = StringaTesto(73)
        Bt_exit.Text = StringaTesto(6)

        LeggiSoggetto(DirectFiles & "\ConfigSog.txt")
    End Sub

    ''' <summary>
    ''' Fills the boxes from a subject file. A section is the lines strictly between "[Name]" and
    ''' "[/Name]"; a missing file or section leaves the box empty.
    ''' </summary>
    Private Sub LeggiSoggetto(ByVal strFile As String)
        Dim righe() As String = New String() {}
        Try
            righe = File.ReadAllLines(strFile)
        Catch ex As Exception
        End Try
        TextBox_1.Text = Sezione(righe, "Abbigliamento")
        TextBox_3.Text = Sezione(righe, "ValoreAbbigliamento")
        TextBox_2.Text = Sezione(righe, "Metabolismo")
        TextBox_4.Text = Sezione(righe, "ValoreMetabolismo")
        TextBox_5.Text = Sezione(righe, "ValoreRendimento")
    End Sub

    Private Function Sezione(ByVal righe() As String, ByVal nome As String) As String
        Dim inizio As Integer = Array.IndexOf(righe, "[" & nome & "]")
        Dim fine As Integer = Array.IndexOf(righe, "[/" & nome & "]")
        If inizio < 0 Or fine <= inizio Then Return ""
        Return String.Join(Environment.NewLine, righe, inizio + 1, fine - inizio - 1).Trim
    End Function

    Private Sub Bt_open_Click(sender As Object, e As EventArgs) Handles Bt_open.Click
        With OpenFileDialog1
            .InitialDirectory = CartellaDiLavoro
            .Filter = "clt files (*.clt)|*.clt"
            .FileName = ""
        End With
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            LeggiSoggetto(OpenFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Only numbers are taken for the three values, which the analyses convert with the current
    ''' culture; otherwise the dialog stays open.
    ''' </summary>
    Private Sub Bt_apply_Click(sender As Object, e As EventArgs) Handles Bt_apply.Click
        If Not (IsNumeric(TextBox_3.Text) And IsNumeric(TextBox_4.Text) And IsNumeric(TextBox_5.Text)) Then Exit Sub

        strVest = TextBox_1.Text
        strVestVal = TextBox_3.Text.Trim
        strActiv = TextBox_2.Text
        strActivVal = TextBox_4.Text.Trim
        Rend = CDbl(TextBox_5.Text)

        fg_CaricoDatiSoggetto = True
        Me.Close()
    End Sub

    Private Sub Bt_exit_Click(sender As Object, e As EventArgs) Handles Bt_exit.Click
        Me.Close()
    End Sub
End Class
