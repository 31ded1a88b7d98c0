' Stand-in for the compressor tools ciso.exe, daxcr.exe and jiso.exe, which cannot be had here. It
' tells which tool it is from the name it was started under, and takes that tool's arguments:
'   ciso <level> <in> <out>             level 1-9 compresses an ISO to CSO, level 0 decompresses a CSO
'   daxcr -l<level> <in> <out>          compresses to DAX;  daxcr -d <in> <out> decompresses
'   jiso -c -l <level> -i <in> -o <out> compresses to JSO;  jiso -d -i <in> -o <out> decompresses
' Each image is a 24-byte header (magic, header size, total size, block size, version 1, alignment 0),
' an index of block count + 1 offsets, whose top bit marks a block stored raw, and the blocks, each
' deflated on its own: the public CSO layout, with the magic "JISO" or "DAX" for the other two.
Imports System.IO
Imports System.IO.Compression

Module CompressorTool

    Private Const HeaderSize As Integer = 24
    Private Const StoredRaw As UInteger = &H80000000UI

    Function Main(ByVal args() As String) As Integer
        Dim tool As String = Path.GetFileNameWithoutExtension(Process.GetCurrentProcess().ProcessName).ToLowerInvariant()
        Dim magic As String, blockSize As Integer
        Select Case tool
            Case "ciso" : magic = "CISO" : blockSize = 2048
            Case "jiso" : magic = "JISO" : blockSize = 2048
            Case "daxcr" : magic = "DAX" & ChrW(0) : blockSize = 8192
            Case Else
                Console.Error.WriteLine("Started as '" & tool & "': run this as ciso, daxcr or jiso.")
                Return 2
        End Select

        Dim input, output As String, level As Integer, pack As Boolean
        If tool = "jiso" Then
            input = args(Array.IndexOf(args, "-i") + 1)
            output = args(Array.IndexOf(args, "-o") + 1)
            pack = Array.IndexOf(args, "-c") >= 0
            If pack Then level = CInt(args(Array.IndexOf(args, "-l") + 1))
        Else
            input = args(args.Length - 2)
            output = args(args.Length - 1)
            If tool = "ciso" Then level = CInt(args(0)) : pack = level > 0 Else pack = args(0) <> "-d"
            If tool = "daxcr" AndAlso pack Then level = CInt(args(0).Substring(2))
        End If

        Using source As FileStream = File.OpenRead(input), target As FileStream = File.Create(output)
            If pack Then Compress(source, target, magic, blockSize, level) Else Decompress(source, target, magic)
        End Using
        Return 0
    End Function

    Private Sub Compress(ByVal source As Stream, ByVal target As Stream, ByVal magic As String, ByVal blockSize As Integer, ByVal level As Integer)
        Dim total As Long = source.Length
        Dim blocks As Integer = CInt((total + blockSize - 1) \ blockSize)
        Dim index(blocks) As UInteger
        Dim writer As New BinaryWriter(target)
        writer.Write(Text.Encoding.ASCII.GetBytes(magic))
        writer.Write(HeaderSize)
        writer.Write(total)
        writer.Write(blockSize)
        writer.Write(CByte(1))
        writer.Write(CByte(0))
        writer.Write(CShort(0))
        target.Seek(4L * (blocks + 1), SeekOrigin.Current)

        Dim block(blockSize - 1) As Byte
        For i As Integer = 0 To blocks - 1
            index(i) = CUInt(target.Position)
            Dim length As Integer = ReadFully(source, block, blockSize)
            Dim packed As New MemoryStream()
            Using deflate As New DeflateStream(packed, If(level = 0, CompressionLevel.NoCompression, If(level < 5, CompressionLevel.Fastest, CompressionLevel.Optimal)), True)
                deflate.Write(block, 0, length)
            End Using
            If packed.Length < length Then
                packed.WriteTo(target)
            Else
                target.Write(block, 0, length)
                index(i) = index(i) Or StoredRaw
            End If
        Next
        index(blocks) = CUInt(target.Position)

        target.Seek(HeaderSize, SeekOrigin.Begin)
        For Each offset As UInteger In index
            writer.Write(offset)
        Next
        writer.Flush()
    End Sub

    Private Sub Decompress(ByVal source As Stream, ByVal target As Stream, ByVal magic As String)
        Dim reader As New BinaryReader(source)
        If Text.Encoding.ASCII.GetString(reader.ReadBytes(4)) <> magic Then Throw New InvalidDataException("Not a " & magic.TrimEnd(ChrW(0)) & " image.")
        Dim headerSize As Integer = reader.ReadInt32()
        Dim total As Long = reader.ReadInt64()
        Dim blockSize As Integer = reader.ReadInt32()
        source.Seek(headerSize, SeekOrigin.Begin)
        Dim blocks As Integer = CInt((total + blockSize - 1) \ blockSize)
        Dim index(blocks) As UInteger
        For i As Integer = 0 To blocks
            index(i) = reader.ReadUInt32()
        Next

        Dim block(blockSize - 1) As Byte
        For i As Integer = 0 To blocks - 1
            Dim start As Long = index(i) And Not StoredRaw
            Dim length As Integer = CInt(Math.Min(blockSize, total - CLng(i) * blockSize))
            source.Seek(start, SeekOrigin.Begin)
            If (index(i) And StoredRaw) <> 0 Then
                ReadFully(source, block, length)
            Else
                Dim packed As New MemoryStream(reader.ReadBytes(CInt((index(i + 1) And Not StoredRaw) - start)))
                Using inflate As New DeflateStream(packed, CompressionMode.Decompress)
                    If ReadFully(inflate, block, length) <> length Then Throw New InvalidDataException("Block " & i & " is short.")
                End Using
            End If
            target.Write(block, 0, length)
        Next
    End Sub

    ''' <summary>Reads until count bytes are in buffer or the stream ends; returns how many were read.</summary>
    Private Function ReadFully(ByVal source As Stream, ByVal buffer() As Byte, ByVal count As Integer) As Integer
        Dim done As Integer = 0
        Do While done < count
            Dim read As Integer = source.Read(buffer, done, count - done)
            If read = 0 Then Exit Do
            done += read
        Loop
        Return done
    End Function
End Module
