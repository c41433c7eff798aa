' Manages the main form's phase editing, saving and loading of phase files, and switching between
' result views. Most input ValueChanged handlers copy every input into the
' Variabili.phase_parameters entry chosen by N_phase, and load_View copies a stored phase back
' into the inputs. The shared fg_load flag keeps those two directions from triggering each other.
' Phase sets are saved as semicolon-separated text whose first line is "phs_" plus a SHA-1 of the
' body, and a file whose body no longer matches that hash is refused on load. After a load,
' CreaTabella runs and visualizza_dati shows one of five views: three graphs or two grids.
Imports ZedGraph
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Globalization
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the given graph from scratch. The curve and graph-object lists are cleared first so
    ''' that repeated calls don't stack old curves or text. Then the pane is styled, the data is
    ''' plotted from the results grid, and the rendered image is saved to disk.
    ''' </summary>
    Private Sub CreateGraph_Water_loss(ByVal zg1 As ZedGraphControl)
        zg1.GraphPane.CurveList.Clear()
        zg1.GraphPane.GraphObjList.Clear()

        ' get a reference to the GraphPane
        Dim myPane As GraphPane = zg1.GraphPane

        ' Set the Titles
        myPane.Title.Text = Variabili.titolo_6
        myPane.XAxis.Title.Text = Variabili.titolo_time
        myPane.YAxis.Title.Text = Variabili.titolo_3

        myPane.Title.IsVisible = True
        myPane.XAxis.Title.IsVisible = True
        myPane.YAxis.Title.IsVisible = True
        myPane.Title.FontSpec.Size = 12
        myPane.XAxis.Title.FontSpec.Size = 12
        myPane.YAxis.Title.FontSpec.Size = 12

        myPane.XAxis.Scale.FontSpec.Size = 8.25
        myPane.YAxis.Scale.FontSpec.Size = 8.25

        myPane.YAxis.MinorGrid.IsVisible = False
        myPane.XAxis.MinorGrid.IsVisible = False

        ' Major grid lines on both axes are light gray and dashed, with equal dash and gap
        ' lengths. Minor grids stay hidden.
        myPane.XAxis.MajorGrid.IsVisible = True
        myPane.XAxis.MajorGrid.Color = Color.LightGray
        myPane.XAxis.MajorGrid.DashOff = 2
        myPane.XAxis.MajorGrid.DashOn = 2
        myPane.X2Axis.MajorTic.Size = 5

        myPane.YAxis.MajorGrid.IsVisible = True
        myPane.YAxis.MajorGrid.Color = Color.LightGray
        myPane.YAxis.MajorGrid.DashOff = 2
        myPane.YAxis.MajorGrid.DashOn = 2
        myPane.YAxis.MajorTic.Size = 5

        ' Zero grace on both ends makes the X axis stop exactly at the Min and Max set below, with
        ' no extra margin.
        myPane.XAxis.Scale.LabelGap = 0.2
        myPane.XAxis.Scale.MinGrace = 0
        myPane.XAxis.Scale.MaxGrace = 0
        ' With font scaling off, titles and labels keep the sizes set above whatever size the
        ' control is.
        myPane.IsFontsScaled = False

        Dim cont_end As Integer = 0
        Dim y_v As Double
        Dim x_v As Double
        Dim list As New PointPairList

        Dim myCurve As LineItem

        ' Reads the first 480 rows of DataGridView1, so the grid must hold at least that many rows
        ' or the row index throws. Only rows whose first cell passes the integer check are
        ' plotted, with column 0 as X and column 3 as Y.
        For k As Integer = 0 To 479
            If IsNumeric(DataGridView1.Rows(k).Cells(0).Value, NumberStyles.Integer) Then
                x_v = Convert.ToDouble(DataGridView1.Rows(k).Cells(0).Value)
                y_v = Convert.ToDouble(DataGridView1.Rows(k).Cells(3).Value)
                list.Add(x_v, y_v)
                ' cont_end counts the plotted points and becomes the X axis maximum.
                cont_end += 1
            End If
        Next

        ' The X range runs from 0 to the number of points, not to the largest X value. For
        ' example, 60 numeric rows give an axis of 0 to 60, which fits the data only when the time
        ' column counts up by one.
        myPane.XAxis.Scale.Min = 0
        myPane.XAxis.Scale.Max = cont_end

        myCurve = myPane.AddCurve("", list, Color.Red, SymbolType.None)

        myPane.XAxis.Type = AxisType.Linear

        ' AxisChange recalculates the scales from the new curve and must run before Refresh, or
        ' the pane draws with the old axis ranges.
        zg1.AxisChange()

        ' Refresh the control
        zg1.Refresh()
        ' GetImage renders the pane to an image, which is written to waterloss.bmp in the user
        ' directory and replaces any earlier file. Using disposes the image after saving.
        Using bmp As System.Drawing.Image = zg1.GetImage()
            bmp.Save(Path.Combine(Variabili.directoryuser, "waterloss.bmp"))
        End Using
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call CreaTabella()
    End Sub

    ''' <summary>
    ''' Copies all 21 input controls into the phase record selected by N_phase. Every edit handler
    ''' funnels through here, so the stored phase always reflects what is on screen.
    ''' </summary>
    Private Sub save_current_data()
        ' N_phase is 1-based while the array is 0-based, so phase 1 maps to index 0.
        Dim current_index As Integer = Convert.ToInt32(N_phase.Value - 1)
        With Variabili.phase_parameters(current_index)
            .durata = Convert.ToDouble(N_duration.Value)
            .temperatura_aria = Convert.ToDouble(N_Tair.Value)
            .temperatura_radiante = Convert.ToDouble(N_Trad.Value)
            .velocita_aria = Convert.ToDouble(AirVelocityInput.Value)

            .press_vap = Convert.ToDouble(VapourPressureInput.Value)

            .acclimatato = Convert.ToDouble(N_accl.Value)

            .bere = Convert.ToDouble(N_Drink.Value)

            .altezza = Convert.ToDouble(N_height.Value)
            .peso = Convert.ToDouble(N_mass.Value)
            .metabolismo = Convert.ToDouble(MetabolicRateInput.Value)

            .isolamento_vestiario = Convert.ToDouble(ClothingInsulationInput.Value)
            .postura = Convert.ToDouble(N_post.Value)
            .indice_permeabilita = Convert.ToDouble(MoistureInput.Value)
            .pelle_coperta = Convert.ToDouble(ExposedSkinAreaInput.Value)
            .riflettivita_vestiti = Convert.ToDouble(ReflectivityInput.Value)
            .angolo_theta = Convert.ToDouble(N_theta_ww.Value)
            .velocita_cammino = Convert.ToDouble(N_v_walk.Value)
            .lavoro_meccanico = Convert.ToDouble(N_body_work.Value)
            .umidita_relativa = Convert.ToDouble(RelativeHumidityInput.Value)

            .cammina = Convert.ToDouble(N_walking.Value)
            .direzione_cammino = Convert.ToDouble(N_walk_direction.Value)
        End With
    End Sub

    ''' <summary>
    ''' Each plain input handler follows the same rule: skip while fg_load is set, so values pushed
    ''' in by load_View or a file load aren't written back half-updated, and otherwise store the
    ''' whole current phase.
    ''' </summary>
    Private Sub N_duration_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_duration.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub
    Private Sub N_Tair_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_Tair.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub
    Private Sub N_Trad_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_Trad.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub
    Private Sub N_v_air_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AirVelocityInput.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub
    Private Sub N_accl_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_accl.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub
    Private Sub N_Drink_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_Drink.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub
    Private Sub N_height_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_height.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub
    Private Sub N_mass_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_mass.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub
    Private Sub N_Met_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetabolicRateInput.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub
    Private Sub N_Icl_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClothingInsulationInput.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub
    Private Sub N_post_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_post.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub
    Private Sub N_im_st_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoistureInput.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub
    Private Sub N_Ap_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExposedSkinAreaInput.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub
    Private Sub N_Fr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReflectivityInput.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub
    Private Sub N_theta_ww_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_theta_ww.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub
    Private Sub N_v_walk_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_v_walk.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub
    Private Sub N_body_work_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_body_work.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub

    ''' <summary>
    ''' Builds uppercase hex with two characters per byte, so byte 10 becomes "0A" and a 20-byte
    ''' SHA-1 hash becomes 40 characters.
    ''' </summary>
    Private Function ByteArrayToString(ByVal arrInput() As Byte) As String
        Dim i As Integer
        Dim sb As New System.Text.StringBuilder(arrInput.Length)
        For i = 0 To arrInput.Length - 1
            sb.Append(arrInput(i).ToString("X2"))
        Next
        Return sb.ToString()
    End Function


    ''' <summary>
    ''' Hashes the ASCII bytes of the text. ASCII encoding turns any non-ASCII character into '?',
    ''' so such characters affect the hash only as '?'.
    ''' </summary>
    Public Function ComputeSHA1(str As String) As String
        Dim arr() As Byte = Encoding.ASCII.GetBytes(str)
        Dim objsha1 As New System.Security.Cryptography.SHA1CryptoServiceProvider
        Dim arrData() As Byte
        Dim arrRes() As Byte

        ' Convert input string to byte array.
        arrData = arr

        ' Calculate SHA1 hash.
        arrRes = objsha1.ComputeHash(arrData)

        ' Return result (converted to string).
        Return ByteArrayToString(arrRes)
    End Function

    ''' <summary>
    ''' Toolbar open button: picks a phase file, loads it into phase_parameters, then refreshes the
    ''' inputs, the table and the current view.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If fg_load Then
            Return
        Else
        End If

        ' The flag stays set for the whole load, so edit handlers and the phase selector ignore
        ' the control changes that the load causes.
        fg_load = True
        Dim OpenFileDialog1 As New OpenFileDialog()

        OpenFileDialog1.InitialDirectory = Variabili.directoryuser
        OpenFileDialog1.Filter = "PHS files (*.txt)|*.txt"
        If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' The status bar and view change only when Load_file accepts the file; a refused file
            ' leaves the display as it was.
            If Me.Load_file(OpenFileDialog1.FileName) Then
                ToolStripStatusLabel1.Text = OpenFileDialog1.FileName
                ToolStripStatusLabel1.ToolTipText = ""
                ' load_View must come before CreaTabella so the inputs show the loaded phase.
                Call load_View()
                Call CreaTabella()

                ' load_View clears fg_load when it finishes, so at this point the flag is False
                ' and visualizza_dati is not skipped.
                Call visualizza_dati(Variabili.fg_view_result)
            Else

            End If

        End If
        fg_load = False

    End Sub

    ''' <summary>
    ''' Reads a saved phase file into Variabili.phase_parameters and returns True on success. It
    ''' returns False when the hash line doesn't match the body or when reading or parsing throws.
    ''' </summary>
    Private Function Load_file(ByVal path_file As String) As Boolean

        Try
            Dim riga() As String

            ' ReadAllLines splits on line breaks and drops the final CRLF that the save writes, so
            ' the body lines can be rejoined exactly.
            riga = System.IO.File.ReadAllLines(path_file)
            Dim str_t As String = ""
            ' An empty file skips every step and returns True without changing any phase.
            If riga.Length > 0 Then
                ' The body is rebuilt as each line plus CRLF, the same form the save routine
                ' hashed. If the first line lacks the "phs_" prefix, str_t stays empty; the
                ' comparison below then fails because my_key always starts with "phs_".
                If riga(0).StartsWith("phs_") Then
                    For k As Integer = 1 To riga.Length - 1
                        str_t += riga(k) + vbCrLf
                    Next
                End If

                ' Any edit to the body, even one character, changes the hash, so the file is
                ' refused with False.
                Dim my_key As String = "phs_" + ComputeSHA1(str_t)
                If my_key = riga(0) Then
                    Dim line_num As Integer = 0
                    ' The hash was already checked on the raw text above, so swapping separators
                    ' in riga here doesn't affect verification.
                    For k As Integer = 1 To riga.Length - 1
                        If riga(k).Contains(".") Then
                            riga(k) = riga(k).Replace(".", Variabili.SeparatoreDecimale)
                        Else
                        End If
                        ' Each line holds 21 fields in the same order the save routine writes
                        ' them.
                        Dim dati() As String = riga(k).Split(";")
                        ' Body line k fills phase index k-1, so the first data line becomes phase
                        ' 1.
                        With Variabili.phase_parameters(line_num)
                            .durata = Convert.ToDouble(dati(0))

                            .temperatura_aria = Convert.ToDouble(dati(1))
                            .temperatura_radiante = Convert.ToDouble(dati(2))
                            .velocita_aria = Convert.ToDouble(dati(3))
                            .press_vap = Convert.ToDouble(dati(4))
                            .acclimatato = Convert.ToDouble(dati(5))
                            .bere = Convert.ToDouble(dati(6))
                            .altezza = Convert.ToDouble(dati(7))
                            .peso = Convert.ToDouble(dati(8))
                            .metabolismo = Convert.ToDouble(dati(9))

                            .isolamento_vestiario = Convert.ToDouble(dati(10))
                            .postura = Convert.ToDouble(dati(11))
                            .indice_permeabilita = Convert.ToDouble(dati(12))
                            .pelle_coperta = Convert.ToDouble(dati(13))
                            .riflettivita_vestiti = Convert.ToDouble(dati(14))
                            .angolo_theta = Convert.ToDouble(dati(15))
                            .velocita_cammino = Convert.ToDouble(dati(16))
                            .lavoro_meccanico = Convert.ToDouble(dati(17))
                            .umidita_relativa = Convert.ToDouble(dati(18))
                            .cammina = Convert.ToDouble(dati(19))
                            .direzione_cammino = Convert.ToDouble(dati(20))
                        End With

                        line_num += 1
                    Next

                Else
                    Return False
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
        Return True

    End Function

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        If fg_load Then
            Return
        Else
        End If
        Call CreaTabella()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        If fg_load Then
            Return
        Else
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Toolbar save button: serializes every phase into text, prefixes its hash, and writes it to a
    ''' file the user picks.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If fg_load Then
            Return
        Else
        End If

        Dim str_t As String = ""

        For k As Integer = 0 To Variabili.phase_parameters.Length - 1
            With Variabili.phase_parameters(k)
                ' Each value is written with "." as the decimal mark whatever the locale. For
                ' example, 36,5 under a "," separator is written as 36.5.
                str_t += .durata.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .temperatura_aria.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .temperatura_radiante.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .velocita_aria.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .press_vap.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .acclimatato.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .bere.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .altezza.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .peso.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .metabolismo.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"

                str_t += .isolamento_vestiario.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .postura.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .indice_permeabilita.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .pelle_coperta.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .riflettivita_vestiti.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .angolo_theta.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .velocita_cammino.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .lavoro_meccanico.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .umidita_relativa.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                str_t += .cammina.ToString.Replace(Variabili.SeparatoreDecimale, ".") + ";"
                ' The last field ends the line with CRLF instead of ";", which matches how
                ' Load_file rejoins lines before hashing.
                str_t += .direzione_cammino.ToString.Replace(Variabili.SeparatoreDecimale, ".") + vbCrLf
            End With


        Next


        ' The file content is the "phs_" key line, then the body exactly as hashed.
        Dim my_key As String = "phs_" + ComputeSHA1(str_t) + vbCrLf + str_t



        With SaveFileDialog1
            .InitialDirectory = Variabili.directoryuser
            .DefaultExt = "txt"
            .Filter = "PHS files (*.txt)|*.txt"
            .FilterIndex = 1
            ' Asks before replacing an existing file.
            .OverwritePrompt = True
        End With


        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Try

                ' SaveFileDialog returns a full path, and Path.Combine returns a rooted second
                ' argument unchanged, so the file goes where the user chose.
                Dim file_name As String = Path.Combine(Variabili.directoryuser, SaveFileDialog1.FileName)

                ' Append is False, so an existing file is fully replaced.
                My.Computer.FileSystem.WriteAllText(file_name, my_key, False)
                ToolStripStatusLabel1.Text = file_name
                ToolStripStatusLabel1.ToolTipText = ""

            Catch ex As Exception
                MessageBox.Show(ex.ToString)
                Return

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Copies the selected phase's stored values into the input controls. fg_load is set during the
    ''' copy, so the ValueChanged events each assignment raises don't save the phase back while it
    ''' is half-loaded.
    ''' </summary>
    Private Sub load_View()
        fg_load = True
        Dim current_index As Integer = Convert.ToInt32(N_phase.Value - 1)
        With Variabili.phase_parameters(current_index)
            Me.N_duration.Value = .durata

            Me.N_Tair.Value = .temperatura_aria
            Me.N_Trad.Value = .temperatura_radiante
            Me.AirVelocityInput.Value = .velocita_aria
            Me.VapourPressureInput.Value = .press_vap
            Me.N_accl.Value = .acclimatato
            Me.N_Drink.Value = .bere
            Me.N_height.Value = .altezza
            Me.N_mass.Value = .peso
            Me.MetabolicRateInput.Value = .metabolismo

            Me.ClothingInsulationInput.Value = .isolamento_vestiario
            Me.N_post.Value = .postura
            Me.MoistureInput.Value = .indice_permeabilita
            Me.ExposedSkinAreaInput.Value = .pelle_coperta
            Me.ReflectivityInput.Value = .riflettivita_vestiti
            Me.N_theta_ww.Value = .angolo_theta
            Me.N_v_walk.Value = .velocita_cammino
            Me.N_body_work.Value = .lavoro_meccanico
            Me.RelativeHumidityInput.Value = .umidita_relativa

            Me.N_walking.Value = .cammina
            Me.N_walk_direction.Value = .direzione_cammino
        End With
        fg_load = False
    End Sub

    ''' <summary>
    ''' Changing the phase number only reloads the inputs. Nothing needs saving first, because each
    ''' edit was already stored when it happened.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_phase.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call load_View()

    End Sub

    ''' <summary>
    ''' Shows one of five views by tipo: 0 to 2 are the three graphs, 3 is the input grid and 4 is
    ''' the results grid. The label is retitled to match.
    ''' </summary>
    Private Sub visualizza_dati(ByVal tipo As Integer)
        If fg_load Then
            Return
        Else
        End If
        ' A tipo outside 0 to 4 matches no case and leaves the views unchanged.
        Select Case tipo
            Case 0
                Me.Label1.Text = Variabili.titolo_1
                Me.DataGridView1.Visible = False
                Me.DataGridView2.Visible = False
                Me.ZedGraphControl1.Visible = True
                Me.ZedGraphControl2.Visible = False
                Me.ZedGraphControl3.Visible = False

            Case 1
                Me.Label1.Text = Variabili.titolo_2
                Me.DataGridView1.Visible = False
                Me.DataGridView2.Visible = False
                Me.ZedGraphControl1.Visible = False
                Me.ZedGraphControl2.Visible = True
                Me.ZedGraphControl3.Visible = False
            Case 2
                Me.Label1.Text = Variabili.titolo_3
                Me.DataGridView1.Visible = False
                Me.DataGridView2.Visible = False
                Me.ZedGraphControl1.Visible = False
                Me.ZedGraphControl2.Visible = False
                Me.ZedGraphControl3.Visible = True
            Case 3
                Me.Label1.Text = Variabili.titolo_data_input
                Me.DataGridView1.Visible = False
                Me.DataGridView2.Visible = True
                Me.ZedGraphControl1.Visible = False
                Me.ZedGraphControl2.Visible = False
                Me.ZedGraphControl3.Visible = False
            Case 4
                Me.Label1.Text = Variabili.titolo_data_result
                Me.DataGridView1.Visible = True
                Me.DataGridView2.Visible = False
                Me.ZedGraphControl1.Visible = False
                Me.ZedGraphControl2.Visible = False
                Me.ZedGraphControl3.Visible = False
        End Select
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' Expands the split container's first panel; the handler below collapses it.
        Me.SplitContainer1.Panel1Collapsed = False
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Me.SplitContainer1.Panel1Collapsed = True
    End Sub



    ''' <summary>
    ''' Cycles the view 0, 1, 2, 3, 4, then back to 0, with the index kept in Variabili so the load
    ''' routines can re-show the same view.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Variabili.fg_view_result < 4 Then
            Variabili.fg_view_result += 1
        Else
            Variabili.fg_view_result = 0
        End If

        Call visualizza_dati(Variabili.fg_view_result)


    End Sub

    ''' <summary>
    ''' Every time the form is shown it starts on the first graph view.
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown


        Variabili.fg_view_result = 0
        Call visualizza_dati(Variabili.fg_view_result)
    End Sub

    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles ToolStripButton7.Click
        ' Using disposes the preview form once its modal dialog closes.
        Using F As New DocumentPreview

            F.ShowDialog()
        End Using
    End Sub

    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        ' The about box includes the application's product version read at run time.
        Dim sw As String = Application.ProductVersion
        MessageBox.Show(String.Format("Copyright © 2006-2026 Galdetix Italy{0}All rights reserved.{1}www.galdetix.example - sales@galdetix.example{2}{3}SW Version {4}", vbNewLine, vbNewLine, vbNewLine, vbNewLine, sw), "PHS Calculator")
    End Sub

    ''' <summary>
    ''' A relative humidity edit recomputes vapour pressure from air temperature, writes it to the
    ''' vapour pressure input and stores the phase.
    ''' </summary>
    Private Sub N_RH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelativeHumidityInput.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        ' fg_load is set so that assigning VapourPressureInput below doesn't run its own handler,
        ' which would recompute humidity and loop back here.
        fg_load = True
        Try
        Dim current_index As Integer = Convert.ToInt32(N_phase.Value - 1)
        With Variabili.phase_parameters(current_index)
            .durata = Convert.ToDouble(N_duration.Value)
            .temperatura_aria = Convert.ToDouble(N_Tair.Value)
            .temperatura_radiante = Convert.ToDouble(N_Trad.Value)
            .velocita_aria = Convert.ToDouble(AirVelocityInput.Value)
            .acclimatato = Convert.ToDouble(N_accl.Value)

            .bere = Convert.ToDouble(N_Drink.Value)
            .altezza = Convert.ToDouble(N_height.Value)
            .peso = Convert.ToDouble(N_mass.Value)
            .metabolismo = Convert.ToDouble(MetabolicRateInput.Value)
            .isolamento_vestiario = Convert.ToDouble(ClothingInsulationInput.Value)
            .postura = Convert.ToDouble(N_post.Value)
            .indice_permeabilita = Convert.ToDouble(MoistureInput.Value)
            .pelle_coperta = Convert.ToDouble(ExposedSkinAreaInput.Value)
            .riflettivita_vestiti = Convert.ToDouble(ReflectivityInput.Value)
            .angolo_theta = Convert.ToDouble(N_theta_ww.Value)
            .velocita_cammino = Convert.ToDouble(N_v_walk.Value)
            .lavoro_meccanico = Convert.ToDouble(N_body_work.Value)
            .umidita_relativa = Convert.ToDouble(RelativeHumidityInput.Value)
            ' The conversion works in units 1000 times the input's, so its result is divided by
            ' 1000 before being shown and stored.
            .press_vap = Me.calc_Pvap_from_RH_T(.temperatura_aria, .umidita_relativa) / 1000
            ' Assigning a value outside the control's Minimum or Maximum throws; Finally still
            ' clears fg_load.
            Me.VapourPressureInput.Value = .press_vap
            .cammina = Convert.ToDouble(N_walking.Value)
            .direzione_cammino = Convert.ToDouble(N_walk_direction.Value)
            ' This re-reads every control, including the vapour pressure input just set, so the
            ' stored phase ends up equal to the screen.
            Call save_current_data()
        End With
        Finally
            fg_load = False
        End Try
    End Sub
    ''' <summary>
    ''' A vapour pressure edit recomputes relative humidity, the reverse of the handler above, under
    ''' the same fg_load guard.
    ''' </summary>
    Private Sub N_Pwv_air_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VapourPressureInput.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        fg_load = True
        Try
        Dim current_index As Integer = Convert.ToInt32(N_phase.Value - 1)
        With Variabili.phase_parameters(current_index)
            .durata = Convert.ToDouble(N_duration.Value)
            .temperatura_aria = Convert.ToDouble(N_Tair.Value)
            .temperatura_radiante = Convert.ToDouble(N_Trad.Value)
            .velocita_aria = Convert.ToDouble(AirVelocityInput.Value)
            .acclimatato = Convert.ToDouble(N_accl.Value)
            .bere = Convert.ToDouble(N_Drink.Value)
            .altezza = Convert.ToDouble(N_height.Value)
            .peso = Convert.ToDouble(N_mass.Value)
            .metabolismo = Convert.ToDouble(MetabolicRateInput.Value)
            .isolamento_vestiario = Convert.ToDouble(ClothingInsulationInput.Value)
            .postura = Convert.ToDouble(N_post.Value)
            .indice_permeabilita = Convert.ToDouble(MoistureInput.Value)
            .pelle_coperta = Convert.ToDouble(ExposedSkinAreaInput.Value)
            .riflettivita_vestiti = Convert.ToDouble(ReflectivityInput.Value)
            .angolo_theta = Convert.ToDouble(N_theta_ww.Value)
            .velocita_cammino = Convert.ToDouble(N_v_walk.Value)
            .lavoro_meccanico = Convert.ToDouble(N_body_work.Value)

            ' The input is scaled up by 1000 for the conversion, so 2.5 in the control passes 2500
            ' to calc_RH_from_Pvap_T.
            .press_vap = Me.VapourPressureInput.Value * 1000
            .umidita_relativa = Me.calc_RH_from_Pvap_T(.temperatura_aria, .press_vap)

            Me.RelativeHumidityInput.Value = .umidita_relativa

            .cammina = Convert.ToDouble(N_walking.Value)
            .direzione_cammino = Convert.ToDouble(N_walk_direction.Value)
            ' save_current_data reads VapourPressureInput again, so the stored .press_vap ends up
            ' as the control's value, not the scaled value used for the humidity calculation.
            Call save_current_data()
        End With
        Finally
            fg_load = False
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same open-and-refresh sequence as the toolbar open button.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If fg_load Then
            Return
        Else
        End If

        fg_load = True
        Dim OpenFileDialog1 As New OpenFileDialog()

        OpenFileDialog1.InitialDirectory = Variabili.directoryuser
        OpenFileDialog1.Filter = "PHS files (*.txt)|*.txt"
        If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            If Me.Load_file(OpenFileDialog1.FileName) Then
                ToolStripStatusLabel1.Text = OpenFileDialog1.FileName
                ToolStripStatusLabel1.ToolTipText = ""
                Call load_View()
                Call CreaTabella()

                Call visualizza_dati(Variabili.fg_view_result)
            Else

            End If
        End If
        fg_load = False
    End Sub

    ''' <summary>
    ''' Walking inputs follow the same skip-or-save rule as the other inputs.
    ''' </summary>
    Private Sub N_walking_ValueChanged(sender As Object, e As EventArgs) Handles N_walking.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub

    Private Sub N_walk_direction_ValueChanged(sender As Object, e As EventArgs) Handles N_walk_direction.ValueChanged
        If fg_load Then
            Return
        Else
        End If
        Call save_current_data()

    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are disposed only on an explicit dispose. Finally makes sure the
        ' base form is disposed even if that throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form

End Class
