''' <summary>
''' The inputs of the instrument named in NomeProgramma: probe, calibration and serial number of each channel in
''' DescriptionCh (from the connected instrument's CA answer, or from a loaded file's infonet row). Channels with
''' nothing recorded are left out.
''' </summary>
Public Class FormDescrizioneIngressi

    Private Sub FormDescrizioneIngressi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(665)
        Button1.Text = StringaTesto(6)
    End Sub

    ' Filled at each showing: the same window serves the connected instrument and a loaded file.
    Private Sub FormDescrizioneIngressi_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Label1.Text = NomeProgramma
        ListView1.Items.Clear()
        For i = 0 To DescriptionCh.Length - 1
            If String.IsNullOrEmpty(DescriptionCh(i).ch_probe) AndAlso String.IsNullOrEmpty(DescriptionCh(i).ch_sn) Then Continue For
            ListView1.Items.Add(New ListViewItem(New String() {(i + 1).ToString, DescriptionCh(i).ch_probe, DescriptionCh(i).ch_cal, DescriptionCh(i).ch_sn}))
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
