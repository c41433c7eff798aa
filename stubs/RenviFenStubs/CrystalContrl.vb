' Stand-in for CrystalContrl.CryRepControl (a hidden helper control over Crystal Reports): it carries a report file
' name and "name;value" parameter strings and makes them into the report and parameter list a viewer shows.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Namespace CrystalContrl

    Public Class CryRepControl
        Inherits UserControl

        Private ReadOnly m_fields As New List(Of String)

        Public Property ReportFileName As String

        ''' <summary>Slot index holds "name;value"; writing past the end adds slots.</summary>
        Public Property ParameterFields(index As Integer) As String
            Get
                Return If(index < m_fields.Count, m_fields(index), Nothing)
            End Get
            Set(value As String)
                Do While m_fields.Count <= index
                    m_fields.Add(Nothing)
                Loop
                m_fields(index) = value
            End Set
        End Property

        ''' <summary>The filled slots as parameters: name before the first ";", value after it.</summary>
        Public ReadOnly Property ParamFields As ParameterFields
            Get
                Dim list As New ParameterFields
                For Each field As String In m_fields
                    If field Is Nothing Then Continue For
                    Dim cut As Integer = field.IndexOf(";"c)
                    list.Add(New ParameterField With {.ParameterFieldName = If(cut < 0, field, field.Substring(0, cut)),
                                                      .CurrentValue = If(cut < 0, "", field.Substring(cut + 1))})
                Next
                Return list
            End Get
        End Property

        Public Function CrySet() As ReportDocument
            Return New ReportDocument With {.FileName = ReportFileName}
        End Function

    End Class

End Namespace
