' Stand-in instrument for 002_FirmwareLoader (not the real device): on its end of a pseudo-terminal pair it answers
' "G2" with its serial-number line, then receives an XMODEM transfer (checksum) and writes the received bytes to a file.
' Usage: mono XmodemInstrument.exe [port=/dev/ttyS91] [output file=received.bin] [serial line=SN=12345678]
Module XmodemInstrument
    Const SOH As Byte = &H1
    Const EOT As Byte = &H4
    Const ACK As Byte = &H6
    Const NAK As Byte = &H15
    Const CAN As Byte = &H18

    Dim sp As SerialPort

    Sub Main(ByVal args() As String)
        Dim porta As String = If(args.Length > 0, args(0), "/dev/ttyS91")
        Dim fileOut As String = If(args.Length > 1, args(1), "received.bin")
        Dim serial As String = If(args.Length > 2, args(2), "SN=12345678")
        sp = New SerialPort(porta, 38400, Parity.None, 8, StopBits.One)
        sp.ReadTimeout = 1000
        sp.Open()
        Console.WriteLine("ready on " & porta & " as " & serial)

        Dim riga As String = ""
        Dim upload As Boolean = False      ' after G2: waiting for the first block, NAK every 3 s, 10 times at most
        Dim ultimoNak As DateTime
        Dim tentativi As Integer = 0
        Dim ricevuti As New MemoryStream()
        Dim atteso As Byte = 1
        Do
            Dim b As Integer = Leggi()
            If b < 0 Then
                If upload AndAlso atteso = 1 AndAlso (DateTime.Now - ultimoNak).TotalSeconds >= 3 Then
                    If tentativi = 10 Then
                        Console.WriteLine("no transfer started, waiting for G2")
                        upload = False
                    Else
                        Scrivi(NAK) : ultimoNak = DateTime.Now : tentativi += 1
                    End If
                End If
            ElseIf upload AndAlso b = SOH Then
                Dim blocco(130) As Byte    ' block number, its complement, 128 data bytes, checksum
                Dim n As Integer = 0
                Do While n < 131
                    Dim c As Integer = Leggi()
                    If c < 0 Then Exit Do
                    blocco(n) = CByte(c) : n += 1
                Loop
                Dim somma As Integer = 0
                For i As Integer = 2 To 129
                    somma = (somma + blocco(i)) And &HFF
                Next
                If n < 131 OrElse (blocco(0) Xor blocco(1)) <> &HFF OrElse somma <> blocco(130) Then
                    sp.DiscardInBuffer() : Scrivi(NAK)
                ElseIf blocco(0) = atteso Then
                    ricevuti.Write(blocco, 2, 128)
                    atteso = CByte((atteso + 1) And &HFF)
                    Scrivi(ACK)
                ElseIf blocco(0) = CByte((atteso + 255) And &HFF) Then
                    Scrivi(ACK)                ' repeated block: already stored
                Else
                    Console.WriteLine("block " & blocco(0) & " out of sequence, cancel")
                    Scrivi(CAN) : Scrivi(CAN)
                    upload = False : ricevuti.SetLength(0) : atteso = 1
                End If
            ElseIf upload AndAlso b = EOT Then
                File.WriteAllBytes(fileOut, ricevuti.ToArray())
                Console.WriteLine("received " & ricevuti.Length & " bytes into " & fileOut)
                Scrivi(ACK)
                upload = False : ricevuti.SetLength(0) : atteso = 1
            ElseIf upload AndAlso b = CAN Then
                Console.WriteLine("transfer cancelled by the sender")
                upload = False : ricevuti.SetLength(0) : atteso = 1
            ElseIf b = 10 Then
                If riga.Trim() = "G2" Then
                    sp.Write(serial & vbCrLf)
                    Console.WriteLine("G2 -> " & serial)
                    upload = True : ricevuti.SetLength(0) : atteso = 1
                    ultimoNak = DateTime.Now : tentativi = 0
                End If
                riga = ""
            Else
                riga &= ChrW(b)
            End If
        Loop
    End Sub

    ' One byte, or -1 after a second without one.
    Function Leggi() As Integer
        Try
            Return sp.ReadByte()
        Catch ex As TimeoutException
            Return -1
        End Try
    End Function

    Sub Scrivi(ByVal c As Byte)
        sp.Write(New Byte() {c}, 0, 1)
    End Sub
End Module
