' Stand-in for Dundas Gauge for Windows Forms (Dundas.Gauges.WinControl): a GaugeContainer whose named input
' values it shows as numbers; "Default" is there from the start, as in the Dundas control.

Namespace Dundas.Gauges.WinControl

    Public Class InputValue
        Private ReadOnly m_owner As Control
        Private m_value As Double

        Friend Sub New(owner As Control)
            m_owner = owner
        End Sub

        Public Property Value As Double
            Get
                Return m_value
            End Get
            Set(v As Double)
                m_value = v
                m_owner.Invalidate()
            End Set
        End Property
    End Class

    Public Class ValueCollection
        Friend ReadOnly Items As New Dictionary(Of String, InputValue)

        Default Public ReadOnly Property Item(name As String) As InputValue
            Get
                Return Items(name)
            End Get
        End Property
    End Class

    Public Class GaugeContainer
        Inherits Control

        Public ReadOnly Property Values As New ValueCollection

        Public Sub New()
            DoubleBuffered = True
            Values.Items.Add("Default", New InputValue(Me))
        End Sub

        ' One line per value; a value that is not a number shows as "---".
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim text As String = String.Join(Environment.NewLine, Values.Items.Values.Select(Function(v) If(Double.IsNaN(v.Value), "---", v.Value.ToString("0.##"))))
            TextRenderer.DrawText(e.Graphics, text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

End Namespace
