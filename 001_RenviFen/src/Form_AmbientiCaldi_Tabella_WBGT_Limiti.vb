Imports ZedGraph

''' <summary>
''' ISO 7243 reference values for the WBGT analysis in FormAmbientiCaldi: the effective WBGT (WBGT,
''' outdoor with solar load when that condition is ticked, plus the CAV) against the reference
''' values for the subject's metabolic rate M (W), 56.7 - 11.5 log10 M for an acclimatised person and
''' 59.9 - 14.1 log10 M for a non-acclimatised one, with the outcome of each and their chart. The WBGT
''' report shows this form, reads it and closes it.
''' </summary>
Public Class Form_AmbientiCaldi_Tabella_WBGT_Limiti

    Private Sub Form_AmbientiCaldi_Tabella_WBGT_Limiti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = StringaTesto(488)
        Label1.Text = StringaTesto(488)
        Button1.Text = StringaTesto(6)
        Label28.Text = StringaTesto(3235) & " (°C)"
        Label31.Text = StringaTesto(3487) '"WBGT reference value, acclimatised person (°C)"
        Label32.Text = StringaTesto(3488) '"WBGT reference value, non-acclimatised person (°C)"
        For Each lb As System.Windows.Forms.Label In New System.Windows.Forms.Label() {Label30, Label33, Label34, LabelRisultatoWBGT_Acc, LabelRisultatoWBGT_NonAcc}
            lb.Text = "ERR"
        Next

        Dim wbgt, cav, m As Double
        With FormAmbientiCaldi
            If Double.TryParse(If(.CheckBox3.Checked, .Lb_val_wbgto.Text, .Lb_val_wbgti.Text), wbgt) = False Then Exit Sub
            If Double.TryParse(.TextBox_CAV_VAL.Text, cav) = False Then Exit Sub
            If Double.TryParse(.Label25.Text, m) = False OrElse m <= 0 Then Exit Sub
        End With

        WBGTeffCalcolato = wbgt + cav
        Dim limiteAcc As Double = LimiteWBGT(m, True)
        Dim limiteNonAcc As Double = LimiteWBGT(m, False)

        Label30.Text = Math.Round(WBGTeffCalcolato, 1)
        Label33.Text = Math.Round(limiteAcc, 1)
        Label34.Text = Math.Round(limiteNonAcc, 1)
        LabelRisultatoWBGT_Acc.Text = Esito(WBGTeffCalcolato, limiteAcc)
        LabelRisultatoWBGT_NonAcc.Text = Esito(WBGTeffCalcolato, limiteNonAcc)

        With zg1.GraphPane
            .Title.Text = StringaTesto(488)
            .XAxis.Title.Text = "M (W)"
            .YAxis.Title.Text = "WBGT (°C)"
            .IsFontsScaled = False
            .XAxis.Scale.Min = 100
            .XAxis.Scale.Max = 700
            .CurveList.Clear()
            Dim acc As New PointPairList
            Dim nonAcc As New PointPairList
            For x As Integer = 100 To 700 Step 10
                acc.Add(x, LimiteWBGT(x, True))
                nonAcc.Add(x, LimiteWBGT(x, False))
            Next
            Dim punto As New PointPairList
            punto.Add(m, WBGTeffCalcolato)
            .AddCurve(Label31.Text, acc, Color.Blue, SymbolType.None)
            .AddCurve(Label32.Text, nonAcc, Color.Red, SymbolType.None)
            .AddCurve(Label28.Text, punto, Color.Black, SymbolType.Diamond)
        End With
        zg1.AxisChange()
        zg1.Refresh()
    End Sub

    ' Reference WBGT (°C) for a metabolic rate in W.
    Private Function LimiteWBGT(ByVal m As Double, ByVal acclimatato As Boolean) As Double
        If acclimatato Then Return 56.7 - 11.5 * Math.Log10(m)
        Return 59.9 - 14.1 * Math.Log10(m)
    End Function

    Private Function Esito(ByVal wbgtEff As Double, ByVal limite As Double) As String
        If wbgtEff <= limite Then Return StringaTesto(3485) '"Within the reference value"
        Return StringaTesto(3486) '"Reference value exceeded: reduce the heat stress or the exposure"
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
