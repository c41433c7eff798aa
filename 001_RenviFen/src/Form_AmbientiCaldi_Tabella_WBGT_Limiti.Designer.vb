<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_AmbientiCaldi_Tabella_WBGT_Limiti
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.LabelRisultatoWBGT_Acc = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.LabelRisultatoWBGT_NonAcc = New System.Windows.Forms.Label()
        Me.zg1 = New ZedGraph.ZedGraphControl()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Lavender
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(720, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label28.Location = New System.Drawing.Point(12, 42)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(560, 24)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "Label28"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label30.Location = New System.Drawing.Point(580, 42)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(128, 24)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "Label30"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label31.Location = New System.Drawing.Point(12, 70)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(560, 24)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Label31"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label33.Location = New System.Drawing.Point(580, 70)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(128, 24)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "Label33"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRisultatoWBGT_Acc
        '
        Me.LabelRisultatoWBGT_Acc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelRisultatoWBGT_Acc.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabelRisultatoWBGT_Acc.Location = New System.Drawing.Point(12, 98)
        Me.LabelRisultatoWBGT_Acc.Name = "LabelRisultatoWBGT_Acc"
        Me.LabelRisultatoWBGT_Acc.Size = New System.Drawing.Size(696, 24)
        Me.LabelRisultatoWBGT_Acc.TabIndex = 5
        Me.LabelRisultatoWBGT_Acc.Text = "LabelRisultatoWBGT_Acc"
        Me.LabelRisultatoWBGT_Acc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label32.Location = New System.Drawing.Point(12, 126)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(560, 24)
        Me.Label32.TabIndex = 6
        Me.Label32.Text = "Label32"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label34.Location = New System.Drawing.Point(580, 126)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(128, 24)
        Me.Label34.TabIndex = 7
        Me.Label34.Text = "Label34"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRisultatoWBGT_NonAcc
        '
        Me.LabelRisultatoWBGT_NonAcc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelRisultatoWBGT_NonAcc.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabelRisultatoWBGT_NonAcc.Location = New System.Drawing.Point(12, 154)
        Me.LabelRisultatoWBGT_NonAcc.Name = "LabelRisultatoWBGT_NonAcc"
        Me.LabelRisultatoWBGT_NonAcc.Size = New System.Drawing.Size(696, 24)
        Me.LabelRisultatoWBGT_NonAcc.TabIndex = 8
        Me.LabelRisultatoWBGT_NonAcc.Text = "LabelRisultatoWBGT_NonAcc"
        Me.LabelRisultatoWBGT_NonAcc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'zg1
        '
        Me.zg1.Location = New System.Drawing.Point(12, 186)
        Me.zg1.Name = "zg1"
        Me.zg1.Size = New System.Drawing.Size(696, 354)
        Me.zg1.TabIndex = 9
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.exit1
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(595, 550)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(113, 42)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form_AmbientiCaldi_Tabella_WBGT_Limiti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 600)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.LabelRisultatoWBGT_Acc)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.LabelRisultatoWBGT_NonAcc)
        Me.Controls.Add(Me.zg1)
        Me.Controls.Add(Me.Button1)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.BackColor = System.Drawing.Color.White
        Me.Name = "Form_AmbientiCaldi_Tabella_WBGT_Limiti"
        Me.Text = "Form_AmbientiCaldi_Tabella_WBGT_Limiti"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents LabelRisultatoWBGT_Acc As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents LabelRisultatoWBGT_NonAcc As System.Windows.Forms.Label
    Friend WithEvents zg1 As ZedGraph.ZedGraphControl
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
