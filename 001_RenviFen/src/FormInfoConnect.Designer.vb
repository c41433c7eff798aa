<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInfoConnect
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla scrivendo così nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInfoConnect))
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Bt_apply = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox_HD21ABE17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_HD32_3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_HD32_1 = New System.Windows.Forms.PictureBox()
        Me.Bt_exit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox_HD32_3TC = New System.Windows.Forms.PictureBox()
        Me.Bt_ConnectioSetup = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox_HD21ABE17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_HD32_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_HD32_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox_HD32_3TC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.CheckBox1.Location = New System.Drawing.Point(17, 4)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(97, 21)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.RadioButton1.Location = New System.Drawing.Point(16, 65)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(112, 21)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "RadioButton1"
        Me.RadioButton1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.RadioButton2.Location = New System.Drawing.Point(16, 279)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(112, 21)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "RadioButton2"
        Me.RadioButton2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Bt_apply
        '
        Me.Bt_apply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Bt_apply.FlatAppearance.BorderSize = 0
        Me.Bt_apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_apply.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Bt_apply.ForeColor = System.Drawing.Color.White
        Me.Bt_apply.Image = My.Resources.Resources.ok_green_32
        Me.Bt_apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_apply.Location = New System.Drawing.Point(174, 42)
        Me.Bt_apply.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_apply.Name = "Bt_apply"
        Me.Bt_apply.Size = New System.Drawing.Size(230, 50)
        Me.Bt_apply.TabIndex = 5
        Me.Bt_apply.Text = "Bt_apply"
        Me.Bt_apply.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox_HD21ABE17)
        Me.Panel1.Controls.Add(Me.PictureBox_HD32_3)
        Me.Panel1.Controls.Add(Me.PictureBox_HD32_1)
        Me.Panel1.Location = New System.Drawing.Point(281, 279)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(358, 166)
        Me.Panel1.TabIndex = 8
        Me.Panel1.Visible = False
        '
        'PictureBox_HD21ABE17
        '
        Me.PictureBox_HD21ABE17.Location = New System.Drawing.Point(257, 6)
        Me.PictureBox_HD21ABE17.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox_HD21ABE17.Name = "PictureBox_HD21ABE17"
        Me.PictureBox_HD21ABE17.Size = New System.Drawing.Size(91, 148)
        Me.PictureBox_HD21ABE17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_HD21ABE17.TabIndex = 8
        Me.PictureBox_HD21ABE17.TabStop = False
        '
        'PictureBox_HD32_3
        '
        Me.PictureBox_HD32_3.Location = New System.Drawing.Point(9, 10)
        Me.PictureBox_HD32_3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox_HD32_3.Name = "PictureBox_HD32_3"
        Me.PictureBox_HD32_3.Size = New System.Drawing.Size(91, 148)
        Me.PictureBox_HD32_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_HD32_3.TabIndex = 3
        Me.PictureBox_HD32_3.TabStop = False
        '
        'PictureBox_HD32_1
        '
        Me.PictureBox_HD32_1.Location = New System.Drawing.Point(99, 27)
        Me.PictureBox_HD32_1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox_HD32_1.Name = "PictureBox_HD32_1"
        Me.PictureBox_HD32_1.Size = New System.Drawing.Size(160, 114)
        Me.PictureBox_HD32_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_HD32_1.TabIndex = 7
        Me.PictureBox_HD32_1.TabStop = False
        '
        'Bt_exit
        '
        Me.Bt_exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_exit.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Bt_exit.FlatAppearance.BorderSize = 0
        Me.Bt_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Bt_exit.ForeColor = System.Drawing.Color.White
        Me.Bt_exit.Image = My.Resources.Resources.door_exit_32
        Me.Bt_exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_exit.Location = New System.Drawing.Point(412, 42)
        Me.Bt_exit.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_exit.Name = "Bt_exit"
        Me.Bt_exit.Size = New System.Drawing.Size(230, 50)
        Me.Bt_exit.TabIndex = 9
        Me.Bt_exit.Text = "Bt_exit"
        Me.Bt_exit.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(654, 40)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label2.Location = New System.Drawing.Point(427, 88)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 30)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(427, 136)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(113, 50)
        Me.Button3.TabIndex = 17
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Controls.Add(Me.CheckBox1)
        Me.Panel2.Controls.Add(Me.Bt_exit)
        Me.Panel2.Controls.Add(Me.Bt_apply)
        Me.Panel2.Location = New System.Drawing.Point(-1, 536)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(662, 107)
        Me.Panel2.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label3.Location = New System.Drawing.Point(35, 275)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(238, 175)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Label3"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label4.Location = New System.Drawing.Point(16, 255)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(623, 1)
        Me.Label4.TabIndex = 20
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label5.Location = New System.Drawing.Point(427, 65)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 17)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Label5"
        Me.Label5.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.PictureBox_HD32_3TC)
        Me.Panel3.Location = New System.Drawing.Point(281, 65)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(115, 166)
        Me.Panel3.TabIndex = 22
        Me.Panel3.Visible = False
        '
        'PictureBox_HD32_3TC
        '
        Me.PictureBox_HD32_3TC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox_HD32_3TC.BackColor = System.Drawing.Color.White
        Me.PictureBox_HD32_3TC.Location = New System.Drawing.Point(11, 9)
        Me.PictureBox_HD32_3TC.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox_HD32_3TC.Name = "PictureBox_HD32_3TC"
        Me.PictureBox_HD32_3TC.Size = New System.Drawing.Size(91, 148)
        Me.PictureBox_HD32_3TC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_HD32_3TC.TabIndex = 4
        Me.PictureBox_HD32_3TC.TabStop = False
        '
        'Bt_ConnectioSetup
        '
        Me.Bt_ConnectioSetup.BackColor = System.Drawing.SystemColors.Control
        Me.Bt_ConnectioSetup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bt_ConnectioSetup.FlatAppearance.BorderSize = 0
        Me.Bt_ConnectioSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Bt_ConnectioSetup.ForeColor = System.Drawing.Color.Black
        Me.Bt_ConnectioSetup.Image = My.Resources.Resources.serial_gear_32_
        Me.Bt_ConnectioSetup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_ConnectioSetup.Location = New System.Drawing.Point(409, 471)
        Me.Bt_ConnectioSetup.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_ConnectioSetup.Name = "Bt_ConnectioSetup"
        Me.Bt_ConnectioSetup.Size = New System.Drawing.Size(230, 50)
        Me.Bt_ConnectioSetup.TabIndex = 23
        Me.Bt_ConnectioSetup.Text = "Bt_ConnectioSetup"
        Me.Bt_ConnectioSetup.UseVisualStyleBackColor = False
        '
        'FormInfoConnect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(654, 641)
        Me.Controls.Add(Me.Bt_ConnectioSetup)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(670, 680)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(670, 680)
        Me.Name = "FormInfoConnect"
        Me.Text = "FormInfoConnect"
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox_HD21ABE17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_HD32_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_HD32_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox_HD32_3TC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents PictureBox_HD32_3 As PictureBox
    Friend WithEvents PictureBox_HD32_3TC As PictureBox
    Friend WithEvents Bt_apply As Button
    Friend WithEvents PictureBox_HD32_1 As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Bt_exit As Button
    Friend WithEvents PictureBox_HD21ABE17 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Bt_ConnectioSetup As Button
End Class
