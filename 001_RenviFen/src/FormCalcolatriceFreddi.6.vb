Partial Public Class FormCalcolatriceFreddi
	Inherits System.Windows.Forms.Form


#Region "Public Declarations N.B.Private Declarations"

#End Region

#Region "Local Variables"

	''' <summary>
	''' ValMeas stays in the unit of index 0 and the unit handlers never change it. ValDisplay, Min
	''' and Max follow Unit.
	''' </summary>
	Private Structure Tipomisura
		Public Unit As Integer
		Public ValDisplay As Double
		Public ValMeas As Double
		Public Min As Double
		Public Max As Double
	End Structure

#End Region


#Region "LOAD AND PRELIMS"

#End Region

#Region "DRAW BRANDED FORM"

#End Region

#Region "EVENT HANDLER"
	''' <summary>
	''' Selezione dell'utente in CbVa al RT
	''' Rileggo il valore in precedenza, lo converto nelle nuove unità spuntate
	''' Visualizzo il risultato
	''' </summary>
	''' <param name="sender">CB ove come 1 valore</param>
	Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbUm_Va_RT.SelectedIndexChanged
		' Converting from ValMeas, not from the previous display, keeps rounding from piling up
		' over repeated switches. Unit starts at 0, so picking index 0 first does nothing.
		If (va_RT.Unit <> CbUm_Va_RT.SelectedIndex) Then
			va_RT.Unit = CbUm_Va_RT.SelectedIndex
			' An index with no case, such as -1, updates Unit but keeps the previous ValDisplay,
			' Min and Max, and Ricalcola still runs.
			Select Case va_RT.Unit
				Case 0
					va_RT.ValDisplay = va_RT.ValMeas
					va_RT.Min = 0
					' Each Max is vamax times that case's factor, e.g. 50 × 3.6 = 180. Only this
					' case follows a change to vamax.
					va_RT.Max = vamax
				Case 1
					' rhmax serves here as the factor 100, so changing it also alters this
					' conversion.
					va_RT.ValDisplay = va_RT.ValMeas * rhmax
					va_RT.Min = 0
					va_RT.Max = 5000
				Case 2
					va_RT.ValDisplay = va_RT.ValMeas * 11811.024
					va_RT.Min = 0
					va_RT.Max = 590551.2
				Case 3
					va_RT.ValDisplay = va_RT.ValMeas * 196.85039
					va_RT.Min = 0
					va_RT.Max = 9842.5195
				Case 4
					va_RT.ValDisplay = va_RT.ValMeas * 3.2808399
					va_RT.Min = 0
					va_RT.Max = 164.04199500000001
				Case 5
					va_RT.ValDisplay = va_RT.ValMeas * 39.370079
					va_RT.Min = 0
					va_RT.Max = 1968.5039499999998
				Case 6
					va_RT.ValDisplay = va_RT.ValMeas * 3.6
					va_RT.Min = 0
					va_RT.Max = 180
				Case 7
					va_RT.ValDisplay = va_RT.ValMeas * 1.9438445
					va_RT.Min = 0
					va_RT.Max = 97.192225
				Case 8
					va_RT.ValDisplay = va_RT.ValMeas * 2.2369363
					va_RT.Min = 0
					va_RT.Max = 111.84681499999999
				Case 9
					va_RT.ValDisplay = va_RT.ValMeas * 3600
					va_RT.Min = 0
					va_RT.Max = 180000
				Case 10
					va_RT.ValDisplay = va_RT.ValMeas * 60
					va_RT.Min = 0
					va_RT.Max = 3000
				Case 11
					va_RT.ValDisplay = va_RT.ValMeas * 1.0936133
					va_RT.Min = 0
					va_RT.Max = 54.680665


			End Select

			' Rounds to seven decimals, e.g. 0.123456789 becomes 0.1234568.
			va_RT.ValDisplay *= 10000000
			va_RT.ValDisplay = Math.Round(va_RT.ValDisplay)
			va_RT.ValDisplay /= 10000000
			Ricalcola()
		End If

	End Sub

	''' <summary>
	''' Selezione dell'utente in CbClo al RT
	''' Rileggo il valore in precedenza, lo converto nelle nuove unità spuntate
	''' Visualizzo il risultato
	''' </summary>
	''' <param name="sender">CB ove come 1 valore</param>
	Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbUm_Clo_RT.SelectedIndexChanged

		If (vest_RT.Unit <> CbUm_Clo_RT.SelectedIndex) Then
			vest_RT.Unit = CbUm_Clo_RT.SelectedIndex
			Select Case vest_RT.Unit
				Case 0
					vest_RT.ValDisplay = Arrotonda(vest_RT.ValMeas, 1)
					vest_RT.Min = 0.5
					vest_RT.Max = 9.0
				Case 1
					vest_RT.ValDisplay = Arrotonda(0.155 * vest_RT.ValMeas, 3)
					' These limits are 0.5 and 9 times 0.155.
					vest_RT.Min = Arrotonda(0.0775, 3)
					vest_RT.Max = Arrotonda(1.395, 3)
			End Select
			Ricalcola()
		End If


	End Sub

	''' <summary>
	''' Selezione dell'utente in CbMet al RT
	''' Rileggo il valore in precedenza, lo converto nelle nuove unità spuntate
	''' Visualizzo il risultato
	''' </summary>
	''' <param name="sender">CB ove come 1 valore</param>
	Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbUm_Met_RT.SelectedIndexChanged
		If (activ_RT.Unit <> CbUm_Met_RT.SelectedIndex) Then
			activ_RT.Unit = CbUm_Met_RT.SelectedIndex

			Select Case activ_RT.Unit
				Case 0
					activ_RT.ValDisplay = Arrotonda(activ_RT.ValMeas, 1)
					activ_RT.Min = 1
					activ_RT.Max = activmax
				Case 1
					activ_RT.ValDisplay = Arrotonda(58.15 * activ_RT.ValMeas, 3)
					' These limits are 1 and activmax (10) times 58.15.
					activ_RT.Min = Arrotonda(58.15, 3)
					activ_RT.Max = Arrotonda(581.5, 3)
			End Select
			Ricalcola()
		End If
	End Sub


	Private Sub Label44_Click(sender As Object, e As EventArgs) Handles Lb_Tmr_IREQ.Click
	End Sub


#End Region

#Region "TIMER"

#End Region

#Region "FUNZIONI DI CALCOLO SELEZIONI di UNITA DI MISURA"

#End Region


End Class
