Imports System.ComponentModel.Design
''' <summary>
''' Calculator for the theoretical mean daylight factor. Each input is a tipomisura. ValMeas feeds
''' the formula and is refreshed on every text change. The Min/Max clamp is applied only when Enter
''' is pressed in that box.
''' </summary>
Public Class FormCalcolatriceFLD_Teorico
    Private Structure tipomisura
        Dim Unit As Integer
        'Unit contiene il numero corrispondente all'ID nella tabella unita_misura 
        Dim ValDisplay As Double
        'ValDisplay è il valore utilizzato nella visualizzazione e nell'immissione valori
        Dim ValMeas As Double
        'ValMeas è il valore da utilizzare nei calcoli
        Dim Min As Double
        'Valorizzato secondo le specifiche della norma
        Dim Max As Double
        'Valorizzato secondo le specifiche della norma
    End Structure
    ''' <summary>
    ''' This flag is shared by all six boxes. KeyDown sets it and the KeyPress that follows for the
    ''' same key reads it, so every KeyDown must reset it first.
    ''' </summary>
    Dim nonNumberEntered As Boolean
    Dim Area_Finestre As tipomisura
    Dim Fat_Trasmissione As tipomisura
    Dim Fat_Riflessione As tipomisura
    Dim Area_Totale As tipomisura
    Dim Fat_Finestra As tipomisura
    Dim Fat_Psi As tipomisura
    ''' <summary>
    ''' Every input starts at its Min and the result is computed once at the end. With the window
    ''' area at 0, the first result shown is 0. Assigning each TextBox.Text here also raises
    ''' TextChanged, which parses the same value back into ValMeas.
    ''' </summary>
    Private Sub FormCalcolatriceFLD_Teorico_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Dizionario.StringaTesto(812) 'LLD Medio 
        Label1.Text = Dizionario.StringaTesto(811) 'CALCOLATRICE LLD Medio
        Label2.Text = Dizionario.StringaTesto(812) 'LLD Medio 
        Label3.Text = Dizionario.StringaTesto(813) 'Calcola il valore della LLD media teorica.

        Label10.Text = Dizionario.StringaTesto(814) 'Area finestre:
        Label11.Text = Dizionario.StringaTesto(815) 'Fattore di trasmissione:
        Label12.Text = Dizionario.StringaTesto(816) 'Fattore di riflessione:
        Label13.Text = Dizionario.StringaTesto(817) 'Area totale:
        Label14.Text = Dizionario.StringaTesto(818) 'Fattore finestra:
        Label15.Text = Dizionario.StringaTesto(819) 'Fattore correzione vento:

        Button2.Text = Dizionario.StringaTesto(822) 'Fattore di trasmissione:
        Button3.Text = Dizionario.StringaTesto(822) 'Fattore di riflessione:
        Button5.Text = Dizionario.StringaTesto(822) 'Fattore finestra:
        Button6.Text = Dizionario.StringaTesto(822) 'Fattore correzione vento:

        'Area finestre
        Area_Finestre.Max = 1000
        Area_Finestre.Min = 0
        Area_Finestre.ValDisplay = Area_Finestre.Min
        Area_Finestre.ValMeas = Area_Finestre.ValDisplay
        TextBox1.Text = Area_Finestre.ValDisplay
        'Fattore di trasmissione
        Fat_Trasmissione.Max = 1
        Fat_Trasmissione.Min = 0.01
        Fat_Trasmissione.ValDisplay = Fat_Trasmissione.Min
        Fat_Trasmissione.ValMeas = Fat_Trasmissione.ValDisplay
        TextBox2.Text = Fat_Trasmissione.ValDisplay
        'Fattore di riflessione
        Fat_Riflessione.Max = 1
        Fat_Riflessione.Min = 0.1
        Fat_Riflessione.ValDisplay = Fat_Riflessione.Min
        Fat_Riflessione.ValMeas = Fat_Riflessione.ValDisplay
        TextBox3.Text = Fat_Riflessione.ValDisplay
        'Area totale
        Area_Totale.Max = 10000
        Area_Totale.Min = 1
        Area_Totale.ValDisplay = Area_Totale.Min
        Area_Totale.ValMeas = Area_Totale.ValDisplay
        TextBox4.Text = Area_Totale.ValDisplay
        'Fattore finestra
        Fat_Finestra.Max = 0.6
        Fat_Finestra.Min = 0.05
        Fat_Finestra.ValDisplay = Fat_Finestra.Min
        Fat_Finestra.ValMeas = Fat_Finestra.ValDisplay
        TextBox5.Text = Fat_Finestra.ValDisplay
        'Fattore correzione vento
        Fat_Psi.Max = 1
        Fat_Psi.Min = 0.1
        Fat_Psi.ValDisplay = Fat_Psi.Min
        Fat_Psi.ValMeas = Fat_Psi.ValDisplay
        TextBox6.Text = Fat_Psi.ValDisplay
        'Calcola e visualizza il valore risultante dell' LLD
        CalcolaFLD_Teorico()
    End Sub
    ''' <summary>
    ''' Rounds to ncifre decimals by scaling up, rounding to an integer and scaling back. For
    ''' example, 0.0123456 with ncifre 5 becomes 1234.56, then 1235, then 0.01235.
    ''' </summary>
    Private Function Arrotonda(Valx As Double, ncifre As Integer) As Double
        Dim intpow As Integer
        ' intpow is an Integer, so ncifre must stay at 9 or less. 10^10 does not fit, and the
        ' conversion throws an OverflowException.
        intpow = (10 ^ ncifre)
        Valx = Valx * intpow
        ' Math.Round without a MidpointRounding argument rounds halves to even, so a scaled 2.5
        ' becomes 2 and 3.5 becomes 4.
        Valx = Math.Round(Valx, 0)
        Valx = Valx / intpow
        Return Valx
    End Function
    ''' <summary>
    ''' The result is t * A_finestre * Fat_Finestra * psi / (A_totale * (1 - r)). For example, t
    ''' 0.7, A 10, Fat_Finestra 0.2, psi 0.8, A_totale 100 and r 0.5 give 1.12 / 50 = 0.0224. The
    ''' rounded value is written to Label4 and also returned.
    ''' </summary>
    Private Function CalcolaFLD_Teorico() As Double
        Dim Numeratore As Double
        Dim ValoreDaVisualizzare As Double
        ValoreDaVisualizzare = Area_Totale.ValMeas
        ValoreDaVisualizzare = ValoreDaVisualizzare * (1 - Fat_Riflessione.ValMeas)
        ' The denominator is 0 when r is 1, which Max allows, or when the total area text did not
        ' parse. Then the division is skipped and the 0 already held is shown instead of an
        ' infinite or NaN result.
        If ValoreDaVisualizzare <> 0 Then
            Numeratore = Fat_Trasmissione.ValMeas
            Numeratore = Numeratore * Area_Finestre.ValMeas * Fat_Finestra.ValMeas * Fat_Psi.ValMeas
            ValoreDaVisualizzare = Numeratore / ValoreDaVisualizzare
        End If
        ValoreDaVisualizzare = Arrotonda(ValoreDaVisualizzare, 5)
        Label4.Text = ValoreDaVisualizzare
        Return ValoreDaVisualizzare
    End Function
    ''' <summary>
    ''' The same key filter and Enter handling are repeated for TextBox2 to TextBox6; only the field
    ''' and the text box differ.
    ''' </summary>
    Private Sub FormCalcolatrice1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        nonNumberEntered = False
        ' Any Ctrl combination counts as non-numeric, so its character is dropped in KeyPress.
        If e.Control = True Then
            nonNumberEntered = True
        End If
        'Tasti ammessi
        If e.KeyValue <> Keys.Enter Then
            ' The allowed keys are the digits on the main row and the numpad, Backspace, minus,
            ' period and comma. Enter is exempt so that it reaches the check below.
            If (e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9) Then
                If (e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9) Then
                    If e.KeyValue <> Keys.Back Then
                        If (e.KeyValue <> Keys.Subtract) And (e.KeyValue <> Keys.OemMinus) Then
                            If (e.KeyValue <> Keys.Decimal) And (e.KeyValue <> Keys.OemPeriod) Then
                                If (e.KeyValue <> Keys.Oemcomma) Then
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' 13 is Keys.Enter. Only here is the value clamped into Min..Max and the result
        ' recalculated. Typing alone updates ValMeas through TextChanged, with no clamping and no
        ' recalculation.
        If e.KeyValue = 13 Then
            ' se è stato premuto Enter leggo dalla text e verifico che il valore sia compreso fra quelli ammessi.
            Try
                Area_Finestre.ValDisplay = CDbl(TextBox1.Text)
            Catch ex As Exception
                ' Text that CDbl cannot parse, such as an empty box or a lone minus, becomes 0.
                ' The lower bound then raises it to Min. For Area_Finestre the Min is 0, so the
                ' box keeps its text and 0 is used.
                Area_Finestre.ValDisplay = 0
            End Try
            'Controllo che rientri nei limiti ammessi
            If Area_Finestre.ValDisplay > Area_Finestre.Max Then
                'Se non ci rientra lo ricorreggo e visualizzo il valore ricorretto
                Area_Finestre.ValMeas = Area_Finestre.Max
                Area_Finestre.ValDisplay = Area_Finestre.Max
                ' Writing the text raises TextChanged, which parses it back into ValMeas with the
                ' same clamped value.
                TextBox1.Text = Area_Finestre.ValDisplay
            End If
            If Area_Finestre.ValDisplay < Area_Finestre.Min Then
                'Se non ci rientra lo ricorreggo e visualizzo il valore ricorretto
                Area_Finestre.ValMeas = Area_Finestre.Min
                Area_Finestre.ValDisplay = Area_Finestre.Min
                TextBox1.Text = Area_Finestre.ValDisplay
            End If
            CalcolaFLD_Teorico()
        End If
    End Sub
    Private Sub FormCalcolatrice2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        nonNumberEntered = False
        If e.Control = True Then
            nonNumberEntered = True
        End If
        'Tasti ammessi
        If e.KeyValue <> Keys.Enter Then
            If (e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9) Then
                If (e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9) Then
                    If e.KeyValue <> Keys.Back Then
                        If (e.KeyValue <> Keys.Subtract) And (e.KeyValue <> Keys.OemMinus) Then
                            If (e.KeyValue <> Keys.Decimal) And (e.KeyValue <> Keys.OemPeriod) Then
                                If (e.KeyValue <> Keys.Oemcomma) Then
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyValue = 13 Then
            ' se è stato premuto Enter leggo dalla text e verifico che il valore sia compreso fra quelli ammessi.
            Try
                Fat_Trasmissione.ValDisplay = CDbl(TextBox2.Text)
            Catch ex As Exception
                Fat_Trasmissione.ValDisplay = 0
            End Try
            'Controllo che rientri nei limiti ammessi
            If Fat_Trasmissione.ValDisplay > Fat_Trasmissione.Max Then
                'Se non ci rientra lo ricorreggo e visualizzo il valore ricorretto
                Fat_Trasmissione.ValMeas = Fat_Trasmissione.Max
                Fat_Trasmissione.ValDisplay = Fat_Trasmissione.Max
                TextBox2.Text = Fat_Trasmissione.ValDisplay
            End If
            If Fat_Trasmissione.ValDisplay < Fat_Trasmissione.Min Then
                'Se non ci rientra lo ricorreggo e visualizzo il valore ricorretto
                Fat_Trasmissione.ValMeas = Fat_Trasmissione.Min
                Fat_Trasmissione.ValDisplay = Fat_Trasmissione.Min
                TextBox2.Text = Fat_Trasmissione.ValDisplay
            End If
            CalcolaFLD_Teorico()
        End If
    End Sub
    Private Sub FormCalcolatrice3_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox3.KeyDown
        nonNumberEntered = False
        If e.Control = True Then
            nonNumberEntered = True
        End If
        'Tasti ammessi
        If e.KeyValue <> Keys.Enter Then
            If (e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9) Then
                If (e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9) Then
                    If e.KeyValue <> Keys.Back Then
                        If (e.KeyValue <> Keys.Subtract) And (e.KeyValue <> Keys.OemMinus) Then
                            If (e.KeyValue <> Keys.Decimal) And (e.KeyValue <> Keys.OemPeriod) Then
                                If (e.KeyValue <> Keys.Oemcomma) Then
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyValue = 13 Then
            ' se è stato premuto Enter leggo dalla text e verifico che il valore sia compreso fra quelli ammessi.
            Try
                Fat_Riflessione.ValDisplay = CDbl(TextBox3.Text)
            Catch ex As Exception
                Fat_Riflessione.ValDisplay = 0
            End Try
            'Controllo che rientri nei limiti ammessi
            If Fat_Riflessione.ValDisplay > Fat_Riflessione.Max Then
                'Se non ci rientra lo ricorreggo e visualizzo il valore ricorretto
                Fat_Riflessione.ValMeas = Fat_Riflessione.Max
                Fat_Riflessione.ValDisplay = Fat_Riflessione.Max
                TextBox3.Text = Fat_Riflessione.ValDisplay
            End If
            If Fat_Riflessione.ValDisplay < Fat_Riflessione.Min Then
                'Se non ci rientra lo ricorreggo e visualizzo il valore ricorretto
                Fat_Riflessione.ValMeas = Fat_Riflessione.Min
                Fat_Riflessione.ValDisplay = Fat_Riflessione.Min
                TextBox3.Text = Fat_Riflessione.ValDisplay
            End If
            CalcolaFLD_Teorico()
        End If
    End Sub
    Private Sub FormCalcolatrice4_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyDown
        nonNumberEntered = False
        If e.Control = True Then
            nonNumberEntered = True
        End If
        'Tasti ammessi
        If e.KeyValue <> Keys.Enter Then
            If (e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9) Then
                If (e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9) Then
                    If e.KeyValue <> Keys.Back Then
                        If (e.KeyValue <> Keys.Subtract) And (e.KeyValue <> Keys.OemMinus) Then
                            If (e.KeyValue <> Keys.Decimal) And (e.KeyValue <> Keys.OemPeriod) Then
                                If (e.KeyValue <> Keys.Oemcomma) Then
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyValue = 13 Then
            ' se è stato premuto Enter leggo dalla text e verifico che il valore sia compreso fra quelli ammessi.
            Try
                Area_Totale.ValDisplay = CDbl(TextBox4.Text)
            Catch ex As Exception
                Area_Totale.ValDisplay = 0
            End Try
            'Controllo che rientri nei limiti ammessi
            If Area_Totale.ValDisplay > Area_Totale.Max Then
                'Se non ci rientra lo ricorreggo e visualizzo il valore ricorretto
                Area_Totale.ValMeas = Area_Totale.Max
                Area_Totale.ValDisplay = Area_Totale.Max
                TextBox4.Text = Area_Totale.ValDisplay
            End If
            If Area_Totale.ValDisplay < Area_Totale.Min Then
                'Se non ci rientra lo ricorreggo e visualizzo il valore ricorretto
                Area_Totale.ValMeas = Area_Totale.Min
                Area_Totale.ValDisplay = Area_Totale.Min
                TextBox4.Text = Area_Totale.ValDisplay
            End If
            CalcolaFLD_Teorico()
        End If
    End Sub
    Private Sub FormCalcolatrice5_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown
        nonNumberEntered = False
        If e.Control = True Then
            nonNumberEntered = True
        End If
        'Tasti ammessi
        If e.KeyValue <> Keys.Enter Then
            If (e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9) Then
                If (e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9) Then
                    If e.KeyValue <> Keys.Back Then
                        If (e.KeyValue <> Keys.Subtract) And (e.KeyValue <> Keys.OemMinus) Then
                            If (e.KeyValue <> Keys.Decimal) And (e.KeyValue <> Keys.OemPeriod) Then
                                If (e.KeyValue <> Keys.Oemcomma) Then
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyValue = 13 Then
            ' se è stato premuto Enter leggo dalla text e verifico che il valore sia compreso fra quelli ammessi.
            Try
                Fat_Finestra.ValDisplay = CDbl(TextBox5.Text)
            Catch ex As Exception
                Fat_Finestra.ValDisplay = 0
            End Try
            'Controllo che rientri nei limiti ammessi
            If Fat_Finestra.ValDisplay > Fat_Finestra.Max Then
                'Se non ci rientra lo ricorreggo e visualizzo il valore ricorretto
                Fat_Finestra.ValMeas = Fat_Finestra.Max
                Fat_Finestra.ValDisplay = Fat_Finestra.Max
                TextBox5.Text = Fat_Finestra.ValDisplay
            End If
            If Fat_Finestra.ValDisplay < Fat_Finestra.Min Then
                'Se non ci rientra lo ricorreggo e visualizzo il valore ricorretto
                Fat_Finestra.ValMeas = Fat_Finestra.Min
                Fat_Finestra.ValDisplay = Fat_Finestra.Min
                TextBox5.Text = Fat_Finestra.ValDisplay
            End If
            CalcolaFLD_Teorico()
        End If
    End Sub
    Private Sub FormCalcolatrice6_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown
        nonNumberEntered = False
        If e.Control = True Then
            nonNumberEntered = True
        End If
        'Tasti ammessi
        If e.KeyValue <> Keys.Enter Then
            If (e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9) Then
                If (e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9) Then
                    If e.KeyValue <> Keys.Back Then
                        If (e.KeyValue <> Keys.Subtract) And (e.KeyValue <> Keys.OemMinus) Then
                            If (e.KeyValue <> Keys.Decimal) And (e.KeyValue <> Keys.OemPeriod) Then
                                If (e.KeyValue <> Keys.Oemcomma) Then
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyValue = 13 Then
            ' se è stato premuto Enter leggo dalla text e verifico che il valore sia compreso fra quelli ammessi.
            Try
                Fat_Psi.ValDisplay = CDbl(TextBox6.Text)
            Catch ex As Exception
                Fat_Psi.ValDisplay = 0
            End Try
            'Controllo che rientri nei limiti ammessi
            If Fat_Psi.ValDisplay > Fat_Psi.Max Then
                'Se non ci rientra lo ricorreggo e visualizzo il valore ricorretto
                Fat_Psi.ValMeas = Fat_Psi.Max
                Fat_Psi.ValDisplay = Fat_Psi.Max
                TextBox6.Text = Fat_Psi.ValDisplay
            End If
            If Fat_Psi.ValDisplay < Fat_Psi.Min Then
                'Se non ci rientra lo ricorreggo e visualizzo il valore ricorretto
                Fat_Psi.ValMeas = Fat_Psi.Min
                Fat_Psi.ValDisplay = Fat_Psi.Min
                TextBox6.Text = Fat_Psi.ValDisplay
            End If
            CalcolaFLD_Teorico()
        End If
    End Sub

    ''' <summary>
    ''' Runs after the KeyDown of the same box. Setting Handled drops the character that KeyDown
    ''' flagged as non-numeric.
    ''' </summary>
    Private Sub Form1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox2.KeyPress, TextBox3.KeyPress, TextBox4.KeyPress, TextBox5.KeyPress, TextBox6.KeyPress
        If nonNumberEntered = True Then
            ' E' stato premuto un tasto non numerico, metto l'evento a handled in modo
            ' che la key press non si propaghi ai vari controlli
            e.Handled = True
        Else
            'Se sono in condizioni normali vedo se serve trasformare il punto in virgola o la virgola in punto
            If Variabili.SeparatoreDecimale = "," And e.KeyChar = "." Then
                ' A typed period or comma always enters as Variabili.SeparatoreDecimale, so the
                ' box holds only that separator for CDbl to read.
                e.KeyChar = ","
            ElseIf Variabili.SeparatoreDecimale = "." And e.KeyChar = "," Then
                e.KeyChar = "."
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every edit, including the Text assignments made in Load and in the clamping code.
    ''' The value is stored unclamped, and unparsable text gives 0. The five handlers below work the
    ''' same way.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        Try
            Area_Finestre.ValMeas = CDbl(TextBox1.Text)
        Catch ex As Exception
            Area_Finestre.ValMeas = 0
        End Try
    End Sub
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        Try
            Fat_Trasmissione.ValMeas = CDbl(TextBox2.Text)
        Catch ex As Exception
            Fat_Trasmissione.ValMeas = 0
        End Try
    End Sub
    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        Try
            Fat_Riflessione.ValMeas = CDbl(TextBox3.Text)
        Catch ex As Exception
            Fat_Riflessione.ValMeas = 0
        End Try
    End Sub
    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        Try
            Area_Totale.ValMeas = CDbl(TextBox4.Text)
        Catch ex As Exception
            Area_Totale.ValMeas = 0
        End Try
    End Sub
    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles TextBox5.TextChanged
        Try
            Fat_Finestra.ValMeas = CDbl(TextBox5.Text)
        Catch ex As Exception
            Fat_Finestra.ValMeas = 0
        End Try
    End Sub
    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs) Handles TextBox6.TextChanged
        Try
            Fat_Psi.ValMeas = CDbl(TextBox6.Text)
        Catch ex As Exception
            Fat_Psi.ValMeas = 0
        End Try
    End Sub

    ''' <summary>
    ''' Opens the helper form through its default instance. Show is modeless, so this calculator
    ''' stays usable while the helper is open. The four buttons work alike.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        FormSceltaFattoreTrasmissione.Show()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        FormSceltaFattoreRiflessione.Show()
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        FormSceltaFattoreFinestra.Show()
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        FormSceltaFattorePsi.Show()
    End Sub
End Class
