''' <summary>
''' Shows a saved report layout (.rpt): the file MDIParent1 puts in FileNomeReportVisualizza,
''' with the title it sets.
''' </summary>
Public Class FormVisualizzaReport

    Private Sub FormVisualizzaReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CrystalReportViewer1.ShowExportButton = True
        CrystalReportViewer1.ReportSource = FileNomeReportVisualizza
    End Sub

End Class
