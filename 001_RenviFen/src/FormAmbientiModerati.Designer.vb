<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAmbientiModerati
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
        Me.Lb_sy_Tr = New System.Windows.Forms.Label()
        Me.Lb_text_Tr = New System.Windows.Forms.Label()
        Me.Lb_val_Tr = New System.Windows.Forms.Label()
        Me.Lb_sy_Va = New System.Windows.Forms.Label()
        Me.Lb_text_Va = New System.Windows.Forms.Label()
        Me.Lb_val_Va = New System.Windows.Forms.Label()
        Me.Lb_sy_RH = New System.Windows.Forms.Label()
        Me.Lb_text_RH = New System.Windows.Forms.Label()
        Me.Lb_val_RH = New System.Windows.Forms.Label()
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
        Me.Lb_par01 = New System.Windows.Forms.Label()
        Me.Lb_val01 = New System.Windows.Forms.Label()
        Me.Lb_par02 = New System.Windows.Forms.Label()
        Me.Lb_val02 = New System.Windows.Forms.Label()
        Me.Lb_um02 = New System.Windows.Forms.Label()
        Me.Lb_par03 = New System.Windows.Forms.Label()
        Me.Lb_val03 = New System.Windows.Forms.Label()
        Me.Lb_um03 = New System.Windows.Forms.Label()
        Me.Lb_par04 = New System.Windows.Forms.Label()
        Me.Lb_val04 = New System.Windows.Forms.Label()
        Me.Lb_um04 = New System.Windows.Forms.Label()
        Me.Lb_par05 = New System.Windows.Forms.Label()
        Me.Lb_val05 = New System.Windows.Forms.Label()
        Me.Lb_um05 = New System.Windows.Forms.Label()
        Me.Lb_par06 = New System.Windows.Forms.Label()
        Me.Lb_val06 = New System.Windows.Forms.Label()
        Me.Lb_um06 = New System.Windows.Forms.Label()
        Me.Lb_par07 = New System.Windows.Forms.Label()
        Me.Lb_val07 = New System.Windows.Forms.Label()
        Me.Lb_um07 = New System.Windows.Forms.Label()
        Me.Lb_par08 = New System.Windows.Forms.Label()
        Me.Lb_val08 = New System.Windows.Forms.Label()
        Me.Lb_um08 = New System.Windows.Forms.Label()
        Me.Lb_par09 = New System.Windows.Forms.Label()
        Me.Lb_val09 = New System.Windows.Forms.Label()
        Me.Lb_um09 = New System.Windows.Forms.Label()
        Me.Lb_par10 = New System.Windows.Forms.Label()
        Me.Lb_val10 = New System.Windows.Forms.Label()
        Me.Lb_um10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Lb_result_PMV = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lb_result_PPD = New System.Windows.Forms.Label()
        Me.Tb_result_PMV = New System.Windows.Forms.TextBox()
        Me.zg_PMV = New ZedGraph.ZedGraphControl()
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
        Me.Panel2.Controls.Add(Me.Lb_sy_Ta)
        Me.Panel2.Controls.Add(Me.Lb_text_Ta)
        Me.Panel2.Controls.Add(Me.Lb_val_Ta)
        Me.Panel2.Controls.Add(Me.Lb_sy_Tg)
        Me.Panel2.Controls.Add(Me.Lb_text_Tg)
        Me.Panel2.Controls.Add(Me.Lb_val_Tg)
        Me.Panel2.Controls.Add(Me.Lb_sy_Tr)
        Me.Panel2.Controls.Add(Me.Lb_text_Tr)
        Me.Panel2.Controls.Add(Me.Lb_val_Tr)
        Me.Panel2.Controls.Add(Me.Lb_sy_Va)
        Me.Panel2.Controls.Add(Me.Lb_text_Va)
        Me.Panel2.Controls.Add(Me.Lb_val_Va)
        Me.Panel2.Controls.Add(Me.Lb_sy_RH)
        Me.Panel2.Controls.Add(Me.Lb_text_RH)
        Me.Panel2.Controls.Add(Me.Lb_val_RH)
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
        Me.Lb_sy_Ta.Size = New System.Drawing.Size(70, 24)
        Me.Lb_sy_Ta.TabIndex = 3
        Me.Lb_sy_Ta.Text = "Lb_sy_Ta"
        Me.Lb_sy_Ta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_Ta
        '
        Me.Lb_text_Ta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_Ta.Location = New System.Drawing.Point(80, 30)
        Me.Lb_text_Ta.Name = "Lb_text_Ta"
        Me.Lb_text_Ta.Size = New System.Drawing.Size(300, 24)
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
        Me.Lb_sy_Tg.Size = New System.Drawing.Size(70, 24)
        Me.Lb_sy_Tg.TabIndex = 6
        Me.Lb_sy_Tg.Text = "Lb_sy_Tg"
        Me.Lb_sy_Tg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_Tg
        '
        Me.Lb_text_Tg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_Tg.Location = New System.Drawing.Point(80, 60)
        Me.Lb_text_Tg.Name = "Lb_text_Tg"
        Me.Lb_text_Tg.Size = New System.Drawing.Size(300, 24)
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
        'Lb_sy_Tr
        '
        Me.Lb_sy_Tr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Tr.Location = New System.Drawing.Point(8, 90)
        Me.Lb_sy_Tr.Name = "Lb_sy_Tr"
        Me.Lb_sy_Tr.Size = New System.Drawing.Size(70, 24)
        Me.Lb_sy_Tr.TabIndex = 9
        Me.Lb_sy_Tr.Text = "Lb_sy_Tr"
        Me.Lb_sy_Tr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_Tr
        '
        Me.Lb_text_Tr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_Tr.Location = New System.Drawing.Point(80, 90)
        Me.Lb_text_Tr.Name = "Lb_text_Tr"
        Me.Lb_text_Tr.Size = New System.Drawing.Size(300, 24)
        Me.Lb_text_Tr.TabIndex = 10
        Me.Lb_text_Tr.Text = "Lb_text_Tr"
        Me.Lb_text_Tr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_Tr
        '
        Me.Lb_val_Tr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_Tr.Location = New System.Drawing.Point(386, 90)
        Me.Lb_val_Tr.Name = "Lb_val_Tr"
        Me.Lb_val_Tr.Size = New System.Drawing.Size(84, 24)
        Me.Lb_val_Tr.TabIndex = 11
        Me.Lb_val_Tr.Text = "Lb_val_Tr"
        Me.Lb_val_Tr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_sy_Va
        '
        Me.Lb_sy_Va.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_Va.Location = New System.Drawing.Point(8, 120)
        Me.Lb_sy_Va.Name = "Lb_sy_Va"
        Me.Lb_sy_Va.Size = New System.Drawing.Size(70, 24)
        Me.Lb_sy_Va.TabIndex = 12
        Me.Lb_sy_Va.Text = "Lb_sy_Va"
        Me.Lb_sy_Va.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_Va
        '
        Me.Lb_text_Va.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_Va.Location = New System.Drawing.Point(80, 120)
        Me.Lb_text_Va.Name = "Lb_text_Va"
        Me.Lb_text_Va.Size = New System.Drawing.Size(300, 24)
        Me.Lb_text_Va.TabIndex = 13
        Me.Lb_text_Va.Text = "Lb_text_Va"
        Me.Lb_text_Va.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_Va
        '
        Me.Lb_val_Va.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_Va.Location = New System.Drawing.Point(386, 120)
        Me.Lb_val_Va.Name = "Lb_val_Va"
        Me.Lb_val_Va.Size = New System.Drawing.Size(84, 24)
        Me.Lb_val_Va.TabIndex = 14
        Me.Lb_val_Va.Text = "Lb_val_Va"
        Me.Lb_val_Va.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_sy_RH
        '
        Me.Lb_sy_RH.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sy_RH.Location = New System.Drawing.Point(8, 150)
        Me.Lb_sy_RH.Name = "Lb_sy_RH"
        Me.Lb_sy_RH.Size = New System.Drawing.Size(70, 24)
        Me.Lb_sy_RH.TabIndex = 15
        Me.Lb_sy_RH.Text = "Lb_sy_RH"
        Me.Lb_sy_RH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_text_RH
        '
        Me.Lb_text_RH.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_text_RH.Location = New System.Drawing.Point(80, 150)
        Me.Lb_text_RH.Name = "Lb_text_RH"
        Me.Lb_text_RH.Size = New System.Drawing.Size(300, 24)
        Me.Lb_text_RH.TabIndex = 16
        Me.Lb_text_RH.Text = "Lb_text_RH"
        Me.Lb_text_RH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val_RH
        '
        Me.Lb_val_RH.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_val_RH.Location = New System.Drawing.Point(386, 150)
        Me.Lb_val_RH.Name = "Lb_val_RH"
        Me.Lb_val_RH.Size = New System.Drawing.Size(84, 24)
        Me.Lb_val_RH.TabIndex = 17
        Me.Lb_val_RH.Text = "Lb_val_RH"
        Me.Lb_val_RH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Panel1.Location = New System.Drawing.Point(12, 240)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(480, 400)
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
        'Lb_sog_00
        '
        Me.Lb_sog_00.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sog_00.Location = New System.Drawing.Point(8, 30)
        Me.Lb_sog_00.Name = "Lb_sog_00"
        Me.Lb_sog_00.Size = New System.Drawing.Size(150, 24)
        Me.Lb_sog_00.TabIndex = 20
        Me.Lb_sog_00.Text = "Lb_sog_00"
        Me.Lb_sog_00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sog_01
        '
        Me.Lb_sog_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sog_01.Location = New System.Drawing.Point(160, 30)
        Me.Lb_sog_01.Name = "Lb_sog_01"
        Me.Lb_sog_01.Size = New System.Drawing.Size(230, 24)
        Me.Lb_sog_01.TabIndex = 21
        Me.Lb_sog_01.Text = "Lb_sog_01"
        Me.Lb_sog_01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sog_02
        '
        Me.Lb_sog_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_sog_02.Location = New System.Drawing.Point(392, 30)
        Me.Lb_sog_02.Name = "Lb_sog_02"
        Me.Lb_sog_02.Size = New System.Drawing.Size(78, 24)
        Me.Lb_sog_02.TabIndex = 22
        Me.Lb_sog_02.Text = "Lb_sog_02"
        Me.Lb_sog_02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_sog_10
        '
        Me.Lb_sog_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sog_10.Location = New System.Drawing.Point(8, 60)
        Me.Lb_sog_10.Name = "Lb_sog_10"
        Me.Lb_sog_10.Size = New System.Drawing.Size(150, 24)
        Me.Lb_sog_10.TabIndex = 23
        Me.Lb_sog_10.Text = "Lb_sog_10"
        Me.Lb_sog_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sog_11
        '
        Me.Lb_sog_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sog_11.Location = New System.Drawing.Point(160, 60)
        Me.Lb_sog_11.Name = "Lb_sog_11"
        Me.Lb_sog_11.Size = New System.Drawing.Size(230, 24)
        Me.Lb_sog_11.TabIndex = 24
        Me.Lb_sog_11.Text = "Lb_sog_11"
        Me.Lb_sog_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sog_12
        '
        Me.Lb_sog_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_sog_12.Location = New System.Drawing.Point(392, 60)
        Me.Lb_sog_12.Name = "Lb_sog_12"
        Me.Lb_sog_12.Size = New System.Drawing.Size(78, 24)
        Me.Lb_sog_12.TabIndex = 25
        Me.Lb_sog_12.Text = "Lb_sog_12"
        Me.Lb_sog_12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_sog_20
        '
        Me.Lb_sog_20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sog_20.Location = New System.Drawing.Point(8, 90)
        Me.Lb_sog_20.Name = "Lb_sog_20"
        Me.Lb_sog_20.Size = New System.Drawing.Size(150, 24)
        Me.Lb_sog_20.TabIndex = 26
        Me.Lb_sog_20.Text = "Lb_sog_20"
        Me.Lb_sog_20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sog_21
        '
        Me.Lb_sog_21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Lb_sog_21.Location = New System.Drawing.Point(160, 90)
        Me.Lb_sog_21.Name = "Lb_sog_21"
        Me.Lb_sog_21.Size = New System.Drawing.Size(230, 24)
        Me.Lb_sog_21.TabIndex = 27
        Me.Lb_sog_21.Text = "Lb_sog_21"
        Me.Lb_sog_21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sog_22
        '
        Me.Lb_sog_22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_sog_22.Location = New System.Drawing.Point(392, 90)
        Me.Lb_sog_22.Name = "Lb_sog_22"
        Me.Lb_sog_22.Size = New System.Drawing.Size(78, 24)
        Me.Lb_sog_22.TabIndex = 28
        Me.Lb_sog_22.Text = "Lb_sog_22"
        Me.Lb_sog_22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_soggetto_1
        '
        Me.Lb_soggetto_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_soggetto_1.Location = New System.Drawing.Point(8, 125)
        Me.Lb_soggetto_1.Name = "Lb_soggetto_1"
        Me.Lb_soggetto_1.Size = New System.Drawing.Size(460, 20)
        Me.Lb_soggetto_1.TabIndex = 29
        Me.Lb_soggetto_1.Text = "Lb_soggetto_1"
        Me.Lb_soggetto_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tb_soggetto_1
        '
        Me.Tb_soggetto_1.Location = New System.Drawing.Point(8, 147)
        Me.Tb_soggetto_1.Multiline = True
        Me.Tb_soggetto_1.ReadOnly = True
        Me.Tb_soggetto_1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Tb_soggetto_1.Name = "Tb_soggetto_1"
        Me.Tb_soggetto_1.Size = New System.Drawing.Size(460, 100)
        Me.Tb_soggetto_1.TabIndex = 30
        '
        'Lb_soggetto_2
        '
        Me.Lb_soggetto_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_soggetto_2.Location = New System.Drawing.Point(8, 262)
        Me.Lb_soggetto_2.Name = "Lb_soggetto_2"
        Me.Lb_soggetto_2.Size = New System.Drawing.Size(460, 20)
        Me.Lb_soggetto_2.TabIndex = 31
        Me.Lb_soggetto_2.Text = "Lb_soggetto_2"
        Me.Lb_soggetto_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tb_soggetto_2
        '
        Me.Tb_soggetto_2.Location = New System.Drawing.Point(8, 284)
        Me.Tb_soggetto_2.Multiline = True
        Me.Tb_soggetto_2.ReadOnly = True
        Me.Tb_soggetto_2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Tb_soggetto_2.Name = "Tb_soggetto_2"
        Me.Tb_soggetto_2.Size = New System.Drawing.Size(460, 100)
        Me.Tb_soggetto_2.TabIndex = 32
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Lb_title)
        Me.Panel3.Controls.Add(Me.Lb_par01)
        Me.Panel3.Controls.Add(Me.Lb_val01)
        Me.Panel3.Controls.Add(Me.Lb_par02)
        Me.Panel3.Controls.Add(Me.Lb_val02)
        Me.Panel3.Controls.Add(Me.Lb_um02)
        Me.Panel3.Controls.Add(Me.Lb_par03)
        Me.Panel3.Controls.Add(Me.Lb_val03)
        Me.Panel3.Controls.Add(Me.Lb_um03)
        Me.Panel3.Controls.Add(Me.Lb_par04)
        Me.Panel3.Controls.Add(Me.Lb_val04)
        Me.Panel3.Controls.Add(Me.Lb_um04)
        Me.Panel3.Controls.Add(Me.Lb_par05)
        Me.Panel3.Controls.Add(Me.Lb_val05)
        Me.Panel3.Controls.Add(Me.Lb_um05)
        Me.Panel3.Controls.Add(Me.Lb_par06)
        Me.Panel3.Controls.Add(Me.Lb_val06)
        Me.Panel3.Controls.Add(Me.Lb_um06)
        Me.Panel3.Controls.Add(Me.Lb_par07)
        Me.Panel3.Controls.Add(Me.Lb_val07)
        Me.Panel3.Controls.Add(Me.Lb_um07)
        Me.Panel3.Controls.Add(Me.Lb_par08)
        Me.Panel3.Controls.Add(Me.Lb_val08)
        Me.Panel3.Controls.Add(Me.Lb_um08)
        Me.Panel3.Controls.Add(Me.Lb_par09)
        Me.Panel3.Controls.Add(Me.Lb_val09)
        Me.Panel3.Controls.Add(Me.Lb_um09)
        Me.Panel3.Controls.Add(Me.Lb_par10)
        Me.Panel3.Controls.Add(Me.Lb_val10)
        Me.Panel3.Controls.Add(Me.Lb_um10)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Lb_result_PMV)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Lb_result_PPD)
        Me.Panel3.Controls.Add(Me.Tb_result_PMV)
        Me.Panel3.Controls.Add(Me.zg_PMV)
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(504, 40)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(484, 600)
        Me.Panel3.TabIndex = 33
        '
        'Lb_title
        '
        Me.Lb_title.BackColor = System.Drawing.Color.Lavender
        Me.Lb_title.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_title.Location = New System.Drawing.Point(0, 0)
        Me.Lb_title.Name = "Lb_title"
        Me.Lb_title.Size = New System.Drawing.Size(482, 24)
        Me.Lb_title.TabIndex = 34
        Me.Lb_title.Text = "Lb_title"
        Me.Lb_title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_par01
        '
        Me.Lb_par01.Location = New System.Drawing.Point(8, 30)
        Me.Lb_par01.Name = "Lb_par01"
        Me.Lb_par01.Size = New System.Drawing.Size(330, 22)
        Me.Lb_par01.TabIndex = 35
        Me.Lb_par01.Text = "Lb_par01"
        Me.Lb_par01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val01
        '
        Me.Lb_val01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lb_val01.Location = New System.Drawing.Point(340, 30)
        Me.Lb_val01.Name = "Lb_val01"
        Me.Lb_val01.Size = New System.Drawing.Size(70, 22)
        Me.Lb_val01.TabIndex = 36
        Me.Lb_val01.Text = "Lb_val01"
        Me.Lb_val01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_par02
        '
        Me.Lb_par02.Location = New System.Drawing.Point(8, 54)
        Me.Lb_par02.Name = "Lb_par02"
        Me.Lb_par02.Size = New System.Drawing.Size(330, 22)
        Me.Lb_par02.TabIndex = 37
        Me.Lb_par02.Text = "Lb_par02"
        Me.Lb_par02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val02
        '
        Me.Lb_val02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lb_val02.Location = New System.Drawing.Point(340, 54)
        Me.Lb_val02.Name = "Lb_val02"
        Me.Lb_val02.Size = New System.Drawing.Size(70, 22)
        Me.Lb_val02.TabIndex = 38
        Me.Lb_val02.Text = "Lb_val02"
        Me.Lb_val02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_um02
        '
        Me.Lb_um02.Location = New System.Drawing.Point(414, 54)
        Me.Lb_um02.Name = "Lb_um02"
        Me.Lb_um02.Size = New System.Drawing.Size(64, 22)
        Me.Lb_um02.TabIndex = 39
        Me.Lb_um02.Text = "Lb_um02"
        Me.Lb_um02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par03
        '
        Me.Lb_par03.Location = New System.Drawing.Point(8, 78)
        Me.Lb_par03.Name = "Lb_par03"
        Me.Lb_par03.Size = New System.Drawing.Size(330, 22)
        Me.Lb_par03.TabIndex = 40
        Me.Lb_par03.Text = "Lb_par03"
        Me.Lb_par03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val03
        '
        Me.Lb_val03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lb_val03.Location = New System.Drawing.Point(340, 78)
        Me.Lb_val03.Name = "Lb_val03"
        Me.Lb_val03.Size = New System.Drawing.Size(70, 22)
        Me.Lb_val03.TabIndex = 41
        Me.Lb_val03.Text = "Lb_val03"
        Me.Lb_val03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_um03
        '
        Me.Lb_um03.Location = New System.Drawing.Point(414, 78)
        Me.Lb_um03.Name = "Lb_um03"
        Me.Lb_um03.Size = New System.Drawing.Size(64, 22)
        Me.Lb_um03.TabIndex = 42
        Me.Lb_um03.Text = "Lb_um03"
        Me.Lb_um03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par04
        '
        Me.Lb_par04.Location = New System.Drawing.Point(8, 102)
        Me.Lb_par04.Name = "Lb_par04"
        Me.Lb_par04.Size = New System.Drawing.Size(330, 22)
        Me.Lb_par04.TabIndex = 43
        Me.Lb_par04.Text = "Lb_par04"
        Me.Lb_par04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val04
        '
        Me.Lb_val04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lb_val04.Location = New System.Drawing.Point(340, 102)
        Me.Lb_val04.Name = "Lb_val04"
        Me.Lb_val04.Size = New System.Drawing.Size(70, 22)
        Me.Lb_val04.TabIndex = 44
        Me.Lb_val04.Text = "Lb_val04"
        Me.Lb_val04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_um04
        '
        Me.Lb_um04.Location = New System.Drawing.Point(414, 102)
        Me.Lb_um04.Name = "Lb_um04"
        Me.Lb_um04.Size = New System.Drawing.Size(64, 22)
        Me.Lb_um04.TabIndex = 45
        Me.Lb_um04.Text = "Lb_um04"
        Me.Lb_um04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par05
        '
        Me.Lb_par05.Location = New System.Drawing.Point(8, 126)
        Me.Lb_par05.Name = "Lb_par05"
        Me.Lb_par05.Size = New System.Drawing.Size(330, 22)
        Me.Lb_par05.TabIndex = 46
        Me.Lb_par05.Text = "Lb_par05"
        Me.Lb_par05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val05
        '
        Me.Lb_val05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lb_val05.Location = New System.Drawing.Point(340, 126)
        Me.Lb_val05.Name = "Lb_val05"
        Me.Lb_val05.Size = New System.Drawing.Size(70, 22)
        Me.Lb_val05.TabIndex = 47
        Me.Lb_val05.Text = "Lb_val05"
        Me.Lb_val05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_um05
        '
        Me.Lb_um05.Location = New System.Drawing.Point(414, 126)
        Me.Lb_um05.Name = "Lb_um05"
        Me.Lb_um05.Size = New System.Drawing.Size(64, 22)
        Me.Lb_um05.TabIndex = 48
        Me.Lb_um05.Text = "Lb_um05"
        Me.Lb_um05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par06
        '
        Me.Lb_par06.Location = New System.Drawing.Point(8, 150)
        Me.Lb_par06.Name = "Lb_par06"
        Me.Lb_par06.Size = New System.Drawing.Size(330, 22)
        Me.Lb_par06.TabIndex = 49
        Me.Lb_par06.Text = "Lb_par06"
        Me.Lb_par06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val06
        '
        Me.Lb_val06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lb_val06.Location = New System.Drawing.Point(340, 150)
        Me.Lb_val06.Name = "Lb_val06"
        Me.Lb_val06.Size = New System.Drawing.Size(70, 22)
        Me.Lb_val06.TabIndex = 50
        Me.Lb_val06.Text = "Lb_val06"
        Me.Lb_val06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_um06
        '
        Me.Lb_um06.Location = New System.Drawing.Point(414, 150)
        Me.Lb_um06.Name = "Lb_um06"
        Me.Lb_um06.Size = New System.Drawing.Size(64, 22)
        Me.Lb_um06.TabIndex = 51
        Me.Lb_um06.Text = "Lb_um06"
        Me.Lb_um06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par07
        '
        Me.Lb_par07.Location = New System.Drawing.Point(8, 174)
        Me.Lb_par07.Name = "Lb_par07"
        Me.Lb_par07.Size = New System.Drawing.Size(330, 22)
        Me.Lb_par07.TabIndex = 52
        Me.Lb_par07.Text = "Lb_par07"
        Me.Lb_par07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val07
        '
        Me.Lb_val07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lb_val07.Location = New System.Drawing.Point(340, 174)
        Me.Lb_val07.Name = "Lb_val07"
        Me.Lb_val07.Size = New System.Drawing.Size(70, 22)
        Me.Lb_val07.TabIndex = 53
        Me.Lb_val07.Text = "Lb_val07"
        Me.Lb_val07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_um07
        '
        Me.Lb_um07.Location = New System.Drawing.Point(414, 174)
        Me.Lb_um07.Name = "Lb_um07"
        Me.Lb_um07.Size = New System.Drawing.Size(64, 22)
        Me.Lb_um07.TabIndex = 54
        Me.Lb_um07.Text = "Lb_um07"
        Me.Lb_um07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par08
        '
        Me.Lb_par08.Location = New System.Drawing.Point(8, 198)
        Me.Lb_par08.Name = "Lb_par08"
        Me.Lb_par08.Size = New System.Drawing.Size(330, 22)
        Me.Lb_par08.TabIndex = 55
        Me.Lb_par08.Text = "Lb_par08"
        Me.Lb_par08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val08
        '
        Me.Lb_val08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lb_val08.Location = New System.Drawing.Point(340, 198)
        Me.Lb_val08.Name = "Lb_val08"
        Me.Lb_val08.Size = New System.Drawing.Size(70, 22)
        Me.Lb_val08.TabIndex = 56
        Me.Lb_val08.Text = "Lb_val08"
        Me.Lb_val08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_um08
        '
        Me.Lb_um08.Location = New System.Drawing.Point(414, 198)
        Me.Lb_um08.Name = "Lb_um08"
        Me.Lb_um08.Size = New System.Drawing.Size(64, 22)
        Me.Lb_um08.TabIndex = 57
        Me.Lb_um08.Text = "Lb_um08"
        Me.Lb_um08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par09
        '
        Me.Lb_par09.Location = New System.Drawing.Point(8, 222)
        Me.Lb_par09.Name = "Lb_par09"
        Me.Lb_par09.Size = New System.Drawing.Size(330, 22)
        Me.Lb_par09.TabIndex = 58
        Me.Lb_par09.Text = "Lb_par09"
        Me.Lb_par09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val09
        '
        Me.Lb_val09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lb_val09.Location = New System.Drawing.Point(340, 222)
        Me.Lb_val09.Name = "Lb_val09"
        Me.Lb_val09.Size = New System.Drawing.Size(70, 22)
        Me.Lb_val09.TabIndex = 59
        Me.Lb_val09.Text = "Lb_val09"
        Me.Lb_val09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_um09
        '
        Me.Lb_um09.Location = New System.Drawing.Point(414, 222)
        Me.Lb_um09.Name = "Lb_um09"
        Me.Lb_um09.Size = New System.Drawing.Size(64, 22)
        Me.Lb_um09.TabIndex = 60
        Me.Lb_um09.Text = "Lb_um09"
        Me.Lb_um09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_par10
        '
        Me.Lb_par10.Location = New System.Drawing.Point(8, 246)
        Me.Lb_par10.Name = "Lb_par10"
        Me.Lb_par10.Size = New System.Drawing.Size(330, 22)
        Me.Lb_par10.TabIndex = 61
        Me.Lb_par10.Text = "Lb_par10"
        Me.Lb_par10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_val10
        '
        Me.Lb_val10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lb_val10.Location = New System.Drawing.Point(340, 246)
        Me.Lb_val10.Name = "Lb_val10"
        Me.Lb_val10.Size = New System.Drawing.Size(70, 22)
        Me.Lb_val10.TabIndex = 62
        Me.Lb_val10.Text = "Lb_val10"
        Me.Lb_val10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_um10
        '
        Me.Lb_um10.Location = New System.Drawing.Point(414, 246)
        Me.Lb_um10.Name = "Lb_um10"
        Me.Lb_um10.Size = New System.Drawing.Size(64, 22)
        Me.Lb_um10.TabIndex = 63
        Me.Lb_um10.Text = "Lb_um10"
        Me.Lb_um10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(8, 276)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 32)
        Me.Label7.TabIndex = 64
        Me.Label7.Text = "PMV"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_result_PMV
        '
        Me.Lb_result_PMV.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_result_PMV.ForeColor = System.Drawing.Color.Blue
        Me.Lb_result_PMV.Location = New System.Drawing.Point(90, 276)
        Me.Lb_result_PMV.Name = "Lb_result_PMV"
        Me.Lb_result_PMV.Size = New System.Drawing.Size(110, 32)
        Me.Lb_result_PMV.TabIndex = 65
        Me.Lb_result_PMV.Text = "Lb_result_PMV"
        Me.Lb_result_PMV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(250, 276)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 32)
        Me.Label8.TabIndex = 66
        Me.Label8.Text = "PPD"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_result_PPD
        '
        Me.Lb_result_PPD.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_result_PPD.ForeColor = System.Drawing.Color.Blue
        Me.Lb_result_PPD.Location = New System.Drawing.Point(330, 276)
        Me.Lb_result_PPD.Name = "Lb_result_PPD"
        Me.Lb_result_PPD.Size = New System.Drawing.Size(110, 32)
        Me.Lb_result_PPD.TabIndex = 67
        Me.Lb_result_PPD.Text = "Lb_result_PPD"
        Me.Lb_result_PPD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Tb_result_PMV
        '
        Me.Tb_result_PMV.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Tb_result_PMV.Location = New System.Drawing.Point(8, 314)
        Me.Tb_result_PMV.ReadOnly = True
        Me.Tb_result_PMV.Name = "Tb_result_PMV"
        Me.Tb_result_PMV.Size = New System.Drawing.Size(466, 28)
        Me.Tb_result_PMV.TabIndex = 68
        Me.Tb_result_PMV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'zg_PMV
        '
        Me.zg_PMV.Location = New System.Drawing.Point(8, 350)
        Me.zg_PMV.Name = "zg_PMV"
        Me.zg_PMV.Size = New System.Drawing.Size(466, 240)
        Me.zg_PMV.TabIndex = 69
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.DataGridViewStatistica)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 650)
        Me.GroupBox4.Visible = False
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(120, 40)
        Me.GroupBox4.TabIndex = 70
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
        Me.DataGridViewStatistica.TabIndex = 71
        '
        'Bt_report
        '
        Me.Bt_report.Image = My.Resources.Resources.printer_32
        Me.Bt_report.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_report.Location = New System.Drawing.Point(758, 648)
        Me.Bt_report.Name = "Bt_report"
        Me.Bt_report.Size = New System.Drawing.Size(110, 42)
        Me.Bt_report.TabIndex = 72
        Me.Bt_report.Text = "Bt_report"
        Me.Bt_report.UseVisualStyleBackColor = True
        '
        'Bt_exit
        '
        Me.Bt_exit.Image = My.Resources.Resources.exit1
        Me.Bt_exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_exit.Location = New System.Drawing.Point(878, 648)
        Me.Bt_exit.Name = "Bt_exit"
        Me.Bt_exit.Size = New System.Drawing.Size(110, 42)
        Me.Bt_exit.TabIndex = 73
        Me.Bt_exit.Text = "Bt_exit"
        Me.Bt_exit.UseVisualStyleBackColor = True
        '
        'FormAmbientiModerati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.Label_1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Bt_report)
        Me.Controls.Add(Me.Bt_exit)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.Name = "FormAmbientiModerati"
        Me.Text = "FormAmbientiModerati"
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
    Friend WithEvents Lb_sy_Ta As System.Windows.Forms.Label
    Friend WithEvents Lb_text_Ta As System.Windows.Forms.Label
    Friend WithEvents Lb_val_Ta As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_Tg As System.Windows.Forms.Label
    Friend WithEvents Lb_text_Tg As System.Windows.Forms.Label
    Friend WithEvents Lb_val_Tg As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_Tr As System.Windows.Forms.Label
    Friend WithEvents Lb_text_Tr As System.Windows.Forms.Label
    Friend WithEvents Lb_val_Tr As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_Va As System.Windows.Forms.Label
    Friend WithEvents Lb_text_Va As System.Windows.Forms.Label
    Friend WithEvents Lb_val_Va As System.Windows.Forms.Label
    Friend WithEvents Lb_sy_RH As System.Windows.Forms.Label
    Friend WithEvents Lb_text_RH As System.Windows.Forms.Label
    Friend WithEvents Lb_val_RH As System.Windows.Forms.Label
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
    Friend WithEvents Lb_par01 As System.Windows.Forms.Label
    Friend WithEvents Lb_val01 As System.Windows.Forms.Label
    Friend WithEvents Lb_par02 As System.Windows.Forms.Label
    Friend WithEvents Lb_val02 As System.Windows.Forms.Label
    Friend WithEvents Lb_um02 As System.Windows.Forms.Label
    Friend WithEvents Lb_par03 As System.Windows.Forms.Label
    Friend WithEvents Lb_val03 As System.Windows.Forms.Label
    Friend WithEvents Lb_um03 As System.Windows.Forms.Label
    Friend WithEvents Lb_par04 As System.Windows.Forms.Label
    Friend WithEvents Lb_val04 As System.Windows.Forms.Label
    Friend WithEvents Lb_um04 As System.Windows.Forms.Label
    Friend WithEvents Lb_par05 As System.Windows.Forms.Label
    Friend WithEvents Lb_val05 As System.Windows.Forms.Label
    Friend WithEvents Lb_um05 As System.Windows.Forms.Label
    Friend WithEvents Lb_par06 As System.Windows.Forms.Label
    Friend WithEvents Lb_val06 As System.Windows.Forms.Label
    Friend WithEvents Lb_um06 As System.Windows.Forms.Label
    Friend WithEvents Lb_par07 As System.Windows.Forms.Label
    Friend WithEvents Lb_val07 As System.Windows.Forms.Label
    Friend WithEvents Lb_um07 As System.Windows.Forms.Label
    Friend WithEvents Lb_par08 As System.Windows.Forms.Label
    Friend WithEvents Lb_val08 As System.Windows.Forms.Label
    Friend WithEvents Lb_um08 As System.Windows.Forms.Label
    Friend WithEvents Lb_par09 As System.Windows.Forms.Label
    Friend WithEvents Lb_val09 As System.Windows.Forms.Label
    Friend WithEvents Lb_um09 As System.Windows.Forms.Label
    Friend WithEvents Lb_par10 As System.Windows.Forms.Label
    Friend WithEvents Lb_val10 As System.Windows.Forms.Label
    Friend WithEvents Lb_um10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Lb_result_PMV As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lb_result_PPD As System.Windows.Forms.Label
    Friend WithEvents Tb_result_PMV As System.Windows.Forms.TextBox
    Friend WithEvents zg_PMV As ZedGraph.ZedGraphControl
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewStatistica As System.Windows.Forms.DataGridView
    Friend WithEvents Bt_report As System.Windows.Forms.Button
    Friend WithEvents Bt_exit As System.Windows.Forms.Button
End Class
