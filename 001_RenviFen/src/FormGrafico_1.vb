Imports ZedGraph

''' <summary>
''' Live chart 1 of MDIStopMonitor: the quantities grafo(0) to grafo(3) chosen in ImpostaRateMonitor, one point per
''' monitor tick (x is the tick count), and a gauge each with the last reading. MDIStopMonitor.RefreshGrafico_1 adds
''' the points, moves the x scale on and sets the gauges and Label5 (the record's date).
''' </summary>
Public Class FormGrafico_1

    Public List0 As New PointPairList
    Public List1 As New PointPairList
    Public List2 As New PointPairList
    Public List3 As New PointPairList

    Private Sub FormGrafico_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(66)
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
        ' four curves always, in the order RefreshGrafico_1 reads CurveList; Pr, CO2, CO and Patm go on Y2 there
        myPane.AddCurve(grafo(0).testo, List0, Color.Blue, SymbolType.None)
        myPane.AddCurve(grafo(1).testo, List1, Color.Green, SymbolType.None)
        myPane.AddCurve(grafo(2).testo, List2, Color.Red, SymbolType.None)
        myPane.AddCurve(grafo(3).testo, List3, Color.Black, SymbolType.None)
        For nn = 0 To 3
            If grafo(nn).testo = "Pr" Or grafo(nn).testo = "CO2" Or grafo(nn).testo = "CO" Or grafo(nn).testo = "Patm" Then myPane.Y2Axis.IsVisible = True
        Next
        Label1.Text = grafo(0).testo
        Label2.Text = grafo(1).testo
        Label3.Text = grafo(2).testo
        Label4.Text = grafo(3).testo
        Label5.Text = ""
        ZedGraphControl1.AxisChange()
    End Sub

End Class
