' Form with a statistics grid, empty string fields for minimal and neutral values, two radiative
' constants and a constructor that fills five label captions from StringaTesto entries 267 to 271
' once the designer controls exist.
Partial Public Class FormIREQ
    Inherits System.Windows.Forms.Form

    Public WithEvents DataGridViewStatistica As DataGridView

    Public fg_stampa_report As Boolean = True
    Dim Form_IREQminimal_value As String = ""
    Dim Form_ICLminimal_value As String = ""
    Dim Form_DLEminimal_value As String = ""
    Dim Form_ICLneutral_value As String = ""
    Dim Form_IREQneutral_value As String = ""
    Dim Form_DLEneutral_value As String = ""
    Dim Form_RTneutral_value As String = ""

    ''' <summary>
    ''' Stefan–Boltzmann constant in W/(m²·K⁴).
    ''' </summary>
    Dim boltzmann As Double = 5.67E-08
    Dim emissivity As Double = 0.95
    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        ' Runs after InitializeComponent because the labels are created there, so setting Text
        ' earlier would hit Nothing.
        Label82.Text = StringaTesto(267)
        Label83.Text = StringaTesto(268)
        Label84.Text = StringaTesto(269)
        Label85.Text = StringaTesto(270)
        Label86.Text = StringaTesto(271)
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    Private Sub FormIREQ_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    End Sub

End Class
