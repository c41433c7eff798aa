<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGrafico_3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ZedGraphControl1 = New ZedGraph.ZedGraphControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.GaugeContainer1 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label2 = New System.Windows.Forms.Label
        Me.GaugeContainer2 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label3 = New System.Windows.Forms.Label
        Me.GaugeContainer3 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label4 = New System.Windows.Forms.Label
        Me.GaugeContainer4 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ZedGraphControl1
        '
        Me.ZedGraphControl1.BackColor = System.Drawing.Color.White
        Me.ZedGraphControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZedGraphControl1.IsShowPointValues = True
        Me.ZedGraphControl1.Location = New System.Drawing.Point(0, 0)
        Me.ZedGraphControl1.Name = "ZedGraphControl1"
        Me.ZedGraphControl1.PointValueFormat = "G"
        Me.ZedGraphControl1.Size = New System.Drawing.Size(690, 300)
        Me.ZedGraphControl1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.GaugeContainer1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.GaugeContainer2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.GaugeContainer3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.GaugeContainer4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(690, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(160, 300)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 18)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GaugeContainer1
        '
        Me.GaugeContainer1.BackColor = System.Drawing.Color.Black
        Me.GaugeContainer1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.GaugeContainer1.ForeColor = System.Drawing.Color.Lime
        Me.GaugeContainer1.Location = New System.Drawing.Point(4, 24)
        Me.GaugeContainer1.Name = "GaugeContainer1"
        Me.GaugeContainer1.Size = New System.Drawing.Size(152, 42)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(4, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 18)
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GaugeContainer2
        '
        Me.GaugeContainer2.BackColor = System.Drawing.Color.Black
        Me.GaugeContainer2.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.GaugeContainer2.ForeColor = System.Drawing.Color.Lime
        Me.GaugeContainer2.Location = New System.Drawing.Point(4, 90)
        Me.GaugeContainer2.Name = "GaugeContainer2"
        Me.GaugeContainer2.Size = New System.Drawing.Size(152, 42)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(4, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 18)
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GaugeContainer3
        '
        Me.GaugeContainer3.BackColor = System.Drawing.Color.Black
        Me.GaugeContainer3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.GaugeContainer3.ForeColor = System.Drawing.Color.Lime
        Me.GaugeContainer3.Location = New System.Drawing.Point(4, 156)
        Me.GaugeContainer3.Name = "GaugeContainer3"
        Me.GaugeContainer3.Size = New System.Drawing.Size(152, 42)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(4, 202)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 18)
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GaugeContainer4
        '
        Me.GaugeContainer4.BackColor = System.Drawing.Color.Black
        Me.GaugeContainer4.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.GaugeContainer4.ForeColor = System.Drawing.Color.Lime
        Me.GaugeContainer4.Location = New System.Drawing.Point(4, 222)
        Me.GaugeContainer4.Name = "GaugeContainer4"
        Me.GaugeContainer4.Size = New System.Drawing.Size(152, 42)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(4, 270)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 20)
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormGrafico_3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(850, 300)
        Me.Controls.Add(Me.ZedGraphControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FormGrafico_3"
        Me.Text = "FormGrafico_3"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ZedGraphControl1 As ZedGraph.ZedGraphControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GaugeContainer1 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer2 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer3 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer4 As Dundas.Gauges.WinControl.GaugeContainer
End Class
