<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_addressBook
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_addressBook))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lb_ditta = New System.Windows.Forms.Label()
        Me.Lb_ind = New System.Windows.Forms.Label()
        Me.Lb_citta = New System.Windows.Forms.Label()
        Me.Lb_prov = New System.Windows.Forms.Label()
        Me.Lb_stato = New System.Windows.Forms.Label()
        Me.Lb_ref = New System.Windows.Forms.Label()
        Me.Lb_tel = New System.Windows.Forms.Label()
        Me.Lb_mail = New System.Windows.Forms.Label()
        Me.Val_ditta = New System.Windows.Forms.TextBox()
        Me.Val_ind = New System.Windows.Forms.TextBox()
        Me.Val_citta = New System.Windows.Forms.TextBox()
        Me.Val_prov = New System.Windows.Forms.TextBox()
        Me.Val_stato = New System.Windows.Forms.TextBox()
        Me.Val_ref = New System.Windows.Forms.TextBox()
        Me.Val_tel = New System.Windows.Forms.TextBox()
        Me.Val_mail = New System.Windows.Forms.TextBox()
        Me.Lb_id = New System.Windows.Forms.Label()
        Me.Bt_apply = New System.Windows.Forms.Button()
        Me.Bt_exit = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 36.05769!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 63.94231!))
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_ditta, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_ind, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_citta, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_prov, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_stato, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_ref, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_tel, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_mail, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_ditta, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_ind, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_citta, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_prov, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_stato, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_ref, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_tel, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Val_mail, 1, 7)
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TableLayoutPanel1.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(16, 39)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(624, 242)
        Me.TableLayoutPanel1.TabIndex = 166
        '
        'Lb_ditta
        '
        Me.Lb_ditta.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_ditta.AutoSize = True
        Me.Lb_ditta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_ditta.ForeColor = System.Drawing.Color.Black
        Me.Lb_ditta.Location = New System.Drawing.Point(4, 6)
        Me.Lb_ditta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_ditta.Name = "Lb_ditta"
        Me.Lb_ditta.Size = New System.Drawing.Size(59, 17)
        Me.Lb_ditta.TabIndex = 8
        Me.Lb_ditta.Text = "Lb_ditta"
        Me.Lb_ditta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_ind
        '
        Me.Lb_ind.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_ind.AutoSize = True
        Me.Lb_ind.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_ind.ForeColor = System.Drawing.Color.Black
        Me.Lb_ind.Location = New System.Drawing.Point(4, 36)
        Me.Lb_ind.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_ind.Name = "Lb_ind"
        Me.Lb_ind.Size = New System.Drawing.Size(51, 17)
        Me.Lb_ind.TabIndex = 76
        Me.Lb_ind.Text = "Lb_ind"
        Me.Lb_ind.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_citta
        '
        Me.Lb_citta.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_citta.AutoSize = True
        Me.Lb_citta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_citta.ForeColor = System.Drawing.Color.Black
        Me.Lb_citta.Location = New System.Drawing.Point(4, 66)
        Me.Lb_citta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_citta.Name = "Lb_citta"
        Me.Lb_citta.Size = New System.Drawing.Size(58, 17)
        Me.Lb_citta.TabIndex = 77
        Me.Lb_citta.Text = "Lb_citta"
        Me.Lb_citta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_prov
        '
        Me.Lb_prov.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_prov.AutoSize = True
        Me.Lb_prov.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_prov.ForeColor = System.Drawing.Color.Black
        Me.Lb_prov.Location = New System.Drawing.Point(4, 96)
        Me.Lb_prov.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_prov.Name = "Lb_prov"
        Me.Lb_prov.Size = New System.Drawing.Size(60, 17)
        Me.Lb_prov.TabIndex = 78
        Me.Lb_prov.Text = "Lb_prov"
        Me.Lb_prov.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_stato
        '
        Me.Lb_stato.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_stato.AutoSize = True
        Me.Lb_stato.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_stato.ForeColor = System.Drawing.Color.Black
        Me.Lb_stato.Location = New System.Drawing.Point(4, 126)
        Me.Lb_stato.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_stato.Name = "Lb_stato"
        Me.Lb_stato.Size = New System.Drawing.Size(63, 17)
        Me.Lb_stato.TabIndex = 79
        Me.Lb_stato.Text = "Lb_stato"
        Me.Lb_stato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_ref
        '
        Me.Lb_ref.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_ref.AutoSize = True
        Me.Lb_ref.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_ref.ForeColor = System.Drawing.Color.Black
        Me.Lb_ref.Location = New System.Drawing.Point(4, 156)
        Me.Lb_ref.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_ref.Name = "Lb_ref"
        Me.Lb_ref.Size = New System.Drawing.Size(49, 17)
        Me.Lb_ref.TabIndex = 80
        Me.Lb_ref.Text = "Lb_ref"
        Me.Lb_ref.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_tel
        '
        Me.Lb_tel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_tel.AutoSize = True
        Me.Lb_tel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_tel.ForeColor = System.Drawing.Color.Black
        Me.Lb_tel.Location = New System.Drawing.Point(4, 186)
        Me.Lb_tel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_tel.Name = "Lb_tel"
        Me.Lb_tel.Size = New System.Drawing.Size(47, 17)
        Me.Lb_tel.TabIndex = 81
        Me.Lb_tel.Text = "Lb_tel"
        Me.Lb_tel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_mail
        '
        Me.Lb_mail.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_mail.AutoSize = True
        Me.Lb_mail.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_mail.ForeColor = System.Drawing.Color.Black
        Me.Lb_mail.Location = New System.Drawing.Point(4, 217)
        Me.Lb_mail.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_mail.Name = "Lb_mail"
        Me.Lb_mail.Size = New System.Drawing.Size(57, 17)
        Me.Lb_mail.TabIndex = 82
        Me.Lb_mail.Text = "Lb_mail"
        Me.Lb_mail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Val_ditta
        '
        Me.Val_ditta.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Val_ditta.Location = New System.Drawing.Point(228, 4)
        Me.Val_ditta.Margin = New System.Windows.Forms.Padding(4)
        Me.Val_ditta.Name = "Val_ditta"
        Me.Val_ditta.Size = New System.Drawing.Size(392, 23)
        Me.Val_ditta.TabIndex = 10
        '
        'Val_ind
        '
        Me.Val_ind.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Val_ind.Location = New System.Drawing.Point(228, 34)
        Me.Val_ind.Margin = New System.Windows.Forms.Padding(4)
        Me.Val_ind.Name = "Val_ind"
        Me.Val_ind.Size = New System.Drawing.Size(392, 23)
        Me.Val_ind.TabIndex = 20
        '
        'Val_citta
        '
        Me.Val_citta.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Val_citta.Location = New System.Drawing.Point(228, 64)
        Me.Val_citta.Margin = New System.Windows.Forms.Padding(4)
        Me.Val_citta.Name = "Val_citta"
        Me.Val_citta.Size = New System.Drawing.Size(392, 23)
        Me.Val_citta.TabIndex = 30
        '
        'Val_prov
        '
        Me.Val_prov.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Val_prov.Location = New System.Drawing.Point(228, 94)
        Me.Val_prov.Margin = New System.Windows.Forms.Padding(4)
        Me.Val_prov.Name = "Val_prov"
        Me.Val_prov.Size = New System.Drawing.Size(392, 23)
        Me.Val_prov.TabIndex = 40
        '
        'Val_stato
        '
        Me.Val_stato.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Val_stato.Location = New System.Drawing.Point(228, 124)
        Me.Val_stato.Margin = New System.Windows.Forms.Padding(4)
        Me.Val_stato.Name = "Val_stato"
        Me.Val_stato.Size = New System.Drawing.Size(392, 23)
        Me.Val_stato.TabIndex = 50
        '
        'Val_ref
        '
        Me.Val_ref.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Val_ref.Location = New System.Drawing.Point(228, 154)
        Me.Val_ref.Margin = New System.Windows.Forms.Padding(4)
        Me.Val_ref.Name = "Val_ref"
        Me.Val_ref.Size = New System.Drawing.Size(392, 23)
        Me.Val_ref.TabIndex = 60
        '
        'Val_tel
        '
        Me.Val_tel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Val_tel.Location = New System.Drawing.Point(228, 184)
        Me.Val_tel.Margin = New System.Windows.Forms.Padding(4)
        Me.Val_tel.Name = "Val_tel"
        Me.Val_tel.Size = New System.Drawing.Size(392, 23)
        Me.Val_tel.TabIndex = 70
        '
        'Val_mail
        '
        Me.Val_mail.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Val_mail.Location = New System.Drawing.Point(228, 214)
        Me.Val_mail.Margin = New System.Windows.Forms.Padding(4)
        Me.Val_mail.Name = "Val_mail"
        Me.Val_mail.Size = New System.Drawing.Size(392, 23)
        Me.Val_mail.TabIndex = 80
        '
        'Lb_id
        '
        Me.Lb_id.AutoSize = True
        Me.Lb_id.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_id.ForeColor = System.Drawing.Color.Black
        Me.Lb_id.Location = New System.Drawing.Point(255, 17)
        Me.Lb_id.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_id.Name = "Lb_id"
        Me.Lb_id.Size = New System.Drawing.Size(43, 17)
        Me.Lb_id.TabIndex = 167
        Me.Lb_id.Text = "Lb_id"
        Me.Lb_id.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lb_id.Visible = False
        '
        'Bt_apply
        '
        Me.Bt_apply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Bt_apply.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bt_apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_apply.ForeColor = System.Drawing.Color.White
        Me.Bt_apply.Image = Global.RenviFen.My.Resources.Resources.ok_green_32
        Me.Bt_apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_apply.Location = New System.Drawing.Point(16, 302)
        Me.Bt_apply.Margin = New System.Windows.Forms.Padding(5)
        Me.Bt_apply.Name = "Bt_apply"
        Me.Bt_apply.Size = New System.Drawing.Size(307, 62)
        Me.Bt_apply.TabIndex = 90
        Me.Bt_apply.Text = "Bt_apply"
        Me.Bt_apply.UseVisualStyleBackColor = False
        '
        'Bt_exit
        '
        Me.Bt_exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_exit.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Bt_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bt_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_exit.ForeColor = System.Drawing.Color.White
        Me.Bt_exit.Image = Global.RenviFen.My.Resources.Resources.door_exit_32
        Me.Bt_exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_exit.Location = New System.Drawing.Point(333, 302)
        Me.Bt_exit.Margin = New System.Windows.Forms.Padding(5)
        Me.Bt_exit.Name = "Bt_exit"
        Me.Bt_exit.Size = New System.Drawing.Size(307, 62)
        Me.Bt_exit.TabIndex = 100
        Me.Bt_exit.Text = "Bt_exit"
        Me.Bt_exit.UseVisualStyleBackColor = False
        '
        'Form_addressBook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 378)
        Me.Controls.Add(Me.Lb_id)
        Me.Controls.Add(Me.Bt_apply)
        Me.Controls.Add(Me.Bt_exit)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(673, 417)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(673, 417)
        Me.Name = "Form_addressBook"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form_addressBook"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Lb_ditta As Label
    Friend WithEvents Lb_ind As Label
    Friend WithEvents Lb_citta As Label
    Friend WithEvents Lb_prov As Label
    Friend WithEvents Lb_stato As Label
    Friend WithEvents Lb_ref As Label
    Friend WithEvents Lb_tel As Label
    Friend WithEvents Lb_mail As Label
    Friend WithEvents Val_ditta As TextBox
    Friend WithEvents Val_ind As TextBox
    Friend WithEvents Val_citta As TextBox
    Friend WithEvents Val_prov As TextBox
    Friend WithEvents Val_stato As TextBox
    Friend WithEvents Val_ref As TextBox
    Friend WithEvents Val_tel As TextBox
    Friend WithEvents Val_mail As TextBox
    Friend WithEvents Bt_exit As Button
    Friend WithEvents Bt_apply As Button
    Friend WithEvents Lb_id As Label
End Class
