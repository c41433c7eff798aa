<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCaricaDatiSoggetto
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
        Me.Label_1 = New System.Windows.Forms.Label()
        Me.Label_12 = New System.Windows.Forms.Label()
        Me.TextBox_1 = New System.Windows.Forms.TextBox()
        Me.L_12 = New System.Windows.Forms.Label()
        Me.TextBox_3 = New System.Windows.Forms.TextBox()
        Me.Label_6 = New System.Windows.Forms.Label()
        Me.TextBox_2 = New System.Windows.Forms.TextBox()
        Me.L_14 = New System.Windows.Forms.Label()
        Me.TextBox_4 = New System.Windows.Forms.TextBox()
        Me.L_16 = New System.Windows.Forms.Label()
        Me.TextBox_5 = New System.Windows.Forms.TextBox()
        Me.Bt_open = New System.Windows.Forms.Button()
        Me.Bt_apply = New System.Windows.Forms.Button()
        Me.Bt_exit = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'Label_1
        '
        Me.Label_1.BackColor = System.Drawing.Color.White
        Me.Label_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label_1.Location = New System.Drawing.Point(0, 0)
        Me.Label_1.Name = "Label_1"
        Me.Label_1.Size = New System.Drawing.Size(560, 30)
        Me.Label_1.TabIndex = 0
        Me.Label_1.Text = "Label_1"
        Me.Label_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_12
        '
        Me.Label_12.Location = New System.Drawing.Point(12, 42)
        Me.Label_12.Name = "Label_12"
        Me.Label_12.Size = New System.Drawing.Size(120, 20)
        Me.Label_12.TabIndex = 1
        Me.Label_12.Text = "Label_12"
        Me.Label_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_1
        '
        Me.TextBox_1.Location = New System.Drawing.Point(140, 42)
        Me.TextBox_1.Multiline = True
        Me.TextBox_1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_1.Name = "TextBox_1"
        Me.TextBox_1.Size = New System.Drawing.Size(408, 56)
        Me.TextBox_1.TabIndex = 2
        '
        'L_12
        '
        Me.L_12.Location = New System.Drawing.Point(12, 104)
        Me.L_12.Name = "L_12"
        Me.L_12.Size = New System.Drawing.Size(330, 20)
        Me.L_12.TabIndex = 3
        Me.L_12.Text = "L_12"
        Me.L_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_3
        '
        Me.TextBox_3.Location = New System.Drawing.Point(348, 104)
        Me.TextBox_3.Name = "TextBox_3"
        Me.TextBox_3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_3.TabIndex = 4
        Me.TextBox_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_6
        '
        Me.Label_6.Location = New System.Drawing.Point(12, 136)
        Me.Label_6.Name = "Label_6"
        Me.Label_6.Size = New System.Drawing.Size(120, 20)
        Me.Label_6.TabIndex = 5
        Me.Label_6.Text = "Label_6"
        Me.Label_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_2
        '
        Me.TextBox_2.Location = New System.Drawing.Point(140, 136)
        Me.TextBox_2.Multiline = True
        Me.TextBox_2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_2.Name = "TextBox_2"
        Me.TextBox_2.Size = New System.Drawing.Size(408, 56)
        Me.TextBox_2.TabIndex = 6
        '
        'L_14
        '
        Me.L_14.Location = New System.Drawing.Point(12, 198)
        Me.L_14.Name = "L_14"
        Me.L_14.Size = New System.Drawing.Size(330, 20)
        Me.L_14.TabIndex = 7
        Me.L_14.Text = "L_14"
        Me.L_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_4
        '
        Me.TextBox_4.Location = New System.Drawing.Point(348, 198)
        Me.TextBox_4.Name = "TextBox_4"
        Me.TextBox_4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_4.TabIndex = 8
        Me.TextBox_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'L_16
        '
        Me.L_16.Location = New System.Drawing.Point(12, 226)
        Me.L_16.Name = "L_16"
        Me.L_16.Size = New System.Drawing.Size(330, 20)
        Me.L_16.TabIndex = 9
        Me.L_16.Text = "L_16"
        Me.L_16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_5
        '
        Me.TextBox_5.Location = New System.Drawing.Point(348, 226)
        Me.TextBox_5.Name = "TextBox_5"
        Me.TextBox_5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_5.TabIndex = 10
        Me.TextBox_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Bt_open
        '
        Me.Bt_open.Image = My.Resources.Resources.folder_document
        Me.Bt_open.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_open.Location = New System.Drawing.Point(12, 276)
        Me.Bt_open.Name = "Bt_open"
        Me.Bt_open.Size = New System.Drawing.Size(150, 42)
        Me.Bt_open.TabIndex = 11
        Me.Bt_open.Text = "Bt_open"
        Me.Bt_open.UseVisualStyleBackColor = True
        '
        'Bt_apply
        '
        Me.Bt_apply.Image = My.Resources.Resources.check
        Me.Bt_apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_apply.Location = New System.Drawing.Point(316, 276)
        Me.Bt_apply.Name = "Bt_apply"
        Me.Bt_apply.Size = New System.Drawing.Size(113, 42)
        Me.Bt_apply.TabIndex = 12
        Me.Bt_apply.Text = "Bt_apply"
        Me.Bt_apply.UseVisualStyleBackColor = True
        '
        'Bt_exit
        '
        Me.Bt_exit.Image = My.Resources.Resources.exit1
        Me.Bt_exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_exit.Location = New System.Drawing.Point(435, 276)
        Me.Bt_exit.Name = "Bt_exit"
        Me.Bt_exit.Size = New System.Drawing.Size(113, 42)
        Me.Bt_exit.TabIndex = 13
        Me.Bt_exit.Text = "Bt_exit"
        Me.Bt_exit.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        '
        'FormCaricaDatiSoggetto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 330)
        Me.Controls.Add(Me.Label_1)
        Me.Controls.Add(Me.Label_12)
        Me.Controls.Add(Me.TextBox_1)
        Me.Controls.Add(Me.L_12)
        Me.Controls.Add(Me.TextBox_3)
        Me.Controls.Add(Me.Label_6)
        Me.Controls.Add(Me.TextBox_2)
        Me.Controls.Add(Me.L_14)
        Me.Controls.Add(Me.TextBox_4)
        Me.Controls.Add(Me.L_16)
        Me.Controls.Add(Me.TextBox_5)
        Me.Controls.Add(Me.Bt_open)
        Me.Controls.Add(Me.Bt_apply)
        Me.Controls.Add(Me.Bt_exit)
        Me.AcceptButton = Me.Bt_apply
        Me.CancelButton = Me.Bt_exit
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "FormCaricaDatiSoggetto"
        Me.Text = "FormCaricaDatiSoggetto"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_1 As System.Windows.Forms.Label
    Friend WithEvents Label_12 As System.Windows.Forms.Label
    Friend WithEvents TextBox_1 As System.Windows.Forms.TextBox
    Friend WithEvents L_12 As System.Windows.Forms.Label
    Friend WithEvents TextBox_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label_6 As System.Windows.Forms.Label
    Friend WithEvents TextBox_2 As System.Windows.Forms.TextBox
    Friend WithEvents L_14 As System.Windows.Forms.Label
    Friend WithEvents TextBox_4 As System.Windows.Forms.TextBox
    Friend WithEvents L_16 As System.Windows.Forms.Label
    Friend WithEvents TextBox_5 As System.Windows.Forms.TextBox
    Friend WithEvents Bt_open As System.Windows.Forms.Button
    Friend WithEvents Bt_apply As System.Windows.Forms.Button
    Friend WithEvents Bt_exit As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
