' Report class of the licence request layout (Rich_Prod.rpt) that FormReportRichLic fills with its
' "attivazione" table; the layout itself is shown through the Crystal Reports stand-in.
Public Class Rich_Prod
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument
End Class
