' Runs an interactive psychrometric calculator. The user sets pressure, dry-bulb and wet-bulb
' temperature by typing, by sliders or by loading a .psi file. From these the form derives
' humidity ratio, dew point, enthalpy, relative humidity, vapour pressures and specific humidity.
' Pressure and both temperatures are each kept in a tipomisura record: ValMeas stays in a base
' unit, while ValDisplay, Min and Max follow the unit picked in the matching combo box. Every
' input path updates ValMeas and then calls ricalcola, which recomputes all results and rewrites
' boxes, limit labels and slider positions. Writing a box's Text fires its TextChanged handler,
' which parses the text back into ValMeas, so most paths pass through those handlers a second
' time.
Imports System.IO
Public Class FormCalcolatricePsicrometro
    ''' <summary>
    ''' Set by the KeyDown handlers and read by Form1_KeyPress, which runs after KeyDown for the
    ''' same keystroke and drops the character while this is True.
    ''' </summary>
    Private nonNumberEntered As Boolean
    'Impostiamo lo STRING RICONOSCIMENTO diverso per ogni programmino della suite
    Dim StrigaRiconoscimento As String = "Calc_PSICROMETRO"
    Dim testo As String
    ''' <summary>
    ''' Shared by the save routine and the report routine; each one assigns it before using it.
    ''' </summary>
    Dim strFileName As String
    ''' <summary>
    ''' Opened by PrintDatiToolStripMenuItem_Click just before printing and read line by line by
    ''' objPrintDocument_PrintPage across all pages; closed and cleared once Print returns.
    ''' </summary>
    Dim objStreamToPrint As StreamReader
    ''' <summary>
    ''' Used by objPrintDocument_PrintPage both to draw and to measure line height, so it must be
    ''' set before printing starts.
    ''' </summary>
    Dim objPrintFont As Font
    ''' <summary>
    ''' Limits in the base units held in ValMeas: temperatures in Celsius, pressure in the unit of
    ''' pressure combo index 1. On a unit change they are converted into display units for Min and
    ''' Max.
    ''' </summary>
    Private Const tamin As Double = -30.0#
    Private Const tamax As Double = 70.0#
    Private Const twmin As Double = -30.0#
    Private Const twmax As Double = 70.0#
    ''' <summary>
    ''' Relative humidity limits in percent. rhmax is also used as the factor 100 for pressure unit
    ''' index 0.
    ''' </summary>
    Private Const rhmin As Double = 0.0#
    Private Const rhmax As Double = 100.0#
    Private Const prmin As Double = 900.0#
    Private Const prmax As Double = 1200.0#
    Dim pr As tipomisura 'pressione misurata
    Dim ta As tipomisura 'temperatura bulbo secco misurata
    Dim tw As tipomisura 'temperatura bulbo umido misurata
    Dim ur As tipomisura ' umidita relativa misurata
    Dim ah As tipomisura ' umidita assoluta 	uam/uax	g/kg
    Dim sh As tipomisura ' umidita specifica   usm/usx	g/kg
    Dim En As tipomisura ' entalpia	            h	kJ/kg
    Dim dw As tipomisura ' temperatura di rugiada	ts	°C

    ''' <summary>
    ''' pa, pa_sdb, pa_swb, ah and sh are results only: ricalcola fills their display values and the
    ''' printed report reads them.
    ''' </summary>
    Dim pa As tipomisura '	pressione parziale del vapore nell'aria
    Dim pa_sdb As tipomisura  'Pressione saturazione vapore alla temperatura secco
    Dim pa_swb As tipomisura ' Pressione saturazione vapore alla temperatura bulbo umido
    ''' <summary>
    ''' Holds the value returned by HumRat; ricalcola rounds it in place to four decimals after
    ''' using it.
    ''' </summary>
    Dim hr As tipomisura
    ''' <summary>
    ''' ValMeas is the value in the base unit that the calculation functions take. ValDisplay is the
    ''' same value in the unit the user picked, and Min/Max are the allowed range in that display
    ''' unit. Unit holds the selected combo index. Any new conversion path has to keep ValMeas and
    ''' ValDisplay in step.
    ''' </summary>
    Private Structure tipomisura
        Dim Unit As Integer
        Dim ValDisplay As Double
        Dim ValMeas As Double
        Dim Min As Double
        Dim Max As Double
    End Structure
    ''' <summary>
    ''' Rounds by scaling to a whole number. Arrotonda(12.2695, 2) gives 1226.95 → 1227 → 12.27.
    ''' Math.Round without a mode rounds exact halves to even, so Arrotonda(0.25, 1) gives 2.5 → 2 →
    ''' 0.2. The scale is stored in the Integer ncifre, so the digit count must stay at 9 or below.
    ''' </summary>
    Private Function Arrotonda(ByVal Valx As Double, ByVal ncifre As Integer) As Double
        'Funzione che arrotonda Valx ai decimali desiderati
        ncifre = 10 ^ ncifre
        Valx = Valx * ncifre
        Valx = Math.Round(Valx)
        Valx = Valx / ncifre
        Arrotonda = Valx

    End Function


    ''' <summary>
    ''' Recomputes every derived quantity from ta, tw and pr ValMeas, then refreshes texts, limit
    ''' labels, slider ranges and slider positions. It must run after any change to an input's
    ''' ValMeas, ValDisplay, Min or Max, because the sliders get their ranges only here.
    ''' </summary>
    Private Sub ricalcola(ByVal parametro As Integer)
        hr.ValMeas = HumRat(ta.ValMeas, tw.ValMeas, pr.ValMeas)
        ' dw is refreshed only for a positive hr. Otherwise it keeps its previous value, and pa,
        ' ah and sh below, which all start from dw, keep following that old value.
        If hr.ValMeas > 0 Then dw.ValMeas = DewPoint(pr.ValMeas, hr.ValMeas)
        En.ValMeas = Hentalpy(ta.ValMeas, hr.ValMeas)
        ' ur.ValMeas is overwritten here on every call, so a humidity typed or slid in by the user
        ' is replaced by the computed one.
        ur.ValMeas = RelHum(ta.ValMeas, tw.ValMeas, pr.ValMeas)

        ' These assignments fire the TextChanged handlers of TextBox9, TextBox1 and TextBox2,
        ' which parse the display text back into ValMeas. The display values must therefore
        ' already be in the current unit.
        TextBox9.Text = pr.ValDisplay
        TextBox1.Text = ta.ValDisplay
        TextBox2.Text = tw.ValDisplay
        ur.ValDisplay = Arrotonda(ur.ValMeas, 1)
        TextBox4.Text = ur.ValDisplay

        ' Limit labels show Min/Max in the current display unit, rounded to one decimal.
        Label5.Text = Arrotonda(pr.Min, 1)
        Label9.Text = Arrotonda(pr.Max, 1)
        Label15.Text = Arrotonda(ta.Min, 1)
        Label13.Text = Arrotonda(ta.Max, 1)
        Label33.Text = Arrotonda(tw.Min, 1)
        Label17.Text = Arrotonda(tw.Max, 1)
        Label35.Text = Arrotonda(0, 1)
        Label34.Text = Arrotonda(rhmax, 1)

        ' Sliders work in tenths of the display value. The range 900..1200 becomes 9000..12000,
        ' and 25.0 °C sits at 250.
        TrackBar1.Maximum = pr.Max * 10.0#
        TrackBar1.Minimum = pr.Min * 10.0#
        TrackBar2.Maximum = ta.Max * 10.0#
        TrackBar2.Minimum = ta.Min * 10.0#
        TrackBar3.Maximum = tw.Max * 10.0#
        TrackBar3.Minimum = tw.Min * 10.0#
        TrackBar4.Maximum = 1000
        TrackBar4.Minimum = 0
        ' The tick step is the sum of the absolute limits. For the temperature range -300..700
        ' that is 1000, the whole span, so ticks appear only at the ends.
        TrackBar1.TickFrequency = Math.Abs(TrackBar1.Maximum) + Math.Abs(TrackBar1.Minimum)
        TrackBar2.TickFrequency = Math.Abs(TrackBar2.Maximum) + Math.Abs(TrackBar2.Minimum)
        TrackBar3.TickFrequency = Math.Abs(TrackBar3.Maximum) + Math.Abs(TrackBar3.Minimum)
        TrackBar4.TickFrequency = Math.Abs(TrackBar4.Maximum) + Math.Abs(TrackBar4.Minimum)

        ' A TrackBar throws when Value is outside Minimum..Maximum, so ValDisplay must already lie
        ' within Min..Max. The product is converted to Integer: 1013.25 × 10 = 10132.5 becomes
        ' 10132.
        TrackBar1.Value = pr.ValDisplay * 10
        TrackBar2.Value = ta.ValDisplay * 10
        TrackBar3.Value = tw.ValDisplay * 10
        TrackBar4.Value = ur.ValDisplay * 10


        ' Rounds hr to four decimals in place. En above was computed from the unrounded value;
        ' later calls start again from HumRat.
        hr.ValMeas *= 10000
        hr.ValMeas = Math.Round(hr.ValMeas)
        hr.ValMeas /= 10000
        TextBox13.Text = hr.ValMeas

        ' Enthalpy is shown with three decimals and dew point with one.
        En.ValDisplay = Arrotonda(En.ValMeas, 3)
        TextBox14.Text = En.ValDisplay

        dw.ValDisplay = Arrotonda(dw.ValMeas, 1)
        TextBox15.Text = Arrotonda(dw.ValDisplay, 1)

        ' Saturation pressures at the dry-bulb and wet-bulb temperatures, both taken from the
        ' Celsius ValMeas.
        pa_sdb.ValMeas = Press_vap_saturo(ta.ValMeas)
        pa_swb.ValMeas = Press_vap_saturo(tw.ValMeas)
        Select Case pa_sdb.Unit
            Case 0
                pa_sdb.ValDisplay = Arrotonda(pa_sdb.ValMeas, 3)
            Case 1
                pa_sdb.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(pa_sdb.ValMeas), 3)
        End Select

        Select Case pa_swb.Unit
            Case 0
                pa_swb.ValDisplay = Arrotonda(pa_swb.ValMeas, 3)
            Case 1
                pa_swb.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(pa_swb.ValMeas), 3)
        End Select
        TextBox17.Text = pa_sdb.ValDisplay
        TextBox18.Text = pa_swb.ValDisplay

        ' Kept in pa, ah and sh as well, which the data report prints.
        pa.ValDisplay = Arrotonda(Press_vapore(), 1)
        TextBox16.Text = pa.ValDisplay

        ' ah is stored only for the report; TextBox3 shows sh.
        ah.ValDisplay = Arrotonda(Mixing_ratio(), 1)
        sh.ValDisplay = Arrotonda(Umid_Spec(), 1)
        TextBox3.Text = sh.ValDisplay


    End Sub


    ''' <summary>
    ''' Computes a vapour pressure from dw.ValMeas alone as 6.11 × 10^(7.5·td / (237.7 + td)).
    ''' dw.ValMeas = 0 gives exactly 6.11; dw.ValMeas = 10 gives 6.11 × 10^0.3028 ≈ 12.27.
    ''' </summary>
    Private Function Press_vapore() As Double
        Dim temp As Double
        Dim result As Double
        result = dw.ValMeas * 7.5
        result /= (237.7 + dw.ValMeas)
        result = 10 ^ result
        result *= 6.11
        temp = result
        Press_vapore = temp
    End Function
    ''' <summary>
    ''' Returns 621.97 × e / (pr.ValMeas − e), with e from Press_vapore. pr.ValMeas has to be in the
    ''' same pressure unit as e. With e ≈ 12.27 and pr.ValMeas = 1013.25: 621.97 × 12.27 / 1001.0 ≈
    ''' 7.62. The result grows without bound as e approaches pr.ValMeas.
    ''' </summary>
    Private Function Mixing_ratio() As Double
        Dim temp As Double
        Dim result As Double
        result = Press_vapore()
        temp = (621.97 * result) / (pr.ValMeas - result)
        Mixing_ratio = temp
    End Function
    ''' <summary>
    ''' Depends only on dw and pr.ValMeas through Mixing_ratio, in g/kg: w / (1 + w / 1000). With
    ''' the numbers above it returns about 7.56.
    ''' </summary>
    Private Function Umid_Spec() As Double
        Dim temp As Double
        temp = Mixing_ratio()
        temp /= 1 + temp / 1000
        Umid_Spec = temp
    End Function
    ''' <summary>
    ''' Sets the default inputs, localises all captions, selects the default units and runs the
    ''' first ricalcola, then opens a pending file once if one was requested.
    ''' </summary>
    Private Sub FormCalcolatrice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Default texts use the separator in SeparatoreDecimale so that CDbl below can parse them.
        ' If it is neither ',' nor '.', the boxes keep their designer text.
        If SeparatoreDecimale = "," Then
            TextBox9.Text = "1013,25"
            TextBox1.Text = "25,0"
            TextBox2.Text = "20,0"


        ElseIf SeparatoreDecimale = "." Then

            TextBox9.Text = "1013.25"
            TextBox1.Text = "25.0"
            TextBox2.Text = "20.0"

        End If

        ' Setting the texts above already fired TextBox9_TextChanged while pr.Unit was still 0,
        ' which divided the pressure by rhmax (1013.25 → 10.1325). Reading ValMeas again from the
        ' text here undoes that.
        pr.ValMeas = CDbl(TextBox9.Text)
        pr.ValDisplay = pr.ValMeas
        ' Units are assigned before the combo boxes are filled. Selecting index 1 for pressure and
        ' index 0 for the temperatures then matches the stored units, so their
        ' SelectedIndexChanged handlers convert nothing.
        pr.Unit = 1
        pr.Max = prmax
        pr.Min = prmin
        ta.ValMeas = CDbl(TextBox1.Text)
        ta.ValDisplay = ta.ValMeas
        ta.Unit = 0
        ta.Max = tamax
        ta.Min = tamin
        tw.ValMeas = CDbl(TextBox2.Text)
        tw.ValDisplay = tw.ValMeas
        tw.Unit = 0
        tw.Max = twmax
        tw.Min = twmin
        'assegnamo la testata della form
        ToolStripButton2.Text = StringaTesto(2)
        ToolStripButton2.ToolTipText = StringaTesto(2)
        ToolStripButton3.Text = StringaTesto(30)
        ToolStripButton3.ToolTipText = StringaTesto(30)
        ToolStripDropDownButton1.Text = StringaTesto(476)
        ToolStripDropDownButton1.ToolTipText = StringaTesto(476)
        ToolStripButton5.Text = StringaTesto(6)
        ToolStripButton5.ToolTipText = StringaTesto(6)

        Me.Text = StringaTesto(329) & ": " & StringaTesto(397)
        Label19.Text = StringaTesto(397)
        Label6.Text = StringaTesto(553)


        Label18.Text = StringaTesto(466)
        Label44.Text = StringaTesto(467)
        Label4.Text = StringaTesto(468)
        Label8.Text = StringaTesto(469)
        Label8.Text = StringaTesto(470)
        Label28.Text = StringaTesto(471)
        Label30.Text = StringaTesto(472)
        Label3.Text = StringaTesto(549)
        Label36.Text = StringaTesto(474)
        Label37.Text = StringaTesto(475)
        Label27.Text = StringaTesto(556)
        Label2.Text = StringaTesto(557)
        Label29.Text = StringaTesto(367) 'misurato in

        Label31.Text = StringaTesto(340)

        Label40.Text = StringaTesto(383)
        Label41.Text = StringaTesto(384)
        Label42.Text = StringaTesto(384)

        Label32.Text = StringaTesto(555)
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add(StringaTesto(340))
        ComboBox1.Items.Add(StringaTesto(370))
        ' Setting Text to an item's text selects that item and raises
        ' ComboBox1_SelectedIndexChanged, which returns early because ta.Unit is already 0.
        ComboBox1.Text = ComboBox1.Items(0)
        ComboBox2.Items.Clear()
        ComboBox2.Items.Add(StringaTesto(340))
        ComboBox2.Items.Add(StringaTesto(370))
        ComboBox2.Text = ComboBox2.Items(0)

        Label7.Text = StringaTesto(341)
        ComboBox7.Items.Clear()
        ComboBox7.Items.Add(StringaTesto(382))
        ComboBox7.Items.Add(StringaTesto(383))
        ComboBox7.Items.Add(StringaTesto(384))
        ComboBox7.Items.Add(StringaTesto(385))
        ComboBox7.Items.Add(StringaTesto(386))
        ComboBox7.Items.Add(StringaTesto(387))
        ComboBox7.Items.Add(StringaTesto(388))
        ComboBox7.Items.Add(StringaTesto(389))
        ComboBox7.Items.Add(StringaTesto(390))
        ComboBox7.Items.Add(StringaTesto(391))
        ComboBox7.Items.Add(StringaTesto(392))
        ComboBox7.Items.Add(StringaTesto(393))
        ComboBox7.Items.Add(StringaTesto(394))
        ComboBox7.Items.Add(StringaTesto(395))
        ComboBox7.Items.Add(StringaTesto(396))


        ' Index 1 equals pr.Unit, so ComboBox7_SelectedIndexChanged leaves pr unchanged.
        ComboBox7.Text = ComboBox7.Items(1)

        ' First full refresh. It gives the sliders their ranges for the default units and fills
        ' every result box.
        ricalcola(1)

        'verifica se devo aprire un file o no
        If AperturaAutomaticaFile Then
            ' Cleared before the call, so even when apriFileAuto throws, the same file is not
            ' opened again on a later load.
            AperturaAutomaticaFile = False
            apriFileAuto(FileDiLavoro)
        End If

    End Sub

    Private Sub apriFileAuto(ByVal strfile As String)
        Try
            Dim objReader() As String
            objReader = File.ReadAllLines(strfile)
            If objReader(0) = StrigaRiconoscimento Then

                ' ValMeas is set before the unit text. The SelectedIndexChanged handler raised by
                ' ComboBox7.Text then converts the loaded value, not the old one.
                pr.ValMeas = CDbl(objReader(1))
                ComboBox7.Text = objReader(2)
                ' Repeats the conversion in ComboBox7_SelectedIndexChanged, so it also applies
                ' when the saved unit equals the current one and that handler returns early. Index
                ' 2, for example, shows 1013.25 as 101.325 with limits 90..120.
                Select Case ComboBox7.SelectedIndex
                    Case 0
                        ' Index 0 multiplies by rhmax, i.e. by 100, and drops decimals: 1013.25 is
                        ' shown as 101325.
                        pr.ValDisplay = Arrotonda(pr.ValMeas * rhmax, 0)
                        pr.Min = Arrotonda(90000.0#, 0)
                        pr.Max = Arrotonda(120000.0#, 0)
                    Case 1
                        pr.ValDisplay = pr.ValMeas
                        pr.ValDisplay = Arrotonda(pr.ValDisplay, 2)
                        pr.Min = Arrotonda(prmin, 2)
                        pr.Max = Arrotonda(prmax, 2)
                    Case 2
                        pr.ValDisplay = pr.ValMeas * 0.1
                        pr.ValDisplay = Arrotonda(pr.ValDisplay, 3)
                        pr.Min = Arrotonda(90.0#, 2)
                        pr.Max = Arrotonda(120.0#, 2)
                    Case 3
                        pr.ValDisplay = pr.ValMeas * 0.0001
                        pr.ValDisplay = Arrotonda(pr.ValDisplay, 6)
                        pr.Min = Arrotonda(0.09, 6)
                        pr.Max = Arrotonda(0.12, 6)
                    Case 4
                        pr.ValDisplay = pr.ValMeas * 0.00098692327
                        pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                        pr.Min = Arrotonda(0.888230943, 7)
                        pr.Max = Arrotonda(1.184307924, 7)
                    Case 5
                        pr.ValDisplay = pr.ValMeas
                        pr.ValDisplay = Arrotonda(pr.ValDisplay, 2)
                        pr.Min = Arrotonda(prmin, 2)
                        pr.Max = Arrotonda(prmax, 2)
                    Case 6
                        pr.ValDisplay = pr.ValMeas * 0.001
                        pr.ValDisplay = Arrotonda(pr.ValDisplay, 5)
                        pr.Min = Arrotonda(0.9, 5)
                        pr.Max = Arrotonda(1.2, 5)
                    Case 7
                        pr.ValDisplay = pr.ValMeas * 0.033455256
                        pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                        pr.Min = Arrotonda(30.1097304, 7)
                        pr.Max = Arrotonda(40.1463072, 7)
                    Case 8
                        pr.ValDisplay = pr.ValMeas * 0.40146308
                        pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                        pr.Min = Arrotonda(361.316772, 7)
                        pr.Max = Arrotonda(481.755696, 7)

                    Case 9
                        pr.ValDisplay = pr.ValMeas * 0.0010197162
                        pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                        pr.Min = Arrotonda(0.91774458, 7)
                        pr.Max = Arrotonda(1.22365944, 7)
                    Case 10
                        pr.ValDisplay = pr.ValMeas * 2.0885434
                        pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                        pr.Min = Arrotonda(1879.68906, 7)
                        pr.Max = Arrotonda(2506.25208, 7)
                    Case 11
                        pr.ValDisplay = pr.ValMeas * 0.010197162
                        pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                        pr.Min = Arrotonda(9.1774458, 7)
                        pr.Max = Arrotonda(12.2365944, 7)
                    Case 12
                        pr.ValDisplay = pr.ValMeas * 10.197162
                        pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                        pr.Min = Arrotonda(9177.4458, 7)
                        pr.Max = Arrotonda(12236.5944, 7)
                    Case 13
                        pr.ValDisplay = pr.ValMeas * 0.75006376
                        pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                        pr.Min = Arrotonda(675.057384, 7)
                        pr.Max = Arrotonda(900.076512, 7)
                    Case 14
                        pr.ValDisplay = pr.ValMeas * 0.014503774
                        pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                        pr.Min = Arrotonda(13.0533966, 7)
                        pr.Max = Arrotonda(17.4045288, 7)
                End Select
                ' For the temperatures only ValDisplay and Unit are set here. Min and Max come
                ' from ComboBox1_SelectedIndexChanged when setting Text changes the selection.
                ta.ValMeas = CDbl(objReader(3))
                ComboBox1.Text = objReader(4)
                ' Matches by item text. A saved unit text equal to neither item leaves ta.Unit and
                ' ta.ValDisplay as they were.
                Select Case ComboBox1.Text
                    Case ComboBox1.Items(0) 'Celsius
                        ta.ValDisplay = Arrotonda(ta.ValMeas, 1)
                        ta.Unit = 0
                    Case ComboBox1.Items(1) 'Fahrenheit
                        ta.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(ta.ValMeas), 1)
                        ta.Unit = 1
                End Select

                tw.ValMeas = CDbl(objReader(5))
                ComboBox2.Text = objReader(6)
                Select Case ComboBox2.Text
                    Case ComboBox2.Items(0) 'Celsius
                        tw.ValDisplay = Arrotonda(tw.ValMeas, 1)
                        tw.Unit = 0
                    Case ComboBox2.Items(1) 'Fahrenheit
                        tw.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(tw.ValMeas), 1)
                        tw.Unit = 1
                End Select

                ' ricalcola writes the new display values into the boxes, and their TextChanged
                ' handlers parse them back. The loaded temperatures therefore end up as the
                ' one-decimal display value converted back to Celsius.
                ricalcola(1)

            Else
                MsgBox(StringaTesto(480), MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Shows only .psi files from the working folder. Cancelling leaves every value unchanged.
    ''' </summary>
    Private Sub apriFile()

        With OpenFileDialog1
            .InitialDirectory = CartellaDiLavoro
            .Filter = "psi files (*.psi)|*.psi"
            .FilterIndex = 1
        End With

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then apriFileAuto(OpenFileDialog1.FileName)

    End Sub

    ''' <summary>
    ''' Classifies the key for Form1_KeyPress. Main-row digits (48–57), keypad digits (96–105),
    ''' Backspace (8), the minus keys (109, 189), the decimal keys (110, 190) and comma (188) pass;
    ''' Enter (13) is handled below. Every other key, and any key pressed with Ctrl, is flagged.
    ''' Keys that produce no character, such as arrows or Delete, still act, because only KeyPress
    ''' is suppressed.
    ''' </summary>
    Private Sub FormCalcolatrice1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        'accetta anche i tasti del tastierino numerico

        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True

        If Not e.KeyValue = 13 Then
            If e.KeyValue < 48 Or e.KeyValue > 57 Then
                If e.KeyValue < 96 Or e.KeyValue > 105 Then
                    If Not e.KeyValue = 8 Then
                        If Not e.KeyValue = 109 And Not e.KeyValue = 189 Then
                            If Not e.KeyValue = 110 And Not e.KeyValue = 190 Then
                                If Not e.KeyValue = 188 Then nonNumberEntered = True
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' ta.ValMeas already follows the text through TextBox1_TextChanged. This step only clamps
        ' the display value to ta.Min..ta.Max, which are in the current unit, and then refreshes.
        ' Text that does not parse counts as 0.
        If e.KeyValue = 13 Then
            'The user pressed Enter. Take the next step.
            Try
                ta.ValDisplay = CDbl(TextBox1.Text)
            Catch ex As Exception
                ta.ValDisplay = 0
            End Try


            ' Writing the clamped limit into the box fires TextBox1_TextChanged, which converts it
            ' back to Celsius. ta.ValMeas ends in the base unit even though the line above stores
            ' a display-unit limit in it.
            If ta.ValDisplay > ta.Max Then
                ta.ValMeas = ta.Max
                ta.ValDisplay = ta.Max

                TextBox1.Text = ta.ValDisplay
            End If

            If ta.ValDisplay < ta.Min Then
                ta.ValMeas = ta.Min
                ta.ValDisplay = ta.Min

                TextBox1.Text = ta.ValDisplay
            End If


            ricalcola(1)
        End If
    End Sub
    ''' <summary>
    ''' Same key filtering and Enter handling as for TextBox1, applied to tw with its own Min and
    ''' Max.
    ''' </summary>
    Private Sub FormCalcolatrice2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        If Not e.KeyValue = 13 Then
            If e.KeyValue < 48 Or e.KeyValue > 57 Then
                If e.KeyValue < 96 Or e.KeyValue > 105 Then
                    If Not e.KeyValue = 8 Then
                        If Not (e.KeyValue = 109) And Not (e.KeyValue = 189) Then
                            If Not e.KeyValue = 110 And Not e.KeyValue = 190 Then
                                If Not e.KeyValue = 188 Then nonNumberEntered = True
                            End If
                        End If
                    End If
                End If
            End If
        End If


        ' Writing a clamped limit back into TextBox2 fires TextBox2_TextChanged, which restores
        ' tw.ValMeas to Celsius.
        If e.KeyValue = 13 Then
            'The user pressed Enter. Take the next step.
            Try
                tw.ValDisplay = CDbl(TextBox2.Text)
            Catch ex As Exception
                tw.ValDisplay = 0
            End Try
            If tw.ValDisplay > tw.Max Then
                tw.ValMeas = tw.Max
                tw.ValDisplay = tw.Max

                TextBox2.Text = tw.ValDisplay
            End If

            If tw.ValDisplay < tw.Min Then
                tw.ValMeas = tw.Min
                tw.ValDisplay = tw.Min

                TextBox2.Text = tw.ValDisplay
            End If

            ricalcola(2)
        End If
    End Sub

    ''' <summary>
    ''' Filters keys for Form1_KeyPress in the same way as the other input boxes. On Enter it clamps
    ''' the typed humidity to rhmin..rhmax.
    ''' </summary>
    Private Sub FormCalcolatrice4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyDown
        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        If Not e.KeyValue = 13 Then
            If e.KeyValue < 48 Or e.KeyValue > 57 Then
                If e.KeyValue < 96 Or e.KeyValue > 105 Then
                    If Not e.KeyValue = 8 Then
                        If Not (e.KeyValue = 109) Or Not (e.KeyValue = 189) Then
                            If Not e.KeyValue = 110 And Not e.KeyValue = 190 Then
                                If Not e.KeyValue = 188 Then nonNumberEntered = True
                            End If
                        End If
                    End If
                End If
            End If
        End If


        If e.KeyValue = 13 Then
            'The user pressed Enter. Take the next step.
            Try
                ' TextBox4 has no TextChanged handler, so ur.ValMeas changes here only through the
                ' clamp. ricalcola then replaces ur with the RelHum result, and the box shows that
                ' computed value.
                ur.ValDisplay = CDbl(TextBox4.Text)
            Catch ex As Exception
                ur.ValDisplay = 0
            End Try
            If ur.ValDisplay > rhmax Then
                ur.ValMeas = rhmax
                ur.ValDisplay = rhmax

                TextBox4.Text = ur.ValDisplay
            End If

            If ur.ValDisplay < rhmin Then
                ur.ValMeas = rhmin
                ur.ValDisplay = rhmin

                TextBox4.Text = ur.ValDisplay
            End If

            ricalcola(4)
        End If
    End Sub

    ''' <summary>
    ''' On Enter, clamps the pressure to pr.Min..pr.Max, which are in the selected pressure unit.
    ''' Writing the limit back fires TextBox9_TextChanged, which divides it into the base unit.
    ''' </summary>
    Private Sub FormCalcolatrice9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox9.KeyDown
        nonNumberEntered = False
        If e.Control Then nonNumberEntered = True
        If Not e.KeyValue = 13 Then
            If e.KeyValue < 48 Or e.KeyValue > 57 Then
                If e.KeyValue < 96 Or e.KeyValue > 105 Then
                    If Not e.KeyValue = 8 Then
                        If Not (e.KeyValue = 109) Or Not (e.KeyValue = 189) Then
                            If Not e.KeyValue = 110 And Not e.KeyValue = 190 Then
                                If Not e.KeyValue = 188 Then nonNumberEntered = True
                            End If
                        End If
                    End If
                End If
            End If
        End If


        If e.KeyValue = 13 Then
            'The user pressed Enter. Take the next step.
            Try
                pr.ValDisplay = CDbl(TextBox9.Text)
            Catch ex As Exception
                pr.ValDisplay = 0
            End Try
            If pr.ValDisplay > pr.Max Then
                pr.ValMeas = pr.Max
                pr.ValDisplay = pr.Max

                TextBox9.Text = pr.ValDisplay
            End If

            If pr.ValDisplay < pr.Min Then
                pr.ValMeas = pr.Min
                pr.ValDisplay = pr.Min

                TextBox9.Text = pr.ValDisplay
            End If


            ricalcola(9)
        End If
    End Sub

    ''' <summary>
    ''' Runs after the matching KeyDown. Flagged keys are dropped. Otherwise a typed '.' or ',' is
    ''' replaced by SeparatoreDecimale, so with ',' as the separator, typing 2.5 puts 2,5 in the
    ''' box.
    ''' </summary>
    Private Sub Form1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, _
                                                                                                                 TextBox2.KeyPress, _
                                                                                                                 TextBox4.KeyPress, _
                                                                                                                 TextBox9.KeyPress
        If nonNumberEntered Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        Else
            'controllo sul punto o la virgola
            If SeparatoreDecimale = "," And e.KeyChar = "." Then
                'The user pressed '.'. Take the next step.
                e.KeyChar = ","
            ElseIf SeparatoreDecimale = "." And e.KeyChar = "," Then
                e.KeyChar = "."
            End If

        End If
    End Sub


    ''' <summary>
    ''' Acts only when the index differs from ta.Unit, so selections made in code that already match
    ''' do nothing. It converts ValDisplay and the limits from the Celsius base; for index 1 it sets
    ''' Max and Min to 70 and -30 converted and rounded to one decimal. ricalcola then rewrites
    ''' TextBox1, and its TextChanged handler parses the rounded display back into ta.ValMeas.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ta.Unit <> ComboBox1.SelectedIndex Then
            ta.Unit = ComboBox1.SelectedIndex
            Select Case ta.Unit
                Case 0 'Celsius
                    ta.ValDisplay = Arrotonda(ta.ValMeas, 1)
                    ta.Max = tamax
                    ta.Min = tamin
                Case 1 'Fahrenheit
                    ta.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(ta.ValMeas), 1)
                    ta.Max = Arrotonda(Celsius_to_Fahrenheit(tamax), 1)
                    ta.Min = Arrotonda(Celsius_to_Fahrenheit(tamin), 1)
            End Select

            ricalcola(1)
        End If
    End Sub

    ''' <summary>
    ''' Same unit switch as ComboBox1_SelectedIndexChanged, for the wet-bulb temperature tw.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If tw.Unit <> ComboBox2.SelectedIndex Then
            tw.Unit = ComboBox2.SelectedIndex
            Select Case tw.Unit
                Case 0 'Celsius
                    tw.ValDisplay = Arrotonda(tw.ValMeas, 1)
                    tw.Max = twmax
                    tw.Min = twmin
                Case 1 'Fahrenheit
                    tw.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(tw.ValMeas), 1)
                    tw.Max = Arrotonda(Celsius_to_Fahrenheit(twmax), 1)
                    tw.Min = Arrotonda(Celsius_to_Fahrenheit(twmin), 1)
            End Select
            ricalcola(1)
        End If
    End Sub

    ''' <summary>
    ''' Acts only when the index differs from pr.Unit. Each case multiplies ValMeas by the unit's
    ''' factor and sets Min/Max to 900 and 1200 times that factor (index 13: 900 × 0.75006376 =
    ''' 675.057384). This keeps the Enter clamp and the slider range in display units. The same
    ''' factors must match in TextBox9_TextChanged, TrackBar1_Scroll and apriFileAuto.
    ''' </summary>
    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        If pr.Unit <> ComboBox7.SelectedIndex Then
            pr.Unit = ComboBox7.SelectedIndex
            Select Case pr.Unit
                Case 0
                    pr.ValDisplay = Arrotonda(pr.ValMeas * rhmax, 0)
                    pr.Min = Arrotonda(90000.0#, 0)
                    pr.Max = Arrotonda(120000.0#, 0)
                Case 1
                    pr.ValDisplay = pr.ValMeas
                    pr.ValDisplay = Arrotonda(pr.ValDisplay, 2)
                    pr.Min = Arrotonda(prmin, 2)
                    pr.Max = Arrotonda(prmax, 2)
                Case 2
                    pr.ValDisplay = pr.ValMeas * 0.1
                    pr.ValDisplay = Arrotonda(pr.ValDisplay, 3)
                    pr.Min = Arrotonda(90.0#, 2)
                    pr.Max = Arrotonda(120.0#, 2)
                Case 3
                    pr.ValDisplay = pr.ValMeas * 0.0001
                    pr.ValDisplay = Arrotonda(pr.ValDisplay, 6)
                    pr.Min = Arrotonda(0.09, 6)
                    pr.Max = Arrotonda(0.12, 6)
                Case 4
                    pr.ValDisplay = pr.ValMeas * 0.00098692327
                    pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                    pr.Min = Arrotonda(0.888230943, 7)
                    pr.Max = Arrotonda(1.184307924, 7)
                ' Indexes 1 and 5 both show ValMeas unchanged, which is why the divisions in
                ' TextBox9_TextChanged and TrackBar1_Scroll have no case for them.
                Case 5
                    pr.ValDisplay = pr.ValMeas
                    pr.ValDisplay = Arrotonda(pr.ValDisplay, 2)
                    pr.Min = Arrotonda(prmin, 2)
                    pr.Max = Arrotonda(prmax, 2)
                Case 6
                    pr.ValDisplay = pr.ValMeas * 0.001
                    pr.ValDisplay = Arrotonda(pr.ValDisplay, 5)
                    pr.Min = Arrotonda(0.9, 5)
                    pr.Max = Arrotonda(1.2, 5)
                Case 7
                    pr.ValDisplay = pr.ValMeas * 0.033455256
                    pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                    pr.Min = Arrotonda(30.1097304, 7)
                    pr.Max = Arrotonda(40.1463072, 7)
                Case 8
                    pr.ValDisplay = pr.ValMeas * 0.40146308
                    pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                    pr.Min = Arrotonda(361.316772, 7)
                    pr.Max = Arrotonda(481.755696, 7)
                Case 9
                    pr.ValDisplay = pr.ValMeas * 0.0010197162
                    pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                    pr.Min = Arrotonda(0.91774458, 7)
                    pr.Max = Arrotonda(1.22365944, 7)
                Case 10
                    pr.ValDisplay = pr.ValMeas * 2.0885434
                    pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                    pr.Min = Arrotonda(1879.68906, 7)
                    pr.Max = Arrotonda(2506.25208, 7)
                Case 11
                    pr.ValDisplay = pr.ValMeas * 0.010197162
                    pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                    pr.Min = Arrotonda(9.1774458, 7)
                    pr.Max = Arrotonda(12.2365944, 7)

                Case 12
                    pr.ValDisplay = pr.ValMeas * 10.197162
                    pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                    pr.Min = Arrotonda(9177.4458, 7)
                    pr.Max = Arrotonda(12236.5944, 7)
                Case 13
                    pr.ValDisplay = pr.ValMeas * 0.75006376
                    pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                    pr.Min = Arrotonda(675.057384, 7)
                    pr.Max = Arrotonda(900.076512, 7)
                Case 14
                    pr.ValDisplay = pr.ValMeas * 0.014503774
                    pr.ValDisplay = Arrotonda(pr.ValDisplay, 7)
                    pr.Min = Arrotonda(13.0533966, 7)
                    pr.Max = Arrotonda(17.4045288, 7)


            End Select


            ricalcola(9)
        End If
    End Sub

    ''' <summary>
    ''' Keeps pr.ValMeas in the base unit whatever unit the box shows, by dividing the parsed text
    ''' by the current unit's factor. With index 13 and text 760: 760 / 0.75006376 ≈ 1013.25. Text
    ''' that does not convert, such as an empty box or a lone separator, makes ValMeas 0.
    ''' </summary>
    Private Sub TextBox9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox9.TextChanged
        Try
            pr.ValMeas = TextBox9.Text
        Catch ex As Exception
            pr.ValMeas = 0
        End Try
        Select Case pr.Unit
            Case 0
                pr.ValMeas /= rhmax
            Case 2
                pr.ValMeas /= 0.1
            Case 3
                pr.ValMeas /= 0.0001
            Case 4
                pr.ValMeas /= 0.00098692327
            Case 6
                pr.ValMeas /= 0.001
            Case 7
                pr.ValMeas /= 0.033455256
            Case 8
                pr.ValMeas /= 0.40146308
            Case 9
                pr.ValMeas /= 0.0010197162
            Case 10
                pr.ValMeas /= 2.0885434
            Case 11
                pr.ValMeas /= 0.010197162
            Case 12
                pr.ValMeas /= 10.197162
            Case 13
                pr.ValMeas /= 0.75006376
            Case 14
                pr.ValMeas /= 0.014503774
        End Select

    End Sub

    ''' <summary>
    ''' Parses the dry-bulb text on every edit and converts from Fahrenheit when ta.Unit is 1, so
    ''' ta.ValMeas follows the box in Celsius. Text that does not convert gives 0 until it becomes a
    ''' number again.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Try
            ta.ValMeas = TextBox1.Text
        Catch ex As Exception
            ta.ValMeas = 0
        End Try
        Select Case ta.Unit
            Case 0
            Case 1
                ta.ValMeas = Fahrenheit_to_Celsius(ta.ValMeas)
        End Select

    End Sub

    ''' <summary>
    ''' Same parsing for the wet-bulb box, keeping tw.ValMeas in Celsius.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Try
            tw.ValMeas = TextBox2.Text
        Catch ex As Exception
            tw.ValMeas = 0
        End Try
        Select Case tw.Unit
            Case 0
            Case 1
                tw.ValMeas = Fahrenheit_to_Celsius(tw.ValMeas)
        End Select

    End Sub

    ''' <summary>
    ''' The slider holds tenths of the display value, so 10132 becomes 1013.2. The divisions mirror
    ''' TextBox9_TextChanged, which runs again when the text is written below and reaches the same
    ''' ValMeas.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        pr.ValDisplay = TrackBar1.Value / 10
        pr.ValMeas = pr.ValDisplay

        Select Case pr.Unit
            Case 0
                pr.ValMeas /= rhmax
            Case 2
                pr.ValMeas /= 0.1
            Case 3
                pr.ValMeas /= 0.0001
            Case 4
                pr.ValMeas /= 0.00098692327
            Case 6
                pr.ValMeas /= 0.001
            Case 7
                pr.ValMeas /= 0.033455256
            Case 8
                pr.ValMeas /= 0.40146308
            Case 9
                pr.ValMeas /= 0.0010197162
            Case 10
                pr.ValMeas /= 2.0885434
            Case 11
                pr.ValMeas /= 0.010197162
            Case 12
                pr.ValMeas /= 10.197162
            Case 13
                pr.ValMeas /= 0.75006376
            Case 14
                pr.ValMeas /= 0.014503774
        End Select
        TextBox9.Text = pr.ValDisplay

        ricalcola(1)
    End Sub

    ''' <summary>
    ''' Turns slider tenths in the display unit back into Celsius for ValMeas, before the rounded
    ''' display is written to the box.
    ''' </summary>
    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        ta.ValDisplay = TrackBar2.Value / 10

        Select Case ta.Unit
            Case 0
                ta.ValMeas = ta.ValDisplay
            Case 1
                ta.ValMeas = Fahrenheit_to_Celsius(ta.ValDisplay)
        End Select
        ' Rounding only trims floating error from the division by 10; the slider already moves in
        ' steps of 0.1.
        ta.ValDisplay = Arrotonda(ta.ValDisplay, 1)
        TextBox1.Text = ta.ValDisplay

        ricalcola(1)
    End Sub


    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll
        tw.ValDisplay = TrackBar3.Value / 10

        Select Case tw.Unit
            Case 0
                tw.ValMeas = tw.ValDisplay
            Case 1
                tw.ValMeas = Fahrenheit_to_Celsius(tw.ValDisplay)
        End Select
        tw.ValDisplay = Arrotonda(tw.ValDisplay, 1)
        TextBox2.Text = tw.ValDisplay

        ricalcola(1)
    End Sub

    ''' <summary>
    ''' Changes only the display. ricalcola recomputes ur from the temperatures and pressure, so the
    ''' slider moves to the computed humidity.
    ''' </summary>
    Private Sub TrackBar4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll
        ur.ValDisplay = TrackBar4.Value / 10
        ur.ValDisplay = Arrotonda(ur.ValDisplay, 1)
        TextBox4.Text = ur.ValDisplay
        ricalcola(1)
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Prints an image of the form in landscape preview. The form is detached from its MDI parent,
    ''' the toolbar is hidden, the header labels 482 and 487 are shown, and the window is enlarged
    ''' with Panel1 moved in from the corner. The steps after Print restore the parent, toolbar,
    ''' labels, panel position and size.
    ''' </summary>
    Private Sub PrintFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Nascose i menù e stampa il form
        Dim oldmdi As Form
        oldmdi = Me.MdiParent
        Me.MdiParent = Nothing
        PrintForm1.PrintAction = Printing.PrintAction.PrintToPreview
        ToolStrip1.Visible = False
        Label39.Text = StringaTesto(482)
        Label38.Text = StringaTesto(487)

        Label39.Visible = True
        Label38.Visible = True


        Me.Size = New Size(900, 750)
        Me.Panel1.Location = New Point(60, 30)
        PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)


        Me.MdiParent = oldmdi
        ToolStrip1.Visible = True

        Label39.Visible = False
        Label38.Visible = False
        Me.Panel1.Location = New Point(0, 0)
        Me.Size = New Size(800, 643)


    End Sub


    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        apriFile()
    End Sub

    ''' <summary>
    ''' Writes the seven-line .psi layout that apriFileAuto reads: the tag, then each input's
    ''' ValMeas in its base unit followed by the text of the selected unit item. Numbers become text
    ''' through string concatenation, and apriFileAuto reads them back with CDbl.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        'chiede dove salvare e compila variabili
        Dim TextToWrite As String
        TextToWrite = StrigaRiconoscimento & Environment.NewLine
        TextToWrite = TextToWrite & pr.ValMeas & Environment.NewLine
        TextToWrite = TextToWrite & ComboBox7.SelectedItem & Environment.NewLine
        TextToWrite = TextToWrite & ta.ValMeas & Environment.NewLine
        TextToWrite = TextToWrite & ComboBox1.SelectedItem & Environment.NewLine
        TextToWrite = TextToWrite & tw.ValMeas & Environment.NewLine
        TextToWrite = TextToWrite & ComboBox2.SelectedItem & Environment.NewLine


        With SaveFileDialog1
            .InitialDirectory = CartellaDiLavoro
            .DefaultExt = "psi"
            .Filter = "psi files (*.psi)|*.psi"
            .FilterIndex = 1
            .OverwritePrompt = True
        End With


        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                strFileName = SaveFileDialog1.FileName
                ' SaveFileDialog returns a rooted path, so Path.Combine yields that path
                ' unchanged. The documents folder would be used only for a relative name.
                Dim txtpath As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, strFileName)
                ' False overwrites any existing file; the dialog has already asked the user to
                ' confirm.
                My.Computer.FileSystem.WriteAllText(txtpath, TextToWrite, False)
                ' Refreshes the parent window's file trees when they have a selection, so the new
                ' file can appear in them.
                If MDIParent1.ExpTree1.SelectedItem IsNot Nothing Then
                    MDIParent1.ExpTree1.Refresh()

                End If
                If MDIParent1.ExpTree2.SelectedItem IsNot Nothing Then
                    MDIParent1.ExpTree2.Refresh()
                End If
            Catch ex As Exception
                Throw ex
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Prints one page of objStreamToPrint per call. Lines per page = margin height / font line
    ''' height; 1000 / 16 = 62.5 allows indexes 0..62, so 63 lines. Text starts at the fixed point
    ''' (50, 50). A new line is read only while there is room, so the line read last is always drawn
    ''' and the next page begins with a fresh ReadLine.
    ''' </summary>
    Private Sub objPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim intTextLines As Single = 0
        Dim intLineCount As Single = 0
        Dim intIndex As Integer = 0
        Dim sglMargin As Single = 50
        Dim sglYpos As Single = 50
        Dim strLine As String

        intTextLines = e.MarginBounds.Height / objPrintFont.GetHeight(e.Graphics)
        strLine = objStreamToPrint.ReadLine()
        While ((intIndex < intTextLines) And (strLine IsNot Nothing))
            intLineCount = sglYpos + (intIndex * objPrintFont.GetHeight(e.Graphics))
            e.Graphics.DrawString(strLine, objPrintFont, System.Drawing.Brushes.Black, sglMargin, intLineCount, New StringFormat)
            intIndex = intIndex + 1
            If (intIndex < intTextLines) Then
                strLine = objStreamToPrint.ReadLine()
            End If
        End While
        'If more lines exist, print another page.
        If strLine IsNot Nothing AndAlso objStreamToPrint.Peek() <> -1 Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Builds a fixed-width text report of the current inputs and results. It writes the report to
    ''' DirectFiles\&lt;tag&gt;.txt, replacing any old copy, and prints it through PrintDialog1 with
    ''' objPrintDocument_PrintPage. Values come from the ValDisplay fields set by the last refresh.
    ''' Each row is a caption padded to column 61, the value padded to 11 characters, then a unit
    ''' caption.
    ''' </summary>
    Private Sub PrintDatiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDropDownButton1.Click
        Dim maxlunghtitoli As Integer
        Dim temp As Integer
        maxlunghtitoli = 60

        strFileName = DirectFiles & "\" & StrigaRiconoscimento & ".txt"
        'prima di iniziare cancella file
        If File.Exists(strFileName) Then File.Delete(strFileName)


        testo = StringaTesto(482)
        testo &= Environment.NewLine 'a capo
        testo &= Environment.NewLine 'a capo

        testo &= StringaTesto(329) & ": " & StringaTesto(546) 'Trasformazione psicrometrica 
        testo &= Environment.NewLine 'a capo
        testo &= Environment.NewLine 'a capo
        testo &= Environment.NewLine 'a capo
        testo &= Environment.NewLine 'a capo


        testo &= StringaTesto(460) '''----- Caratteristiche della trasformazione psicrometrica -----
        testo &= Environment.NewLine 'a capo
        testo &= Environment.NewLine 'a capo
        testo &= Environment.NewLine 'a capo
        ' 0 To maxlunghtitoli adds 61 spaces, which puts the column heading over the values below.
        For temp = 0 To maxlunghtitoli
            testo &= " "
        Next temp
        testo &= StringaTesto(479) '' True/Calc
        For temp = StringaTesto(479).Length To 10
            testo &= " "
        Next
        testo &= StringaTesto(478) '' Dati stor
        testo &= Environment.NewLine 'a capo
        testo &= Environment.NewLine 'a capo

        testo &= StringaTesto(547) '' Pressione generale misurata
        ' Adds 61 − length spaces. A 20-character caption gets 41, so every value starts at column
        ' 61; a caption of 61 or more characters gets none and pushes its row to the right.
        For temp = StringaTesto(547).Length To maxlunghtitoli
            testo &= " "
        Next
        testo &= pr.ValDisplay
        ' Pads the value to 11 characters: "1013.25" (7 characters) gets 4 spaces. A value longer
        ' than 10 characters gets no padding.
        For temp = CStr(pr.ValDisplay).Length To 10
            testo &= " "
        Next
        testo &= ComboBox7.SelectedItem
        testo &= Environment.NewLine 'a capo

        testo &= StringaTesto(440) '' Temperatura bulbo secco misurata
        For temp = StringaTesto(440).Length To maxlunghtitoli
            testo &= " "
        Next
        testo &= ta.ValDisplay
        For temp = CStr(ta.ValDisplay).Length To 10
            testo &= " "
        Next
        testo &= ComboBox1.SelectedItem
        testo &= Environment.NewLine 'a capo

        testo &= StringaTesto(548) '' Temperatura bulbo umido misurata
        For temp = StringaTesto(548).Length To maxlunghtitoli
            testo &= " "
        Next
        testo &= tw.ValDisplay
        For temp = CStr(tw.ValDisplay).Length To 10
            testo &= " "
        Next
        testo &= ComboBox2.SelectedItem
        testo &= Environment.NewLine 'a capo

        testo &= StringaTesto(558) '' Umidita relativa misurata
        For temp = StringaTesto(558).Length To maxlunghtitoli
            testo &= " "
        Next
        testo &= ur.ValDisplay
        For temp = CStr(ur.ValDisplay).Length To 10
            testo &= " "
        Next
        testo &= Label7.Text '' percentuale
        testo &= Environment.NewLine 'a capo

        testo &= StringaTesto(552)
        For temp = StringaTesto(552).Length To maxlunghtitoli
            testo &= " "
        Next
        testo &= ah.ValDisplay
        For temp = CStr(ah.ValDisplay).Length To 10
            testo &= " "
        Next
        testo &= Label27.Text
        testo &= Environment.NewLine 'a capo


        testo &= StringaTesto(553)
        For temp = StringaTesto(553).Length To maxlunghtitoli
            testo &= " "
        Next
        testo &= sh.ValDisplay
        For temp = CStr(sh.ValDisplay).Length To 10
            testo &= " "
        Next
        testo &= Label2.Text
        testo &= Environment.NewLine 'a capo

        testo &= StringaTesto(554) '' Entalpia 
        For temp = StringaTesto(554).Length To maxlunghtitoli
            testo &= " "
        Next
        testo &= En.ValDisplay
        For temp = CStr(En.ValDisplay).Length To 10
            testo &= " "
        Next
        testo &= Label29.Text
        testo &= Environment.NewLine 'a capo

        testo &= StringaTesto(555) '' Temperatura di rugiada
        For temp = StringaTesto(555).Length To maxlunghtitoli
            testo &= " "
        Next
        testo &= dw.ValDisplay
        For temp = CStr(dw.ValDisplay).Length To 10
            testo &= " "
        Next
        testo &= Label31.Text
        testo &= Environment.NewLine 'a capo

        testo &= StringaTesto(549) '' Pressione parziale del vapore nell'aria
        For temp = StringaTesto(549).Length To maxlunghtitoli
            testo &= " "
        Next
        testo &= pa.ValDisplay
        For temp = CStr(pa.ValDisplay).Length To 10
            testo &= " "
        Next
        testo &= Label40.Text
        testo &= Environment.NewLine 'a capo

        testo &= StringaTesto(550) '' Pressione saturazione vapore alla temperatura secco
        For temp = StringaTesto(550).Length To maxlunghtitoli
            testo &= " "
        Next
        testo &= pa_sdb.ValDisplay
        For temp = CStr(pa_sdb.ValDisplay).Length To 10
            testo &= " "
        Next
        testo &= Label41.Text
        testo &= Environment.NewLine 'a capo

        testo &= StringaTesto(551) '' Pressione saturazione vapore alla temperatura bulbo umido
        For temp = StringaTesto(551).Length To maxlunghtitoli
            testo &= " "
        Next
        testo &= pa_swb.ValDisplay
        For temp = CStr(pa_swb.ValDisplay).Length To 10
            testo &= " "
        Next
        testo &= Label42.Text
        testo &= Environment.NewLine 'a capo

        'creiamo il file
        File.WriteAllText(strFileName, testo)

        'e stampiamolo

        Dim objPD As New System.Drawing.Printing.PrintDocument
        objPD.DocumentName = "Text File Print Demo"
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = False
        PrintDialog1.Document = objPD
        ' Cancelling the dialog leaves the report file on disk without printing it.
        If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            objStreamToPrint = New StreamReader(strFileName)
            ' A fixed-pitch font keeps the space-padded columns aligned on paper.
            objPrintFont = New Font("Courier new", 10)
            ' The handler is attached only to this new PrintDocument, so repeated reports do not
            ' stack handlers.
            AddHandler objPD.PrintPage, AddressOf objPrintDocument_PrintPage 'Add the Event handler for PrintPage.
            objPD.PrinterSettings = PrintDialog1.PrinterSettings
            Try
                ' Print raises PrintPage until HasMorePages is False, each time reading the shared
                ' stream field. Finally closes the stream even when printing fails.
                objPD.Print()
            Finally
                objStreamToPrint.Close()
                objStreamToPrint = Nothing
            End Try
        End If


    End Sub

End Class
