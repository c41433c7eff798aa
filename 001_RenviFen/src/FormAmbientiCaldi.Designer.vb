<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAmbientiCaldi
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Lb_data = New System.Windows.Forms.Label()
        Me.Lb_sy_Ta = New System.Windows.Forms.Label()
        Me.Lb_text_Ta = New System.Windows.Forms.Label()
        Me.Lb_val_Ta = New System.Windows.Forms.Label()
        Me.Lb_sy_Tg = New System.Windows.Forms.Label()
        Me.Lb_text_Tg = New System.Windows.Forms.Label()
        Me.Lb_val_Tg = New System.Windows.Forms.Label()
        Me.Lb_sy_Tw = New System.Windows.Forms.Label()
        Me.Lb_text_Tw = New System.Windows.Forms.Label()
        Me.Lb_val_Tw = New System.Windows.Forms.Label()
        Me.Lb_sy_wbgti = New System.Windows.Forms.Label()
        Me.Lb_text_wbgti = New System.Windows.Forms.Label()
        Me.Lb_val_wbgti = New System.Windows.Forms.Label()
        Me.Lb_sy_wbgto = New System.Windows.Forms.Label()
        Me.Lb_text_wbgto = New System.Windows.Forms.Label()
        Me.Lb_val_wbgto = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label_30 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.L_12 = New System.Windows.Forms.Label()
        Me.L_6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.L_14 = New System.Windows.Forms.Label()
        Me.L_15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox_CAV_UnitMeas = New System.Windows.Forms.ComboBox()
        Me.TextBox_CAV_VAL = New System.Windows.Forms.TextBox()
        Me.Label_CAV = New System.Windows.Forms.Label()
        Me.ComboBox_CAV_Ensemble = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox_CAV_Comment = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Bt_limiti = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.DataGridViewStatistica = New System.Windows.Forms.DataGridView()
        Me.Bt_report = New System.Windows.Forms.Button()
        Me.Bt_exit = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.DataGridViewStatistica, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label_1.Size = New System.Drawing.Size(1000, 32)
        Me.Label_1.TabIndex = 0
        Me.Label_1.Text = "Label_1"
        Me.Label_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Lb_data)
        Me.Panel2.Controls.Add(Me.Lb_sy_Ta)
        Me.Panel2.Controls.Add(Me.Lb_text_Ta)
        Me.Panel2.Controls.Add(Me.Lb_val_Ta)
        Me.Panel2.Controls.Add(Me.Lb_sy_Tg)
        Me.Panel2.Controls.Add(Me.Lb_text_Tg)
        Me.Panel2.Controls.Add(Me.Lb_val_Tg)
        Me.Panel2.Controls.Add(Me.Lb_sy_Tw)
        Me.Panel2.Controls.Add(Me.Lb_text_Tw)
        Me.Panel2.Controls.Add(Me.Lb_val_Tw)
        Me.Panel2.Controls.Add(Me.Lb_sy_wbgti)
        Me.Panel2.Controls.Add(Me.Lb_text_wbgti)
        Me.Panel2.Controls.Add(Me.Lb_val_wbgti)
        Me.Panel2.Controls.Add(Me.Lb_sy_wbgto)
        Me.Panel2.Controls.Add(Me.Lb_text_wbgto)
        Me.Panel2.Controls.Add(Me.Lb_val_wbgto)
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(12, 40)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(480, 190)
        Me.Panel2.TabIndex = 1
        '
        'Lb_data
        '
        Me.Lb_data.BackColor = System.Drawing.Color.Lavender
        Me.Lb_data.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_data.Location = New System.Drawing.Point(0, 0)
        Me.Lb_data.Name = "Lb_data"
        Me.Lb_data.Size = New System.Drawing.Size(478, 24)
        Me.Lb_data.TabIndex = 2
        Me.Lb_data.Text = "Lb_data"
        Me.Lb_data.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_sy_Ta
        '
        Me.Lb_sy_Ta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Ta.Location = New System.Drawing.Point(8, 30)
        Me.Lb_sy_Ta.Name = "Lb_sy_Ta"
        Me.Lb_sy_Ta.Size = New System.Drawing.Size(90, 24)
        Me.Lb_sy_Ta.TabIndex = 3
        Me.Lb_sy_Ta.Text = "Lb_sy_Ta"
        Me.Lb_sy_Ta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_Ta
        '
        Me.Lb_text_Ta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_Ta.Location = New System.Drawing.Point(100, 30)
        Me.Lb_text_Ta.Name = "Lb_text_Ta"
        Me.Lb_text_Ta.Size = New System.Drawing.Size(280, 24)
        Me.Lb_text_Ta.TabIndex = 4
        Me.Lb_text_Ta.Text = "Lb_text_Ta"
        Me.Lb_text_Ta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_Ta
        '
        Me.Lb_val_Ta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_Ta.Location = New System.Drawing.Point(386, 30)
        Me.Lb_val_Ta.Name = "Lb_val_Ta"
        Me.Lb_val_Ta.Size = New System.Drawing.Size(84, 24)
        Me.Lb_val_Ta.TabIndex = 5
        Me.Lb_val_Ta.Text = "Lb_val_Ta"
        Me.Lb_val_Ta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_sy_Tg
        '
        Me.Lb_sy_Tg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Tg.Location = New System.Drawing.Point(8, 60)
        Me.Lb_sy_Tg.Name = "Lb_sy_Tg"
        Me.Lb_sy_Tg.Size = New System.Drawing.Size(90, 24)
        Me.Lb_sy_Tg.TabIndex = 6
        Me.Lb_sy_Tg.Text = "Lb_sy_Tg"
        Me.Lb_sy_Tg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_Tg
        '
        Me.Lb_text_Tg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_Tg.Location = New System.Drawing.Point(100, 60)
        Me.Lb_text_Tg.Name = "Lb_text_Tg"
        Me.Lb_text_Tg.Size = New System.Drawing.Size(280, 24)
        Me.Lb_text_Tg.TabIndex = 7
        Me.Lb_text_Tg.Text = "Lb_text_Tg"
        Me.Lb_text_Tg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_Tg
        '
        Me.Lb_val_Tg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_Tg.Location = New System.Drawing.Point(386, 60)
        Me.Lb_val_Tg.Name = "Lb_val_Tg"
        Me.Lb_val_Tg.Size = New System.Drawing.Size(84, 24)
        Me.Lb_val_Tg.TabIndex = 8
        Me.Lb_val_Tg.Text = "Lb_val_Tg"
        Me.Lb_val_Tg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_sy_Tw
        '
        Me.Lb_sy_Tw.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Tw.Location = New System.Drawing.Point(8, 90)
        Me.Lb_sy_Tw.Name = "Lb_sy_Tw"
        Me.Lb_sy_Tw.Size = New System.Drawing.Size(90, 24)
        Me.Lb_sy_Tw.TabIndex = 9
        Me.Lb_sy_Tw.Text = "Lb_sy_Tw"
        Me.Lb_sy_Tw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_Tw
        '
        Me.Lb_text_Tw.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_Tw.Location = New System.Drawing.Point(100, 90)
        Me.Lb_text_Tw.Name = "Lb_text_Tw"
        Me.Lb_text_Tw.Size = New System.Drawing.Size(280, 24)
        Me.Lb_text_Tw.TabIndex = 10
        Me.Lb_text_Tw.Text = "Lb_text_Tw"
        Me.Lb_text_Tw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_Tw
        '
        Me.Lb_val_Tw.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_Tw.Location = New System.Drawing.Point(386, 90)
        Me.Lb_val_Tw.Name = "Lb_val_Tw"
        Me.Lb_val_Tw.Size = New System.Drawing.Size(84, 24)
        Me.Lb_val_Tw.TabIndex = 11
        Me.Lb_val_Tw.Text = "Lb_val_Tw"
        Me.Lb_val_Tw.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_sy_wbgti
        '
        Me.Lb_sy_wbgti.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_wbgti.Location = New System.Drawing.Point(8, 120)
        Me.Lb_sy_wbgti.Name = "Lb_sy_wbgti"
        Me.Lb_sy_wbgti.Size = New System.Drawing.Size(90, 24)
        Me.Lb_sy_wbgti.TabIndex = 12
        Me.Lb_sy_wbgti.Text = "Lb_sy_wbgti"
        Me.Lb_sy_wbgti.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_wbgti
        '
        Me.Lb_text_wbgti.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_wbgti.Location = New System.Drawing.Point(100, 120)
        Me.Lb_text_wbgti.Name = "Lb_text_wbgti"
        Me.Lb_text_wbgti.Size = New System.Drawing.Size(280, 24)
        Me.Lb_text_wbgti.TabIndex = 13
        Me.Lb_text_wbgti.Text = "Lb_text_wbgti"
        Me.Lb_text_wbgti.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_wbgti
        '
        Me.Lb_val_wbgti.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_wbgti.Location = New System.Drawing.Point(386, 120)
        Me.Lb_val_wbgti.Name = "Lb_val_wbgti"
        Me.Lb_val_wbgti.Size = New System.Drawing.Size(84, 24)
        Me.Lb_val_wbgti.TabIndex = 14
        Me.Lb_val_wbgti.Text = "Lb_val_wbgti"
        Me.Lb_val_wbgti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_sy_wbgto
        '
        Me.Lb_sy_wbgto.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_wbgto.Location = New System.Drawing.Point(8, 150)
        Me.Lb_sy_wbgto.Name = "Lb_sy_wbgto"
        Me.Lb_sy_wbgto.Size = New System.Drawing.Size(90, 24)
        Me.Lb_sy_wbgto.TabIndex = 15
        Me.Lb_sy_wbgto.Text = "Lb_sy_wbgto"
        Me.Lb_sy_wbgto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_wbgto
        '
        Me.Lb_text_wbgto.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_wbgto.Location = New System.Drawing.Point(100, 150)
        Me.Lb_text_wbgto.Name = "Lb_text_wbgto"
        Me.Lb_text_wbgto.Size = New System.Drawing.Size(280, 24)
        Me.Lb_text_wbgto.TabIndex = 16
        Me.Lb_text_wbgto.Text = "Lb_text_wbgto"
        Me.Lb_text_wbgto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_wbgto
        '
        Me.Lb_val_wbgto.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_wbgto.Location = New System.Drawing.Point(386, 150)
        Me.Lb_val_wbgto.Name = "Lb_val_wbgto"
        Me.Lb_val_wbgto.Size = New System.Drawing.Size(84, 24)
        Me.Lb_val_wbgto.TabIndex = 17
        Me.Lb_val_wbgto.Text = "Lb_val_wbgto"
        Me.Lb_val_wbgto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label_30)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.L_12)
        Me.Panel1.Controls.Add(Me.L_6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.L_14)
        Me.Panel1.Controls.Add(Me.L_15)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.ComboBox_CAV_UnitMeas)
        Me.Panel1.Controls.Add(Me.TextBox_CAV_VAL)
        Me.Panel1.Controls.Add(Me.Label_CAV)
        Me.Panel1.Controls.Add(Me.ComboBox_CAV_Ensemble)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.TextBox_CAV_Comment)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(12, 240)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(480, 360)
        Me.Panel1.TabIndex = 18
        '
        'Label_30
        '
        Me.Label_30.BackColor = System.Drawing.Color.Lavender
        Me.Label_30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label_30.Location = New System.Drawing.Point(0, 0)
        Me.Label_30.Name = "Label_30"
        Me.Label_30.Size = New System.Drawing.Size(478, 24)
        Me.Label_30.TabIndex = 19
        Me.Label_30.Text = "Label_30"
        Me.Label_30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label22.Location = New System.Drawing.Point(8, 32)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 24)
        Me.Label22.TabIndex = 20
        Me.Label22.Text = "Label22"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(70, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(54, 24)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "Label21"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(128, 32)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(76, 20)
        Me.TextBox3.TabIndex = 22
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(210, 32)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(262, 24)
        Me.Label24.TabIndex = 23
        Me.Label24.Text = "Label24"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label18.Location = New System.Drawing.Point(8, 62)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 24)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "Label18"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(70, 62)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(54, 24)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "Label17"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(128, 62)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(76, 20)
        Me.TextBox4.TabIndex = 26
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(210, 62)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(262, 24)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "Label20"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_12
        '
        Me.L_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_12.Location = New System.Drawing.Point(8, 92)
        Me.L_12.Name = "L_12"
        Me.L_12.Size = New System.Drawing.Size(60, 24)
        Me.L_12.TabIndex = 28
        Me.L_12.Text = "L_12"
        Me.L_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_6
        '
        Me.L_6.Location = New System.Drawing.Point(70, 92)
        Me.L_6.Name = "L_6"
        Me.L_6.Size = New System.Drawing.Size(54, 24)
        Me.L_6.TabIndex = 29
        Me.L_6.Text = "L_6"
        Me.L_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(128, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 24)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Label5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(210, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(262, 24)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "Label4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_14
        '
        Me.L_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_14.Location = New System.Drawing.Point(8, 122)
        Me.L_14.Name = "L_14"
        Me.L_14.Size = New System.Drawing.Size(60, 24)
        Me.L_14.TabIndex = 32
        Me.L_14.Text = "L_14"
        Me.L_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_15
        '
        Me.L_15.Location = New System.Drawing.Point(70, 122)
        Me.L_15.Name = "L_15"
        Me.L_15.Size = New System.Drawing.Size(54, 24)
        Me.L_15.TabIndex = 33
        Me.L_15.Text = "L_15"
        Me.L_15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(128, 122)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(76, 24)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Label16"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(210, 122)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(262, 24)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "Label13"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label23.Location = New System.Drawing.Point(8, 152)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(60, 24)
        Me.Label23.TabIndex = 36
        Me.Label23.Text = "Label23"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(70, 152)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(54, 24)
        Me.Label26.TabIndex = 37
        Me.Label26.Text = "Label26"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label25.Location = New System.Drawing.Point(128, 152)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(76, 24)
        Me.Label25.TabIndex = 38
        Me.Label25.Text = "Label25"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(210, 152)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(262, 24)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "Label19"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label10.Location = New System.Drawing.Point(8, 182)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 24)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "Label10"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox_CAV_UnitMeas
        '
        Me.ComboBox_CAV_UnitMeas.Location = New System.Drawing.Point(70, 182)
        Me.ComboBox_CAV_UnitMeas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_CAV_UnitMeas.Enabled = False
        Me.ComboBox_CAV_UnitMeas.Name = "ComboBox_CAV_UnitMeas"
        Me.ComboBox_CAV_UnitMeas.Size = New System.Drawing.Size(54, 21)
        Me.ComboBox_CAV_UnitMeas.TabIndex = 41
        '
        'TextBox_CAV_VAL
        '
        Me.TextBox_CAV_VAL.Location = New System.Drawing.Point(128, 182)
        Me.TextBox_CAV_VAL.Name = "TextBox_CAV_VAL"
        Me.TextBox_CAV_VAL.Size = New System.Drawing.Size(76, 20)
        Me.TextBox_CAV_VAL.TabIndex = 42
        Me.TextBox_CAV_VAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_CAV
        '
        Me.Label_CAV.Location = New System.Drawing.Point(210, 182)
        Me.Label_CAV.Name = "Label_CAV"
        Me.Label_CAV.Size = New System.Drawing.Size(262, 24)
        Me.Label_CAV.TabIndex = 43
        Me.Label_CAV.Text = "Label_CAV"
        Me.Label_CAV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox_CAV_Ensemble
        '
        Me.ComboBox_CAV_Ensemble.Location = New System.Drawing.Point(8, 216)
        Me.ComboBox_CAV_Ensemble.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_CAV_Ensemble.Name = "ComboBox_CAV_Ensemble"
        Me.ComboBox_CAV_Ensemble.Size = New System.Drawing.Size(462, 21)
        Me.ComboBox_CAV_Ensemble.TabIndex = 44
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 248)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(462, 20)
        Me.Label14.TabIndex = 45
        Me.Label14.Text = "Label14"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_CAV_Comment
        '
        Me.TextBox_CAV_Comment.Location = New System.Drawing.Point(8, 270)
        Me.TextBox_CAV_Comment.Multiline = True
        Me.TextBox_CAV_Comment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_CAV_Comment.Name = "TextBox_CAV_Comment"
        Me.TextBox_CAV_Comment.Size = New System.Drawing.Size(462, 76)
        Me.TextBox_CAV_Comment.TabIndex = 46
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox4)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.TextBox1)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.TextBox2)
        Me.Panel3.Controls.Add(Me.Bt_limiti)
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(504, 40)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(484, 560)
        Me.Panel3.TabIndex = 47
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox1)
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.GroupBox4.Controls.Add(Me.CheckBox3)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(466, 116)
        Me.GroupBox4.TabIndex = 48
        Me.GroupBox4.Text = "GroupBox4"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(12, 22)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(440, 24)
        Me.CheckBox1.TabIndex = 49
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(12, 52)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(440, 24)
        Me.CheckBox2.TabIndex = 50
        Me.CheckBox2.Text = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(12, 82)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(440, 24)
        Me.CheckBox3.TabIndex = 51
        Me.CheckBox3.Text = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(8, 134)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(466, 20)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "Label6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(8, 156)
        Me.TextBox1.Multiline = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(466, 150)
        Me.TextBox1.TabIndex = 53
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(8, 314)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(466, 20)
        Me.Label15.TabIndex = 54
        Me.Label15.Text = "Label15"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(8, 336)
        Me.TextBox2.Multiline = True
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(466, 150)
        Me.TextBox2.TabIndex = 55
        '
        'Bt_limiti
        '
        Me.Bt_limiti.Image = My.Resources.Resources.chart_area_32
        Me.Bt_limiti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_limiti.Location = New System.Drawing.Point(8, 500)
        Me.Bt_limiti.Name = "Bt_limiti"
        Me.Bt_limiti.Size = New System.Drawing.Size(466, 46)
        Me.Bt_limiti.TabIndex = 56
        Me.Bt_limiti.Text = "Bt_limiti"
        Me.Bt_limiti.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.DataGridViewStatistica)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 610)
        Me.GroupBox5.Visible = False
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(120, 40)
        Me.GroupBox5.TabIndex = 57
        Me.GroupBox5.Text = "GroupBox5"
        '
        'DataGridViewStatistica
        '
        Me.DataGridViewStatistica.Location = New System.Drawing.Point(6, 14)
        Me.DataGridViewStatistica.AllowUserToAddRows = False
        Me.DataGridViewStatistica.ReadOnly = True
        Me.DataGridViewStatistica.RowHeadersVisible = False
        Me.DataGridViewStatistica.Name = "DataGridViewStatistica"
        Me.DataGridViewStatistica.Size = New System.Drawing.Size(100, 20)
        Me.DataGridViewStatistica.TabIndex = 58
        '
        'Bt_report
        '
        Me.Bt_report.Image = My.Resources.Resources.printer_32
        Me.Bt_report.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_report.Location = New System.Drawing.Point(758, 608)
        Me.Bt_report.Name = "Bt_report"
        Me.Bt_report.Size = New System.Drawing.Size(110, 42)
        Me.Bt_report.TabIndex = 59
        Me.Bt_report.Text = "Bt_report"
        Me.Bt_report.UseVisualStyleBackColor = True
        '
        'Bt_exit
        '
        Me.Bt_exit.Image = My.Resources.Resources.exit1
        Me.Bt_exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_exit.Location = New System.Drawing.Point(878, 608)
        Me.Bt_exit.Name = "Bt_exit"
        Me.Bt_exit.Size = New System.Drawing.Size(110, 42)
        Me.Bt_exit.TabIndex = 60
        Me.Bt_exit.Text = "Bt_exit"
        Me.Bt_exit.UseVisualStyleBackColor = True
        '
        'FormAmbientiCaldi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 660)
        Me.Controls.Add(Me.Label_1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Bt_report)
        Me.Controls.Add(Me.Bt_exit)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.Name = "FormAmbientiCaldi"
        Me.Text = "FormAmbientiCaldi"
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.DataGridViewStatistica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Lb_data As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_Ta As System.Windows.Forms.Label
    Friend WithEvents Lb_text_Ta As System.Windows.Forms.Label
    Friend WithEvents Lb_val_Ta As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_Tg As System.Windows.Forms.Label
    Friend WithEvents Lb_text_Tg As System.Windows.Forms.Label
    Friend WithEvents Lb_val_Tg As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_Tw As System.Windows.Forms.Label
    Friend WithEvents Lb_text_Tw As System.Windows.Forms.Label
    Friend WithEvents Lb_val_Tw As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_wbgti As System.Windows.Forms.Label
    Friend WithEvents Lb_text_wbgti As System.Windows.Forms.Label
    Friend WithEvents Lb_val_wbgti As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_wbgto As System.Windows.Forms.Label
    Friend WithEvents Lb_text_wbgto As System.Windows.Forms.Label
    Friend WithEvents Lb_val_wbgto As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label_30 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents L_12 As System.Windows.Forms.Label
    Friend WithEvents L_6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents L_14 As System.Windows.Forms.Label
    Friend WithEvents L_15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_CAV_UnitMeas As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_CAV_VAL As System.Windows.Forms.TextBox
    Friend WithEvents Label_CAV As System.Windows.Forms.Label
    Friend WithEvents ComboBox_CAV_Ensemble As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox_CAV_Comment As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Bt_limiti As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewStatistica As System.Windows.Forms.DataGridView
    Friend WithEvents Bt_report As System.Windows.Forms.Button
    Friend WithEvents Bt_exit As System.Windows.Forms.Button
End Class
