' Builds the data for a printed report. A click copies several things into the shared array
' ModuleVarReportWBGT.StringaReport: form label texts, probe channel details, the first and last
' sample timestamps, instrument identity and averaged environment values. It then writes that
' array one element per line into a UTF-8 text file under DirectFiles and opens FormReportPMV.
' TipoDiReport picks which extra slots are filled and the file's base name (DR, PMV, Discomfort,
' WBGT, SevCaldi or SevFreddi), and Language picks its suffix. Line k of the file holds slot k-1,
' provided no slot itself contains a line break, which is why slots 98, 102 and 108 are flattened
' before writing. Slots 0 to 7 must already hold probe text before the click, and StringaTesto,
' DescriptionCh, PrimoCampione, UltimoCampione and Variabili must already be loaded.
Imports System.Text
Imports Microsoft.Win32

Imports Microsoft.VisualBasic
Partial Public Class FormAnagraficaPMV
    Inherits System.Windows.Forms.Form

#Region "Print Report"

    ''' <summary>
    ''' Fills the report array in a fixed order: first the label texts, then probe details,
    ''' timestamps and instrument identity common to every report type, then the type-specific slots
    ''' inside the Select Case. It then writes the file, records the logo path and finally shows the
    ''' report form. There is no exception handling, so an out-of-range substring, a Nothing operand
    ''' or a locked file stops the handler midway: the strings file may be left partly written and
    ''' FormReportPMV is not shown.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Odd slots 47 to 61 take Label20 to Label27, one label per step of two.
        ModuleVarReportWBGT.StringaReport(47) = Label20.Text
        ModuleVarReportWBGT.StringaReport(49) = Label21.Text
        ModuleVarReportWBGT.StringaReport(51) = Label22.Text
        ModuleVarReportWBGT.StringaReport(53) = Label23.Text
        ModuleVarReportWBGT.StringaReport(55) = Label24.Text
        ModuleVarReportWBGT.StringaReport(57) = Label25.Text
        ModuleVarReportWBGT.StringaReport(59) = Label26.Text
        ModuleVarReportWBGT.StringaReport(61) = Label27.Text
        ' Even slots 64 to 78 take Label28 to Label35. With the odd slots 63 to 77 filled further
        ' down and slot 62 from Label18, the whole range 62 to 78 ends up written.
        ModuleVarReportWBGT.StringaReport(64) = Label28.Text
        ModuleVarReportWBGT.StringaReport(66) = Label29.Text
        ModuleVarReportWBGT.StringaReport(68) = Label30.Text
        ModuleVarReportWBGT.StringaReport(70) = Label31.Text
        ModuleVarReportWBGT.StringaReport(72) = Label32.Text
        ModuleVarReportWBGT.StringaReport(74) = Label33.Text
        ModuleVarReportWBGT.StringaReport(76) = Label34.Text
        ModuleVarReportWBGT.StringaReport(78) = Label35.Text
        ' A separate block: odd slots 153 to 167 take Label46 to Label53. The even slots between
        ' them are not set by this handler.
        ModuleVarReportWBGT.StringaReport(153) = Label46.Text
        ModuleVarReportWBGT.StringaReport(155) = Label47.Text
        ModuleVarReportWBGT.StringaReport(157) = Label48.Text
        ModuleVarReportWBGT.StringaReport(159) = Label49.Text
        ModuleVarReportWBGT.StringaReport(161) = Label50.Text
        ModuleVarReportWBGT.StringaReport(163) = Label51.Text
        ModuleVarReportWBGT.StringaReport(165) = Label52.Text
        ModuleVarReportWBGT.StringaReport(167) = Label53.Text
        ' These eight assignments to even slots 46 to 60 are repeated a few lines below with
        ' Label1 to Label8. Because the later assignment wins, the Label37 to Label45 texts do not
        ' reach the file.
        ModuleVarReportWBGT.StringaReport(46) = Label37.Text
        ModuleVarReportWBGT.StringaReport(48) = Label39.Text
        ModuleVarReportWBGT.StringaReport(50) = Label40.Text
        ModuleVarReportWBGT.StringaReport(52) = Label41.Text
        ModuleVarReportWBGT.StringaReport(54) = Label42.Text
        ModuleVarReportWBGT.StringaReport(56) = Label43.Text
        ModuleVarReportWBGT.StringaReport(58) = Label44.Text
        ModuleVarReportWBGT.StringaReport(60) = Label45.Text
        ' Slot 45 starts the contiguous range 45 to 61. It is made of slot 45 (Label17), even
        ' slots 46 to 60 (Label1 to Label8) and odd slots 47 to 61 (Label20 to Label27).
        ModuleVarReportWBGT.StringaReport(45) = Label17.Text
        ' Overwrites the values stored just above for the same even slots, so Label1 to Label8 are
        ' what remain in slots 46 to 60.
        ModuleVarReportWBGT.StringaReport(46) = Label1.Text
        ModuleVarReportWBGT.StringaReport(48) = Label2.Text
        ModuleVarReportWBGT.StringaReport(50) = Label3.Text
        ModuleVarReportWBGT.StringaReport(52) = Label4.Text
        ModuleVarReportWBGT.StringaReport(54) = Label5.Text
        ModuleVarReportWBGT.StringaReport(56) = Label6.Text
        ModuleVarReportWBGT.StringaReport(58) = Label7.Text
        ModuleVarReportWBGT.StringaReport(60) = Label8.Text
        ' Slot 62 takes Label18 and the odd slots 63 to 77 take Label9 to Label16. These
        ' interleave with the even slots 64 to 78 filled earlier.
        ModuleVarReportWBGT.StringaReport(62) = Label18.Text
        ModuleVarReportWBGT.StringaReport(63) = Label9.Text
        ModuleVarReportWBGT.StringaReport(65) = Label10.Text
        ModuleVarReportWBGT.StringaReport(67) = Label11.Text
        ModuleVarReportWBGT.StringaReport(69) = Label12.Text
        ModuleVarReportWBGT.StringaReport(71) = Label13.Text
        ModuleVarReportWBGT.StringaReport(73) = Label14.Text
        ModuleVarReportWBGT.StringaReport(75) = Label15.Text
        ModuleVarReportWBGT.StringaReport(77) = Label16.Text

        ' The single counter i is reused by the probe loop and by every file-writing loop below.
        Dim i As Integer

        ' Walks the eight probe channels. It reads slot i, so slots 0 to 7 must already hold
        ' either the marker text or some other value before the click. Slots 8 to 15 are never
        ' touched here.
        For i = 0 To 7
            ' An exact match on the marker string is the only way a channel is treated as absent.
            ' Any other text, including an empty string, sends the channel to the Else branch and
            ' makes it read DescriptionCh(i).
            If ModuleVarReportWBGT.StringaReport(i) = "Probe = not present" Then
                ModuleVarReportWBGT.StringaReport(i) = ""
                ' Each channel owns three slots at fixed offsets: i for the serial number, 16+i
                ' for the type and 24+i for the calibration. For example, channel 3 absent blanks
                ' slots 3, 19 and 27.
                ModuleVarReportWBGT.StringaReport(16 + i) = ""
                ModuleVarReportWBGT.StringaReport(24 + i) = ""
            Else
                ' The channel's own slot i is replaced with the serial number, so after this loop
                ' slot i no longer carries the marker text it was tested against.
                ModuleVarReportWBGT.StringaReport(i) = DescriptionCh(i).ProbeSN
                ModuleVarReportWBGT.StringaReport(16 + i) = DescriptionCh(i).ProbeType
                ModuleVarReportWBGT.StringaReport(24 + i) = DescriptionCh(i).ProbeCal
            End If
        Next

        ' Splits DateLog by position: characters 0 to 9 become the date and the 8 characters
        ' starting at index 10+1 become the time. For example, a 19-character value "<10-char
        ' date><separator><8-char time>" yields both parts. A value shorter than 19 characters
        ' makes Substring throw ArgumentOutOfRangeException.
        ModuleVarReportWBGT.StringaReport(38) = PrimoCampione.DateLog.Substring(0, 10)
        ModuleVarReportWBGT.StringaReport(40) = PrimoCampione.DateLog.Substring(11, 8)
        ' The same date/time split applied to the last logged sample, stored in slots 42 and 44.
        ' The odd slots between them are left as they were.
        ModuleVarReportWBGT.StringaReport(42) = UltimoCampione.DateLog.Substring(0, 10)
        ModuleVarReportWBGT.StringaReport(44) = UltimoCampione.DateLog.Substring(11, 8)

        'STRINGA DEL MODELLO
        'high
        ModuleVarReportWBGT.StringaReport(87) = Load_model_name_high
        'low
        ModuleVarReportWBGT.StringaReport(140) = Load_model_name_low

        'STRINGA DELLA VERSIONE
        ModuleVarReportWBGT.StringaReport(89) = Load_firmware_ver

        'STRINGA DELLA DATA DEL FIRMWARE
        ModuleVarReportWBGT.StringaReport(91) = Load_firmware_date

        'STRINGA DEL SERIAL NUMBER
        ModuleVarReportWBGT.StringaReport(93) = Load_sernum_rx

        'STRINGA DEL LOAD CON NUMERO UTENTE
        ModuleVarReportWBGT.StringaReport(95) = Load_UserId

        'STRINGA  DESCRIZIONE 'DATA INIZIO' e 'DATA FINE'MISURA 
        ModuleVarReportWBGT.StringaReport(114) = PrimoCampione.DateLog.Substring(0, 10)
        ' Slots 114 to 120 repeat exactly the values put in slots 38 to 44 above, using the same
        ' Substring positions and so the same 19-character minimum.
        ModuleVarReportWBGT.StringaReport(116) = PrimoCampione.DateLog.Substring(11, 8)
        ModuleVarReportWBGT.StringaReport(118) = UltimoCampione.DateLog.Substring(0, 10)
        ModuleVarReportWBGT.StringaReport(120) = UltimoCampione.DateLog.Substring(11, 8)

        ' Slot 121 is text entry 275 joined with the sample interval, and slot 122 holds the bare
        ' interval for any reader that needs it without the label.
        ModuleVarReportWBGT.StringaReport(121) = StringaTesto(275) + SampleInterval
        ModuleVarReportWBGT.StringaReport(122) = SampleInterval

        ' Only the values 0 to 5 have branches. Any other TipoDiReport fills no type-specific
        ' slots and writes no strings file, yet the logo file is still written and FormReportPMV
        ' is still shown.
        Select Case TipoDiReport

            ' Type 5 writes the Stringhe_DR files. Its slot contents match the PMV branch's Else
            ' path: comfort inputs, the six averaged values, PMV, PPD and the sensation scale.
            Case 5

                'SALVO FILE DI TESTO CON LE STRINGHE
                ModuleVarReportWBGT.StringaReport(98) = StringaTesto(677)

                ' In VB, comparing a String with Nothing treats Nothing as an empty string, so
                ' both a Nothing and an empty text skip the Replace calls that would fail on
                ' Nothing.
                If ModuleVarReportWBGT.StringaReport(98) <> Nothing Then
                    ' Flattens the text to one line so it keeps a single line in the output file.
                    ' LF is removed and CR becomes ";". For example, "A" CR LF "B" becomes "A;B",
                    ' a bare CR gives "A;B" too, but a bare LF gives "AB" with no separator.
                    ModuleVarReportWBGT.StringaReport(98) = ModuleVarReportWBGT.StringaReport(98).Replace(vbLf, "")
                    ModuleVarReportWBGT.StringaReport(98) = ModuleVarReportWBGT.StringaReport(98).Replace(vbCr, ";")
                End If

                ' The & operator turns Icl_clo_tot into text using the current culture. For
                ' example, 0.5 becomes "0.5 clo" or "0,5 clo" depending on the machine's decimal
                ' separator.
                ModuleVarReportWBGT.StringaReport(103) = Icl_clo_tot & " clo"

                ' The metabolic rate goes to slot 110 with its unit, while slots 109 and 111
                ' around it are forced empty so no earlier content survives on those lines.
                ModuleVarReportWBGT.StringaReport(110) = EnMet_Wm2 & " W/m2"
                ModuleVarReportWBGT.StringaReport(109) = ""
                ModuleVarReportWBGT.StringaReport(111) = ""

                ' The clothing description gets the same one-line flattening as slot 98, because
                ' it may span several lines.
                ModuleVarReportWBGT.StringaReport(102) = TipoDiVestiario

                If ModuleVarReportWBGT.StringaReport(102) <> Nothing Then
                    ModuleVarReportWBGT.StringaReport(102) = ModuleVarReportWBGT.StringaReport(102).Replace(vbLf, "")
                    ModuleVarReportWBGT.StringaReport(102) = ModuleVarReportWBGT.StringaReport(102).Replace(vbCr, ";")
                End If

                ' The activity description is flattened the same way and stored in slot 108.
                ModuleVarReportWBGT.StringaReport(108) = TipoDiAttivita

                If ModuleVarReportWBGT.StringaReport(108) <> Nothing Then
                    ModuleVarReportWBGT.StringaReport(108) = ModuleVarReportWBGT.StringaReport(108).Replace(vbLf, "")
                    ModuleVarReportWBGT.StringaReport(108) = ModuleVarReportWBGT.StringaReport(108).Replace(vbCr, ";")
                End If

                'STRINGA VALORI DESCRIZIONE 'TEMPERATURA MEDIA'MISURA
                ModuleVarReportWBGT.StringaReport(127) = Variabili.ValoreMedioAmbiente(1).Value
                ' For this type the mapping from averaged channel to slot is: 127←1, 129←0, 131←2,
                ' 134←5, 136←6 and 146←4. Averages 3, 7, 8 and 9 are not used.
                ModuleVarReportWBGT.StringaReport(129) = Variabili.ValoreMedioAmbiente(0).Value
                ModuleVarReportWBGT.StringaReport(131) = Variabili.ValoreMedioAmbiente(2).Value

                'STRINGA VALORI UMIDITA' RELATIVA
                ModuleVarReportWBGT.StringaReport(134) = Variabili.ValoreMedioAmbiente(5).Value
                ' Only the second humidity value, from average 6, is stored in slot 136; slot 134
                ' takes average 5.
                ModuleVarReportWBGT.StringaReport(136) = Variabili.ValoreMedioAmbiente(6).Value

                'STRINGA VALORI VELOCITA' ARIA
                ModuleVarReportWBGT.StringaReport(146) = Variabili.ValoreMedioAmbiente(4).Value

                'STRINGA VALORI PMV VISUALIZZATO
                ModuleVarReportWBGT.StringaReport(142) = PMV_Visualizzato

                'STRINGA VALORI PPD VISUALIZZATO
                ModuleVarReportWBGT.StringaReport(144) = PPD_Visualizzato

                'STRINGA SCALA SENSAZIONE TERMICA 
                ModuleVarReportWBGT.StringaReport(148) = ScalaSensazioneTermica

                ' Only the six codes below produce a file. Any other Language value leaves the
                ' array filled but writes no strings file for this report type.
                Select Case Language

                    ' Italian uses the base file name with no suffix, while each other language
                    ' appends "_" plus its code.
                    Case "ITA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_DR.txt") = True Then
                            ' Deleting first is needed because AppendAllText adds to an existing
                            ' file. Without it, a second click would leave two copies of the array
                            ' in one file and shift every line away from its slot index.
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_DR.txt")
                        End If

                        ' Writes slots 0 through DimStringaReport inclusive. A Nothing slot
                        ' concatenated with NewLine gives just a line break, so empty slots still
                        ' keep their line and line k stays slot k-1. Each call opens and closes
                        ' the file once per slot.
                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_DR.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    ' Spanish output; same delete-then-append pattern, so the file always holds
                    ' exactly one copy of the array.
                    Case "SPA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_DR_SPA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_DR_SPA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_DR_SPA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    ' Same delete-then-append write as the other languages, to the "_BRA" file.
                    Case "BRA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_DR_BRA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_DR_BRA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_DR_BRA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    ' Same delete-then-append write, to the "_POR" file.
                    Case "POR"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_DR_POR.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_DR_POR.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_DR_POR.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    ' Same delete-then-append write, to the "_ENG" file.
                    Case "ENG"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_DR_ENG.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_DR_ENG.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_DR_ENG.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    ' Same delete-then-append write, to the "_FRA" file.
                    Case "FRA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_DR_FRA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_DR_FRA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_DR_FRA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                End Select

            ' Type 0 writes the Stringhe_PMV files. It matches type 5 except for the
            ' temperature/humidity block, which depends on the log type and firmware version.
            Case 0

                'SALVO FILE DI TESTO CON LE STRINGHE
                ModuleVarReportWBGT.StringaReport(98) = StringaTesto(677)

                ' Same Nothing-or-empty guard and one-line flattening as in the other branches.
                If ModuleVarReportWBGT.StringaReport(98) <> Nothing Then
                    ModuleVarReportWBGT.StringaReport(98) = ModuleVarReportWBGT.StringaReport(98).Replace(vbLf, "")
                    ModuleVarReportWBGT.StringaReport(98) = ModuleVarReportWBGT.StringaReport(98).Replace(vbCr, ";")
                End If

                ' Units are appended as fixed text, so the slot holds a display string rather than
                ' a bare number.
                ModuleVarReportWBGT.StringaReport(103) = Icl_clo_tot & " clo"

                ModuleVarReportWBGT.StringaReport(110) = EnMet_Wm2 & " W/m2"
                ModuleVarReportWBGT.StringaReport(109) = ""
                ModuleVarReportWBGT.StringaReport(111) = ""

                ' The clothing text goes through the same flattening, keeping the
                ' one-line-per-slot layout.
                ModuleVarReportWBGT.StringaReport(102) = TipoDiVestiario

                If ModuleVarReportWBGT.StringaReport(102) <> Nothing Then
                    ModuleVarReportWBGT.StringaReport(102) = ModuleVarReportWBGT.StringaReport(102).Replace(vbLf, "")
                    ModuleVarReportWBGT.StringaReport(102) = ModuleVarReportWBGT.StringaReport(102).Replace(vbCr, ";")
                End If

                ' The activity text likewise ends up on a single line.
                ModuleVarReportWBGT.StringaReport(108) = TipoDiAttivita

                If ModuleVarReportWBGT.StringaReport(108) <> Nothing Then
                    ModuleVarReportWBGT.StringaReport(108) = ModuleVarReportWBGT.StringaReport(108).Replace(vbLf, "")
                    ModuleVarReportWBGT.StringaReport(108) = ModuleVarReportWBGT.StringaReport(108).Replace(vbCr, ";")
                End If

                'STRINGA VALORI DESCRIZIONE 'TEMPERATURA MEDIA'MISURA
                If TipoFileLog.Contains("C") = True And Load_firmware_ver.Contains("A") = True Then
                    ' This branch stores averages 2 and 3 in slots 127 and 131 and leaves slot 129
                    ' unassigned, so slot 129 keeps whatever the array held before the click.
                    ModuleVarReportWBGT.StringaReport(127) = Variabili.ValoreMedioAmbiente(2).Value
                    ModuleVarReportWBGT.StringaReport(131) = Variabili.ValoreMedioAmbiente(3).Value

                    'STRINGA VALORI UMIDITA' RELATIVA
                    ModuleVarReportWBGT.StringaReport(134) = Variabili.ValoreMedioAmbiente(5).Value
                    ' The second humidity slot takes average 9 here instead of average 6 as in the
                    ' Else path.
                    ModuleVarReportWBGT.StringaReport(136) = Variabili.ValoreMedioAmbiente(9).Value

                    ' Air speed uses average 4 in both paths, so slot 146 has the same source
                    ' regardless of the condition.
                    ModuleVarReportWBGT.StringaReport(146) = Variabili.ValoreMedioAmbiente(4).Value
                Else
                    ' The Else path uses the same mapping as type 5: 127←1, 129←0, 131←2, 134←5,
                    ' 136←6 and 146←4.
                    ModuleVarReportWBGT.StringaReport(127) = Variabili.ValoreMedioAmbiente(1).Value
                    ModuleVarReportWBGT.StringaReport(129) = Variabili.ValoreMedioAmbiente(0).Value
                    ModuleVarReportWBGT.StringaReport(131) = Variabili.ValoreMedioAmbiente(2).Value

                    'STRINGA VALORI UMIDITA' RELATIVA
                    ModuleVarReportWBGT.StringaReport(134) = Variabili.ValoreMedioAmbiente(5).Value
                    ' Average 6 feeds slot 136 whenever the log-type/firmware condition above is
                    ' false.
                    ModuleVarReportWBGT.StringaReport(136) = Variabili.ValoreMedioAmbiente(6).Value

                    ModuleVarReportWBGT.StringaReport(146) = Variabili.ValoreMedioAmbiente(4).Value
                End If

                'STRINGA VALORI PMV VISUALIZZATO
                ModuleVarReportWBGT.StringaReport(142) = PMV_Visualizzato

                'STRINGA VALORI PPD VISUALIZZATO
                ModuleVarReportWBGT.StringaReport(144) = PPD_Visualizzato

                'STRINGA SCALA SENSAZIONE TERMICA 
                ModuleVarReportWBGT.StringaReport(148) = ScalaSensazioneTermica

                ' PMV report file, named Stringhe_PMV plus the language suffix. Unmatched
                ' languages write nothing.
                Select Case Language

                    Case "ITA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_PMV.txt") = True Then
                            ' Removes the previous PMV file so the appends below rebuild it from
                            ' slot 0.
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_PMV.txt")
                        End If

                        ' One line per slot, 0 to DimStringaReport, in UTF-8.
                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_PMV.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "SPA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_PMV_SPA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_PMV_SPA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_PMV_SPA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "BRA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_PMV_BRA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_PMV_BRA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_PMV_BRA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "POR"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_PMV_POR.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_PMV_POR.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_PMV_POR.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "ENG"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_PMV_ENG.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_PMV_ENG.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_PMV_ENG.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "FRA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_PMV_FRA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_PMV_FRA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_PMV_FRA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                End Select

            ' Type 1 writes the Stringhe_Discomfort files. It does not set the clothing, activity,
            ' clo or metabolic slots, so any values left in slots 102 to 111 from before the click
            ' are written out unchanged.
            Case 1

                'SALVO FILE DI TESTO CON LE STRINGHE
                ModuleVarReportWBGT.StringaReport(98) = StringaTesto(677)

                ' Same guard and flattening of text entry 677 as in the other report types.
                If ModuleVarReportWBGT.StringaReport(98) <> Nothing Then
                    ModuleVarReportWBGT.StringaReport(98) = ModuleVarReportWBGT.StringaReport(98).Replace(vbLf, "")
                    ModuleVarReportWBGT.StringaReport(98) = ModuleVarReportWBGT.StringaReport(98).Replace(vbCr, ";")
                End If

                'STRINGA VALORI DESCRIZIONE 'DATI DI DISCOMFORT'MISURA
                ModuleVarReportWBGT.StringaReport(173) = Variabili.ValoreMedioAmbiente(0).Value
                ' Five averages go to consecutive slots 173 to 177, in the order 0, 1, 3, 4 and 6.
                ' Averages 2 and 5 are skipped.
                ModuleVarReportWBGT.StringaReport(174) = Variabili.ValoreMedioAmbiente(1).Value
                ModuleVarReportWBGT.StringaReport(175) = Variabili.ValoreMedioAmbiente(3).Value
                ModuleVarReportWBGT.StringaReport(176) = Variabili.ValoreMedioAmbiente(4).Value
                ModuleVarReportWBGT.StringaReport(177) = Variabili.ValoreMedioAmbiente(6).Value

                ' Discomfort report file, named Stringhe_Discomfort plus the language suffix.
                Select Case Language

                    Case "ITA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_Discomfort.txt") = True Then
                            ' Deletion keeps the appended output to a single copy of the array.
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_Discomfort.txt")
                        End If

                        ' Writes every slot, including the temperature and PMV slots that this
                        ' type leaves untouched.
                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_Discomfort.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "SPA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_Discomfort_SPA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_Discomfort_SPA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_Discomfort_SPA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "BRA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_Discomfort_BRA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_Discomfort_BRA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_Discomfort_BRA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "POR"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_Discomfort_POR.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_Discomfort_POR.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_Discomfort_POR.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "ENG"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_Discomfort_ENG.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_Discomfort_ENG.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_Discomfort_ENG.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "FRA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_Discomfort_FRA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_Discomfort_FRA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_Discomfort_FRA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                End Select

            ' Type 2 writes the Stringhe_WBGT files. It fills the comfort inputs and only the
            ' three temperature slots; humidity, air speed, PMV and PPD are left as they were.
            Case 2

                'SALVO FILE DI TESTO CON LE STRINGHE
                ModuleVarReportWBGT.StringaReport(98) = StringaTesto(677)

                ' Same guard: a Nothing or empty text 677 is stored as is and not flattened.
                If ModuleVarReportWBGT.StringaReport(98) <> Nothing Then
                    ModuleVarReportWBGT.StringaReport(98) = ModuleVarReportWBGT.StringaReport(98).Replace(vbLf, "")
                    ModuleVarReportWBGT.StringaReport(98) = ModuleVarReportWBGT.StringaReport(98).Replace(vbCr, ";")
                End If

                ' The clothing insulation text is stored even though this type records no humidity
                ' or air speed.
                ModuleVarReportWBGT.StringaReport(103) = Icl_clo_tot & " clo"

                ModuleVarReportWBGT.StringaReport(110) = EnMet_Wm2 & " W/m2"
                ModuleVarReportWBGT.StringaReport(109) = ""
                ModuleVarReportWBGT.StringaReport(111) = ""

                ' The clothing description is flattened to one line, like in every other branch.
                ModuleVarReportWBGT.StringaReport(102) = TipoDiVestiario

                If ModuleVarReportWBGT.StringaReport(102) <> Nothing Then
                    ModuleVarReportWBGT.StringaReport(102) = ModuleVarReportWBGT.StringaReport(102).Replace(vbLf, "")
                    ModuleVarReportWBGT.StringaReport(102) = ModuleVarReportWBGT.StringaReport(102).Replace(vbCr, ";")
                End If

                ' The activity description is flattened to one line as well.
                ModuleVarReportWBGT.StringaReport(108) = TipoDiAttivita

                If ModuleVarReportWBGT.StringaReport(108) <> Nothing Then
                    ModuleVarReportWBGT.StringaReport(108) = ModuleVarReportWBGT.StringaReport(108).Replace(vbLf, "")
                    ModuleVarReportWBGT.StringaReport(108) = ModuleVarReportWBGT.StringaReport(108).Replace(vbCr, ";")
                End If

                'STRINGA VALORI DESCRIZIONE 'TEMPERATURA MEDIA'MISURA
                ModuleVarReportWBGT.StringaReport(127) = Variabili.ValoreMedioAmbiente(1).Value
                ' Uses the same three temperature mappings as type 5 (127←1, 129←0, 131←2) and
                ' nothing beyond them.
                ModuleVarReportWBGT.StringaReport(129) = Variabili.ValoreMedioAmbiente(0).Value
                ModuleVarReportWBGT.StringaReport(131) = Variabili.ValoreMedioAmbiente(2).Value

                ' WBGT report file, named Stringhe_WBGT plus the language suffix.
                Select Case Language

                    Case "ITA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_WBGT.txt") = True Then
                            ' Ensures the appends start from an empty file.
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_WBGT.txt")
                        End If

                        ' Writes all slots from 0 up to and including DimStringaReport.
                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_WBGT.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "SPA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_WBGT_SPA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_WBGT_SPA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_WBGT_SPA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "BRA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_WBGT_BRA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_WBGT_BRA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_WBGT_BRA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "POR"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_WBGT_POR.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_WBGT_POR.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_WBGT_POR.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "ENG"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_WBGT_ENG.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_WBGT_ENG.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_WBGT_ENG.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "FRA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_WBGT_FRA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_WBGT_FRA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_WBGT_FRA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                End Select

            ' Type 3 writes the Stringhe_SevCaldi files. It fills temperatures, humidity and air
            ' speed, adds two captions in slots 138 and 139, and also rewrites two entries of the
            ' shared text table.
            Case 3

                'SALVO FILE DI TESTO CON LE STRINGHE
                ModuleVarReportWBGT.StringaReport(98) = StringaTesto(677)

                ' Same flattening of text entry 677 before it becomes a file line.
                If ModuleVarReportWBGT.StringaReport(98) <> Nothing Then
                    ModuleVarReportWBGT.StringaReport(98) = ModuleVarReportWBGT.StringaReport(98).Replace(vbLf, "")
                    ModuleVarReportWBGT.StringaReport(98) = ModuleVarReportWBGT.StringaReport(98).Replace(vbCr, ";")
                End If

                ' Same clo and W/m2 formatting as the other comfort report types.
                ModuleVarReportWBGT.StringaReport(103) = Icl_clo_tot & " clo"

                ModuleVarReportWBGT.StringaReport(110) = EnMet_Wm2 & " W/m2"
                ModuleVarReportWBGT.StringaReport(109) = ""
                ModuleVarReportWBGT.StringaReport(111) = ""

                ' As in the other cases, a missing or empty TipoDiVestiario or TipoDiAttivita is
                ' skipped, so Replace is never called on Nothing.
                ModuleVarReportWBGT.StringaReport(102) = TipoDiVestiario

                If ModuleVarReportWBGT.StringaReport(102) <> Nothing Then
                    ModuleVarReportWBGT.StringaReport(102) = ModuleVarReportWBGT.StringaReport(102).Replace(vbLf, "")
                    ModuleVarReportWBGT.StringaReport(102) = ModuleVarReportWBGT.StringaReport(102).Replace(vbCr, ";")
                End If

                ModuleVarReportWBGT.StringaReport(108) = TipoDiAttivita

                If ModuleVarReportWBGT.StringaReport(108) <> Nothing Then
                    ModuleVarReportWBGT.StringaReport(108) = ModuleVarReportWBGT.StringaReport(108).Replace(vbLf, "")
                    ModuleVarReportWBGT.StringaReport(108) = ModuleVarReportWBGT.StringaReport(108).Replace(vbCr, ";")
                End If

                'STRINGA VALORI DESCRIZIONE 'TEMPERATURA MEDIA'MISURA
                ModuleVarReportWBGT.StringaReport(127) = Variabili.ValoreMedioAmbiente(1).Value
                ' Only slots 127 and 131 are set here; slot 129 keeps any earlier value.
                ModuleVarReportWBGT.StringaReport(131) = Variabili.ValoreMedioAmbiente(2).Value

                'STRINGA VALORI UMIDITA' RELATIVA
                ModuleVarReportWBGT.StringaReport(134) = Variabili.ValoreMedioAmbiente(5).Value
                ' Humidity uses averages 5 and 6, the same sources as types 5 and 0-Else.
                ModuleVarReportWBGT.StringaReport(136) = Variabili.ValoreMedioAmbiente(6).Value

                'STRINGA VALORI VELOCITA' ARIA
                ModuleVarReportWBGT.StringaReport(146) = Variabili.ValoreMedioAmbiente(4).Value

                ' Slots 138 and 139 take text entries 692 and 148, captions used only by this
                ' report type.
                ModuleVarReportWBGT.StringaReport(138) = StringaTesto(692)
                ModuleVarReportWBGT.StringaReport(139) = StringaTesto(148)

                ' This changes StringaTesto itself, not the report array. Entries 290 and 291 keep
                ' the values of 693 and 694 after the handler returns, so any later reader of
                ' those entries sees them until something reassigns them.
                StringaTesto(290) = StringaTesto(693)
                StringaTesto(291) = StringaTesto(694)

                ' Heat report file, named Stringhe_SevCaldi plus the language suffix.
                Select Case Language

                    Case "ITA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_SevCaldi.txt") = True Then
                            ' Removes the old heat report file before rebuilding it.
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_SevCaldi.txt")
                        End If

                        ' Writes the slots, including 138 and 139 set just above.
                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_SevCaldi.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "SPA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_SevCaldi_SPA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_SevCaldi_SPA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_SevCaldi_SPA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "BRA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_SevCaldi_BRA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_SevCaldi_BRA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_SevCaldi_BRA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "POR"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_SevCaldi_POR.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_SevCaldi_POR.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_SevCaldi_POR.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "ENG"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_SevCaldi_ENG.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_SevCaldi_ENG.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_SevCaldi_ENG.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "FRA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_SevCaldi_FRA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_SevCaldi_FRA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_SevCaldi_FRA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                End Select

            ' Type 4 writes the Stringhe_SevFreddi files. It mirrors type 3 slot for slot but
            ' takes its captions and replacement texts from different StringaTesto entries.
            Case 4

                'SALVO FILE DI TESTO CON LE STRINGHE
                ModuleVarReportWBGT.StringaReport(98) = StringaTesto(677)

                ' Same guard and flattening of text entry 677.
                If ModuleVarReportWBGT.StringaReport(98) <> Nothing Then
                    ModuleVarReportWBGT.StringaReport(98) = ModuleVarReportWBGT.StringaReport(98).Replace(vbLf, "")
                    ModuleVarReportWBGT.StringaReport(98) = ModuleVarReportWBGT.StringaReport(98).Replace(vbCr, ";")
                End If

                ' Same clo and metabolic formatting as type 3.
                ModuleVarReportWBGT.StringaReport(103) = Icl_clo_tot & " clo"

                ModuleVarReportWBGT.StringaReport(110) = EnMet_Wm2 & " W/m2"
                ModuleVarReportWBGT.StringaReport(109) = ""
                ModuleVarReportWBGT.StringaReport(111) = ""

                ModuleVarReportWBGT.StringaReport(102) = TipoDiVestiario

                If ModuleVarReportWBGT.StringaReport(102) <> Nothing Then
                    ModuleVarReportWBGT.StringaReport(102) = ModuleVarReportWBGT.StringaReport(102).Replace(vbLf, "")
                    ModuleVarReportWBGT.StringaReport(102) = ModuleVarReportWBGT.StringaReport(102).Replace(vbCr, ";")
                End If

                ModuleVarReportWBGT.StringaReport(108) = TipoDiAttivita

                If ModuleVarReportWBGT.StringaReport(108) <> Nothing Then
                    ModuleVarReportWBGT.StringaReport(108) = ModuleVarReportWBGT.StringaReport(108).Replace(vbLf, "")
                    ModuleVarReportWBGT.StringaReport(108) = ModuleVarReportWBGT.StringaReport(108).Replace(vbCr, ";")
                End If

                'STRINGA VALORI DESCRIZIONE 'TEMPERATURA MEDIA'MISURA
                ModuleVarReportWBGT.StringaReport(127) = Variabili.ValoreMedioAmbiente(1).Value
                ' As in type 3, slot 129 is not assigned by this branch.
                ModuleVarReportWBGT.StringaReport(131) = Variabili.ValoreMedioAmbiente(2).Value

                'STRINGA VALORI UMIDITA' RELATIVA
                ModuleVarReportWBGT.StringaReport(134) = Variabili.ValoreMedioAmbiente(5).Value
                ' Humidity comes from averages 5 and 6.
                ModuleVarReportWBGT.StringaReport(136) = Variabili.ValoreMedioAmbiente(6).Value

                'STRINGA VALORI VELOCITA' ARIA
                ModuleVarReportWBGT.StringaReport(146) = Variabili.ValoreMedioAmbiente(4).Value

                ' Slots 138 and 139 take text entries 695 and 164 in place of the 692 and 148 used
                ' by type 3.
                ModuleVarReportWBGT.StringaReport(138) = StringaTesto(695)
                ModuleVarReportWBGT.StringaReport(139) = StringaTesto(164)

                ' Like type 3, this rewrites entries 290 and 291 of the shared text table, here
                ' with entries 696 and 697, and the change outlasts this handler.
                StringaTesto(290) = StringaTesto(696)
                StringaTesto(291) = StringaTesto(697)

                ' Cold report file, named Stringhe_SevFreddi plus the language suffix.
                Select Case Language

                    Case "ITA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_SevFreddi.txt") = True Then
                            ' Removes the old cold report file before rebuilding it.
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_SevFreddi.txt")
                        End If

                        ' Writes all slots from 0 through DimStringaReport.
                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_SevFreddi.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "SPA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_SevFreddi_SPA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_SevFreddi_SPA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_SevFreddi_SPA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "BRA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_SevFreddi_BRA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_SevFreddi_BRA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_SevFreddi_BRA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "POR"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_SevFreddi_POR.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_SevFreddi_POR.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_SevFreddi_POR.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "ENG"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_SevFreddi_ENG.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_SevFreddi_ENG.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_SevFreddi_ENG.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                    Case "FRA"

                        'Scrittura Array Stringhe su File di testo 
                        If System.IO.File.Exists(DirectFiles & "\" & "Stringhe_SevFreddi_FRA.txt") = True Then
                            System.IO.File.Delete(DirectFiles & "\" & "Stringhe_SevFreddi_FRA.txt")
                        End If

                        For i = 0 To DimStringaReport
                            System.IO.File.AppendAllText(DirectFiles & "\" & "Stringhe_SevFreddi_FRA.txt", ModuleVarReportWBGT.StringaReport(i) & Environment.NewLine, System.Text.Encoding.UTF8)
                        Next

                End Select

        End Select

        ' Runs for every report type and for unmatched ones. When no logo has been chosen, it
        ' falls back to a white image so logo_file.txt below always receives a path.
        If FileNameLogo.nome Is Nothing Then
            ' The flag is raised together with the fallback path, marking that the default image
            ' is in use.
            FileNameLogo.flag = True
            ' The on-screen picture shows the embedded white resource. The path set next is only
            ' recorded; this handler does not write that bitmap to disk.
            PictureBox1.Image = My.Resources.Resources.white
            ' Builds the fallback path as DirectFiles plus "white.bmp".
            FileNameLogo.nome = DirectFiles & "\" & "white" & ".bmp"
        End If

        ' WriteAllText replaces the whole file each time, so it holds just the current logo path,
        ' with no trailing line break.
        System.IO.File.WriteAllText(DirectFiles & "\" & "logo_file.txt", FileNameLogo.nome)

        ' Called last, after the strings file and logo_file.txt have been written. Show opens the
        ' form modelessly and returns at once, so the handler ends while the report form stays
        ' open.
        FormReportPMV.Show()

    End Sub

#End Region


End Class
