' Stand-in for Microsoft.Deployment.Compression.Cab (WiX DTF, which needs Windows' cabinet.dll): a reader of
' Microsoft cabinet (MSCF) files, one cabinet per set, folders stored or MSZIP-compressed (not Quantum or LZX).
Imports System.IO.Compression
Imports System.Text

Namespace Microsoft.Deployment.Compression.Cab

    Public Class CabFileInfo
        Public ReadOnly Property Name As String
        ''' <summary>
        ''' Size stays internal here, while DTF's CabFileInfo exposes the length publicly along with
        ''' the file's date and attributes, which this class does not keep.
        ''' </summary>
        Friend ReadOnly Size As Integer, FolderOffset As Integer, Folder As Integer

        Friend Sub New(name As String, size As Integer, folderOffset As Integer, folder As Integer)
            Me.Name = name
            Me.Size = size
            Me.FolderOffset = folderOffset
            Me.Folder = folder
        End Sub
    End Class

    Public Class CabInfo
        Private ReadOnly m_path As String

        Public Sub New(path As String)
            m_path = path
        End Sub

        Public Function GetFiles() As IList(Of CabFileInfo)
            Return Read(File.ReadAllBytes(m_path), Nothing)
        End Function

        ''' <summary>
        ''' Only the bytes are written, so the destination gets the time of writing, while DTF also
        ''' restores the stored date and attributes on the unpacked file.
        ''' </summary>
        Public Sub UnpackFile(fileName As String, destFileName As String)
            Dim data As Byte() = File.ReadAllBytes(m_path)
            Dim folders As New List(Of Byte())
            Dim entry As CabFileInfo = Read(data, folders).FirstOrDefault(Function(f) String.Equals(f.Name, fileName, StringComparison.OrdinalIgnoreCase))
            If entry Is Nothing Then Throw New FileNotFoundException("File not found in cabinet.", fileName)
            Dim content(entry.Size - 1) As Byte
            Buffer.BlockCopy(folders(entry.Folder), entry.FolderOffset, content, 0, entry.Size)
            File.WriteAllBytes(destFileName, content)
        End Sub

        ' Lists the files; when folders is given, also fills it with each folder's uncompressed bytes.
        Private Shared Function Read(data As Byte(), folders As List(Of Byte())) As List(Of CabFileInfo)
            If data.Length < 36 OrElse Encoding.ASCII.GetString(data, 0, 4) <> "MSCF" Then Throw New InvalidDataException("Not a cabinet file.")
            Dim cFolders As Integer = BitConverter.ToUInt16(data, 26), cFiles As Integer = BitConverter.ToUInt16(data, 28)
            Dim flags As Integer = BitConverter.ToUInt16(data, 30)
            Dim pos As Integer = 36, folderReserve As Integer = 0, dataReserve As Integer = 0
            If (flags And 4) <> 0 Then ' reserve sizes present
                folderReserve = data(pos + 2) : dataReserve = data(pos + 3)
                pos += 4 + BitConverter.ToUInt16(data, pos)
            End If
            For i As Integer = 1 To If((flags And 1) <> 0, 2, 0) + If((flags And 2) <> 0, 2, 0) ' previous/next cabinet and disk names
                pos = Array.IndexOf(data, CByte(0), pos) + 1
            Next
            For f As Integer = 0 To cFolders - 1
                If folders IsNot Nothing Then
                    folders.Add(ReadFolder(data, CInt(BitConverter.ToUInt32(data, pos)), BitConverter.ToUInt16(data, pos + 4), BitConverter.ToUInt16(data, pos + 6), dataReserve))
                End If
                pos += 8 + folderReserve
            Next
            Dim files As New List(Of CabFileInfo)
            pos = CInt(BitConverter.ToUInt32(data, 16))
            For i As Integer = 0 To cFiles - 1
                Dim nameEnd As Integer = Array.IndexOf(data, CByte(0), pos + 16)
                Dim enc As Encoding = If((BitConverter.ToUInt16(data, pos + 14) And &H80) <> 0, Encoding.UTF8, Encoding.GetEncoding(1252))
                files.Add(New CabFileInfo(enc.GetString(data, pos + 16, nameEnd - pos - 16), CInt(BitConverter.ToUInt32(data, pos)), CInt(BitConverter.ToUInt32(data, pos + 4)), BitConverter.ToUInt16(data, pos + 8)))
                pos = nameEnd + 1
            Next
            Return files
        End Function

        Private Shared Function ReadFolder(data As Byte(), pos As Integer, blocks As Integer, compression As Integer, dataReserve As Integer) As Byte()
            Dim output As New MemoryStream
            For b As Integer = 1 To blocks
                Dim cbData As Integer = BitConverter.ToUInt16(data, pos + 4), cbUncomp As Integer = BitConverter.ToUInt16(data, pos + 6)
                Dim start As Integer = pos + 8 + dataReserve
                Select Case compression And &HF
                    Case 0 ' stored
                        output.Write(data, start, cbUncomp)
                    Case 1 ' MSZIP: "CK" then deflate data that may refer to the previous 32 KB of the folder
                        If data(start) <> AscW("C"c) OrElse data(start + 1) <> AscW("K"c) Then Throw New InvalidDataException("Bad MSZIP block.")
                        output.Write(Inflate(data, start + 2, cbData - 2, output.ToArray(), cbUncomp), 0, cbUncomp)
                    Case Else
                        Throw New NotSupportedException("Cabinet compression type " & (compression And &HF) & " is not supported.")
                End Select
                pos = start + cbData
            Next
            Return output.ToArray()
        End Function

        ' The history goes in front as one stored deflate block, so references back into it resolve.
        Private Shared Function Inflate(data As Byte(), start As Integer, count As Integer, before As Byte(), size As Integer) As Byte()
            Dim histLen As Integer = Math.Min(before.Length, 32768)
            Dim input As New MemoryStream
            If histLen > 0 Then
                input.Write({0, CByte(histLen And &HFF), CByte(histLen >> 8), CByte(Not histLen And &HFF), CByte((Not histLen >> 8) And &HFF)}, 0, 5)
                input.Write(before, before.Length - histLen, histLen)
            End If
            input.Write(data, start, count)
            input.Position = 0
            Dim result(histLen + size - 1) As Byte
            Using inflater As New DeflateStream(input, CompressionMode.Decompress)
                Dim got As Integer = 0
                Do While got < result.Length
                    Dim n As Integer = inflater.Read(result, got, result.Length - got)
                    If n = 0 Then Throw New InvalidDataException("Truncated MSZIP block.")
                    got += n
                Loop
            End Using
            Dim block(size - 1) As Byte
            Buffer.BlockCopy(result, histLen, block, 0, size)
            Return block
        End Function
    End Class

End Namespace
