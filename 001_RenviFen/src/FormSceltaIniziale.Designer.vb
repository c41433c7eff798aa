<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSceltaIniziale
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSceltaIniziale))
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.User = New System.Windows.Forms.Label
        Me.Sernum = New System.Windows.Forms.Label
        Me.FirmDate = New System.Windows.Forms.Label
        Me.FirmVer = New System.Windows.Forms.Label
        Me.NameL = New System.Windows.Forms.Label
        Me.NameH = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.User)
        Me.Panel4.Controls.Add(Me.Sernum)
        Me.Panel4.Controls.Add(Me.FirmDate)
        Me.Panel4.Controls.Add(Me.FirmVer)
        Me.Panel4.Controls.Add(Me.NameL)
        Me.Panel4.Controls.Add(Me.NameH)
        Me.Panel4.Location = New System.Drawing.Point(12, 45)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(438, 171)
        Me.Panel4.TabIndex = 6
        '
        'User
        '
        Me.User.BackColor = System.Drawing.Color.Transparent
        Me.User.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.User.Location = New System.Drawing.Point(6, 140)
        Me.User.Name = "User"
        Me.User.Size = New System.Drawing.Size(425, 27)
        Me.User.TabIndex = 5
        Me.User.Text = "User"
        Me.User.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sernum
        '
        Me.Sernum.BackColor = System.Drawing.Color.Transparent
        Me.Sernum.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sernum.Location = New System.Drawing.Point(6, 113)
        Me.Sernum.Name = "Sernum"
        Me.Sernum.Size = New System.Drawing.Size(425, 27)
        Me.Sernum.TabIndex = 4
        Me.Sernum.Text = "Sernum"
        Me.Sernum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FirmDate
        '
        Me.FirmDate.BackColor = System.Drawing.Color.Transparent
        Me.FirmDate.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirmDate.Location = New System.Drawing.Point(6, 86)
        Me.FirmDate.Name = "FirmDate"
        Me.FirmDate.Size = New System.Drawing.Size(425, 27)
        Me.FirmDate.TabIndex = 3
        Me.FirmDate.Text = "FirmDate"
        Me.FirmDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FirmVer
        '
        Me.FirmVer.BackColor = System.Drawing.Color.Transparent
        Me.FirmVer.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirmVer.Location = New System.Drawing.Point(6, 59)
        Me.FirmVer.Name = "FirmVer"
        Me.FirmVer.Size = New System.Drawing.Size(425, 27)
        Me.FirmVer.TabIndex = 2
        Me.FirmVer.Text = "FirmVer"
        Me.FirmVer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NameL
        '
        Me.NameL.BackColor = System.Drawing.Color.Transparent
        Me.NameL.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameL.Location = New System.Drawing.Point(6, 32)
        Me.NameL.Name = "NameL"
        Me.NameL.Size = New System.Drawing.Size(425, 27)
        Me.NameL.TabIndex = 1
        Me.NameL.Text = "NameL"
        Me.NameL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NameH
        '
        Me.NameH.BackColor = System.Drawing.Color.Transparent
        Me.NameH.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameH.Location = New System.Drawing.Point(6, 5)
        Me.NameH.Name = "NameH"
        Me.NameH.Size = New System.Drawing.Size(425, 27)
        Me.NameH.TabIndex = 0
        Me.NameH.Text = "NameH"
        Me.NameH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button2.Image = My.Resources.Resources.exit1
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(337, 232)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(113, 42)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(463, 23)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 232)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(113, 42)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "Descrizione ingressi"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'FormSceltaIniziale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(462, 286)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Panel4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(517, 536)
        Me.MinimizeBox = False
        Me.Name = "FormSceltaIniziale"
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NameH As System.Windows.Forms.Label
    Friend WithEvents NameL As System.Windows.Forms.Label
    Friend WithEvents FirmVer As System.Windows.Forms.Label
    Friend WithEvents FirmDate As System.Windows.Forms.Label
    Friend WithEvents Sernum As System.Windows.Forms.Label
    Friend WithEvents User As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
