<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCartellaDiLavoro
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Val_dir = New System.Windows.Forms.TextBox()
        Me.Bt_dir = New System.Windows.Forms.Button()
        Me.Bt_apply = New System.Windows.Forms.Button()
        Me.Bt_exit = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'Val_dir
        '
        Me.Val_dir.BackColor = System.Drawing.Color.White
        Me.Val_dir.Location = New System.Drawing.Point(16, 48)
        Me.Val_dir.Margin = New System.Windows.Forms.Padding(4)
        Me.Val_dir.Name = "Val_dir"
        Me.Val_dir.Size = New System.Drawing.Size(560, 23)
        Me.Val_dir.TabIndex = 1
        '
        'Bt_dir
        '
        Me.Bt_dir.Image = Global.RenviFen.My.Resources.Resources.folder_32_gearwheel_16
        Me.Bt_dir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_dir.Location = New System.Drawing.Point(16, 82)
        Me.Bt_dir.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_dir.Name = "Bt_dir"
        Me.Bt_dir.Size = New System.Drawing.Size(260, 46)
        Me.Bt_dir.TabIndex = 2
        Me.Bt_dir.Text = "Bt_dir"
        Me.Bt_dir.UseVisualStyleBackColor = True
        '
        'Bt_apply
        '
        Me.Bt_apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Bt_apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_apply.ForeColor = System.Drawing.Color.White
        Me.Bt_apply.Image = Global.RenviFen.My.Resources.Resources.ok_green_32
        Me.Bt_apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_apply.Location = New System.Drawing.Point(16, 146)
        Me.Bt_apply.Margin = New System.Windows.Forms.Padding(5)
        Me.Bt_apply.Name = "Bt_apply"
        Me.Bt_apply.Size = New System.Drawing.Size(275, 62)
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
        Me.Bt_exit.Location = New System.Drawing.Point(301, 146)
        Me.Bt_exit.Margin = New System.Windows.Forms.Padding(5)
        Me.Bt_exit.Name = "Bt_exit"
        Me.Bt_exit.Size = New System.Drawing.Size(275, 62)
        Me.Bt_exit.TabIndex = 100
        Me.Bt_exit.Text = "Bt_exit"
        Me.Bt_exit.UseVisualStyleBackColor = False
        '
        'FormCartellaDiLavoro
        '
        Me.AcceptButton = Me.Bt_apply
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Bt_exit
        Me.ClientSize = New System.Drawing.Size(592, 224)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Val_dir)
        Me.Controls.Add(Me.Bt_dir)
        Me.Controls.Add(Me.Bt_apply)
        Me.Controls.Add(Me.Bt_exit)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCartellaDiLavoro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormCartellaDiLavoro"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Val_dir As TextBox
    Friend WithEvents Bt_dir As Button
    Friend WithEvents Bt_apply As Button
    Friend WithEvents Bt_exit As Button
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
End Class
