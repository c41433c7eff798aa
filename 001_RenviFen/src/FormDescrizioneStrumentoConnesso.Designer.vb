<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDescrizioneStrumentoConnesso
  Inherits System.Windows.Forms.Form

  'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Richiesto da Progettazione Windows Form
  Private components As System.ComponentModel.IContainer

  'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
  'Può essere modificata in Progettazione Windows Form.  
  'Non modificarla mediante l'editor del codice.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDescrizioneStrumentoConnesso))
    Me.Panel4 = New System.Windows.Forms.Panel()
    Me.User = New System.Windows.Forms.Label()
    Me.Sernum = New System.Windows.Forms.Label()
    Me.FirmDate = New System.Windows.Forms.Label()
    Me.FirmVer = New System.Windows.Forms.Label()
    Me.NameL = New System.Windows.Forms.Label()
    Me.NameH = New System.Windows.Forms.Label()
    Me.Button2 = New System.Windows.Forms.Button()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Button1 = New System.Windows.Forms.Button()
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.Panel4.SuspendLayout()
    Me.SuspendLayout()
    '
    'Panel4
    '
    Me.Panel4.BackColor = System.Drawing.Color.White
    Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel4.Controls.Add(Me.User)
    Me.Panel4.Controls.Add(Me.Sernum)
    Me.Panel4.Controls.Add(Me.FirmDate)
    Me.Panel4.Controls.Add(Me.FirmVer)
    Me.Panel4.Controls.Add(Me.NameL)
    Me.Panel4.Controls.Add(Me.NameH)
    Me.Panel4.Location = New System.Drawing.Point(16, 55)
    Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
    Me.Panel4.Name = "Panel4"
    Me.Panel4.Size = New System.Drawing.Size(583, 210)
    Me.Panel4.TabIndex = 6
    '
    'User
    '
    Me.User.BackColor = System.Drawing.Color.Transparent
    Me.User.Font = New System.Drawing.Font("Verdana", 14.0!)
    Me.User.Location = New System.Drawing.Point(8, 172)
    Me.User.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.User.Name = "User"
    Me.User.Size = New System.Drawing.Size(567, 33)
    Me.User.TabIndex = 5
    Me.User.Text = "User"
    Me.User.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Sernum
    '
    Me.Sernum.BackColor = System.Drawing.Color.Transparent
    Me.Sernum.Font = New System.Drawing.Font("Verdana", 14.0!)
    Me.Sernum.Location = New System.Drawing.Point(8, 139)
    Me.Sernum.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.Sernum.Name = "Sernum"
    Me.Sernum.Size = New System.Drawing.Size(567, 33)
    Me.Sernum.TabIndex = 4
    Me.Sernum.Text = "Sernum"
    Me.Sernum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'FirmDate
    '
    Me.FirmDate.BackColor = System.Drawing.Color.Transparent
    Me.FirmDate.Font = New System.Drawing.Font("Verdana", 14.0!)
    Me.FirmDate.Location = New System.Drawing.Point(8, 106)
    Me.FirmDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.FirmDate.Name = "FirmDate"
    Me.FirmDate.Size = New System.Drawing.Size(567, 33)
    Me.FirmDate.TabIndex = 3
    Me.FirmDate.Text = "FirmDate"
    Me.FirmDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'FirmVer
    '
    Me.FirmVer.BackColor = System.Drawing.Color.Transparent
    Me.FirmVer.Font = New System.Drawing.Font("Verdana", 14.0!)
    Me.FirmVer.Location = New System.Drawing.Point(8, 73)
    Me.FirmVer.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.FirmVer.Name = "FirmVer"
    Me.FirmVer.Size = New System.Drawing.Size(567, 33)
    Me.FirmVer.TabIndex = 2
    Me.FirmVer.Text = "FirmVer"
    Me.FirmVer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'NameL
    '
    Me.NameL.BackColor = System.Drawing.Color.Transparent
    Me.NameL.Font = New System.Drawing.Font("Verdana", 14.0!)
    Me.NameL.Location = New System.Drawing.Point(8, 39)
    Me.NameL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.NameL.Name = "NameL"
    Me.NameL.Size = New System.Drawing.Size(567, 33)
    Me.NameL.TabIndex = 1
    Me.NameL.Text = "NameL"
    Me.NameL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'NameH
    '
    Me.NameH.BackColor = System.Drawing.Color.Transparent
    Me.NameH.Font = New System.Drawing.Font("Verdana", 14.0!)
    Me.NameH.Location = New System.Drawing.Point(8, 6)
    Me.NameH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.NameH.Name = "NameH"
    Me.NameH.Size = New System.Drawing.Size(567, 33)
    Me.NameH.TabIndex = 0
    Me.NameH.Text = "NameH"
    Me.NameH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Button2
    '
    Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
    Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Button2.FlatAppearance.BorderSize = 0
    Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button2.ForeColor = System.Drawing.Color.White
    Me.Button2.Image = Global.RenviFen.My.Resources.Resources.door_exit_32
    Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button2.Location = New System.Drawing.Point(369, 287)
    Me.Button2.Margin = New System.Windows.Forms.Padding(4)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(230, 50)
    Me.Button2.TabIndex = 14
    Me.Button2.Text = "Cancel"
    Me.Button2.UseVisualStyleBackColor = False
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.White
    Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
    Me.Label1.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
    Me.Label1.Location = New System.Drawing.Point(0, 0)
    Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(616, 33)
    Me.Label1.TabIndex = 15
    Me.Label1.Text = "Label1"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Button1
    '
    Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(212, Byte), Integer))
    Me.Button1.FlatAppearance.BorderSize = 0
    Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button1.ForeColor = System.Drawing.Color.White
    Me.Button1.Location = New System.Drawing.Point(16, 287)
    Me.Button1.Margin = New System.Windows.Forms.Padding(4)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(230, 50)
    Me.Button1.TabIndex = 16
    Me.Button1.Text = "Descrizione ingressi"
    Me.Button1.UseVisualStyleBackColor = False
    '
    'Timer1
    '
    '
    'FormDescrizioneStrumentoConnesso
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.SystemColors.Control
    Me.ClientSize = New System.Drawing.Size(616, 352)
    Me.Controls.Add(Me.Button1)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.Button2)
    Me.Controls.Add(Me.Panel4)
    Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Margin = New System.Windows.Forms.Padding(4)
    Me.MaximizeBox = False
    Me.MaximumSize = New System.Drawing.Size(683, 650)
    Me.MinimizeBox = False
    Me.Name = "FormDescrizioneStrumentoConnesso"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Panel4.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents NameH As Label
  Friend WithEvents NameL As Label
  Friend WithEvents FirmVer As Label
  Friend WithEvents FirmDate As Label
  Friend WithEvents Sernum As Label
  Friend WithEvents User As Label
  Friend WithEvents Panel4 As Panel
  Friend WithEvents Button2 As Button
  Friend WithEvents Label1 As Label
  Friend WithEvents Button1 As Button
  Friend WithEvents Timer1 As Timer
End Class
