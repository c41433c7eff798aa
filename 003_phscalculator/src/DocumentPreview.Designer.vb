<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentPreview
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentPreview))
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel1B = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1B_3 = New System.Windows.Forms.Label()
        Me.Label1B_2 = New System.Windows.Forms.Label()
        Me.Label1B_1 = New System.Windows.Forms.Label()
        Me.Button1B_1 = New System.Windows.Forms.Button()
        Me.TextBox1B_3 = New System.Windows.Forms.TextBox()
        Me.TextBox1B_2 = New System.Windows.Forms.TextBox()
        Me.TextBox1B_1 = New System.Windows.Forms.TextBox()
        Me.PictureBox1B_0 = New System.Windows.Forms.PictureBox()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.PictureBox7B = New System.Windows.Forms.PictureBox()
        Me.Label1B = New System.Windows.Forms.Label()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Panel1B.SuspendLayout()
        CType(Me.PictureBox1B_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel31.SuspendLayout()
        CType(Me.PictureBox7B, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1B
        '
        Me.Panel1B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1B.Controls.Add(Me.Label3)
        Me.Panel1B.Controls.Add(Me.Label2)
        Me.Panel1B.Controls.Add(Me.Label1B_3)
        Me.Panel1B.Controls.Add(Me.Label1B_2)
        Me.Panel1B.Controls.Add(Me.Label1B_1)
        Me.Panel1B.Controls.Add(Me.Button1B_1)
        Me.Panel1B.Controls.Add(Me.TextBox1B_3)
        Me.Panel1B.Controls.Add(Me.TextBox1B_2)
        Me.Panel1B.Controls.Add(Me.TextBox1B_1)
        Me.Panel1B.Controls.Add(Me.PictureBox1B_0)
        Me.Panel1B.Controls.Add(Me.Panel31)
        Me.Panel1B.Location = New System.Drawing.Point(12, 12)
        Me.Panel1B.Name = "Panel1B"
        Me.Panel1B.Size = New System.Drawing.Size(506, 425)
        Me.Panel1B.TabIndex = 128
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 126
        Me.Label3.Text = "24mm"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(102, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "60mm"
        '
        'Label1B_3
        '
        Me.Label1B_3.AutoSize = True
        Me.Label1B_3.Location = New System.Drawing.Point(12, 242)
        Me.Label1B_3.Name = "Label1B_3"
        Me.Label1B_3.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_3.TabIndex = 123
        Me.Label1B_3.Text = "Label1B_3"
        '
        'Label1B_2
        '
        Me.Label1B_2.AutoSize = True
        Me.Label1B_2.Location = New System.Drawing.Point(12, 191)
        Me.Label1B_2.Name = "Label1B_2"
        Me.Label1B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_2.TabIndex = 122
        Me.Label1B_2.Text = "Label1B_2"
        '
        'Label1B_1
        '
        Me.Label1B_1.AutoSize = True
        Me.Label1B_1.Location = New System.Drawing.Point(12, 142)
        Me.Label1B_1.Name = "Label1B_1"
        Me.Label1B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_1.TabIndex = 121
        Me.Label1B_1.Text = "Label1B_1"
        '
        'Button1B_1
        '
        Me.Button1B_1.Location = New System.Drawing.Point(199, 89)
        Me.Button1B_1.Name = "Button1B_1"
        Me.Button1B_1.Size = New System.Drawing.Size(120, 23)
        Me.Button1B_1.TabIndex = 120
        Me.Button1B_1.Text = "Button1B_1"
        Me.Button1B_1.UseVisualStyleBackColor = True
        '
        'TextBox1B_3
        '
        Me.TextBox1B_3.Location = New System.Drawing.Point(15, 258)
        Me.TextBox1B_3.MaxLength = 1000
        Me.TextBox1B_3.Name = "TextBox1B_3"
        Me.TextBox1B_3.Size = New System.Drawing.Size(473, 20)
        Me.TextBox1B_3.TabIndex = 118
        '
        'TextBox1B_2
        '
        Me.TextBox1B_2.Location = New System.Drawing.Point(15, 207)
        Me.TextBox1B_2.MaxLength = 1000
        Me.TextBox1B_2.Name = "TextBox1B_2"
        Me.TextBox1B_2.Size = New System.Drawing.Size(473, 20)
        Me.TextBox1B_2.TabIndex = 117
        '
        'TextBox1B_1
        '
        Me.TextBox1B_1.AcceptsReturn = True
        Me.TextBox1B_1.Location = New System.Drawing.Point(15, 158)
        Me.TextBox1B_1.MaxLength = 1000
        Me.TextBox1B_1.Name = "TextBox1B_1"
        Me.TextBox1B_1.Size = New System.Drawing.Size(473, 20)
        Me.TextBox1B_1.TabIndex = 116
        '
        'PictureBox1B_0
        '
        Me.PictureBox1B_0.BackColor = System.Drawing.Color.White
        Me.PictureBox1B_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1B_0.Location = New System.Drawing.Point(53, 56)
        Me.PictureBox1B_0.Name = "PictureBox1B_0"
        Me.PictureBox1B_0.Size = New System.Drawing.Size(140, 56)
        Me.PictureBox1B_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1B_0.TabIndex = 115
        Me.PictureBox1B_0.TabStop = False
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel31.Controls.Add(Me.PictureBox7B)
        Me.Panel31.Controls.Add(Me.Label1B)
        Me.Panel31.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel31.Location = New System.Drawing.Point(0, 0)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(504, 32)
        Me.Panel31.TabIndex = 114
        '
        'PictureBox7B
        '
        Me.PictureBox7B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox7B.Image = Global.phs_calculator.My.Resources.Resources.printer_32
        Me.PictureBox7B.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox7B.Name = "PictureBox7B"
        Me.PictureBox7B.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox7B.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7B.TabIndex = 1
        Me.PictureBox7B.TabStop = False
        '
        'Label1B
        '
        Me.Label1B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1B.Location = New System.Drawing.Point(0, 0)
        Me.Label1B.Name = "Label1B"
        Me.Label1B.Size = New System.Drawing.Size(504, 32)
        Me.Label1B.TabIndex = 2
        Me.Label1B.Text = "Label1B"
        Me.Label1B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Exit
        '
        Me.Button_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Exit.Location = New System.Drawing.Point(421, 445)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(80, 32)
        Me.Button_Exit.TabIndex = 131
        Me.Button_Exit.Text = "Cancel"
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button_Apply
        '
        Me.Button_Apply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Apply.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Apply.Location = New System.Drawing.Point(335, 445)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(80, 32)
        Me.Button_Apply.TabIndex = 130
        Me.Button_Apply.Text = "Apply"
        Me.Button_Apply.UseVisualStyleBackColor = True
        '
        'DocumentPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 488)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.Button_Apply)
        Me.Controls.Add(Me.Panel1B)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(546, 527)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(546, 527)
        Me.Name = "DocumentPreview"
        Me.Text = "DocumentPreview"
        Me.Panel1B.ResumeLayout(False)
        Me.Panel1B.PerformLayout()
        CType(Me.PictureBox1B_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel31.ResumeLayout(False)
        CType(Me.PictureBox7B, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Panel1B As Panel
    Friend WithEvents Panel31 As Panel
    Friend WithEvents PictureBox7B As PictureBox
    Friend WithEvents Label1B As Label
    Friend WithEvents PictureBox1B_0 As PictureBox
    Friend WithEvents Label1B_3 As Label
    Friend WithEvents Label1B_2 As Label
    Friend WithEvents Label1B_1 As Label
    Friend WithEvents Button1B_1 As Button
    Friend WithEvents TextBox1B_3 As TextBox
    Friend WithEvents TextBox1B_2 As TextBox
    Friend WithEvents TextBox1B_1 As TextBox
    Public WithEvents Button_Exit As Button
    Public WithEvents Button_Apply As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
End Class
