' Stand-in for SAP Crystal Reports for .NET (CrystalDecisions.*), which cannot read or render .rpt templates here:
' a ReportDocument holds its data, the viewer shows the report's parameters and data rows as text and exports them.
Imports System.Text
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.Shared

    Public Class ParameterField
        Public Property ParameterFieldName As String
        Public Property CurrentValue As String
    End Class

    Public Class ParameterFields
        Inherits List(Of ParameterField)
    End Class

End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Friend FileName As String
        Friend DataSource As DataSet

        ''' <summary>
        ''' SetDataSource only keeps the DataSet for the viewer's text listing, while in Crystal
        ''' Reports it binds the data to the report's tables for rendering.
        ''' </summary>
        Public Sub SetDataSource(dataSet As DataSet)
            DataSource = dataSet
        End Sub
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly Page As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both,
                                                   .WordWrap = False, .BackColor = Color.White, .Font = New Font(FontFamily.GenericMonospace, 9)}
        Private ReadOnly Tools As New ToolStrip With {.Dock = DockStyle.Top}
        Private WithEvents ExportButton As New ToolStripButton("Export") With {.Visible = False}
        Private m_source As Object
        Private m_parameters As ParameterFields

        Public Sub New()
            Tools.Items.Add(ExportButton)
            Controls.Add(Page)
            Controls.Add(Tools)
        End Sub

        ' Settings of the Crystal viewer's own tool bar, group tree and formulas, which this text view has not.
        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property DisplayStatusBar As Boolean
        Public Property SelectionFormula As String
        Public Property ShowCloseButton As Boolean
        Public Property ShowGotoPageButton As Boolean
        Public Property ShowGroupTreeButton As Boolean
        Public Property ShowPageNavigateButtons As Boolean
        Public Property ShowRefreshButton As Boolean
        Public Property ShowTextSearchButton As Boolean
        Public Property ViewTimeSelectionFormula As String

        Public Property ShowExportButton As Boolean
            Get
                Return ExportButton.Visible
            End Get
            Set(value As Boolean)
                ExportButton.Visible = value
            End Set
        End Property

        ''' <summary>A ReportDocument, or the path of a report file.</summary>
        Public Property ReportSource As Object
            Get
                Return m_source
            End Get
            Set(value As Object)
                m_source = value
                ShowReport()
            End Set
        End Property

        Public Property ParameterFieldInfo As ParameterFields
            Get
                Return m_parameters
            End Get
            Set(value As ParameterFields)
                m_parameters = value
                ShowReport()
            End Set
        End Property

        Private Sub ShowReport()
            Dim text As New StringBuilder
            Dim report As ReportDocument = TryCast(m_source, ReportDocument)
            If report IsNot Nothing Then
                text.AppendLine(If(report.FileName, report.GetType().Name))
            ElseIf m_source IsNot Nothing Then
                text.AppendLine(m_source.ToString())
            End If
            text.AppendLine()
            If m_parameters IsNot Nothing Then
                For Each p As ParameterField In m_parameters
                    text.AppendLine(p.ParameterFieldName & ": " & p.CurrentValue)
                Next
            End If
            If report IsNot Nothing AndAlso report.DataSource IsNot Nothing Then
                For Each table As DataTable In report.DataSource.Tables
                    text.AppendLine().AppendLine("[" & table.TableName & "]")
                    For Each row As DataRow In table.Rows
                        For Each col As DataColumn In table.Columns
                            text.AppendLine(col.ColumnName & ": " & row(col).ToString())
                        Next
                        text.AppendLine()
                    Next
                Next
            End If
            Page.Text = text.ToString()
        End Sub

        ''' <summary>
        ''' Export saves only the text shown on the page, as a .txt file, while the Crystal viewer's
        ''' export button writes the rendered report in formats such as PDF or Word.
        ''' </summary>
        Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click
            Using dlg As New SaveFileDialog With {.Filter = "Text (*.txt)|*.txt", .DefaultExt = "txt"}
                If dlg.ShowDialog(Me) = DialogResult.OK Then File.WriteAllText(dlg.FileName, Page.Text)
            End Using
        End Sub
    End Class

End Namespace
