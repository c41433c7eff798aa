''' <summary>
''' A menu window that labels its buttons and tooltips with texts fetched by number from
''' StringaTesto, then lets the user pick a calculator. Each calculator button shows the chosen form
''' first and then closes this menu, so the chosen calculator stays open in its place. The exit
''' button only closes the menu. The severe-heat button also launches a separate executable
''' alongside its form.
''' </summary>
Public Class FormCalcolatrice1

    Sub New()
        InitializeComponent()
        ' imposta il testo corretto nella lingua parlata
        Text = StringaTesto(329)
        Bt_psico.Text = StringaTesto(397)
        Bt_moderato.Text = StringaTesto(107)
        Bt_discomfort.Text = StringaTesto(418)
        Bt_cold.Text = StringaTesto(108)
        Bt_hot_7243.Text = StringaTesto(109)
        Bt_hot_7933.Text = StringaTesto(110)
        Bt_biomet.Text = StringaTesto(708)
        Bt_exit.Text = StringaTesto(6)
        ToolTip1.SetToolTip(Bt_psico, StringaTesto(460))
        ToolTip1.SetToolTip(Bt_moderato, StringaTesto(461))
        ToolTip1.SetToolTip(Bt_discomfort, StringaTesto(462))
        ToolTip1.SetToolTip(Bt_cold, StringaTesto(465))
        ToolTip1.SetToolTip(Bt_hot_7243, StringaTesto(463))
        ToolTip1.SetToolTip(Bt_hot_7933, StringaTesto(464))
        ' The biometeorological button, and the exit button below, reuse their label text as their
        ' tooltip.
        ToolTip1.SetToolTip(Bt_biomet, StringaTesto(708))
        ToolTip1.SetToolTip(Bt_exit, StringaTesto(6))
    End Sub

    Private Sub Bt_psico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_psico.Click
        FormCalcolatricePsicrometro.Show()
        ' The target form is shown before this one closes, so a window stays on screen during the
        ' switch.
        Me.Close()
    End Sub


    Private Sub Bt_moderato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_moderato.Click
        FormCalcolatriceModerati.Show()
        Me.Close()
    End Sub

    Private Sub Bt_discomfort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_discomfort.Click
        FormCalcolatriceDiscomfort.Show()
        Me.Close()
    End Sub

    Private Sub Bt_cold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_cold.Click
        FormCalcolatriceFreddi.Show()
        Me.Close()
    End Sub

    Private Sub Bt_hot_7243_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_hot_7243.Click
        FormCalcolatriceCaldi.Show()
        Me.Close()
    End Sub

    Private Sub Bt_hot_7933_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_hot_7933.Click
        FormCalcolatriceSeveriCaldi.Show()
        ' Builds the path to phs_calculator.exe in a subfolder of the application directory and
        ' swaps backslashes for the platform's directory separator.
        Dim percorso = (My.Application.Info.DirectoryPath & "\phs_calculator\phs_calculator.exe").Replace("\"c, IO.Path.DirectorySeparatorChar)

        Try
            System.Diagnostics.Process.Start(percorso)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Close()
    End Sub

    Private Sub Bt_biomet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_biomet.Click
        FormCalcolatriceDisagio.Show()
        Me.Close()
    End Sub

    Private Sub Bt_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_exit.Click
        Me.Close()
    End Sub


End Class
