Imports ZedGraph

''' <summary>
''' Live chart 3 of MDIStopMonitor: the quantities grafo(8) to grafo(11) chosen in ImpostaRateMonitor, one point per
''' monitor tick (x is the tick count), and a gauge each with the last reading. MDIStopMonitor.RefreshGrafico_3 adds
''' the points, moves the x scale on and sets the gauges and Label5 (the record's date).
''' </summary>
Public Class FormGrafico_3

    Public List8 As New PointPairList
    Public List9 As New PointPairList
    Public List10 As New PointPairList
    Public List11 As New PointPairList

    Private Sub FormGrafico_3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(68)
        Dim myPane As GraphPane = ZedGraphControl1.GraphPane
        myPane.Title.IsVisible = False
        myPane.XAxis.Title.IsVisible = False
        myPane.YAxis.Title.IsVisible = False
        myPane.Y2Axis.Title.IsVisible = False
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.IsFontsScaled = False
        myPane.Fill = New Fill(Colore_Sfondo_Grafici_Visualizzazione)
        myPane.Chart.Fill = New Fill(Colore_Sfondo_Grafici_Visualizzazione)
        ' 60 ticks in view; each refresh moves both ends on by one
        myPane.XAxis.Scale.Min = -58
        myPane.XAxis.Scale.Max = 2
        ' four curves always, in the order RefreshGrafico_3 reads CurveList; Pr, CO2, CO and Patm go on Y2 there
        myPane.AddCurve(grafo(8).testo, List8, Color.Blue, SymbolType.None)
        myPane.AddCurve(grafo(9).testo, List9, Color.Green, SymbolType.None)
        myPane.AddCurve(grafo(10).testo, List10, Color.Red, SymbolType.None)
        myPane.AddCurve(grafo(11).testo, List11, Color.Black, SymbolType.None)
        For nn = 8 To 11
            If grafo(nn).testo = "Pr" Or grafo(nn).testo = "CO2" Or grafo(nn).testo = "CO" Or grafo(nn).testo = "Patm" Then myPane.Y2Axis.IsVisible = True
        Next
        Label1.Text = grafo(8).testo
        Label2.Text = grafo(9).testo
        Label3.Text = grafo(10).testo
        Label4.Text = grafo(11).testo
        Label5.Text = ""
        ZedGraphControl1.AxisChange()
    End Sub

End Class
