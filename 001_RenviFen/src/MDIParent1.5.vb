' Sets up the MDI parent form's captions and runs its start-up licence bookkeeping. CaricaStringhe
' reads every text it assigns from the shared StringaTesto table by fixed index, so that table
' must be filled before it runs. It also attaches the list view sorter, starts Timer1, and then
' calls ConfiguraTasti_Disable and CaricaTabelle. The Load handler calls
' xTripleDES.VerificaLicenza for indices 0 to 5 and sets the firmware and program name fields. It
' then keeps three text files under DirectFiles (a base date, a last recorded day count and a
' period), sets LicenzaValida and visualizzaLic from them, and maximizes the form.
Imports System.IO.Ports
Imports System.Net.NetworkInformation
Imports System.Threading
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Text
Imports Missing = System.Reflection.Missing

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigns captions and tooltips from StringaTesto by index. A menu item and its toolbar twin
    ''' take the same index so they stay in step: TSB_Connect and TSM_Connect both use entry 9.
    ''' </summary>
    Private Sub CaricaStringhe()

        ' Create an instance of a ListView column sorter and assign it
        ' to the ListView control.
        lvwColumnSorter = New ListViewColumnSorter()

        ' Attach the sorter object to the ListView control.
        Lv1.ListViewItemSorter = lvwColumnSorter

        ExpTree1.Visible = True

        ' Each array is filled from consecutive table entries starting at a fixed offset, so
        ' StringaScale(i) takes entry 3283 + i. The array lengths, set elsewhere, decide how many
        ' entries are read.
        For i = 0 To StringaScale.Length - 1
            StringaScale(i) = StringaTesto(3283 + i)
        Next i

        For i = 0 To StringaScroll.Length - 1
            StringaScroll(i) = StringaTesto(3282 + i)
        Next i

        Call LoadStringaMisura()

        Lb_MySQL_dumpOK.Text = ""

        Button4.Text = StringaTesto(3260)
        ' Button4 starts disabled, but its caption is set now so it reads correctly once enabled.
        Button4.Enabled = False
        Button5.Text = StringaTesto(3262)

        TSSL_filePath.Text = ""

        Button1.Text = StringaTesto(3327)

        ' Both panels start hidden and share one location, so whichever is shown later appears at
        ' the same spot.
        Panel2.Visible = False
        Panel3.Visible = False
        Panel2.Location = New System.Drawing.Point(3, 26)
        Panel3.Location = New System.Drawing.Point(3, 26)

        ' These headers label the Details view that the Load handler selects for Lv1.
        ColumnHeaderName.Text = StringaTesto(581)
        ColumnHeaderSize.Text = StringaTesto(583)
        ColumnHeaderType.Text = StringaTesto(584)
        ColumnHeaderModifyDate.Text = StringaTesto(585)

        CartellaDiLavoroToolStripMenuItem.Text = StringaTesto(674)
        CartellaDiLavoroToolStripMenuItem.ToolTipText = StringaTesto(674)
        TreeviewToolStripMenuItem.Text = StringaTesto(588)
        TreeviewToolStripMenuItem.ToolTipText = StringaTesto(588)
        DettagliToolStripMenuItem.Text = StringaTesto(659)
        DettagliToolStripMenuItem.ToolTipText = StringaTesto(659)
        IconeToolStripMenuItem.Text = StringaTesto(658)
        IconeToolStripMenuItem.ToolTipText = StringaTesto(658)

        InfoStrumentoToolStripMenuItem.Text = StringaTesto(608)
        InfoStrumentoToolStripMenuItem.ToolTipText = StringaTesto(608)

        RichiestaLicenzeProdToolStripMenuItem.Text = StringaTesto(638)
        RichiestaLicenzeProdToolStripMenuItem.ToolTipText = StringaTesto(638)

        ToolStripMenuItem1.Text = StringaTesto(896)
        ToolStripMenuItem1.ToolTipText = StringaTesto(896)
        ToolStripMenuItem2.Text = StringaTesto(904)
        ToolStripMenuItem2.ToolTipText = StringaTesto(904)
        NewToolStripMenuItem.Text = StringaTesto(904)
        NewToolStripMenuItem.ToolTipText = StringaTesto(904)
        TSB_ViewData.Text = StringaTesto(904)
        TSB_ViewData.ToolTipText = StringaTesto(904)
        ToolStripMenuItem4.Text = StringaTesto(906)
        ToolStripMenuItem4.ToolTipText = StringaTesto(906)

        Label1.Text = StringaTesto(589)
        Label3.Text = StringaTesto(590)
        Label5.Text = StringaTesto(591)
        Label7.Text = StringaTesto(592)
        Label9.Text = StringaTesto(593)
        Label11.Text = StringaTesto(594)
        Label12.Text = StringaTesto(597)

        Label25.Text = StringaTesto(3422)
        Label26.Text = StringaTesto(3423)

        TSB_Refresh.Text = StringaTesto(905)
        TSM_Refresh.Text = StringaTesto(905)
        TSM_DeviceType.Text = StringaTesto(3380)
        TSM_MySQL.Text = StringaTesto(3388)

        ' These labels start empty rather than showing designer text.
        Label2.Text = ""
        Label4.Text = ""
        Label6.Text = ""
        Label8.Text = ""
        Label10.Text = ""
        Label27.Text = ""

        ' The interval is in milliseconds, so Timer1 ticks every two seconds once enabled here.
        Timer1.Interval = 2000
        Timer1.Enabled = True

        ' The clock is read separately for the text and for the tooltip, so the two can differ if
        ' a minute boundary passes between the reads.
        ToolStripStatusLabel4.Text = My.Computer.Clock.LocalTime.ToShortDateString & " " & My.Computer.Clock.LocalTime.ToShortTimeString

        ToolStripStatusLabel4.ToolTipText = My.Computer.Clock.LocalTime.ToShortDateString & " " & My.Computer.Clock.LocalTime.ToShortTimeString

        Me.Text = StringaTesto(20)

        FileMenu.Text = StringaTesto(0)
        FileMenu.ToolTipText = StringaTesto(0)
        TSB_Monitor.Text = StringaTesto(3)
        TSB_Monitor.ToolTipText = StringaTesto(3)
        TSB_Dump.Text = StringaTesto(4)
        TSB_Dump.ToolTipText = StringaTesto(4)
        TSM_Dump.Text = StringaTesto(4)
        TSM_Dump.ToolTipText = StringaTesto(4)
        TSB_Import.Text = StringaTesto(4)
        TSB_Import.ToolTipText = StringaTesto(4)
        TSM_Import.Text = StringaTesto(4)
        TSM_Import.ToolTipText = StringaTesto(4)
        MonitorToolStripMenuItem.Text = StringaTesto(3)
        MonitorToolStripMenuItem.ToolTipText = StringaTesto(3)
        ExitToolStripMenuItem.Text = StringaTesto(6)
        ExitToolStripMenuItem.ToolTipText = StringaTesto(6)
        TSB_Exit.Text = StringaTesto(6)
        TSB_Exit.ToolTipText = StringaTesto(6)
        TSM_Connection.Text = StringaTesto(7)
        TSM_Connection.ToolTipText = StringaTesto(7)
        TSM_ConnectionSetup.Text = StringaTesto(560)
        TSM_ConnectionSetup.ToolTipText = StringaTesto(560)
        TSM_Connect.Text = StringaTesto(9)
        TSM_Connect.ToolTipText = StringaTesto(9)
        TSB_Connect.Text = StringaTesto(9)
        TSB_Connect.ToolTipText = StringaTesto(9)

        ViewMenu.Text = StringaTesto(11)
        ViewMenu.ToolTipText = StringaTesto(11)

        ToolBarToolStripMenuItem.Text = StringaTesto(12)
        ToolBarToolStripMenuItem.ToolTipText = StringaTesto(12)

        StatusBarToolStripMenuItem.Text = StringaTesto(13)
        StatusBarToolStripMenuItem.ToolTipText = StringaTesto(13)

        ToolsMenu.Text = StringaTesto(14)
        ToolsMenu.ToolTipText = StringaTesto(14)

        HelpMenu.Text = StringaTesto(15)
        HelpMenu.ToolTipText = StringaTesto(15)

        TSB_Help.Text = StringaTesto(15)
        TSB_Help.ToolTipText = StringaTesto(15)

        ContentsToolStripMenuItem.Text = StringaTesto(16)
        ContentsToolStripMenuItem.ToolTipText = StringaTesto(16)

        LicenzaToolStripMenuItem.Text = StringaTesto(17)
        LicenzaToolStripMenuItem.ToolTipText = StringaTesto(17)

        AttivazioneToolStripMenuItem.Text = StringaTesto(18)
        AttivazioneToolStripMenuItem.ToolTipText = StringaTesto(18)

        AboutToolStripMenuItem.Text = StringaTesto(19)
        AboutToolStripMenuItem.ToolTipText = StringaTesto(19)

        ClockToolStripMenuItem1.Text = StringaTesto(23)
        ClockToolStripMenuItem1.ToolTipText = StringaTesto(23)
        TSB_DateTime.Text = StringaTesto(23)
        TSB_DateTime.ToolTipText = StringaTesto(23)

        Attivita_AbbigliamentoToolMenu.Text = StringaTesto(36)
        Attivita_AbbigliamentoToolMenu.ToolTipText = StringaTesto(36)
        AttivitaToolStripMenuItem.Text = StringaTesto(24)
        AttivitaToolStripMenuItem.ToolTipText = StringaTesto(24)
        TSB_Activity.Text = StringaTesto(24)
        TSB_Activity.ToolTipText = StringaTesto(24)

        TSB_Calculator.Text = StringaTesto(329)
        TSB_Calculator.ToolTipText = StringaTesto(329)
        CalcolToolStripMenuItem.Text = StringaTesto(329)
        CalcolToolStripMenuItem.ToolTipText = StringaTesto(329)

        CalcolToolStripMenuItem.Text = StringaTesto(329)
        CalcolToolStripMenuItem.ToolTipText = StringaTesto(329)

        TSB_Report.Text = StringaTesto(559)
        TSB_Report.ToolTipText = StringaTesto(559)
        ReportToolStripMenuItem.Text = StringaTesto(559)
        ReportToolStripMenuItem.ToolTipText = StringaTesto(559)

        AggFirmwToolStripMenuItem.Text = StringaTesto(663)
        AggFirmwToolStripMenuItem.ToolTipText = StringaTesto(663)

        AggSoftwToolStripMenuItem.Text = StringaTesto(664)
        AggSoftwToolStripMenuItem.ToolTipText = StringaTesto(664)

        ' Text and ToolTipText use different indices here; for example, TSB_psico shows entry 397
        ' with tooltip 460. The TSM items below repeat the same pairs.
        TSB_psico.Text = StringaTesto(397)
        TSB_moderato.Text = StringaTesto(107)
        TSB_discomfort.Text = StringaTesto(418)
        TSB_cold.Text = StringaTesto(108)
        TSB_hot_7243.Text = StringaTesto(109)
        TSB_hot_7933.Text = StringaTesto(110)
        TSB_biomet.Text = StringaTesto(708)
        TSB_psico.ToolTipText = StringaTesto(460)
        TSB_moderato.ToolTipText = StringaTesto(461)
        TSB_discomfort.ToolTipText = StringaTesto(462)
        TSB_cold.ToolTipText = StringaTesto(465)
        TSB_hot_7243.ToolTipText = StringaTesto(463)
        TSB_hot_7933.ToolTipText = StringaTesto(464)
        TSB_biomet.ToolTipText = StringaTesto(708)

        TSM_psico.Text = StringaTesto(397)
        TSM_moderato.Text = StringaTesto(107)
        TSM_discomfort.Text = StringaTesto(418)
        TSM_cold.Text = StringaTesto(108)
        TSM_hot_7243.Text = StringaTesto(109)
        TSM_hot_7933.Text = StringaTesto(110)
        TSM_biomet.Text = StringaTesto(708)
        TSM_psico.ToolTipText = StringaTesto(460)
        TSM_moderato.ToolTipText = StringaTesto(461)
        TSM_discomfort.ToolTipText = StringaTesto(462)
        TSM_cold.ToolTipText = StringaTesto(465)
        TSM_hot_7243.ToolTipText = StringaTesto(463)
        TSM_hot_7933.ToolTipText = StringaTesto(464)
        TSM_biomet.ToolTipText = StringaTesto(708)

        ' Both calls come after all captions are assigned, at the very end of the routine.
        Call ConfiguraTasti_Disable()

        Call CaricaTabelle()

    End Sub

    ''' <summary>
    ''' Runs the six VerificaLicenza calls, then the file-based day count check, and only then
    ''' maximizes the window, so any message box appears before the form is maximized.
    ''' </summary>
    Private Sub MDIParent1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer

        For i = 0 To 5
            Call xTripleDES.VerificaLicenza(i)
        Next

        Lv1.View = View.Details

        NomeFirmware3TC = "Model HD32.3TC"
        NomeFirmwareD = "Model HD32.2"
        NomeFirmwareE = "Model HD32.3"
        NomeFirmwareCO2 = "Model HD37AB1347"
        NomeFirmwareCO2Compatto = "Model HD21AB17"
        NomeFirmwareCO2CompattoNoRH = "Model HD21AB"

        Prog_IAQ = "Indoor Air Quality"
        Prog_IAQ_Compatto = "Indoor Air Quality"
        Prog_IAQ_Compatto_No_RH = "Indoor Air Quality"

        ' visualizzaLic is reset here and set True only in the two expired branches below.
        visualizzaLic = False

        ' The three files are created only when missing, so the first run fixes the base date and
        ' later runs keep it. Format with "D4" and "D2" zero-pads year, month and day into a
        ' year/month/day string.
        If System.IO.File.Exists(DirectFiles & "\eb7857ddde7c9ffddac14f0d.dl1") = False Then
            Dim base_data As String = Format(Date.Now.Year, "D4") & "/" & Format(Date.Now.Month, "D2") & "/" &
                Format(Date.Now.Day, "D2")
            File.WriteAllText(DirectFiles & "\eb7857ddde7c9ffddac14f0d.dl1", base_data, Encoding.UTF8)         ' file data
        End If
        ' The day count starts at "0", so the first comparison below cannot fall under it unless
        ' the date difference is negative.
        If System.IO.File.Exists(DirectFiles & "\eb7857ddde7c9ffddac14f0d_1.dl1") = False Then
            File.WriteAllText(DirectFiles & "\eb7857ddde7c9ffddac14f0d_1.dl1", "0", Encoding.UTF8)         ' file mesi

        End If
        If System.IO.File.Exists(DirectFiles & "\eb7857ddde7c9ffddac14f0d_2.dl1") = False Then
            File.WriteAllText(DirectFiles & "\eb7857ddde7c9ffddac14f0d_2.dl1", "Illimitata", Encoding.UTF8)         ' file periodo
        End If

        ' The block above creates this file when missing, so by this point the branch is entered.
        If System.IO.File.Exists(DirectFiles & "\eb7857ddde7c9ffddac14f0d.dl1") Then
            Dim mybase_data As Date
            Dim temp_data As String
            Dim periodovalid As String
            Dim mesivalid As String

            ' The text is converted to Date with the current culture's parsing rules, and the
            ' counts go through CInt below. A file holding unparseable text therefore raises an
            ' exception out of the handler.
            mybase_data = CType(File.ReadAllText(DirectFiles & "\eb7857ddde7c9ffddac14f0d.dl1", Encoding.UTF8), Date)
            mesivalid = File.ReadAllText(DirectFiles & "\eb7857ddde7c9ffddac14f0d_1.dl1", Encoding.UTF8)
            periodovalid = File.ReadAllText(DirectFiles & "\eb7857ddde7c9ffddac14f0d_2.dl1", Encoding.UTF8)
            ' DateDiff with "d" counts calendar day boundaries from the base date to now; the week
            ' arguments only matter for week intervals. The result is kept as a string and
            ' converted back with CInt for each comparison.
            temp_data = CType(DateDiff("d", mybase_data, Now, Microsoft.VisualBasic.FirstDayOfWeek.Sunday,
                                       Microsoft.VisualBasic.FirstWeekOfYear.Jan1), String)

            ' provvisorio
            LicenzaValida = True

            ' A day count below the last recorded one means the system date now lies earlier than
            ' on a previous passing run. For example, recorded 40 and today 35 gives the warning,
            ' opens FormRichiestaLicenza and clears LicenzaValida.
            If CInt(temp_data) < CInt(mesivalid) Then
                MessageBox.Show("Periodo di validità licenza terminato", "RenviFen", MessageBoxButtons.OK,
                                MessageBoxIcon.Warning)
                FormRichiestaLicenza.Show()
                LicenzaValida = False
                visualizzaLic = True
            Else
                ' "Illimitata" skips the upper limit entirely, and in that case the recorded day
                ' count is not updated.
                If periodovalid <> "Illimitata" Then
                    ' Example: base date 40 days back, recorded count 10, period "90". Since 40 is
                    ' not below 10 and not above 90, the message reports 90 − 40 = 50 days and 40
                    ' is written back. With period "30" the same 40 days ends here as expired,
                    ' without opening the request form.
                    If CInt(temp_data) > CInt(periodovalid) Then
                        MessageBox.Show("Periodo di validità licenza terminato", "RenviFen", MessageBoxButtons.OK,
                                        MessageBoxIcon.Warning)
                        LicenzaValida = False
                        visualizzaLic = True
                    Else
                        Dim mystring As String
                        mystring = "Periodo rimanente di validità: " & CDbl(periodovalid) - CDbl(temp_data) & " giorni"
                        ' Writing the current count only after a passing check makes it the lower
                        ' bound that the check above compares against on the next start.
                        File.WriteAllText(DirectFiles & "\eb7857ddde7c9ffddac14f0d_1.dl1", temp_data, Encoding.UTF8)         ' file mesi
                        MessageBox.Show(mystring, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
        End If

        ' Maximizing happens last, after the licence messages have been dismissed.
        Me.WindowState = FormWindowState.Maximized

    End Sub

End Class
