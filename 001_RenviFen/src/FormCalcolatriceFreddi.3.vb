#Region "Imports"

Imports System.IO
Imports System.Math
Imports ZedGraph
Imports Microsoft.VisualBasic.PowerPacks

#End Region

Partial Public Class FormCalcolatriceFreddi
    Inherits System.Windows.Forms.Form

#Region "Variebili FromCalcolatriceFreddi"

#End Region 'Variabili

#Region "Codici"

#Region "AzioniMenu"

    Private Sub ApriFileAuto(ByVal strfile As String)
        Try
            Dim values() As String

            ' Kept False while fields are filled from the file, so loaded values are not checked
            ' as if the user had typed them.
            flag_Calcolo_severo = False

            ' An empty file, or one with fewer than 27 lines, makes a later values(n) read throw
            ' an index exception. The method stops partway through, and the fields already set
            ' keep their new values.
            values = File.ReadAllLines(strfile)
            ' The whole first line must equal the recognition string. Nothing else in the file is
            ' checked before the fields are overwritten.
            If values(0) = StrigaRiconoscimento Then

                ta_IREQ.ValMeas = values(1)
                ' The combo text is set first so that the Select below picks the case by the unit
                ' that was saved with the file.
                CbUm_Ta_IREQ.Text = values(2)
                ' The unit is matched by the combo text. Text that matches no item leaves
                ' ValDisplay and Unit at their previous values.
                Select Case CbUm_Ta_IREQ.Text
                    ' Item 0 shows the stored value rounded to one decimal. Item 1 converts it
                    ' with Celsius_to_Fahrenheit before the same rounding.
                    Case CbUm_Ta_IREQ.Items(0)
                        ta_IREQ.ValDisplay = Arrotonda(ta_IREQ.ValMeas, 1)
                        ta_IREQ.Unit = 0
                    Case CbUm_Ta_IREQ.Items(1)
                        ta_IREQ.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(ta_IREQ.ValMeas), 1)
                        ta_IREQ.Unit = 1
                End Select
                tr_IREQ.ValMeas = values(3)
                CbUm_Tmr_IREQ.Text = values(4)
                Select Case CbUm_Tmr_IREQ.Text
                    Case CbUm_Tmr_IREQ.Items(0)
                        tr_IREQ.ValDisplay = Arrotonda(tr_IREQ.ValMeas, 1)
                        tr_IREQ.Unit = 0
                    Case CbUm_Tmr_IREQ.Items(1)
                        tr_IREQ.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(tr_IREQ.ValMeas), 1)
                        tr_IREQ.Unit = 1
                End Select
                ' Humidity has no unit combo, so its displayed value is the stored value and its
                ' Unit is not touched.
                rh_IREQ.ValMeas = values(5)
                rh_IREQ.ValDisplay = rh_IREQ.ValMeas
                va_IREQ.ValMeas = values(6)
                CbUm_Va_IREQ.Text = values(7)
                ' ValMeas stays in the stored unit and only ValDisplay is scaled. For example, 2
                ' with item 6 shows 2 × 3.6 = 7.2.
                Select Case CbUm_Va_IREQ.Text
                    ' Item 0 is the identity case, so the stored speed is always in the unit of
                    ' item 0.
                    Case CbUm_Va_IREQ.Items(0)
                        va_IREQ.ValDisplay = va_IREQ.ValMeas
                        va_IREQ.Unit = 0
                    Case CbUm_Va_IREQ.Items(1)
                        ' rhmax is 100.0, so item 1 shows the speed times 100, e.g. 0.5 becomes
                        ' 50.
                        va_IREQ.ValDisplay = va_IREQ.ValMeas * rhmax
                        va_IREQ.Unit = 1
                    Case CbUm_Va_IREQ.Items(2)
                        ' Each case multiplies by a fixed factor and records the item index as
                        ' Unit. For example, 0.5 with item 2 shows 5905.512.
                        va_IREQ.ValDisplay = va_IREQ.ValMeas * 11811.024
                        va_IREQ.Unit = 2
                    Case CbUm_Va_IREQ.Items(3)
                        va_IREQ.ValDisplay = va_IREQ.ValMeas * 196.85039
                        va_IREQ.Unit = 3
                    Case CbUm_Va_IREQ.Items(4)
                        va_IREQ.ValDisplay = va_IREQ.ValMeas * 3.2808399
                        va_IREQ.Unit = 4
                    ' With item 5, a stored 0.5 shows as 19.6850395.
                    Case CbUm_Va_IREQ.Items(5)
                        va_IREQ.ValDisplay = va_IREQ.ValMeas * 39.370079
                        va_IREQ.Unit = 5
                    Case CbUm_Va_IREQ.Items(6)
                        va_IREQ.ValDisplay = va_IREQ.ValMeas * 3.6
                        va_IREQ.Unit = 6
                    Case CbUm_Va_IREQ.Items(7)
                        va_IREQ.ValDisplay = va_IREQ.ValMeas * 1.9438445
                        va_IREQ.Unit = 7
                    Case CbUm_Va_IREQ.Items(8)
                        va_IREQ.ValDisplay = va_IREQ.ValMeas * 2.2369363
                        va_IREQ.Unit = 8
                    ' Items 9 and 10 use whole factors, so 0.25 shows as 900 and 15.
                    Case CbUm_Va_IREQ.Items(9)
                        va_IREQ.ValDisplay = va_IREQ.ValMeas * 3600.0
                        va_IREQ.Unit = 9
                    Case CbUm_Va_IREQ.Items(10)
                        va_IREQ.ValDisplay = va_IREQ.ValMeas * 60.0
                        va_IREQ.Unit = 10
                    Case CbUm_Va_IREQ.Items(11)
                        va_IREQ.ValDisplay = va_IREQ.ValMeas * 1.0936133
                        va_IREQ.Unit = 11
                End Select
                ' Rounds the shown speed to 7 decimals to drop noise from the multiplication. For
                ' example, 1.23456789 becomes 12345678.9, then 12345679, then 1.2345679.
                ' Math.Round sends exact halves to the even digit.
                va_IREQ.ValDisplay *= 10000000.0
                ' The rounding runs after the Select in every case, including item 0 and text that
                ' matches no item.
                va_IREQ.ValDisplay = Math.Round(va_IREQ.ValDisplay)
                va_IREQ.ValDisplay /= 10000000.0
                vest_IREQ.ValMeas = values(8)
                CbUm_Clo_IREQ.Text = values(9)
                Select Case CbUm_Clo_IREQ.Text
                    Case CbUm_Clo_IREQ.Items(0)
                        vest_IREQ.ValDisplay = vest_IREQ.ValMeas
                        vest_IREQ.Unit = 0
                    Case CbUm_Clo_IREQ.Items(1)
                        ' 1 clo is 0.155 m²·K/W, so 1.5 clo shows as 0.2325.
                        vest_IREQ.ValDisplay = 0.155 * vest_IREQ.ValMeas
                        vest_IREQ.Unit = 1
                End Select
                activ_IREQ.ValMeas = values(10)
                CbUm_Met_IREQ.Text = values(11)
                Select Case CbUm_Met_IREQ.Text
                    Case CbUm_Met_IREQ.Items(0)
                        activ_IREQ.ValDisplay = activ_IREQ.ValMeas
                        activ_IREQ.Unit = 0
                    Case CbUm_Met_IREQ.Items(1)
                        ' 1 met is 58.15 W/m², so 2 met shows as 116.3.
                        activ_IREQ.ValDisplay = 58.15 * activ_IREQ.ValMeas
                        activ_IREQ.Unit = 1
                End Select
                ta_RT.ValMeas = values(12)
                CbUm_Ta_RT.Text = values(13)
                Select Case CbUm_Ta_RT.Text
                    Case CbUm_Ta_RT.Items(0)
                        ta_RT.ValDisplay = Arrotonda(ta_RT.ValMeas, 1)
                        ta_RT.Unit = 0
                    Case CbUm_Ta_RT.Items(1)
                        ta_RT.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(ta_RT.ValMeas), 1)
                        ta_RT.Unit = 1
                End Select
                tr_RT.ValMeas = values(14)
                CbUm_Tmr_RT.Text = values(15)
                Select Case CbUm_Tmr_RT.Text
                    Case CbUm_Tmr_RT.Items(0)
                        tr_RT.ValDisplay = Arrotonda(tr_RT.ValMeas, 1)
                        tr_RT.Unit = 0
                    Case CbUm_Tmr_RT.Items(1)
                        tr_RT.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(tr_RT.ValMeas), 1)
                        tr_RT.Unit = 1
                End Select
                ' As in the IREQ group, humidity is copied to the display without conversion.
                rh_RT.ValMeas = values(16)
                rh_RT.ValDisplay = rh_RT.ValMeas
                va_RT.ValMeas = values(17)
                CbUm_Va_RT.Text = values(18)
                ' These are the same twelve factors as in the IREQ speed block. Adding or changing
                ' a unit means editing all three speed blocks the same way.
                Select Case CbUm_Va_RT.Text
                    Case CbUm_Va_RT.Items(0)
                        va_RT.ValDisplay = va_RT.ValMeas
                        va_RT.Unit = 0
                    Case CbUm_Va_RT.Items(1)
                        va_RT.ValDisplay = va_RT.ValMeas * rhmax
                        va_RT.Unit = 1
                    Case CbUm_Va_RT.Items(2)
                        va_RT.ValDisplay = va_RT.ValMeas * 11811.024
                        va_RT.Unit = 2
                    Case CbUm_Va_RT.Items(3)
                        va_RT.ValDisplay = va_RT.ValMeas * 196.85039
                        va_RT.Unit = 3
                    Case CbUm_Va_RT.Items(4)
                        va_RT.ValDisplay = va_RT.ValMeas * 3.2808399
                        va_RT.Unit = 4
                    Case CbUm_Va_RT.Items(5)
                        va_RT.ValDisplay = va_RT.ValMeas * 39.370079
                        va_RT.Unit = 5
                    Case CbUm_Va_RT.Items(6)
                        va_RT.ValDisplay = va_RT.ValMeas * 3.6
                        va_RT.Unit = 6
                    Case CbUm_Va_RT.Items(7)
                        va_RT.ValDisplay = va_RT.ValMeas * 1.9438445
                        va_RT.Unit = 7
                    Case CbUm_Va_RT.Items(8)
                        va_RT.ValDisplay = va_RT.ValMeas * 2.2369363
                        va_RT.Unit = 8
                    Case CbUm_Va_RT.Items(9)
                        va_RT.ValDisplay = va_RT.ValMeas * 3600.0
                        va_RT.Unit = 9
                    Case CbUm_Va_RT.Items(10)
                        va_RT.ValDisplay = va_RT.ValMeas * 60.0
                        va_RT.Unit = 10
                    Case CbUm_Va_RT.Items(11)
                        va_RT.ValDisplay = va_RT.ValMeas * 1.0936133
                        va_RT.Unit = 11
                End Select
                ' The same 7-decimal rounding as in the IREQ group is applied to the RT speed.
                va_RT.ValDisplay *= 10000000.0
                va_RT.ValDisplay = Math.Round(va_RT.ValDisplay)
                va_RT.ValDisplay /= 10000000.0
                vest_RT.ValMeas = values(19)
                CbUm_Clo_RT.Text = values(20)
                Select Case CbUm_Clo_RT.Text
                    Case CbUm_Clo_RT.Items(0)
                        vest_RT.ValDisplay = vest_RT.ValMeas
                        vest_RT.Unit = 0
                    Case CbUm_Clo_RT.Items(1)
                        vest_RT.ValDisplay = 0.155 * vest_RT.ValMeas
                        vest_RT.Unit = 1
                End Select
                activ_RT.ValMeas = values(21)
                CbUm_Met_RT.Text = values(22)
                Select Case CbUm_Met_RT.Text
                    Case CbUm_Met_RT.Items(0)
                        activ_RT.ValDisplay = activ_RT.ValMeas
                        activ_RT.Unit = 0
                    Case CbUm_Met_RT.Items(1)
                        activ_RT.ValDisplay = 58.15 * activ_RT.ValMeas
                        activ_RT.Unit = 1
                End Select
                ta_twc.ValMeas = values(23)
                CbUm_Ta_twc.Text = values(24)
                Select Case CbUm_Ta_twc.Text
                    Case CbUm_Ta_twc.Items(0)
                        ta_twc.ValDisplay = Arrotonda(ta_twc.ValMeas, 1)
                        ta_twc.Unit = 0
                    Case CbUm_Ta_twc.Items(1)
                        ta_twc.ValDisplay = Arrotonda(Celsius_to_Fahrenheit(ta_twc.ValMeas), 1)
                        ta_twc.Unit = 1
                End Select
                ' The twc speed uses the same twelve factors and the same rounding as the other
                ' two groups.
                va_twc.ValMeas = values(25)
                CbUm_Va_twc.Text = values(26)
                Select Case CbUm_Va_twc.Text
                    Case CbUm_Va_twc.Items(0)
                        va_twc.ValDisplay = va_twc.ValMeas
                        va_twc.Unit = 0
                    Case CbUm_Va_twc.Items(1)
                        va_twc.ValDisplay = va_twc.ValMeas * rhmax
                        va_twc.Unit = 1
                    Case CbUm_Va_twc.Items(2)
                        va_twc.ValDisplay = va_twc.ValMeas * 11811.024
                        va_twc.Unit = 2
                    Case CbUm_Va_twc.Items(3)
                        va_twc.ValDisplay = va_twc.ValMeas * 196.85039
                        va_twc.Unit = 3
                    Case CbUm_Va_twc.Items(4)
                        va_twc.ValDisplay = va_twc.ValMeas * 3.2808399
                        va_twc.Unit = 4
                    Case CbUm_Va_twc.Items(5)
                        va_twc.ValDisplay = va_twc.ValMeas * 39.370079
                        va_twc.Unit = 5
                    Case CbUm_Va_twc.Items(6)
                        va_twc.ValDisplay = va_twc.ValMeas * 3.6
                        va_twc.Unit = 6
                    Case CbUm_Va_twc.Items(7)
                        va_twc.ValDisplay = va_twc.ValMeas * 1.9438445
                        va_twc.Unit = 7
                    Case CbUm_Va_twc.Items(8)
                        va_twc.ValDisplay = va_twc.ValMeas * 2.2369363
                        va_twc.Unit = 8
                    Case CbUm_Va_twc.Items(9)
                        va_twc.ValDisplay = va_twc.ValMeas * 3600.0
                        va_twc.Unit = 9
                    Case CbUm_Va_twc.Items(10)
                        va_twc.ValDisplay = va_twc.ValMeas * 60.0
                        va_twc.Unit = 10
                    Case CbUm_Va_twc.Items(11)
                        va_twc.ValDisplay = va_twc.ValMeas * 1.0936133
                        va_twc.Unit = 11
                End Select
                va_twc.ValDisplay *= 10000000.0
                va_twc.ValDisplay = Math.Round(va_twc.ValDisplay)
                va_twc.ValDisplay /= 10000000.0
                ' Called only after every field of all three groups is set, and only for a
                ' recognised file.
                Ricalcola()
            Else

                ' An unrecognised file leaves every field unchanged.
                MsgBox(Dizionario.StringaTesto(480), MsgBoxStyle.Critical)

            End If
            ' Reached only when nothing threw, so a failed load leaves flag_Calcolo_severo False.
            flag_Calcolo_severo = True
        Catch ex As Exception
            ' Any failure from reading, indexing or assigning goes to the caller. Nothing is
            ' rolled back, so a partly loaded file leaves a mix of old and new field values.
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Starts in CartellaDiLavoro and lists only .cld files. Cancelling the dialog loads nothing.
    ''' </summary>
    Private Sub ApriFile()

        With OpenFileDialog1
            .InitialDirectory = CartellaDiLavoro
            .Filter = "cld files (*.cld)|*.cld"
            ' Index 1 selects the first and only entry of the filter string.
            .FilterIndex = 1
        End With

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' FileName holds the full chosen path. Exceptions from ApriFileAuto are not caught
            ' here, so they reach this method's caller.
            ApriFileAuto(OpenFileDialog1.FileName)
        End If

    End Sub

    Private Sub ToolStripButton5_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        ' Closing the form ends the calculator window. Any FormClosing handler still gets the
        ' chance to run.
        Me.Close()
    End Sub

#End Region
    ''' <summary>
    ''' Aggiorna le variabili di applicazione per i vari indici
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AggiornaValori()
        ' var_app is one shared buffer reused by all three calculations. Each block must fill it
        ' right before its own Calc call, because the next block overwrites it.
        var_app(0) = ta_IREQ.ValMeas
        ' Both full groups use the same slot order: slot 0 for temperature, 1 for the second
        ' temperature, 2 for humidity, 3 for speed, 4 for clothing and 5 for activity. The twc
        ' block depends on slots 0 and 3 being temperature and speed.
        var_app(1) = tr_IREQ.ValMeas
        var_app(2) = rh_IREQ.ValMeas
        var_app(3) = va_IREQ.ValMeas
        var_app(4) = vest_IREQ.ValMeas
        ' The calculation receives activity in W/m². Activity is stored in met and scaled here,
        ' e.g. 1.2 met becomes 69.78.
        var_app(5) = activ_IREQ.ValMeas * 58.15
        ' CalcIREQ runs while var_app holds only IREQ values. Moving this call below the RT
        ' assignments would feed it RT inputs.
        CalcIREQ()

        ' The RT block overwrites all six slots, so nothing from the IREQ group is left in var_app
        ' after this block.
        var_app(0) = ta_RT.ValMeas
        var_app(1) = tr_RT.ValMeas
        var_app(2) = rh_RT.ValMeas
        var_app(3) = va_RT.ValMeas
        var_app(4) = vest_RT.ValMeas
        ' The activity is scaled the same way as for IREQ. For example, 2 met is passed as 116.3.
        var_app(5) = activ_RT.ValMeas * 58.15
        CalcRT_1()

        ' Only slots 0 and 3 are refilled. Slots 1, 2, 4 and 5 still hold the recovery-time inputs
        ' when CalcWCI runs.
        var_app(0) = ta_twc.ValMeas
        ' For example, with twc temperature −10 and speed 5, CalcWCI sees −10 and 5 in slots 0 and
        ' 3, plus the RT values in the other slots.
        var_app(3) = va_twc.ValMeas
        ' CalcWCI must stay last. If it ran before CalcRT_1, slots 1, 2, 4 and 5 would hold IREQ
        ' values instead.
        CalcWCI()

        ' Cleared only after all three calculations have run.
        fg_AggiornaValori = False
    End Sub
    ''' <summary>
    ''' The tabs' buttons run Ricalcola first, then rebuild var_app and rerun the three calculations.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button1.Click, Button2.Click, Button3.Click
        ' All three buttons share this handler. Whichever tab's button is pressed, all three
        ' calculations are rerun.
        Ricalcola()
        AggiornaValori()
    End Sub
#End Region

End Class
