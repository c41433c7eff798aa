' Stand-in for CabLib (the cabinet compressor over Windows' cabinet.dll): writes a Microsoft cabinet (MSCF)
' file of one folder, MSZIP-compressed, that the Microsoft.Deployment.Compression.Cab stand-in (or any cab tool) reads.
Imports System.IO.Compression
Imports System.Text

Namespace CabLib

    Public Class Compress

        ''' <summary>fileList holds String() {source path, name inside the cabinet}. utf8Names marks the
        ''' names as UTF-8 (otherwise code page 1252); splitSize 0 means one cabinet, the only kind made here.</summary>
        Public Sub CompressFileList(fileList As ArrayList, cabFile As String, utf8Names As Boolean, splitSize As Integer)
            If splitSize <> 0 Then Throw New NotSupportedException("Split cabinets are not supported.")
            Dim enc As Encoding = If(utf8Names, Encoding.UTF8, Encoding.GetEncoding(1252))
            Dim entries As New MemoryStream, folder As New MemoryStream
            Using w As New BinaryWriter(entries)
                For Each pair As String() In fileList
                    Dim content As Byte() = File.ReadAllBytes(pair(0))
                    Dim t As DateTime = File.GetLastWriteTime(pair(0))
                    w.Write(CUInt(content.Length))
                    w.Write(CUInt(folder.Length))  ' offset in the uncompressed folder
                    w.Write(CUShort(0))            ' folder 0
                    w.Write(CUShort(((t.Year - 1980) << 9) Or (t.Month << 5) Or t.Day))
                    w.Write(CUShort((t.Hour << 11) Or (t.Minute << 5) Or (t.Second \ 2)))
                    w.Write(CUShort(If(utf8Names, &HA0, &H20))) ' archive (+ name is UTF-8)
                    w.Write(enc.GetBytes(pair(1)))
                    w.Write(CByte(0))
                    folder.Write(content, 0, content.Length)
                Next
            End Using
            Dim fileBytes As Byte() = entries.ToArray(), raw As Byte() = folder.ToArray()

            ' Each CFDATA block holds up to 32 KB, deflated on its own after the "CK" signature.
            Dim blocks As New MemoryStream, count As Integer = 0
            Using w As New BinaryWriter(blocks)
                For start As Integer = 0 To raw.Length - 1 Step 32768
                    Dim size As Integer = Math.Min(32768, raw.Length - start)
                    Dim packed As New MemoryStream
                    packed.Write(Encoding.ASCII.GetBytes("CK"), 0, 2)
                    Using deflater As New DeflateStream(packed, CompressionMode.Compress, True)
                        deflater.Write(raw, start, size)
                    End Using
                    w.Write(0UI)                    ' no checksum
                    w.Write(CUShort(packed.Length))
                    w.Write(CUShort(size))
                    w.Write(packed.ToArray())
                    count += 1
                Next
            End Using
            Dim blockBytes As Byte() = blocks.ToArray()

            Using w As New BinaryWriter(File.Create(cabFile))
                Dim dataStart As Integer = 36 + 8 + fileBytes.Length
                w.Write(Encoding.ASCII.GetBytes("MSCF"))
                w.Write(0UI)
                w.Write(CUInt(dataStart + blockBytes.Length)) ' cabinet size
                w.Write(0UI)
                w.Write(CUInt(36 + 8))                        ' first CFFILE
                w.Write(0UI)
                w.Write(CByte(3)) : w.Write(CByte(1))         ' format 1.3
                w.Write(CUShort(1))                           ' folders
                w.Write(CUShort(fileList.Count))
                w.Write(CUShort(0))                           ' flags
                w.Write(CUShort(0)) : w.Write(CUShort(0))     ' set id, cabinet number
                w.Write(CUInt(dataStart))                     ' CFFOLDER: first CFDATA,
                w.Write(CUShort(count))                       ' block count,
                w.Write(CUShort(1))                           ' MSZIP
                w.Write(fileBytes)
                w.Write(blockBytes)
            End Using
        End Sub

    End Class

End Namespace
