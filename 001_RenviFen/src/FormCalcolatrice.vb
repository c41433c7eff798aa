''' <summary>
''' A menu form that sends the user to one of several calculator forms. The constructor sets each
''' toolbar button's caption and tooltip from StringaTesto lookups by numeric index. Each click
''' handler shows the chosen calculator form's default instance, then closes this menu, so the
''' target is open before the menu goes away. The severe-heat button also starts an external program
''' from the application folder. The remaining button only closes the menu.
''' </summary>
Public Class FormCalcolatrice

#Region "Funzioni locali"
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Text = StringaTesto(329)

        ' The buttons only exist once InitializeComponent has run, so these assignments must come
        ' after it or they would hit uncreated controls.
        ToolStripButton8.Text = StringaTesto(397)
        ToolStripButton9.Text = StringaTesto(107)        ' moderato
        ToolStripButton10.Text = StringaTesto(418)        ' discomfort
        ToolStripButton11.Text = StringaTesto(108)      ' freddo
        ToolStripButton13.Text = StringaTesto(109)        ' caldo
        ToolStripButton14.Text = StringaTesto(110)        ' caldo severo

        ' Tooltips use a separate block of text indices from the captions, so each button can show
        ' a longer hint than its label.
        ToolStripButton8.ToolTipText = StringaTesto(460)
        ToolStripButton9.ToolTipText = StringaTesto(461)
        ToolStripButton10.ToolTipText = StringaTesto(462)
        ToolStripButton11.ToolTipText = StringaTesto(465)
        ToolStripButton13.ToolTipText = StringaTesto(463)
        ToolStripButton14.ToolTipText = StringaTesto(464)

        ' This button and the one below use the same text index for caption and tooltip.
        ToolStripButton12.Text = StringaTesto(6)
        ToolStripButton12.ToolTipText = StringaTesto(6)

        ToolStripButton1.Text = StringaTesto(708)                ' biometeorologia
        ToolStripButton1.ToolTipText = StringaTesto(708)
    End Sub
#End Region

#Region "Gestione calcolatrici"
    Private Sub ToolStripButton8_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton8.Click
        FormCalcolatricePsicrometro.Show()
        Me.Close()
    End Sub

    Private Sub ToolStripButton9_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton9.Click
        FormCalcolatriceModerati.Show()
        Me.Close()
    End Sub

    Private Sub ToolStripButton10_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton10.Click
        FormCalcolatriceDiscomfort.Show()
        Me.Close()
    End Sub

    Private Sub ToolStripButton11_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton11.Click
        FormCalcolatriceFreddi.Show()
        Me.Close()
    End Sub

    Private Sub ToolStripButton13_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton13.Click
        FormCalcolatriceCaldi.Show()
        Me.Close()
    End Sub

    Private Sub ToolStripButton14_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton14.Click
        FormCalcolatriceSeveriCaldi.Show()
        ' The path is the executable's own folder plus a fixed relative subpath, so the external
        ' calculator must be deployed beside the application.
        Dim percorso As String = My.Application.Info.DirectoryPath & "\phs_calculator\phs_calculator.exe"
        ' If the file is missing, Process.Start throws; the error is reported and this menu
        ' still closes, since the severe-heat form is already shown.
        Try
            Process.Start(percorso)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Close()
    End Sub

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        FormCalcolatriceDisagio.Show()
        Me.Close()
    End Sub

    Private Sub ToolStripButton12_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton12.Click
        Me.Close()
    End Sub
#End Region

#Region "Load / unload"
    ''' <summary>
    ''' Nothing runs at load; all text setup happens in the constructor, before the form is shown.
    ''' </summary>
    Private Sub FormCalcolatrice_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    End Sub
#End Region

End Class
