' Handles input, inverse solving, printing and saving for a form whose six inputs feed
' Calcolo_PMV. Each input text box parses its text into a ValMeas kept in one stored unit,
' converting out of the unit chosen by its Unit code. The PMV track bar works backwards. It scans
' the variable picked by the radio buttons until Calcolo_PMV gives the target PMV, writes the
' value it finds back to that variable's text box, which re-runs the box's handler, and then
' recalculates and fills the result labels. The radio buttons only redraw the chart for the chosen
' variable, and the save button writes the stored values and result labels as lines of a .pmv
' file.
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports System.Math
Partial Public Class FormCalcolatriceModerati
    Inherits System.Windows.Forms.Form

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        Try
            va.ValMeas = Convert.ToDouble(TextBox5.Text)
        Catch ex As Exception
            va.ValMeas = 0
        End Try

        Select Case va.Unit
            Case 1
                va.ValMeas /= 100 '1cm = 0.01m
            Case 2
                va.ValMeas /= 11811.024
            Case 3
                va.ValMeas /= 196.85039
            Case 4
                va.ValMeas /= 3.2808399 '1ft = 0.3048m
            Case 5
                va.ValMeas /= 39.370079 '1in = 0.0254m
            Case 6
                va.ValMeas /= 3.6 '1Km/h = 1/3.6m/s
            Case 7
                va.ValMeas /= 1.9438445 '1kn = 0.514444(444...)m/s = 5.1444.../10m/s
            Case 8
                va.ValMeas /= 2.2369363 '1mph = 0.44704m/s
            Case 9
                va.ValMeas /= 3600 '1h = 3600s
            Case 10
                va.ValMeas /= 60 '1min = 60s
            Case 11
                va.ValMeas /= 1.0936133 '1y = 0.9144m
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same parse-or-zero rule. With Unit 1 the number goes through Fahrenheit_to_Celsius
    ''' before it is stored; Unit 0 stores it as typed.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Try
            ta.ValMeas = Convert.ToDouble(TextBox1.Text)
        Catch ex As Exception
            ta.ValMeas = 0
        End Try

        Select Case ta.Unit
            Case 1
                ta.ValMeas = Fahrenheit_to_Celsius(ta.ValMeas)
        End Select
    End Sub

    ''' <summary>
    ''' Works the same way as TextBox1's handler, but for tr.
    ''' </summary>
    Private Sub TextBox8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.TextChanged
        Try
            tr.ValMeas = Convert.ToDouble(TextBox8.Text)
        Catch ex As Exception
            tr.ValMeas = 0
        End Try

        Select Case tr.Unit
            Case 1
                tr.ValMeas = Fahrenheit_to_Celsius(tr.ValMeas)
        End Select
    End Sub

    ''' <summary>
    ''' With Unit 1 the typed figure is divided by 0.155, so 0.31 becomes 2.0 in ValMeas. The track
    ''' bar multiplies by 0.155 to show it again.
    ''' </summary>
    Private Sub TextBox10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox10.TextChanged
        Try
            vest.ValMeas = Convert.ToDouble(TextBox10.Text)
        Catch ex As Exception
            vest.ValMeas = 0
        End Try

        Select Case vest.Unit
            Case 1

                vest.ValMeas /= 0.155 '1clo = 0.155Km2°C/W

        End Select
    End Sub

    ''' <summary>
    ''' With Unit 1 the typed figure is divided by 58.15, so 116.3 becomes 2.0. Every Calcolo_PMV
    ''' call in this file multiplies activ.ValMeas by 58.15 again, so ValMeas must stay in the
    ''' divided unit.
    ''' </summary>
    Private Sub TextBox11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox11.TextChanged
        Try
            activ.ValMeas = Convert.ToDouble(TextBox11.Text)
        Catch ex As Exception
            activ.ValMeas = 0
        End Try

        Select Case activ.Unit
            Case 1

                activ.ValMeas /= 58.15 'ttp://www.engineeringtoolbox.com/metabolic-heat-persons-d_706.html

        End Select
    End Sub

    ''' <summary>
    ''' Solves for the input picked by RadioButton1 to 6 so that Calcolo_PMV gives the PMV set on
    ''' the track bar, whose integer Value is ten times the target PMV: for example, -5 means -0.5.
    ''' Each branch steps the variable from tao to tf, holds the other inputs at their stored
    ''' values, and stops at the first step where Arrotonda(PMV, 1) * 10 equals Value. If no step
    ''' matches, a boundary value is used instead.
    ''' </summary>
    Private Sub TrackBar_PMV_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_PMV.Scroll
        Dim tao, tf, vaof, vaf, uro, urf, tro, trf, t0o, t0f, vesto, vestf, actiov, activf, i As Double

        If (RadioButton1.Checked = True) Then 'tao

            tao = -30
            tf = 70

            ' With a step of 0.1 over -30 to 70, one scroll event can make about 1000 Calcolo_PMV
            ' calls. The Double counter accumulates the step, so i is passed through Arrotonda
            ' before it is stored.
            For i = tao To tf Step 0.1
                Calcolo_PMV(ur, i, tr.ValMeas, va.ValMeas, vest.ValMeas, activ.ValMeas * 58.15, rend)
                ' PMV is read from the form after each call, so the scan depends on Calcolo_PMV
                ' updating it.
                vaof = Arrotonda(PMV, 1)
                vaof *= 10
                If vaof = TrackBar_PMV.Value Then Exit For
            Next

            ' This is stored before the boundary check so that a match is kept; the check below
            ' overwrites it only when the loop ran out.
            ta.ValMeas = Arrotonda(i, 1) 'ta.Valmeas!!!!

            ' After a full run the counter ends past tf. PMV at tf then decides the result: if
            ' even tf gives a value below the target, tf is used, otherwise tao. For example, a
            ' target of 30 with PMV 2.4 at 70 gives 70.
            If i >= tf Then
                Calcolo_PMV(ur, tf, tr.ValMeas, va.ValMeas, vest.ValMeas, activ.ValMeas * 58.15, rend)
                vaof = Arrotonda(PMV, 1)
                vaof *= 10
                If vaof < TrackBar_PMV.Value Then
                    ta.ValMeas = Arrotonda(tf, 2)
                Else
                    ta.ValMeas = Arrotonda(tao, 2)
                End If
            End If

            ' Converts the result back to the unit the user sees; Unit 0 is shown as stored.
            Select Case ta.Unit

                Case 0
                    ta.ValDisplay = ta.ValMeas
                Case 1
                    ta.ValDisplay = Celsius_to_Fahrenheit(ta.ValMeas)

            End Select

            ta.ValDisplay = Arrotonda(ta.ValDisplay, 1)
            ' Assigning Text raises TextBox1_TextChanged when the text differs, which parses the
            ' one-decimal display value back into ta.ValMeas. The final calculation below
            ' therefore uses that value.
            TextBox1.Text = ta.ValDisplay
            ' Redraws the chart for variable index 1, the same index the radio button handlers
            ' use.
            CreateChart1(1)
        ElseIf (RadioButton2.Checked = True) Then 'tr

            ' Runs the same scan as the first branch, with i in the tr argument position while
            ' ta.ValMeas stays fixed.
            tao = -30
            tf = 70

            For i = tao To tf Step 0.1
                Calcolo_PMV(ur, ta.ValMeas, i, va.ValMeas, vest.ValMeas, activ.ValMeas * 58.15, rend)
                vaof = Arrotonda(PMV, 1)
                vaof *= 10
                If vaof = TrackBar_PMV.Value Then Exit For
            Next

            tr.ValMeas = Arrotonda(i, 1)

            If i >= tf Then
                Calcolo_PMV(ur, ta.ValMeas, tf, va.ValMeas, vest.ValMeas, activ.ValMeas * 58.15, rend)
                vaof = Arrotonda(PMV, 1)
                vaof *= 10
                If vaof < TrackBar_PMV.Value Then
                    tr.ValMeas = Arrotonda(tf, 2)
                Else
                    tr.ValMeas = Arrotonda(tao, 2)
                End If
            End If

            Select Case tr.Unit
                Case 0
                    tr.ValDisplay = tr.ValMeas
                Case 1
                    tr.ValDisplay = Celsius_to_Fahrenheit(tr.ValMeas)
            End Select

            tr.ValDisplay = Arrotonda(tr.ValDisplay, 1)
            ' Raises TextBox8_TextChanged, which reads the shown value back into tr.ValMeas.
            TextBox8.Text = tr.ValDisplay
            CreateChart1(2)
        ElseIf (RadioButton3.Checked = True) Then 'va

            tao = 0
            tf = 2

            ' Scans 0 to 2 in steps of 0.01, which is about 200 calls.
            For i = tao To tf Step 0.01
                Calcolo_PMV(ur, ta.ValMeas, tr.ValMeas, i, vest.ValMeas, activ.ValMeas * 58.15, rend)
                vaof = Arrotonda(PMV, 1)
                vaof *= 10
                If vaof = TrackBar_PMV.Value Then Exit For
            Next

            va.ValMeas = Arrotonda(i, 2)

            ' Here the fallback evaluates PMV at tao rather than tf, and the choice is reversed:
            ' if PMV at 0 is already below the target, 0 is kept, otherwise tf is used.
            If i >= tf Then
                Calcolo_PMV(ur, ta.ValMeas, tr.ValMeas, tao, vest.ValMeas, activ.ValMeas * 58.15, rend)
                vaof = Arrotonda(PMV, 1)
                vaof *= 10
                If vaof < TrackBar_PMV.Value Then
                    va.ValMeas = Arrotonda(tao, 2)
                Else
                    va.ValMeas = Arrotonda(tf, 2)
                End If
            End If

            ' Each factor is the one TextBox5_TextChanged divides by, so the shown value is
            ' ValMeas times the factor: for example, 0.25 with Unit 6 shows as 0.9.
            Select Case va.Unit
                Case 0
                    va.ValDisplay = va.ValMeas
                Case 1
                    va.ValDisplay = va.ValMeas * 100
                Case 2
                    va.ValDisplay = va.ValMeas * 11811.024
                Case 3
                    va.ValDisplay = va.ValMeas * 196.85039
                Case 4
                    va.ValDisplay = va.ValMeas * 3.2808399
                Case 5
                    va.ValDisplay = va.ValMeas * 39.370079
                Case 6
                    va.ValDisplay = va.ValMeas * 3.6
                Case 7
                    va.ValDisplay = va.ValMeas * 1.9438445
                Case 8
                    va.ValDisplay = va.ValMeas * 2.2369363
                Case 9
                    va.ValDisplay = va.ValMeas * 3600
                Case 10
                    va.ValDisplay = va.ValMeas * 60
                Case 11
                    va.ValDisplay = va.ValMeas * 1.0936133

            End Select

            ' Rounds to seven decimals by scaling. For example, 0.123456789 becomes 1234567.89,
            ' Round gives 1234568 (Math.Round sends exact halves to the even neighbour), and
            ' dividing gives 0.1234568. This keeps products of the conversion factors short in the
            ' text box.
            va.ValDisplay *= 10 ^ 7

            va.ValDisplay = Round(va.ValDisplay)

            va.ValDisplay /= 10 ^ 7

            ' Raises TextBox5_TextChanged, which divides the shown number by the same factor and
            ' stores the result in va.ValMeas.
            TextBox5.Text = va.ValDisplay
            CreateChart1(3)
        ElseIf (RadioButton4.Checked = True) Then 'ur

            tao = 0
            tf = 100

            ' ur is the first Calcolo_PMV argument and is scanned from 0 to 100 in steps of 0.1.
            For i = tao To tf Step 0.1
                Calcolo_PMV(i, ta.ValMeas, tr.ValMeas, va.ValMeas, vest.ValMeas, activ.ValMeas * 58.15, rend)
                vaof = Arrotonda(PMV, 1)
                vaof *= 10
                If vaof = TrackBar_PMV.Value Then Exit For
            Next

            ' ur has no unit code, so it is written to TextBox4 unconverted.
            ur = Arrotonda(i, 1)

            If i >= tf Then
                Calcolo_PMV(tf, ta.ValMeas, tr.ValMeas, va.ValMeas, vest.ValMeas, activ.ValMeas * 58.15, rend)
                vaof = Arrotonda(PMV, 1)
                vaof *= 10
                If vaof < TrackBar_PMV.Value Then
                    ur = Arrotonda(tf, 2)
                Else
                    ur = Arrotonda(tao, 2)
                End If
            End If

            CreateChart1(4)
            TextBox4.Text = ur
            CreateChart1(4)
        ElseIf (RadioButton5.Checked = True) Then 'vest
            tao = 0
            tf = 3

            ' Scans 0 to 3 in steps of 0.01, in the stored unit of vest.
            For i = tao To tf Step 0.01
                Calcolo_PMV(ur, ta.ValMeas, tr.ValMeas, va.ValMeas, i, activ.ValMeas * 58.15, rend)
                vestf = Arrotonda(PMV, 1)
                vestf *= 10
                If vestf = TrackBar_PMV.Value Then Exit For
            Next

            vest.ValMeas = Arrotonda(i, 2)

            If i >= tf Then
                Calcolo_PMV(ur, ta.ValMeas, tr.ValMeas, va.ValMeas, tf, activ.ValMeas * 58.15, rend)
                vestf = Arrotonda(PMV, 1)
                vestf *= 10
                If vestf < TrackBar_PMV.Value Then
                    vest.ValMeas = Arrotonda(tf, 2)
                Else
                    vest.ValMeas = Arrotonda(tao, 2)
                End If
            End If

            ' Unit 1 reverses the division by 0.155 in TextBox10_TextChanged: for example, 2.0
            ' shows as 0.31.
            Select Case vest.Unit
                Case 0
                    vest.ValDisplay = vest.ValMeas
                Case 1
                    vest.ValDisplay = vest.ValMeas * 0.155
            End Select

            vest.ValDisplay = Arrotonda(vest.ValDisplay, 2)
            ' Raises TextBox10_TextChanged, so vest.ValMeas becomes the two-decimal display value
            ' converted back.
            TextBox10.Text = vest.ValDisplay
            CreateChart1(5)
        ElseIf (RadioButton6.Checked = True) Then 'activ
            tao = 0
            tf = 4

            For i = tao To tf Step 0.01
                ' i is in the stored unit of activ, so the call receives i * 58.15, the same
                ' scaling the other calls apply to activ.ValMeas.
                Calcolo_PMV(ur, ta.ValMeas, tr.ValMeas, va.ValMeas, vest.ValMeas, i * 58.15, rend)
                activf = Arrotonda(PMV, 1)
                activf *= 10
                If activf = TrackBar_PMV.Value Then Exit For
            Next

            activ.ValMeas = Arrotonda(i, 2)

            If i >= tf Then
                Calcolo_PMV(ur, ta.ValMeas, tr.ValMeas, va.ValMeas, vest.ValMeas, tf * 58.15, rend)
                activf = Arrotonda(PMV, 1)
                activf *= 10
                If activf < TrackBar_PMV.Value Then
                    activ.ValMeas = Arrotonda(tf, 2)

                Else
                    activ.ValMeas = Arrotonda(tao, 2)
                End If
            End If

            ' Unit 1 shows ValMeas * 58.15, the inverse of TextBox11_TextChanged: for example, 1.2
            ' shows as 69.78.
            Select Case activ.Unit
                Case 0
                    activ.ValDisplay = activ.ValMeas
                Case 1
                    activ.ValDisplay = activ.ValMeas * 58.15
            End Select

            activ.ValDisplay = Arrotonda(activ.ValDisplay, 2)
            TextBox11.Text = activ.ValDisplay
            CreateChart1(6)
        End If

        ' Runs once more with every stored value, including any value re-read by a TextChanged
        ' handler above, and fills the result labels from the fields read after the call.
        Calcolo_PMV(ur, ta.ValMeas, tr.ValMeas, va.ValMeas, vest.ValMeas, activ.ValMeas * 58.15, rend)
        Dim Pasat As Double = Pa / 1000 'Pa to kPa
        ' Keeps three decimals in kPa, so 2338.8 Pa shows as 2.339.
        Pasat = Arrotonda(Pasat, 3)
        Lb_val10.Text = Pasat
        Dim sa, sa1 As Double
        sa = Arrotonda(Hcf, 2)
        sa1 = Arrotonda(Tcl, 2)
        Dim sa2 = Arrotonda(fcl, 2)
        Dim sa3 = Arrotonda(Hl1, 2)
        Dim sa4 = Arrotonda(Hl2, 2)
        Dim sa5 = Arrotonda(Hl3, 2)
        Dim sa6 = Arrotonda(Hl4, 2)
        Dim sa7 = Arrotonda(Hl5, 2)
        Dim sa8 = Arrotonda(Hl6, 2)

        ' Labels are filled in the order fcl, Hcf, Tcl, then Hl1 to Hl6. ToolStripButton3_Click
        ' saves Lb_val01 to Lb_val10 in that same order.
        Lb_val01.Text = sa2
        Lb_val02.Text = sa
        Lb_val03.Text = sa1
        Lb_val04.Text = sa3
        Lb_val05.Text = sa4
        Lb_val06.Text = sa5
        Lb_val07.Text = sa6
        Lb_val08.Text = sa7
        Lb_val09.Text = sa8

        Dim sa9 = Arrotonda(PMV, 1)
        Dim sa10 = Arrotonda(PPD, 1) '% Valore assoluto

        ' Label40 gets PMV and Label41 gets PPD; the save handler writes Label41 before Label40.
        Label40.Text = sa9
        Label41.Text = sa10
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires on the button being cleared, so the Checked test redraws only
    ''' once, for the newly chosen variable. The indexes 1 to 6 match the track bar branches.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked Then
            CreateChart1(1)
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then
            CreateChart1(2)
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked Then
            CreateChart1(3)
        End If
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked Then
            CreateChart1(4)
        End If
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked Then
            CreateChart1(5)
        End If
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        If RadioButton6.Checked Then
            CreateChart1(6)
        End If
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads on from the shared objStreamToPrint, so each call continues where the previous page
    ''' stopped. Lines per page is the margin height divided by the font line height: a 900-unit
    ''' height with an 18-unit line gives 50. Text starts at a fixed 50, 50.
    ''' </summary>
    Private Sub objPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim intCounter As Integer = 0
        Dim sngLinesPerPage As Single = 0.0
        Dim sngTopMargin As Single = 0.0
        Dim sngLeftMargin As Single = 0.0
        Dim sngYPosition As Single = 0.0

        sngTopMargin = 50.0F
        sngLeftMargin = 50.0F
        sngLinesPerPage = e.MarginBounds.Height / objPrintFont.GetHeight(e.Graphics)

        Dim strLinTempo1 As String = vbNullString
        strLinTempo1 = objStreamToPrint.ReadLine
        While intCounter < sngLinesPerPage And strLinTempo1 IsNot Nothing
            sngYPosition = sngTopMargin + (intCounter * objPrintFont.GetHeight(e.Graphics))
            e.Graphics.DrawString(strLinTempo1, objPrintFont, Brushes.Black, sngLeftMargin, sngYPosition, New StringFormat)
            intCounter = intCounter + 1
            ' The next line is read only when it fits on this page. Otherwise, if more text
            ' follows, the last printed line stays in strLinTempo1, which keeps HasMorePages True,
            ' and the next page reads on from the stream.
            If intCounter < sngLinesPerPage Then
                strLinTempo1 = objStreamToPrint.ReadLine
            ElseIf objStreamToPrint.Peek() = -1 Then
                ' This is reached only on a full page whose stream is at its end (Peek returns
                ' -1). Clearing the line stops an empty extra page from being requested.
                strLinTempo1 = Nothing
            End If
        End While
        ' Setting HasMorePages to True makes the print system raise this handler again for the
        ' next page.
        If strLinTempo1 IsNot Nothing Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ApriFile()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        ' Builds the .pmv text one value per line, starting with StrigaRiconoscimento. Any code
        ' that reads these files depends on this exact line order.
        Dim Str2Save As String
        Str2Save = StrigaRiconoscimento & Environment.NewLine

        ' Values are saved in their stored ValMeas units, each followed by the selection of its
        ' unit combo box. The & operator formats numbers with the current culture.
        Str2Save += ta.ValMeas & Environment.NewLine
        Str2Save += ComboBox1.SelectedItem & Environment.NewLine

        Str2Save += tr.ValMeas & Environment.NewLine
        Str2Save += ComboBox6.SelectedItem & Environment.NewLine

        Str2Save += va.ValMeas & Environment.NewLine
        Str2Save += ComboBox4.SelectedItem & Environment.NewLine

        ' ur is saved with no unit line after it.
        Str2Save += ur & Environment.NewLine

        Str2Save += t0.ValMeas & Environment.NewLine
        Str2Save += ComboBox5.SelectedItem & Environment.NewLine

        Str2Save += vest.ValMeas & Environment.NewLine
        Str2Save += ComboBox2.SelectedItem & Environment.NewLine

        Str2Save += activ.ValMeas & Environment.NewLine
        Str2Save += ComboBox3.SelectedItem & Environment.NewLine

        ' Computed results are saved as the label text, which is already rounded for display.
        Str2Save += Lb_val01.Text & Environment.NewLine
        Str2Save += Lb_val02.Text & Environment.NewLine
        Str2Save += Lb_val03.Text & Environment.NewLine
        Str2Save += Lb_val04.Text & Environment.NewLine
        Str2Save += Lb_val05.Text & Environment.NewLine
        Str2Save += Lb_val06.Text & Environment.NewLine
        Str2Save += Lb_val07.Text & Environment.NewLine
        Str2Save += Lb_val08.Text & Environment.NewLine
        Str2Save += Lb_val09.Text & Environment.NewLine
        Str2Save += Lb_val10.Text & Environment.NewLine
        Str2Save += Label41.Text & Environment.NewLine
        Str2Save += Label40.Text & Environment.NewLine

        With Me.SaveFileDialog1
            .InitialDirectory = CartellaDiLavoro
            .DefaultExt = "pmv"
            .Filter = "pmv files (*.pmv)|*.pmv"
            .FilterIndex = 1
            .OverwritePrompt = True
        End With

        If (SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Try
                strFileName = SaveFileDialog1.FileName


                'Crea solo il file locale DOCUMENTI\FILE.txt
                Dim strFileNameLocal As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, strFileName)

                ' The dialog returns a rooted path, and Path.Combine returns a rooted second
                ' argument unchanged, so the file lands where the user chose. False overwrites an
                ' existing file rather than appending to it.
                My.Computer.FileSystem.WriteAllText(strFileNameLocal, Str2Save, False)

                ' Each of the two MDIParent1 trees is refreshed only when it has a selected item.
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


End Class 'FormCalcolatriceModerati
