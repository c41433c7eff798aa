Imports ZedGraph

''' <summary>
''' Live chart 2 of MDIStopMonitor: the quantities grafo(4) to grafo(7) chosen in ImpostaRateMonitor, one point per
''' monitor tick (x is the tick count), and a gauge each with the last reading. MDIStopMonitor.RefreshGrafico_2 adds
''' the points, moves the x scale on and sets the gauges and Label5 (the record's date).
''' </summary>
Public Class FormGrafico_2

    Public List4 As New PointPairList
    Public List5 As New PointPairList
    Public List6 As New PointPairList
    Public List7 As New PointPairList

    Private Sub FormGrafico_2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(67)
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
        ' four curves always, in the order RefreshGrafico_2 reads CurveList; Pr, CO2, CO and Patm go on Y2 there
        myPane.AddCurve(grafo(4).testo, List4, Color.Blue, SymbolType.None)
        myPane.AddCurve(grafo(5).testo, List5, Color.Green, SymbolType.None)
        myPane.AddCurve(grafo(6).testo, List6, Color.Red, SymbolType.None)
        myPane.AddCurve(grafo(7).testo, List7, Color.Black, SymbolType.None)
        For nn = 4 To 7
            If grafo(nn).testo = "Pr" Or grafo(nn).testo = "CO2" Or grafo(nn).testo = "CO" Or grafo(nn).testo = "Patm" Then myPane.Y2Axis.IsVisible = True
        Next
        Label1.Text = grafo(4).testo
        Label2.Text = grafo(5).testo
        Label3.Text = grafo(6).testo
        Label4.Text = grafo(7).testo
        Label5.Text = ""
        ZedGraphControl1.AxisChange()
    End Sub

End Class
