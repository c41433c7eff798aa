' Sets the form's captions when it loads. Toolbar items, buttons and fixed labels get their text
' from Dizionario.StringaTesto. The report-specific labels get theirs from a per-language strings
' file chosen by TipoDiReport and Language. That file's lines are copied into StringaReport, and
' DimStringaReport is set to its last index. Afterwards the logo path is read from logo_file.txt
' when present, the logo flag is forced on, and the image is loaded, falling back to a built-in
' blank resource. Panel1 stays hidden until all of this has run, and a failed strings-file read
' exits early and leaves it hidden.
#Region "Imports"

Imports System.IO

#End Region

Partial Public Class FormAnagraficaPMV
    Inherits System.Windows.Forms.Form

#Region "Routines evento"

    ''' <summary>
    ''' Does all the form setup in a fixed order: dictionary captions first, then the report strings
    ''' file for the current report type, then the shared column headings, and the logo last. Panel1
    ''' is only made visible at the very end, so any early exit leaves it hidden.
    ''' </summary>
    Private Sub FormAnagraficaPMV_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Text = Dizionario.StringaTesto(274) 'Report

        ' Hidden first and shown again only after every caption and the logo are set, so the panel
        ' is never displayed half-labelled.
        Panel1.Visible = False

        'messa in carico report
        ToolStripButton1.Text = Dizionario.StringaTesto(276) '"Loadl Report"
        ' Each toolbar item uses the same dictionary entry for both its text and its tooltip, so
        ' changing one entry changes both.
        ToolStripButton1.ToolTipText = Dizionario.StringaTesto(276) '"Carica le caratteristiche del report scelto"
        ToolStripButton3.Text = Dizionario.StringaTesto(278) '"Salva report"
        ToolStripButton3.ToolTipText = Dizionario.StringaTesto(278) ' "Salva l'anagrafica del report indicato"
        ToolStripButton4.Text = Dizionario.StringaTesto(273) '"Aggiungi nuova anagrafica"
        ToolStripButton4.ToolTipText = Dizionario.StringaTesto(273) '"Aggiungi nuova anagrafica report"
        ToolStripButton5.Text = Dizionario.StringaTesto(6) '"Esci"
        ToolStripButton5.ToolTipText = Dizionario.StringaTesto(6) '"Esci"

        CheckBox1.Text = Dizionario.StringaTesto(304)

        Button3.Text = Dizionario.StringaTesto(303)
        Button1.Text = Dizionario.StringaTesto(32)

        Label19.Text = Dizionario.StringaTesto(302)

        ' Declared outside the Select so every report branch can fill it with the whole text of
        ' its strings file. It stays empty if no branch matches.
        Dim riga As String = ""


        ' The five branches run the same steps and differ only in the base name of the strings
        ' file they open. An unmatched report type loads no file, and Label20–35 and Label46–53
        ' then keep their designer text.
        Select Case TipoDiReport
            Case TipoReport.SollecitazioneTermica_WBGT

                'apre file per memorizzare le stringhe
                Dim spath As String

                ' The Try covers both choosing the path and reading the file, so a missing or
                ' unreadable file is reported and the whole load stops here.
                Try
                    ' The unsuffixed file is the default, so any Language code not listed below
                    ' (for example "DEU") falls back to it, the same file used for "ITA".
                    spath = Variabili.DirectFiles & "\Stringhe_DR.txt"
                    Select Case Language
                        Case "ITA"
                            spath = Variabili.DirectFiles & "\Stringhe_DR.txt"
                        Case "SPA"
                            spath = Variabili.DirectFiles & "\Stringhe_DR_SPA.txt"
                        Case "BRA"
                            spath = Variabili.DirectFiles & "\Stringhe_DR_BRA.txt"
                        Case "POR"
                            spath = Variabili.DirectFiles & "\Stringhe_DR_POR.txt"
                        Case "ENG"
                            spath = Variabili.DirectFiles & "\Stringhe_DR_ENG.txt"
                        Case "FRA"
                            spath = Variabili.DirectFiles & "\Stringhe_DR_FRA.txt"
                    End Select
                    ' Reads the whole file as UTF-8 in one call. Each line of the file becomes one
                    ' indexed string.
                    riga = My.Computer.FileSystem.ReadAllText(spath, System.Text.Encoding.UTF8)
                Catch ex As Exception
                    ' After the message the sub returns at once, so the dictionary labels below,
                    ' the logo and Panel1's visibility are all left unset.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "ERROR")
                    Exit Sub
                End Try

                ' Turns every CR+LF pair into a single CR, so splitting on CR gives one entry per
                ' line whether the file uses Windows or bare-CR endings. A bare LF is not a
                ' separator, so LF-only files stay as one entry.
                riga = riga.Replace(Chr(13) & Chr(10), Chr(13))
                Dim righe() As String
                righe = riga.Split(vbCr)

                Dim i As Integer = 0
                ' Copies every line by position, so StringaReport(i) holds line i of the file
                ' counting from zero. Entries beyond the file's last line keep whatever they held
                ' before.
                For i = 0 To righe.Length - 1

                    StringaReport(i) = righe(i)

                Next

                ' Holds the last valid index, not the count. For the text "A" CR LF "B" CR LF, the
                ' replace gives "A" CR "B" CR, the split gives {"A","B",""}, and this becomes 2,
                ' because the trailing empty entry is counted.
                DimStringaReport = righe.Length - 1

                ' These read fixed positions up to 167, so the chosen file is expected to supply
                ' at least 168 lines in a fixed layout. Inserting or removing a line in the file
                ' shifts every caption after it.
                Label46.Text = StringaReport(153)
                Label47.Text = StringaReport(155)
                Label48.Text = StringaReport(157)
                Label49.Text = StringaReport(159)
                Label50.Text = StringaReport(161)
                Label51.Text = StringaReport(163)
                Label52.Text = StringaReport(165)
                Label53.Text = StringaReport(167)

                ' This group takes the odd positions 47 to 61, one per label in order.
                Label20.Text = StringaReport(47)
                Label21.Text = StringaReport(49)
                Label22.Text = StringaReport(51)
                Label23.Text = StringaReport(53)
                Label24.Text = StringaReport(55)
                Label25.Text = StringaReport(57)
                Label26.Text = StringaReport(59)
                Label27.Text = StringaReport(61)

                ' This group takes the even positions 64 to 78, so position 63 and the positions
                ' between are not shown on these labels.
                Label28.Text = StringaReport(64)
                Label29.Text = StringaReport(66)
                Label30.Text = StringaReport(68)
                Label31.Text = StringaReport(70)
                Label32.Text = StringaReport(72)
                Label33.Text = StringaReport(74)
                Label34.Text = StringaReport(76)
                Label35.Text = StringaReport(78)

            ' The same load, split and copy steps as the branch above, reading the Stringhe_PMV
            ' file family.
            Case TipoReport.Comfort_PMV

                'apre file per memorizzare le stringhe
                Dim spath As String

                Try
                    ' For Language "ENG" the path becomes DirectFiles & "\Stringhe_PMV_ENG.txt".
                    ' For an unlisted code it stays on this unsuffixed name.
                    spath = Variabili.DirectFiles & "\Stringhe_PMV.txt"
                    Select Case Language
                        Case "ITA"
                            spath = Variabili.DirectFiles & "\Stringhe_PMV.txt"
                        Case "SPA"
                            spath = Variabili.DirectFiles & "\Stringhe_PMV_SPA.txt"
                        Case "BRA"
                            spath = Variabili.DirectFiles & "\Stringhe_PMV_BRA.txt"
                        Case "POR"
                            spath = Variabili.DirectFiles & "\Stringhe_PMV_POR.txt"
                        Case "ENG"
                            spath = Variabili.DirectFiles & "\Stringhe_PMV_ENG.txt"
                        Case "FRA"
                            spath = Variabili.DirectFiles & "\Stringhe_PMV_FRA.txt"
                    End Select
                    riga = My.Computer.FileSystem.ReadAllText(spath, System.Text.Encoding.UTF8)
                Catch ex As Exception
                    ' A failure here returns without touching the labels, so they keep the
                    ' designer text or the text from an earlier load.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "ERROR")
                    Exit Sub
                End Try

                ' Same line normalisation as the other branches. The label positions below assume
                ' the PMV files keep the same line layout as the other report families.
                riga = riga.Replace(Chr(13) & Chr(10), Chr(13))
                Dim righe() As String
                righe = riga.Split(vbCr)

                Dim i As Integer = 0
                For i = 0 To righe.Length - 1

                    StringaReport(i) = righe(i)

                Next

                ' Replaces any earlier value, so after loading a different report type this
                ' reflects only the file just read.
                DimStringaReport = righe.Length - 1

                Label46.Text = StringaReport(153)
                Label47.Text = StringaReport(155)
                Label48.Text = StringaReport(157)
                Label49.Text = StringaReport(159)
                Label50.Text = StringaReport(161)
                Label51.Text = StringaReport(163)
                Label52.Text = StringaReport(165)
                Label53.Text = StringaReport(167)

                Label20.Text = StringaReport(47)
                Label21.Text = StringaReport(49)
                Label22.Text = StringaReport(51)
                Label23.Text = StringaReport(53)
                Label24.Text = StringaReport(55)
                Label25.Text = StringaReport(57)
                Label26.Text = StringaReport(59)
                Label27.Text = StringaReport(61)

                Label28.Text = StringaReport(64)
                Label29.Text = StringaReport(66)
                Label30.Text = StringaReport(68)
                Label31.Text = StringaReport(70)
                Label32.Text = StringaReport(72)
                Label33.Text = StringaReport(74)
                Label34.Text = StringaReport(76)
                Label35.Text = StringaReport(78)

            ' Discomfort reports follow the identical procedure using the Stringhe_Discomfort file
            ' family.
            Case TipoReport.Comfort_Discomfort

                'apre file per memorizzare le stringhe
                Dim spath As String

                Try
                    spath = Variabili.DirectFiles & "\Stringhe_Discomfort.txt"
                    Select Case Language
                        Case "ITA"
                            spath = Variabili.DirectFiles & "\Stringhe_Discomfort.txt"
                        Case "SPA"
                            spath = Variabili.DirectFiles & "\Stringhe_Discomfort_SPA.txt"
                        Case "BRA"
                            spath = Variabili.DirectFiles & "\Stringhe_Discomfort_BRA.txt"
                        Case "POR"
                            spath = Variabili.DirectFiles & "\Stringhe_Discomfort_POR.txt"
                        Case "ENG"
                            spath = Variabili.DirectFiles & "\Stringhe_Discomfort_ENG.txt"
                        Case "FRA"
                            spath = Variabili.DirectFiles & "\Stringhe_Discomfort_FRA.txt"
                    End Select
                    ' The path chosen above is read in full. If the file is absent, the catch
                    ' below shows the exception text and leaves the form unfinished.
                    riga = My.Computer.FileSystem.ReadAllText(spath, System.Text.Encoding.UTF8)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "ERROR")
                    Exit Sub
                End Try

                riga = riga.Replace(Chr(13) & Chr(10), Chr(13))
                Dim righe() As String
                righe = riga.Split(vbCr)

                Dim i As Integer = 0
                For i = 0 To righe.Length - 1

                    ' Overwrites StringaReport from index 0 upward. A shorter file than a previous
                    ' one leaves the higher entries from that earlier file in place.
                    StringaReport(i) = righe(i)

                Next

                DimStringaReport = righe.Length - 1

                ' Same fixed positions as every other branch, so each language file of this family
                ' must match that layout too.
                Label46.Text = StringaReport(153)
                Label47.Text = StringaReport(155)
                Label48.Text = StringaReport(157)
                Label49.Text = StringaReport(159)
                Label50.Text = StringaReport(161)
                Label51.Text = StringaReport(163)
                Label52.Text = StringaReport(165)
                Label53.Text = StringaReport(167)

                Label20.Text = StringaReport(47)
                Label21.Text = StringaReport(49)
                Label22.Text = StringaReport(51)
                Label23.Text = StringaReport(53)
                Label24.Text = StringaReport(55)
                Label25.Text = StringaReport(57)
                Label26.Text = StringaReport(59)
                Label27.Text = StringaReport(61)

                Label28.Text = StringaReport(64)
                Label29.Text = StringaReport(66)
                Label30.Text = StringaReport(68)
                Label31.Text = StringaReport(70)
                Label32.Text = StringaReport(72)
                Label33.Text = StringaReport(74)
                Label34.Text = StringaReport(76)
                Label35.Text = StringaReport(78)

            ' The Comfort_WBGT branch uses the Stringhe_WBGT files, which are separate from the
            ' Stringhe_DR files read by the SollecitazioneTermica_WBGT branch.
            Case TipoReport.Comfort_WBGT

                'apre file per memorizzare le stringhe
                Dim spath As String

                Try
                    spath = Variabili.DirectFiles & "\Stringhe_WBGT.txt"
                    Select Case Language
                        Case "ITA"
                            spath = Variabili.DirectFiles & "\Stringhe_WBGT.txt"
                        Case "SPA"
                            spath = Variabili.DirectFiles & "\Stringhe_WBGT_SPA.txt"
                        Case "BRA"
                            spath = Variabili.DirectFiles & "\Stringhe_WBGT_BRA.txt"
                        Case "POR"
                            spath = Variabili.DirectFiles & "\Stringhe_WBGT_POR.txt"
                        Case "ENG"
                            spath = Variabili.DirectFiles & "\Stringhe_WBGT_ENG.txt"
                        Case "FRA"
                            spath = Variabili.DirectFiles & "\Stringhe_WBGT_FRA.txt"
                    End Select
                    ' Read as UTF-8, so accented text in these language files must be saved in
                    ' that encoding to show correctly.
                    riga = My.Computer.FileSystem.ReadAllText(spath, System.Text.Encoding.UTF8)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "ERROR")
                    Exit Sub
                End Try

                riga = riga.Replace(Chr(13) & Chr(10), Chr(13))
                Dim righe() As String
                righe = riga.Split(vbCr)

                Dim i As Integer = 0
                For i = 0 To righe.Length - 1

                    StringaReport(i) = righe(i)

                Next

                ' Last index of the lines just read. It includes a trailing empty entry when the
                ' file ends with a line break.
                DimStringaReport = righe.Length - 1

                Label46.Text = StringaReport(153)
                Label47.Text = StringaReport(155)
                Label48.Text = StringaReport(157)
                Label49.Text = StringaReport(159)
                Label50.Text = StringaReport(161)
                Label51.Text = StringaReport(163)
                Label52.Text = StringaReport(165)
                Label53.Text = StringaReport(167)

                Label20.Text = StringaReport(47)
                Label21.Text = StringaReport(49)
                Label22.Text = StringaReport(51)
                Label23.Text = StringaReport(53)
                Label24.Text = StringaReport(55)
                Label25.Text = StringaReport(57)
                Label26.Text = StringaReport(59)
                Label27.Text = StringaReport(61)

                Label28.Text = StringaReport(64)
                Label29.Text = StringaReport(66)
                Label30.Text = StringaReport(68)
                Label31.Text = StringaReport(70)
                Label32.Text = StringaReport(72)
                Label33.Text = StringaReport(74)
                Label34.Text = StringaReport(76)
                Label35.Text = StringaReport(78)

            ' The SevCaldi branch uses the Stringhe_SevCaldi file family, with the same steps and
            ' positions.
            Case TipoReport.Comfort_SevCaldi

                'apre file per memorizzare le stringhe
                Dim spath As String

                Try
                    spath = Variabili.DirectFiles & "\Stringhe_SevCaldi.txt"
                    Select Case Language
                        Case "ITA"
                            spath = Variabili.DirectFiles & "\Stringhe_SevCaldi.txt"
                        Case "SPA"
                            spath = Variabili.DirectFiles & "\Stringhe_SevCaldi_SPA.txt"
                        Case "BRA"
                            spath = Variabili.DirectFiles & "\Stringhe_SevCaldi_BRA.txt"
                        Case "POR"
                            spath = Variabili.DirectFiles & "\Stringhe_SevCaldi_POR.txt"
                        Case "ENG"
                            spath = Variabili.DirectFiles & "\Stringhe_SevCaldi_ENG.txt"
                        Case "FRA"
                            spath = Variabili.DirectFiles & "\Stringhe_SevCaldi_FRA.txt"
                    End Select
                    ' Any exception from the read, such as a missing file or denied access, goes
                    ' to the catch and ends the load.
                    riga = My.Computer.FileSystem.ReadAllText(spath, System.Text.Encoding.UTF8)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "ERROR")
                    Exit Sub
                End Try

                riga = riga.Replace(Chr(13) & Chr(10), Chr(13))
                Dim righe() As String
                righe = riga.Split(vbCr)

                Dim i As Integer = 0
                For i = 0 To righe.Length - 1

                    StringaReport(i) = righe(i)

                Next

                ' Set only after the copy loop has finished, so it always matches the file just
                ' copied.
                DimStringaReport = righe.Length - 1

                Label46.Text = StringaReport(153)
                Label47.Text = StringaReport(155)
                Label48.Text = StringaReport(157)
                Label49.Text = StringaReport(159)
                Label50.Text = StringaReport(161)
                Label51.Text = StringaReport(163)
                Label52.Text = StringaReport(165)
                Label53.Text = StringaReport(167)

                Label20.Text = StringaReport(47)
                Label21.Text = StringaReport(49)
                Label22.Text = StringaReport(51)
                Label23.Text = StringaReport(53)
                Label24.Text = StringaReport(55)
                Label25.Text = StringaReport(57)
                Label26.Text = StringaReport(59)
                Label27.Text = StringaReport(61)

                Label28.Text = StringaReport(64)
                Label29.Text = StringaReport(66)
                Label30.Text = StringaReport(68)
                Label31.Text = StringaReport(70)
                Label32.Text = StringaReport(72)
                Label33.Text = StringaReport(74)
                Label34.Text = StringaReport(76)
                Label35.Text = StringaReport(78)

            ' The SevFreddi branch is the last of the five and uses the Stringhe_SevFreddi file
            ' family.
            Case TipoReport.Comfort_SevFreddi

                'apre file per memorizzare le stringhe
                Dim spath As String

                Try
                    spath = Variabili.DirectFiles & "\Stringhe_SevFreddi.txt"
                    Select Case Language
                        Case "ITA"
                            spath = Variabili.DirectFiles & "\Stringhe_SevFreddi.txt"
                        Case "SPA"
                            spath = Variabili.DirectFiles & "\Stringhe_SevFreddi_SPA.txt"
                        Case "BRA"
                            spath = Variabili.DirectFiles & "\Stringhe_SevFreddi_BRA.txt"
                        Case "POR"
                            spath = Variabili.DirectFiles & "\Stringhe_SevFreddi_POR.txt"
                        Case "ENG"
                            spath = Variabili.DirectFiles & "\Stringhe_SevFreddi_ENG.txt"
                        Case "FRA"
                            spath = Variabili.DirectFiles & "\Stringhe_SevFreddi_FRA.txt"
                    End Select
                    ' On success, riga holds the full text ready for the CR+LF normalisation
                    ' below.
                    riga = My.Computer.FileSystem.ReadAllText(spath, System.Text.Encoding.UTF8)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "ERROR")
                    Exit Sub
                End Try

                riga = riga.Replace(Chr(13) & Chr(10), Chr(13))
                Dim righe() As String
                righe = riga.Split(vbCr)

                Dim i As Integer = 0
                For i = 0 To righe.Length - 1

                    StringaReport(i) = righe(i)

                Next

                DimStringaReport = righe.Length - 1

                ' Fills the same three label groups as the other branches, so all five report
                ' types share one label layout.
                Label46.Text = StringaReport(153)
                Label47.Text = StringaReport(155)
                Label48.Text = StringaReport(157)
                Label49.Text = StringaReport(159)
                Label50.Text = StringaReport(161)
                Label51.Text = StringaReport(163)
                Label52.Text = StringaReport(165)
                Label53.Text = StringaReport(167)

                Label20.Text = StringaReport(47)
                Label21.Text = StringaReport(49)
                Label22.Text = StringaReport(51)
                Label23.Text = StringaReport(53)
                Label24.Text = StringaReport(55)
                Label25.Text = StringaReport(57)
                Label26.Text = StringaReport(59)
                Label27.Text = StringaReport(61)

                Label28.Text = StringaReport(64)
                Label29.Text = StringaReport(66)
                Label30.Text = StringaReport(68)
                Label31.Text = StringaReport(70)
                Label32.Text = StringaReport(72)
                Label33.Text = StringaReport(74)
                Label34.Text = StringaReport(76)
                Label35.Text = StringaReport(78)

        End Select

        ' Runs for every report type, including one with no matching branch. A colon is appended
        ' to the dictionary text.
        Label36.Text = Dizionario.StringaTesto(610) & ":"

        ' Label37 and Label39–45 get dictionary entries 452 to 459 in order. Label1–8 and
        ' Label9–16 below get the same eight entries, so the three groups share identical
        ' headings.
        Label37.Text = Dizionario.StringaTesto(452)
        Label39.Text = Dizionario.StringaTesto(453)
        Label40.Text = Dizionario.StringaTesto(454)
        Label41.Text = Dizionario.StringaTesto(455)
        Label42.Text = Dizionario.StringaTesto(456)
        Label43.Text = Dizionario.StringaTesto(457)
        Label44.Text = Dizionario.StringaTesto(458)
        Label45.Text = Dizionario.StringaTesto(459)

        ' Heading for the Label1–8 group.
        Label17.Text = Dizionario.StringaTesto(313)

        Label1.Text = Dizionario.StringaTesto(452)
        Label2.Text = Dizionario.StringaTesto(453)
        Label3.Text = Dizionario.StringaTesto(454)
        Label4.Text = Dizionario.StringaTesto(455)
        Label5.Text = Dizionario.StringaTesto(456)
        Label6.Text = Dizionario.StringaTesto(457)
        Label7.Text = Dizionario.StringaTesto(458)
        Label8.Text = Dizionario.StringaTesto(459)


        ' Heading for the Label9–16 group, whose labels repeat the same eight dictionary entries.
        Label18.Text = Dizionario.StringaTesto(314)


        Label9.Text = Dizionario.StringaTesto(452)
        Label10.Text = Dizionario.StringaTesto(453)
        Label11.Text = Dizionario.StringaTesto(454)
        Label12.Text = Dizionario.StringaTesto(455)
        Label13.Text = Dizionario.StringaTesto(456)
        Label14.Text = Dizionario.StringaTesto(457)
        Label15.Text = Dizionario.StringaTesto(458)
        Label16.Text = Dizionario.StringaTesto(459)


        ' The whole file text is taken as the logo path. Without this file the name keeps whatever
        ' value it already held.
        If File.Exists(DirectFiles & "\logo_file.txt") Then
            Variabili.FileNameLogo.nome = File.ReadAllText(DirectFiles & "\logo_file.txt")
        End If

        ' Forced to True on every load, so the checkbox always starts checked whatever state was
        ' set before.
        Variabili.FileNameLogo.flag = True
        CheckBox1.Checked = Variabili.FileNameLogo.flag

        Try
            ' Image.FromFile throws for a missing or unreadable image, or an empty path, which
            ' routes to the fallback below.
            PictureBox1.Image = Image.FromFile(Variabili.FileNameLogo.nome)
        Catch ex As Exception
            PictureBox1.Image = My.Resources.white 'insert logo default
            ' The stored name is moved to a path next to the other data files, so later code
            ' reading FileNameLogo.nome gets that path rather than the one that failed.
            Variabili.FileNameLogo.nome = DirectFiles & "\white.bmp"
        End Try

        ' Reached only when no strings-file read failed above, making the fully captioned panel
        ' visible.
        Panel1.Visible = True

    End Sub


#End Region

End Class
