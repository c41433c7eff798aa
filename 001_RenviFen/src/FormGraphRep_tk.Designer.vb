<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGraphRep_tk
    Inherits System.Windows.Forms.Form

    'Form1 esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ZedGraphControl1 = New ZedGraph.ZedGraphControl
        Me.SuspendLayout()
        '
        'ZedGraphControl1
        '
        Me.ZedGraphControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.ZedGraphControl1.BackColor = System.Drawing.Color.White
        Me.ZedGraphControl1.EditButtons = System.Windows.Forms.MouseButtons.Left
        Me.ZedGraphControl1.EditModifierKeys = System.Windows.Forms.Keys.Alt
        Me.ZedGraphControl1.ForeColor = System.Drawing.Color.Black
        Me.ZedGraphControl1.IsAutoScrollRange = False
        Me.ZedGraphControl1.IsEnableHEdit = False
        Me.ZedGraphControl1.IsEnableHPan = True
        Me.ZedGraphControl1.IsEnableHZoom = True
        Me.ZedGraphControl1.IsEnableVEdit = False
        Me.ZedGraphControl1.IsEnableVPan = True
        Me.ZedGraphControl1.IsEnableVZoom = True
        Me.ZedGraphControl1.IsPrintFillPage = True
        Me.ZedGraphControl1.IsPrintKeepAspectRatio = True
        Me.ZedGraphControl1.IsScrollY2 = False
        Me.ZedGraphControl1.IsShowContextMenu = True
        Me.ZedGraphControl1.IsShowCopyMessage = True
        Me.ZedGraphControl1.IsShowCursorValues = False
        Me.ZedGraphControl1.IsShowHScrollBar = False
        Me.ZedGraphControl1.IsShowPointValues = False
        Me.ZedGraphControl1.IsShowVScrollBar = False
        Me.ZedGraphControl1.IsSynchronizeXAxes = False
        Me.ZedGraphControl1.IsSynchronizeYAxes = False
        Me.ZedGraphControl1.IsZoomOnMouseCenter = False
        Me.ZedGraphControl1.LinkButtons = System.Windows.Forms.MouseButtons.Left
        Me.ZedGraphControl1.LinkModifierKeys = System.Windows.Forms.Keys.Alt
        Me.ZedGraphControl1.Location = New System.Drawing.Point(12, 53)
        Me.ZedGraphControl1.Name = "ZedGraphControl1"
        Me.ZedGraphControl1.PanButtons = System.Windows.Forms.MouseButtons.Left
        Me.ZedGraphControl1.PanButtons2 = System.Windows.Forms.MouseButtons.Middle
        Me.ZedGraphControl1.PanModifierKeys = System.Windows.Forms.Keys.Shift
        Me.ZedGraphControl1.PanModifierKeys2 = System.Windows.Forms.Keys.None
        Me.ZedGraphControl1.PointDateFormat = "g"
        Me.ZedGraphControl1.PointValueFormat = "G"
        Me.ZedGraphControl1.ScrollMaxX = 0
        Me.ZedGraphControl1.ScrollMaxY = 0
        Me.ZedGraphControl1.ScrollMaxY2 = 0
        Me.ZedGraphControl1.ScrollMinX = 0
        Me.ZedGraphControl1.ScrollMinY = 0
        Me.ZedGraphControl1.ScrollMinY2 = 0
        Me.ZedGraphControl1.Size = New System.Drawing.Size(768, 460)
        Me.ZedGraphControl1.TabIndex = 38
        Me.ZedGraphControl1.ZoomButtons = System.Windows.Forms.MouseButtons.Left
        Me.ZedGraphControl1.ZoomButtons2 = System.Windows.Forms.MouseButtons.None
        Me.ZedGraphControl1.ZoomModifierKeys = System.Windows.Forms.Keys.None
        Me.ZedGraphControl1.ZoomModifierKeys2 = System.Windows.Forms.Keys.None
        Me.ZedGraphControl1.ZoomStepFraction = 0.1
        '
        'FormGraphRep_tk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.ZedGraphControl1)
        Me.Name = "FormGraphRep_tk"
        Me.Text = "FormGraphRep_tk"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ZedGraphControl1 As ZedGraph.ZedGraphControl
End Class
