Imports Firmware_Loader

' Each test starts a socat pseudo-terminal pair (/dev/ttyS92 for the loader, /dev/ttyS93 for the stand-in
' instrument) and, where it needs one, the stand-in; the loader's form runs as the program joins it.
' The test host needs LD_PRELOAD of stubs/ptyshim (SerialPort on a pseudo-terminal under Mono).
Public Class FirmwareLoaderTests
    Implements IDisposable

    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "fl_tests_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly ricevuto As String = Path.Combine(cartella, "ricevuto.bin")
    Private socat, strumento As Process

    Private ReadOnly Property F As Form1
        Get
            Return Firmware_Loader.My.MyProject.Forms.Form1
        End Get
    End Property

    ' Pair, stand-in answering G2 with serial (none when Nothing), then the form connected to /dev/ttyS92.
    Private Sub Avvia(ByVal serial As String)
        Directory.CreateDirectory(cartella)
        socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=/dev/ttyS92 pty,raw,echo=0,link=/dev/ttyS93") With {.UseShellExecute = False})
        For i As Integer = 1 To 50
            If File.Exists("/dev/ttyS92") AndAlso File.Exists("/dev/ttyS93") Then Exit For
            Threading.Thread.Sleep(100)
        Next
        If serial IsNot Nothing Then
            Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "XmodemInstrument.exe")
            strumento = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" /dev/ttyS93 ""{1}"" {2}", exe, ricevuto, serial)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            strumento.StandardOutput.ReadLine()   ' "ready on ..."
        End If
        F.Show()
        F.ComboBox1.Text = "/dev/ttyS92"
        F.Button1.PerformClick()                  ' Connect
    End Sub

    Public Shared ReadOnly Property Firmware As TheoryData(Of Byte())
        Get
            Return New TheoryData(Of Byte()) From {
                Text.Encoding.ASCII.GetBytes("short firmware"),
                Enumerable.Range(0, 256).Select(Function(i) CByte(32 + i Mod 95)).ToArray(),
                Enumerable.Range(&H80, 32).Select(Function(i) CByte(i)).ToArray()}
        End Get
    End Property

    <Theory, MemberData(NameOf(Firmware))>
    Public Sub Upload_delivers_the_file(ByVal dati As Byte())
        Avvia("SN=12345678")
        F.Button2.PerformClick()                  ' Request Upload
        F.Button3.PerformClick()                  ' Next
        Dim nome As String = Path.Combine(cartella, "firmware.bin")
        File.WriteAllBytes(nome, dati)
        F.ApriFile(nome)                          ' what Browse does with the chosen file
        F.Button5.PerformClick()                  ' Start
        Assert.Equal(TXT_LB(4), F.Label1.Text)
        Dim pad As Integer = (128 - dati.Length Mod 128) Mod 128
        Assert.Equal(dati.Concat(Enumerable.Repeat(CTRLZ, pad)).ToArray(), File.ReadAllBytes(ricevuto))
    End Sub

    <Theory>
    <InlineData("SN=12345678", 7)>
    <InlineData("SN=87654321", 8)>
    Public Sub Request_upload_checks_the_instrument(ByVal serial As String, ByVal testo As Integer)
        Avvia(serial)
        F.Button2.PerformClick()
        Assert.Equal(TXT_LB(testo), F.Label1.Text)
        Assert.Equal(testo = 7, F.Panel5.Visible)
    End Sub

    <Fact>
    Public Sub Upload_fails_when_the_instrument_does_not_answer()
        Avvia(Nothing)
        Assert.Equal(-2, xmodemTransmit())
        Assert.Equal(TXT_LB(22), F.Label1.Text)
        Assert.False(F.Panel4.Visible)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        F.Button6.PerformClick()                  ' Exit: closes the port and the form
        If strumento IsNot Nothing Then strumento.Kill() : strumento.WaitForExit()
        socat.Kill()
        socat.WaitForExit()
        File.Delete("/dev/ttyS92")
        File.Delete("/dev/ttyS93")
        Directory.Delete(cartella, True)
    End Sub
End Class
