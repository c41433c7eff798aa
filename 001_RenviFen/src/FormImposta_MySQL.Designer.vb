<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormImposta_MySQL
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lb_server = New System.Windows.Forms.Label()
        Me.Lb_port = New System.Windows.Forms.Label()
        Me.Lb_user = New System.Windows.Forms.Label()
        Me.Lb_password = New System.Windows.Forms.Label()
        Me.Val_server = New System.Windows.Forms.TextBox()
        Me.Val_port = New System.Windows.Forms.TextBox()
        Me.Val_user = New System.Windows.Forms.TextBox()
        Me.Val_password = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Bt_apply = New System.Windows.Forms.Button()
        Me.Bt_exit = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 36.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 64.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_server, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_port, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_user, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_password, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_server, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_port, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_user, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_password, 1, 3)
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TableLayoutPanel1.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(68, 16)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(500, 140)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Lb_server
        '
        Me.Lb_server.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_server.AutoSize = True
        Me.Lb_server.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_server.Name = "Lb_server"
        Me.Lb_server.TabIndex = 10
        Me.Lb_server.Text = "Lb_server"
        '
        'Lb_port
        '
        Me.Lb_port.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_port.AutoSize = True
        Me.Lb_port.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_port.Name = "Lb_port"
        Me.Lb_port.TabIndex = 11
        Me.Lb_port.Text = "Lb_port"
        '
        'Lb_user
        '
        Me.Lb_user.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_user.AutoSize = True
        Me.Lb_user.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_user.Name = "Lb_user"
        Me.Lb_user.TabIndex = 12
        Me.Lb_user.Text = "Lb_user"
        '
        'Lb_password
        '
        Me.Lb_password.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_password.AutoSize = True
        Me.Lb_password.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_password.Name = "Lb_password"
        Me.Lb_password.TabIndex = 13
        Me.Lb_password.Text = "Lb_password"
        '
        'Val_server
        '
        Me.Val_server.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Val_server.Margin = New System.Windows.Forms.Padding(4)
        Me.Val_server.Name = "Val_server"
        Me.Val_server.TabIndex = 1
        '
        'Val_port
        '
        Me.Val_port.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Val_port.Margin = New System.Windows.Forms.Padding(4)
        Me.Val_port.Name = "Val_port"
        Me.Val_port.TabIndex = 2
        '
        'Val_user
        '
        Me.Val_user.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Val_user.Margin = New System.Windows.Forms.Padding(4)
        Me.Val_user.Name = "Val_user"
        Me.Val_user.TabIndex = 3
        '
        'Val_password
        '
        Me.Val_password.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Val_password.Margin = New System.Windows.Forms.Padding(4)
        Me.Val_password.Name = "Val_password"
        Me.Val_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Val_password.TabIndex = 4
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.RenviFen.My.Resources.Resources.mysql_32
        Me.PictureBox1.Location = New System.Drawing.Point(16, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'Bt_apply
        '
        Me.Bt_apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Bt_apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_apply.ForeColor = System.Drawing.Color.White
        Me.Bt_apply.Image = Global.RenviFen.My.Resources.Resources.ok_green_32
        Me.Bt_apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_apply.Location = New System.Drawing.Point(16, 172)
        Me.Bt_apply.Margin = New System.Windows.Forms.Padding(5)
        Me.Bt_apply.Name = "Bt_apply"
        Me.Bt_apply.Size = New System.Drawing.Size(271, 62)
        Me.Bt_apply.TabIndex = 90
        Me.Bt_apply.Text = "Bt_apply"
        Me.Bt_apply.UseVisualStyleBackColor = False
        '
        'Bt_exit
        '
        Me.Bt_exit.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Bt_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_exit.ForeColor = System.Drawing.Color.White
        Me.Bt_exit.Image = Global.RenviFen.My.Resources.Resources.door_exit_32
        Me.Bt_exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_exit.Location = New System.Drawing.Point(297, 172)
        Me.Bt_exit.Margin = New System.Windows.Forms.Padding(5)
        Me.Bt_exit.Name = "Bt_exit"
        Me.Bt_exit.Size = New System.Drawing.Size(271, 62)
        Me.Bt_exit.TabIndex = 100
        Me.Bt_exit.Text = "Bt_exit"
        Me.Bt_exit.UseVisualStyleBackColor = False
        '
        'FormImposta_MySQL
        '
        Me.AcceptButton = Me.Bt_apply
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Bt_exit
        Me.ClientSize = New System.Drawing.Size(584, 250)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Bt_apply)
        Me.Controls.Add(Me.Bt_exit)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormImposta_MySQL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormImposta_MySQL"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Lb_server As Label
    Friend WithEvents Lb_port As Label
    Friend WithEvents Lb_user As Label
    Friend WithEvents Lb_password As Label
    Friend WithEvents Val_server As TextBox
    Friend WithEvents Val_port As TextBox
    Friend WithEvents Val_user As TextBox
    Friend WithEvents Val_password As TextBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Bt_apply As Button
    Friend WithEvents Bt_exit As Button
End Class
