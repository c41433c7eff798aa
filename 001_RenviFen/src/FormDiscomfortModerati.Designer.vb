<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDiscomfortModerati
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
        Me.Lb_sy_Th = New System.Windows.Forms.Label()
        Me.Lb_text_Th = New System.Windows.Forms.Label()
        Me.Lb_val_Th = New System.Windows.Forms.Label()
        Me.Lb_sy_Tb = New System.Windows.Forms.Label()
        Me.Lb_text_Tb = New System.Windows.Forms.Label()
        Me.Lb_val_Tb = New System.Windows.Forms.Label()
        Me.Lb_sy_Tn = New System.Windows.Forms.Label()
        Me.Lb_text_Tn = New System.Windows.Forms.Label()
        Me.Lb_val_Tn = New System.Windows.Forms.Label()
        Me.Lb_sy_Tk = New System.Windows.Forms.Label()
        Me.Lb_text_Tk = New System.Windows.Forms.Label()
        Me.Lb_val_Tk = New System.Windows.Forms.Label()
        Me.Lb_sy_Tf = New System.Windows.Forms.Label()
        Me.Lb_text_Tf = New System.Windows.Forms.Label()
        Me.Lb_val_Tf = New System.Windows.Forms.Label()
        Me.Lb_sy_P = New System.Windows.Forms.Label()
        Me.Lb_text_P = New System.Windows.Forms.Label()
        Me.Lb_val_P = New System.Windows.Forms.Label()
        Me.Lb_sy_Dt = New System.Windows.Forms.Label()
        Me.Lb_text_Dt = New System.Windows.Forms.Label()
        Me.Lb_val_Dt = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label_30 = New System.Windows.Forms.Label()
        Me.Lb_sog_00 = New System.Windows.Forms.Label()
        Me.Lb_sog_01 = New System.Windows.Forms.Label()
        Me.Lb_sog_02 = New System.Windows.Forms.Label()
        Me.Lb_sog_10 = New System.Windows.Forms.Label()
        Me.Lb_sog_11 = New System.Windows.Forms.Label()
        Me.Lb_sog_12 = New System.Windows.Forms.Label()
        Me.Lb_sog_20 = New System.Windows.Forms.Label()
        Me.Lb_sog_21 = New System.Windows.Forms.Label()
        Me.Lb_sog_22 = New System.Windows.Forms.Label()
        Me.Lb_soggetto_1 = New System.Windows.Forms.Label()
        Me.Tb_soggetto_1 = New System.Windows.Forms.TextBox()
        Me.Lb_soggetto_2 = New System.Windows.Forms.Label()
        Me.Tb_soggetto_2 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Lb_title = New System.Windows.Forms.Label()
        Me.Lb_tempPavimento_title = New System.Windows.Forms.Label()
        Me.Lb_sy_PD_tempPavimento = New System.Windows.Forms.Label()
        Me.Lb_val_PD_tempPavimento = New System.Windows.Forms.Label()
        Me.Lb_um_PD_tempPavimento = New System.Windows.Forms.Label()
        Me.Lb_deltaTtemp_title = New System.Windows.Forms.Label()
        Me.Lb_sy_PD_deltaTtemp = New System.Windows.Forms.Label()
        Me.Lb_val_PD_deltaTtemp = New System.Windows.Forms.Label()
        Me.Lb_um_PD_deltaTtemp = New System.Windows.Forms.Label()
        Me.Lb_asimmetria_title = New System.Windows.Forms.Label()
        Me.Lb_asimmetria_pav_soffitto_title = New System.Windows.Forms.Label()
        Me.Lb_sy_PD_soffitto_caldo = New System.Windows.Forms.Label()
        Me.Lb_val_PD_soffitto_caldo = New System.Windows.Forms.Label()
        Me.Lb_um_PD_soffitto_caldo = New System.Windows.Forms.Label()
        Me.Lb_sy_PD_soffitto_freddo = New System.Windows.Forms.Label()
        Me.Lb_val_PD_soffitto_freddo = New System.Windows.Forms.Label()
        Me.Lb_um_PD_soffitto_freddo = New System.Windows.Forms.Label()
        Me.Lb_asimmetria_parete_parete_title = New System.Windows.Forms.Label()
        Me.Lb_sy_PD_parete_calda = New System.Windows.Forms.Label()
        Me.Lb_val_PD_parete_calda = New System.Windows.Forms.Label()
        Me.Lb_um_PD_parete_calda = New System.Windows.Forms.Label()
        Me.Lb_sy_PD_parete_fredda = New System.Windows.Forms.Label()
        Me.Lb_val_PD_parete_fredda = New System.Windows.Forms.Label()
        Me.Lb_um_PD_parete_fredda = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DataGridViewStatistica = New System.Windows.Forms.DataGridView()
        Me.Bt_report = New System.Windows.Forms.Button()
        Me.Bt_exit = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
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
        Me.Panel2.Controls.Add(Me.Lb_sy_Th)
        Me.Panel2.Controls.Add(Me.Lb_text_Th)
        Me.Panel2.Controls.Add(Me.Lb_val_Th)
        Me.Panel2.Controls.Add(Me.Lb_sy_Tb)
        Me.Panel2.Controls.Add(Me.Lb_text_Tb)
        Me.Panel2.Controls.Add(Me.Lb_val_Tb)
        Me.Panel2.Controls.Add(Me.Lb_sy_Tn)
        Me.Panel2.Controls.Add(Me.Lb_text_Tn)
        Me.Panel2.Controls.Add(Me.Lb_val_Tn)
        Me.Panel2.Controls.Add(Me.Lb_sy_Tk)
        Me.Panel2.Controls.Add(Me.Lb_text_Tk)
        Me.Panel2.Controls.Add(Me.Lb_val_Tk)
        Me.Panel2.Controls.Add(Me.Lb_sy_Tf)
        Me.Panel2.Controls.Add(Me.Lb_text_Tf)
        Me.Panel2.Controls.Add(Me.Lb_val_Tf)
        Me.Panel2.Controls.Add(Me.Lb_sy_P)
        Me.Panel2.Controls.Add(Me.Lb_text_P)
        Me.Panel2.Controls.Add(Me.Lb_val_P)
        Me.Panel2.Controls.Add(Me.Lb_sy_Dt)
        Me.Panel2.Controls.Add(Me.Lb_text_Dt)
        Me.Panel2.Controls.Add(Me.Lb_val_Dt)
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(12, 40)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(480, 250)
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
        'Lb_sy_Th
        '
        Me.Lb_sy_Th.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Th.Location = New System.Drawing.Point(8, 30)
        Me.Lb_sy_Th.Name = "Lb_sy_Th"
        Me.Lb_sy_Th.Size = New System.Drawing.Size(70, 24)
        Me.Lb_sy_Th.TabIndex = 3
        Me.Lb_sy_Th.Text = "Lb_sy_Th"
        Me.Lb_sy_Th.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_Th
        '
        Me.Lb_text_Th.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_Th.Location = New System.Drawing.Point(80, 30)
        Me.Lb_text_Th.Name = "Lb_text_Th"
        Me.Lb_text_Th.Size = New System.Drawing.Size(300, 24)
        Me.Lb_text_Th.TabIndex = 4
        Me.Lb_text_Th.Text = "Lb_text_Th"
        Me.Lb_text_Th.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_Th
        '
        Me.Lb_val_Th.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_Th.Location = New System.Drawing.Point(386, 30)
        Me.Lb_val_Th.Name = "Lb_val_Th"
        Me.Lb_val_Th.Size = New System.Drawing.Size(84, 24)
        Me.Lb_val_Th.TabIndex = 5
        Me.Lb_val_Th.Text = "Lb_val_Th"
        Me.Lb_val_Th.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_sy_Tb
        '
        Me.Lb_sy_Tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Tb.Location = New System.Drawing.Point(8, 60)
        Me.Lb_sy_Tb.Name = "Lb_sy_Tb"
        Me.Lb_sy_Tb.Size = New System.Drawing.Size(70, 24)
        Me.Lb_sy_Tb.TabIndex = 6
        Me.Lb_sy_Tb.Text = "Lb_sy_Tb"
        Me.Lb_sy_Tb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_Tb
        '
        Me.Lb_text_Tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_Tb.Location = New System.Drawing.Point(80, 60)
        Me.Lb_text_Tb.Name = "Lb_text_Tb"
        Me.Lb_text_Tb.Size = New System.Drawing.Size(300, 24)
        Me.Lb_text_Tb.TabIndex = 7
        Me.Lb_text_Tb.Text = "Lb_text_Tb"
        Me.Lb_text_Tb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_Tb
        '
        Me.Lb_val_Tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_Tb.Location = New System.Drawing.Point(386, 60)
        Me.Lb_val_Tb.Name = "Lb_val_Tb"
        Me.Lb_val_Tb.Size = New System.Drawing.Size(84, 24)
        Me.Lb_val_Tb.TabIndex = 8
        Me.Lb_val_Tb.Text = "Lb_val_Tb"
        Me.Lb_val_Tb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_sy_Tn
        '
        Me.Lb_sy_Tn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Tn.Location = New System.Drawing.Point(8, 90)
        Me.Lb_sy_Tn.Name = "Lb_sy_Tn"
        Me.Lb_sy_Tn.Size = New System.Drawing.Size(70, 24)
        Me.Lb_sy_Tn.TabIndex = 9
        Me.Lb_sy_Tn.Text = "Lb_sy_Tn"
        Me.Lb_sy_Tn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_Tn
        '
        Me.Lb_text_Tn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_Tn.Location = New System.Drawing.Point(80, 90)
        Me.Lb_text_Tn.Name = "Lb_text_Tn"
        Me.Lb_text_Tn.Size = New System.Drawing.Size(300, 24)
        Me.Lb_text_Tn.TabIndex = 10
        Me.Lb_text_Tn.Text = "Lb_text_Tn"
        Me.Lb_text_Tn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_Tn
        '
        Me.Lb_val_Tn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_Tn.Location = New System.Drawing.Point(386, 90)
        Me.Lb_val_Tn.Name = "Lb_val_Tn"
        Me.Lb_val_Tn.Size = New System.Drawing.Size(84, 24)
        Me.Lb_val_Tn.TabIndex = 11
        Me.Lb_val_Tn.Text = "Lb_val_Tn"
        Me.Lb_val_Tn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_sy_Tk
        '
        Me.Lb_sy_Tk.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Tk.Location = New System.Drawing.Point(8, 120)
        Me.Lb_sy_Tk.Name = "Lb_sy_Tk"
        Me.Lb_sy_Tk.Size = New System.Drawing.Size(70, 24)
        Me.Lb_sy_Tk.TabIndex = 12
        Me.Lb_sy_Tk.Text = "Lb_sy_Tk"
        Me.Lb_sy_Tk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_Tk
        '
        Me.Lb_text_Tk.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_Tk.Location = New System.Drawing.Point(80, 120)
        Me.Lb_text_Tk.Name = "Lb_text_Tk"
        Me.Lb_text_Tk.Size = New System.Drawing.Size(300, 24)
        Me.Lb_text_Tk.TabIndex = 13
        Me.Lb_text_Tk.Text = "Lb_text_Tk"
        Me.Lb_text_Tk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_Tk
        '
        Me.Lb_val_Tk.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_Tk.Location = New System.Drawing.Point(386, 120)
        Me.Lb_val_Tk.Name = "Lb_val_Tk"
        Me.Lb_val_Tk.Size = New System.Drawing.Size(84, 24)
        Me.Lb_val_Tk.TabIndex = 14
        Me.Lb_val_Tk.Text = "Lb_val_Tk"
        Me.Lb_val_Tk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_sy_Tf
        '
        Me.Lb_sy_Tf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Tf.Location = New System.Drawing.Point(8, 150)
        Me.Lb_sy_Tf.Name = "Lb_sy_Tf"
        Me.Lb_sy_Tf.Size = New System.Drawing.Size(70, 24)
        Me.Lb_sy_Tf.TabIndex = 15
        Me.Lb_sy_Tf.Text = "Lb_sy_Tf"
        Me.Lb_sy_Tf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_Tf
        '
        Me.Lb_text_Tf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_Tf.Location = New System.Drawing.Point(80, 150)
        Me.Lb_text_Tf.Name = "Lb_text_Tf"
        Me.Lb_text_Tf.Size = New System.Drawing.Size(300, 24)
        Me.Lb_text_Tf.TabIndex = 16
        Me.Lb_text_Tf.Text = "Lb_text_Tf"
        Me.Lb_text_Tf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_Tf
        '
        Me.Lb_val_Tf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_Tf.Location = New System.Drawing.Point(386, 150)
        Me.Lb_val_Tf.Name = "Lb_val_Tf"
        Me.Lb_val_Tf.Size = New System.Drawing.Size(84, 24)
        Me.Lb_val_Tf.TabIndex = 17
        Me.Lb_val_Tf.Text = "Lb_val_Tf"
        Me.Lb_val_Tf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_sy_P
        '
        Me.Lb_sy_P.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_P.Location = New System.Drawing.Point(8, 180)
        Me.Lb_sy_P.Name = "Lb_sy_P"
        Me.Lb_sy_P.Size = New System.Drawing.Size(70, 24)
        Me.Lb_sy_P.TabIndex = 18
        Me.Lb_sy_P.Text = "Lb_sy_P"
        Me.Lb_sy_P.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_P
        '
        Me.Lb_text_P.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_P.Location = New System.Drawing.Point(80, 180)
        Me.Lb_text_P.Name = "Lb_text_P"
        Me.Lb_text_P.Size = New System.Drawing.Size(300, 24)
        Me.Lb_text_P.TabIndex = 19
        Me.Lb_text_P.Text = "Lb_text_P"
        Me.Lb_text_P.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_P
        '
        Me.Lb_val_P.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_P.Location = New System.Drawing.Point(386, 180)
        Me.Lb_val_P.Name = "Lb_val_P"
        Me.Lb_val_P.Size = New System.Drawing.Size(84, 24)
        Me.Lb_val_P.TabIndex = 20
        Me.Lb_val_P.Text = "Lb_val_P"
        Me.Lb_val_P.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_sy_Dt
        '
        Me.Lb_sy_Dt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Dt.Location = New System.Drawing.Point(8, 210)
        Me.Lb_sy_Dt.Name = "Lb_sy_Dt"
        Me.Lb_sy_Dt.Size = New System.Drawing.Size(70, 24)
        Me.Lb_sy_Dt.TabIndex = 21
        Me.Lb_sy_Dt.Text = "Lb_sy_Dt"
        Me.Lb_sy_Dt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_Dt
        '
        Me.Lb_text_Dt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_Dt.Location = New System.Drawing.Point(80, 210)
        Me.Lb_text_Dt.Name = "Lb_text_Dt"
        Me.Lb_text_Dt.Size = New System.Drawing.Size(300, 24)
        Me.Lb_text_Dt.TabIndex = 22
        Me.Lb_text_Dt.Text = "Lb_text_Dt"
        Me.Lb_text_Dt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_Dt
        '
        Me.Lb_val_Dt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_Dt.Location = New System.Drawing.Point(386, 210)
        Me.Lb_val_Dt.Name = "Lb_val_Dt"
        Me.Lb_val_Dt.Size = New System.Drawing.Size(84, 24)
        Me.Lb_val_Dt.TabIndex = 23
        Me.Lb_val_Dt.Text = "Lb_val_Dt"
        Me.Lb_val_Dt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label_30)
        Me.Panel1.Controls.Add(Me.Lb_sog_00)
        Me.Panel1.Controls.Add(Me.Lb_sog_01)
        Me.Panel1.Controls.Add(Me.Lb_sog_02)
        Me.Panel1.Controls.Add(Me.Lb_sog_10)
        Me.Panel1.Controls.Add(Me.Lb_sog_11)
        Me.Panel1.Controls.Add(Me.Lb_sog_12)
        Me.Panel1.Controls.Add(Me.Lb_sog_20)
        Me.Panel1.Controls.Add(Me.Lb_sog_21)
        Me.Panel1.Controls.Add(Me.Lb_sog_22)
        Me.Panel1.Controls.Add(Me.Lb_soggetto_1)
        Me.Panel1.Controls.Add(Me.Tb_soggetto_1)
        Me.Panel1.Controls.Add(Me.Lb_soggetto_2)
        Me.Panel1.Controls.Add(Me.Tb_soggetto_2)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(12, 300)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(480, 280)
        Me.Panel1.TabIndex = 24
        '
        'Label_30
        '
        Me.Label_30.BackColor = System.Drawing.Color.Lavender
        Me.Label_30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label_30.Location = New System.Drawing.Point(0, 0)
        Me.Label_30.Name = "Label_30"
        Me.Label_30.Size = New System.Drawing.Size(478, 24)
        Me.Label_30.TabIndex = 25
        Me.Label_30.Text = "Label_30"
        Me.Label_30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_sog_00
        '
        Me.Lb_sog_00.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sog_00.Location = New System.Drawing.Point(8, 30)
        Me.Lb_sog_00.Name = "Lb_sog_00"
        Me.Lb_sog_00.Size = New System.Drawing.Size(150, 24)
        Me.Lb_sog_00.TabIndex = 26
        Me.Lb_sog_00.Text = "Lb_sog_00"
        Me.Lb_sog_00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sog_01
        '
        Me.Lb_sog_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sog_01.Location = New System.Drawing.Point(160, 30)
        Me.Lb_sog_01.Name = "Lb_sog_01"
        Me.Lb_sog_01.Size = New System.Drawing.Size(230, 24)
        Me.Lb_sog_01.TabIndex = 27
        Me.Lb_sog_01.Text = "Lb_sog_01"
        Me.Lb_sog_01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sog_02
        '
        Me.Lb_sog_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_sog_02.Location = New System.Drawing.Point(392, 30)
        Me.Lb_sog_02.Name = "Lb_sog_02"
        Me.Lb_sog_02.Size = New System.Drawing.Size(78, 24)
        Me.Lb_sog_02.TabIndex = 28
        Me.Lb_sog_02.Text = "Lb_sog_02"
        Me.Lb_sog_02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_sog_10
        '
        Me.Lb_sog_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sog_10.Location = New System.Drawing.Point(8, 60)
        Me.Lb_sog_10.Name = "Lb_sog_10"
        Me.Lb_sog_10.Size = New System.Drawing.Size(150, 24)
        Me.Lb_sog_10.TabIndex = 29
        Me.Lb_sog_10.Text = "Lb_sog_10"
        Me.Lb_sog_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sog_11
        '
        Me.Lb_sog_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sog_11.Location = New System.Drawing.Point(160, 60)
        Me.Lb_sog_11.Name = "Lb_sog_11"
        Me.Lb_sog_11.Size = New System.Drawing.Size(230, 24)
        Me.Lb_sog_11.TabIndex = 30
        Me.Lb_sog_11.Text = "Lb_sog_11"
        Me.Lb_sog_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sog_12
        '
        Me.Lb_sog_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_sog_12.Location = New System.Drawing.Point(392, 60)
        Me.Lb_sog_12.Name = "Lb_sog_12"
        Me.Lb_sog_12.Size = New System.Drawing.Size(78, 24)
        Me.Lb_sog_12.TabIndex = 31
        Me.Lb_sog_12.Text = "Lb_sog_12"
        Me.Lb_sog_12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_sog_20
        '
        Me.Lb_sog_20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sog_20.Location = New System.Drawing.Point(8, 90)
        Me.Lb_sog_20.Name = "Lb_sog_20"
        Me.Lb_sog_20.Size = New System.Drawing.Size(150, 24)
        Me.Lb_sog_20.TabIndex = 32
        Me.Lb_sog_20.Text = "Lb_sog_20"
        Me.Lb_sog_20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sog_21
        '
        Me.Lb_sog_21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sog_21.Location = New System.Drawing.Point(160, 90)
        Me.Lb_sog_21.Name = "Lb_sog_21"
        Me.Lb_sog_21.Size = New System.Drawing.Size(230, 24)
        Me.Lb_sog_21.TabIndex = 33
        Me.Lb_sog_21.Text = "Lb_sog_21"
        Me.Lb_sog_21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sog_22
        '
        Me.Lb_sog_22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_sog_22.Location = New System.Drawing.Point(392, 90)
        Me.Lb_sog_22.Name = "Lb_sog_22"
        Me.Lb_sog_22.Size = New System.Drawing.Size(78, 24)
        Me.Lb_sog_22.TabIndex = 34
        Me.Lb_sog_22.Text = "Lb_sog_22"
        Me.Lb_sog_22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_soggetto_1
        '
        Me.Lb_soggetto_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_soggetto_1.Location = New System.Drawing.Point(8, 122)
        Me.Lb_soggetto_1.Name = "Lb_soggetto_1"
        Me.Lb_soggetto_1.Size = New System.Drawing.Size(460, 20)
        Me.Lb_soggetto_1.TabIndex = 35
        Me.Lb_soggetto_1.Text = "Lb_soggetto_1"
        Me.Lb_soggetto_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tb_soggetto_1
        '
        Me.Tb_soggetto_1.Location = New System.Drawing.Point(8, 144)
        Me.Tb_soggetto_1.Multiline = True
        Me.Tb_soggetto_1.ReadOnly = True
        Me.Tb_soggetto_1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Tb_soggetto_1.Name = "Tb_soggetto_1"
        Me.Tb_soggetto_1.Size = New System.Drawing.Size(460, 50)
        Me.Tb_soggetto_1.TabIndex = 36
        '
        'Lb_soggetto_2
        '
        Me.Lb_soggetto_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_soggetto_2.Location = New System.Drawing.Point(8, 200)
        Me.Lb_soggetto_2.Name = "Lb_soggetto_2"
        Me.Lb_soggetto_2.Size = New System.Drawing.Size(460, 20)
        Me.Lb_soggetto_2.TabIndex = 37
        Me.Lb_soggetto_2.Text = "Lb_soggetto_2"
        Me.Lb_soggetto_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tb_soggetto_2
        '
        Me.Tb_soggetto_2.Location = New System.Drawing.Point(8, 222)
        Me.Tb_soggetto_2.Multiline = True
        Me.Tb_soggetto_2.ReadOnly = True
        Me.Tb_soggetto_2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Tb_soggetto_2.Name = "Tb_soggetto_2"
        Me.Tb_soggetto_2.Size = New System.Drawing.Size(460, 50)
        Me.Tb_soggetto_2.TabIndex = 38
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Lb_title)
        Me.Panel3.Controls.Add(Me.Lb_tempPavimento_title)
        Me.Panel3.Controls.Add(Me.Lb_sy_PD_tempPavimento)
        Me.Panel3.Controls.Add(Me.Lb_val_PD_tempPavimento)
        Me.Panel3.Controls.Add(Me.Lb_um_PD_tempPavimento)
        Me.Panel3.Controls.Add(Me.Lb_deltaTtemp_title)
        Me.Panel3.Controls.Add(Me.Lb_sy_PD_deltaTtemp)
        Me.Panel3.Controls.Add(Me.Lb_val_PD_deltaTtemp)
        Me.Panel3.Controls.Add(Me.Lb_um_PD_deltaTtemp)
        Me.Panel3.Controls.Add(Me.Lb_asimmetria_title)
        Me.Panel3.Controls.Add(Me.Lb_asimmetria_pav_soffitto_title)
        Me.Panel3.Controls.Add(Me.Lb_sy_PD_soffitto_caldo)
        Me.Panel3.Controls.Add(Me.Lb_val_PD_soffitto_caldo)
        Me.Panel3.Controls.Add(Me.Lb_um_PD_soffitto_caldo)
        Me.Panel3.Controls.Add(Me.Lb_sy_PD_soffitto_freddo)
        Me.Panel3.Controls.Add(Me.Lb_val_PD_soffitto_freddo)
        Me.Panel3.Controls.Add(Me.Lb_um_PD_soffitto_freddo)
        Me.Panel3.Controls.Add(Me.Lb_asimmetria_parete_parete_title)
        Me.Panel3.Controls.Add(Me.Lb_sy_PD_parete_calda)
        Me.Panel3.Controls.Add(Me.Lb_val_PD_parete_calda)
        Me.Panel3.Controls.Add(Me.Lb_um_PD_parete_calda)
        Me.Panel3.Controls.Add(Me.Lb_sy_PD_parete_fredda)
        Me.Panel3.Controls.Add(Me.Lb_val_PD_parete_fredda)
        Me.Panel3.Controls.Add(Me.Lb_um_PD_parete_fredda)
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(504, 40)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(484, 540)
        Me.Panel3.TabIndex = 39
        '
        'Lb_title
        '
        Me.Lb_title.BackColor = System.Drawing.Color.Lavender
        Me.Lb_title.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_title.Location = New System.Drawing.Point(0, 0)
        Me.Lb_title.Name = "Lb_title"
        Me.Lb_title.Size = New System.Drawing.Size(482, 24)
        Me.Lb_title.TabIndex = 40
        Me.Lb_title.Text = "Lb_title"
        Me.Lb_title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_tempPavimento_title
        '
        Me.Lb_tempPavimento_title.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_tempPavimento_title.Location = New System.Drawing.Point(8, 36)
        Me.Lb_tempPavimento_title.Name = "Lb_tempPavimento_title"
        Me.Lb_tempPavimento_title.Size = New System.Drawing.Size(466, 24)
        Me.Lb_tempPavimento_title.TabIndex = 41
        Me.Lb_tempPavimento_title.Text = "Lb_tempPavimento_title"
        Me.Lb_tempPavimento_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sy_PD_tempPavimento
        '
        Me.Lb_sy_PD_tempPavimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_PD_tempPavimento.Location = New System.Drawing.Point(24, 64)
        Me.Lb_sy_PD_tempPavimento.Name = "Lb_sy_PD_tempPavimento"
        Me.Lb_sy_PD_tempPavimento.Size = New System.Drawing.Size(300, 24)
        Me.Lb_sy_PD_tempPavimento.TabIndex = 42
        Me.Lb_sy_PD_tempPavimento.Text = "Lb_sy_PD_tempPavimento"
        Me.Lb_sy_PD_tempPavimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_PD_tempPavimento
        '
        Me.Lb_val_PD_tempPavimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_PD_tempPavimento.Location = New System.Drawing.Point(330, 64)
        Me.Lb_val_PD_tempPavimento.Name = "Lb_val_PD_tempPavimento"
        Me.Lb_val_PD_tempPavimento.Size = New System.Drawing.Size(80, 24)
        Me.Lb_val_PD_tempPavimento.TabIndex = 43
        Me.Lb_val_PD_tempPavimento.Text = "Lb_val_PD_tempPavimento"
        Me.Lb_val_PD_tempPavimento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_um_PD_tempPavimento
        '
        Me.Lb_um_PD_tempPavimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_um_PD_tempPavimento.Location = New System.Drawing.Point(414, 64)
        Me.Lb_um_PD_tempPavimento.Name = "Lb_um_PD_tempPavimento"
        Me.Lb_um_PD_tempPavimento.Size = New System.Drawing.Size(60, 24)
        Me.Lb_um_PD_tempPavimento.TabIndex = 44
        Me.Lb_um_PD_tempPavimento.Text = "Lb_um_PD_tempPavimento"
        Me.Lb_um_PD_tempPavimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_deltaTtemp_title
        '
        Me.Lb_deltaTtemp_title.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_deltaTtemp_title.Location = New System.Drawing.Point(8, 104)
        Me.Lb_deltaTtemp_title.Name = "Lb_deltaTtemp_title"
        Me.Lb_deltaTtemp_title.Size = New System.Drawing.Size(466, 24)
        Me.Lb_deltaTtemp_title.TabIndex = 45
        Me.Lb_deltaTtemp_title.Text = "Lb_deltaTtemp_title"
        Me.Lb_deltaTtemp_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sy_PD_deltaTtemp
        '
        Me.Lb_sy_PD_deltaTtemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_PD_deltaTtemp.Location = New System.Drawing.Point(24, 132)
        Me.Lb_sy_PD_deltaTtemp.Name = "Lb_sy_PD_deltaTtemp"
        Me.Lb_sy_PD_deltaTtemp.Size = New System.Drawing.Size(300, 24)
        Me.Lb_sy_PD_deltaTtemp.TabIndex = 46
        Me.Lb_sy_PD_deltaTtemp.Text = "Lb_sy_PD_deltaTtemp"
        Me.Lb_sy_PD_deltaTtemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_PD_deltaTtemp
        '
        Me.Lb_val_PD_deltaTtemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_PD_deltaTtemp.Location = New System.Drawing.Point(330, 132)
        Me.Lb_val_PD_deltaTtemp.Name = "Lb_val_PD_deltaTtemp"
        Me.Lb_val_PD_deltaTtemp.Size = New System.Drawing.Size(80, 24)
        Me.Lb_val_PD_deltaTtemp.TabIndex = 47
        Me.Lb_val_PD_deltaTtemp.Text = "Lb_val_PD_deltaTtemp"
        Me.Lb_val_PD_deltaTtemp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_um_PD_deltaTtemp
        '
        Me.Lb_um_PD_deltaTtemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_um_PD_deltaTtemp.Location = New System.Drawing.Point(414, 132)
        Me.Lb_um_PD_deltaTtemp.Name = "Lb_um_PD_deltaTtemp"
        Me.Lb_um_PD_deltaTtemp.Size = New System.Drawing.Size(60, 24)
        Me.Lb_um_PD_deltaTtemp.TabIndex = 48
        Me.Lb_um_PD_deltaTtemp.Text = "Lb_um_PD_deltaTtemp"
        Me.Lb_um_PD_deltaTtemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_asimmetria_title
        '
        Me.Lb_asimmetria_title.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_asimmetria_title.Location = New System.Drawing.Point(8, 172)
        Me.Lb_asimmetria_title.Name = "Lb_asimmetria_title"
        Me.Lb_asimmetria_title.Size = New System.Drawing.Size(466, 24)
        Me.Lb_asimmetria_title.TabIndex = 49
        Me.Lb_asimmetria_title.Text = "Lb_asimmetria_title"
        Me.Lb_asimmetria_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_asimmetria_pav_soffitto_title
        '
        Me.Lb_asimmetria_pav_soffitto_title.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_asimmetria_pav_soffitto_title.Location = New System.Drawing.Point(16, 200)
        Me.Lb_asimmetria_pav_soffitto_title.Name = "Lb_asimmetria_pav_soffitto_title"
        Me.Lb_asimmetria_pav_soffitto_title.Size = New System.Drawing.Size(466, 24)
        Me.Lb_asimmetria_pav_soffitto_title.TabIndex = 50
        Me.Lb_asimmetria_pav_soffitto_title.Text = "Lb_asimmetria_pav_soffitto_title"
        Me.Lb_asimmetria_pav_soffitto_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sy_PD_soffitto_caldo
        '
        Me.Lb_sy_PD_soffitto_caldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_PD_soffitto_caldo.Location = New System.Drawing.Point(24, 228)
        Me.Lb_sy_PD_soffitto_caldo.Name = "Lb_sy_PD_soffitto_caldo"
        Me.Lb_sy_PD_soffitto_caldo.Size = New System.Drawing.Size(300, 24)
        Me.Lb_sy_PD_soffitto_caldo.TabIndex = 51
        Me.Lb_sy_PD_soffitto_caldo.Text = "Lb_sy_PD_soffitto_caldo"
        Me.Lb_sy_PD_soffitto_caldo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_PD_soffitto_caldo
        '
        Me.Lb_val_PD_soffitto_caldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_PD_soffitto_caldo.Location = New System.Drawing.Point(330, 228)
        Me.Lb_val_PD_soffitto_caldo.Name = "Lb_val_PD_soffitto_caldo"
        Me.Lb_val_PD_soffitto_caldo.Size = New System.Drawing.Size(80, 24)
        Me.Lb_val_PD_soffitto_caldo.TabIndex = 52
        Me.Lb_val_PD_soffitto_caldo.Text = "Lb_val_PD_soffitto_caldo"
        Me.Lb_val_PD_soffitto_caldo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_um_PD_soffitto_caldo
        '
        Me.Lb_um_PD_soffitto_caldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_um_PD_soffitto_caldo.Location = New System.Drawing.Point(414, 228)
        Me.Lb_um_PD_soffitto_caldo.Name = "Lb_um_PD_soffitto_caldo"
        Me.Lb_um_PD_soffitto_caldo.Size = New System.Drawing.Size(60, 24)
        Me.Lb_um_PD_soffitto_caldo.TabIndex = 53
        Me.Lb_um_PD_soffitto_caldo.Text = "Lb_um_PD_soffitto_caldo"
        Me.Lb_um_PD_soffitto_caldo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sy_PD_soffitto_freddo
        '
        Me.Lb_sy_PD_soffitto_freddo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_PD_soffitto_freddo.Location = New System.Drawing.Point(24, 258)
        Me.Lb_sy_PD_soffitto_freddo.Name = "Lb_sy_PD_soffitto_freddo"
        Me.Lb_sy_PD_soffitto_freddo.Size = New System.Drawing.Size(300, 24)
        Me.Lb_sy_PD_soffitto_freddo.TabIndex = 54
        Me.Lb_sy_PD_soffitto_freddo.Text = "Lb_sy_PD_soffitto_freddo"
        Me.Lb_sy_PD_soffitto_freddo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_PD_soffitto_freddo
        '
        Me.Lb_val_PD_soffitto_freddo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_PD_soffitto_freddo.Location = New System.Drawing.Point(330, 258)
        Me.Lb_val_PD_soffitto_freddo.Name = "Lb_val_PD_soffitto_freddo"
        Me.Lb_val_PD_soffitto_freddo.Size = New System.Drawing.Size(80, 24)
        Me.Lb_val_PD_soffitto_freddo.TabIndex = 55
        Me.Lb_val_PD_soffitto_freddo.Text = "Lb_val_PD_soffitto_freddo"
        Me.Lb_val_PD_soffitto_freddo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_um_PD_soffitto_freddo
        '
        Me.Lb_um_PD_soffitto_freddo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_um_PD_soffitto_freddo.Location = New System.Drawing.Point(414, 258)
        Me.Lb_um_PD_soffitto_freddo.Name = "Lb_um_PD_soffitto_freddo"
        Me.Lb_um_PD_soffitto_freddo.Size = New System.Drawing.Size(60, 24)
        Me.Lb_um_PD_soffitto_freddo.TabIndex = 56
        Me.Lb_um_PD_soffitto_freddo.Text = "Lb_um_PD_soffitto_freddo"
        Me.Lb_um_PD_soffitto_freddo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_asimmetria_parete_parete_title
        '
        Me.Lb_asimmetria_parete_parete_title.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_asimmetria_parete_parete_title.Location = New System.Drawing.Point(16, 288)
        Me.Lb_asimmetria_parete_parete_title.Name = "Lb_asimmetria_parete_parete_title"
        Me.Lb_asimmetria_parete_parete_title.Size = New System.Drawing.Size(466, 24)
        Me.Lb_asimmetria_parete_parete_title.TabIndex = 57
        Me.Lb_asimmetria_parete_parete_title.Text = "Lb_asimmetria_parete_parete_title"
        Me.Lb_asimmetria_parete_parete_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sy_PD_parete_calda
        '
        Me.Lb_sy_PD_parete_calda.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_PD_parete_calda.Location = New System.Drawing.Point(24, 316)
        Me.Lb_sy_PD_parete_calda.Name = "Lb_sy_PD_parete_calda"
        Me.Lb_sy_PD_parete_calda.Size = New System.Drawing.Size(300, 24)
        Me.Lb_sy_PD_parete_calda.TabIndex = 58
        Me.Lb_sy_PD_parete_calda.Text = "Lb_sy_PD_parete_calda"
        Me.Lb_sy_PD_parete_calda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_PD_parete_calda
        '
        Me.Lb_val_PD_parete_calda.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_PD_parete_calda.Location = New System.Drawing.Point(330, 316)
        Me.Lb_val_PD_parete_calda.Name = "Lb_val_PD_parete_calda"
        Me.Lb_val_PD_parete_calda.Size = New System.Drawing.Size(80, 24)
        Me.Lb_val_PD_parete_calda.TabIndex = 59
        Me.Lb_val_PD_parete_calda.Text = "Lb_val_PD_parete_calda"
        Me.Lb_val_PD_parete_calda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_um_PD_parete_calda
        '
        Me.Lb_um_PD_parete_calda.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_um_PD_parete_calda.Location = New System.Drawing.Point(414, 316)
        Me.Lb_um_PD_parete_calda.Name = "Lb_um_PD_parete_calda"
        Me.Lb_um_PD_parete_calda.Size = New System.Drawing.Size(60, 24)
        Me.Lb_um_PD_parete_calda.TabIndex = 60
        Me.Lb_um_PD_parete_calda.Text = "Lb_um_PD_parete_calda"
        Me.Lb_um_PD_parete_calda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sy_PD_parete_fredda
        '
        Me.Lb_sy_PD_parete_fredda.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_PD_parete_fredda.Location = New System.Drawing.Point(24, 346)
        Me.Lb_sy_PD_parete_fredda.Name = "Lb_sy_PD_parete_fredda"
        Me.Lb_sy_PD_parete_fredda.Size = New System.Drawing.Size(300, 24)
        Me.Lb_sy_PD_parete_fredda.TabIndex = 61
        Me.Lb_sy_PD_parete_fredda.Text = "Lb_sy_PD_parete_fredda"
        Me.Lb_sy_PD_parete_fredda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_PD_parete_fredda
        '
        Me.Lb_val_PD_parete_fredda.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_PD_parete_fredda.Location = New System.Drawing.Point(330, 346)
        Me.Lb_val_PD_parete_fredda.Name = "Lb_val_PD_parete_fredda"
        Me.Lb_val_PD_parete_fredda.Size = New System.Drawing.Size(80, 24)
        Me.Lb_val_PD_parete_fredda.TabIndex = 62
        Me.Lb_val_PD_parete_fredda.Text = "Lb_val_PD_parete_fredda"
        Me.Lb_val_PD_parete_fredda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_um_PD_parete_fredda
        '
        Me.Lb_um_PD_parete_fredda.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_um_PD_parete_fredda.Location = New System.Drawing.Point(414, 346)
        Me.Lb_um_PD_parete_fredda.Name = "Lb_um_PD_parete_fredda"
        Me.Lb_um_PD_parete_fredda.Size = New System.Drawing.Size(60, 24)
        Me.Lb_um_PD_parete_fredda.TabIndex = 63
        Me.Lb_um_PD_parete_fredda.Text = "Lb_um_PD_parete_fredda"
        Me.Lb_um_PD_parete_fredda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.DataGridViewStatistica)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 590)
        Me.GroupBox4.Visible = False
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(120, 40)
        Me.GroupBox4.TabIndex = 64
        Me.GroupBox4.Text = "GroupBox4"
        '
        'DataGridViewStatistica
        '
        Me.DataGridViewStatistica.Location = New System.Drawing.Point(6, 14)
        Me.DataGridViewStatistica.AllowUserToAddRows = False
        Me.DataGridViewStatistica.ReadOnly = True
        Me.DataGridViewStatistica.RowHeadersVisible = False
        Me.DataGridViewStatistica.Name = "DataGridViewStatistica"
        Me.DataGridViewStatistica.Size = New System.Drawing.Size(100, 20)
        Me.DataGridViewStatistica.TabIndex = 65
        '
        'Bt_report
        '
        Me.Bt_report.Image = My.Resources.Resources.printer_32
        Me.Bt_report.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_report.Location = New System.Drawing.Point(758, 590)
        Me.Bt_report.Name = "Bt_report"
        Me.Bt_report.Size = New System.Drawing.Size(110, 42)
        Me.Bt_report.TabIndex = 66
        Me.Bt_report.Text = "Bt_report"
        Me.Bt_report.UseVisualStyleBackColor = True
        '
        'Bt_exit
        '
        Me.Bt_exit.Image = My.Resources.Resources.exit1
        Me.Bt_exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_exit.Location = New System.Drawing.Point(878, 590)
        Me.Bt_exit.Name = "Bt_exit"
        Me.Bt_exit.Size = New System.Drawing.Size(110, 42)
        Me.Bt_exit.TabIndex = 67
        Me.Bt_exit.Text = "Bt_exit"
        Me.Bt_exit.UseVisualStyleBackColor = True
        '
        'FormDiscomfortModerati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.Controls.Add(Me.Label_1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Bt_report)
        Me.Controls.Add(Me.Bt_exit)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.Name = "FormDiscomfortModerati"
        Me.Text = "FormDiscomfortModerati"
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.DataGridViewStatistica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Lb_data As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_Th As System.Windows.Forms.Label
    Friend WithEvents Lb_text_Th As System.Windows.Forms.Label
    Friend WithEvents Lb_val_Th As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_Tb As System.Windows.Forms.Label
    Friend WithEvents Lb_text_Tb As System.Windows.Forms.Label
    Friend WithEvents Lb_val_Tb As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_Tn As System.Windows.Forms.Label
    Friend WithEvents Lb_text_Tn As System.Windows.Forms.Label
    Friend WithEvents Lb_val_Tn As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_Tk As System.Windows.Forms.Label
    Friend WithEvents Lb_text_Tk As System.Windows.Forms.Label
    Friend WithEvents Lb_val_Tk As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_Tf As System.Windows.Forms.Label
    Friend WithEvents Lb_text_Tf As System.Windows.Forms.Label
    Friend WithEvents Lb_val_Tf As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_P As System.Windows.Forms.Label
    Friend WithEvents Lb_text_P As System.Windows.Forms.Label
    Friend WithEvents Lb_val_P As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_Dt As System.Windows.Forms.Label
    Friend WithEvents Lb_text_Dt As System.Windows.Forms.Label
    Friend WithEvents Lb_val_Dt As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label_30 As System.Windows.Forms.Label
    Friend WithEvents Lb_sog_00 As System.Windows.Forms.Label
    Friend WithEvents Lb_sog_01 As System.Windows.Forms.Label
    Friend WithEvents Lb_sog_02 As System.Windows.Forms.Label
    Friend WithEvents Lb_sog_10 As System.Windows.Forms.Label
    Friend WithEvents Lb_sog_11 As System.Windows.Forms.Label
    Friend WithEvents Lb_sog_12 As System.Windows.Forms.Label
    Friend WithEvents Lb_sog_20 As System.Windows.Forms.Label
    Friend WithEvents Lb_sog_21 As System.Windows.Forms.Label
    Friend WithEvents Lb_sog_22 As System.Windows.Forms.Label
    Friend WithEvents Lb_soggetto_1 As System.Windows.Forms.Label
    Friend WithEvents Tb_soggetto_1 As System.Windows.Forms.TextBox
    Friend WithEvents Lb_soggetto_2 As System.Windows.Forms.Label
    Friend WithEvents Tb_soggetto_2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Lb_title As System.Windows.Forms.Label
    Friend WithEvents Lb_tempPavimento_title As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_PD_tempPavimento As System.Windows.Forms.Label
    Friend WithEvents Lb_val_PD_tempPavimento As System.Windows.Forms.Label
    Friend WithEvents Lb_um_PD_tempPavimento As System.Windows.Forms.Label
    Friend WithEvents Lb_deltaTtemp_title As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_PD_deltaTtemp As System.Windows.Forms.Label
    Friend WithEvents Lb_val_PD_deltaTtemp As System.Windows.Forms.Label
    Friend WithEvents Lb_um_PD_deltaTtemp As System.Windows.Forms.Label
    Friend WithEvents Lb_asimmetria_title As System.Windows.Forms.Label
    Friend WithEvents Lb_asimmetria_pav_soffitto_title As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_PD_soffitto_caldo As System.Windows.Forms.Label
    Friend WithEvents Lb_val_PD_soffitto_caldo As System.Windows.Forms.Label
    Friend WithEvents Lb_um_PD_soffitto_caldo As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_PD_soffitto_freddo As System.Windows.Forms.Label
    Friend WithEvents Lb_val_PD_soffitto_freddo As System.Windows.Forms.Label
    Friend WithEvents Lb_um_PD_soffitto_freddo As System.Windows.Forms.Label
    Friend WithEvents Lb_asimmetria_parete_parete_title As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_PD_parete_calda As System.Windows.Forms.Label
    Friend WithEvents Lb_val_PD_parete_calda As System.Windows.Forms.Label
    Friend WithEvents Lb_um_PD_parete_calda As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_PD_parete_fredda As System.Windows.Forms.Label
    Friend WithEvents Lb_val_PD_parete_fredda As System.Windows.Forms.Label
    Friend WithEvents Lb_um_PD_parete_fredda As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewStatistica As System.Windows.Forms.DataGridView
    Friend WithEvents Bt_report As System.Windows.Forms.Button
    Friend WithEvents Bt_exit As System.Windows.Forms.Button
End Class
