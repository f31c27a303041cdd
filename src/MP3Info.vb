' Reads and writes the 128-byte ID3v1 block at the end of an MP3 file as an ID3V1 object.
' GetID3v1Tag decodes each field of the block, and SetID3v1Tag overwrites an existing block in
' place or appends a new one. Both use the shared ISO-8859-1 encoding, so one byte is one
' character.
Imports System.Text
Imports System.IO
Public Class MP3Info
    Private mFileName As String
    ' ID3v1 text is one byte a character, in ISO-8859-1; the tag is read and written in it.
    Private Shared ReadOnly TagEncoding As Encoding = Encoding.GetEncoding("ISO-8859-1")

    Public Function GetID3v1Tag(Optional ByVal FileName As String = "") As ID3V1
        Dim fs As FileStream
        Dim br As BinaryReader
        Dim TagInfo As New ID3V1
        Dim btTestBlock() As Byte

        If FileName = "" Then FileName = mFileName
        fs = New FileStream(FileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        br = New BinaryReader(fs)
        Try
            ' The block is 3+30+30+30+4+30+1 = 128 bytes. On a shorter file the Seek throws, and
            ' the Finally still closes both streams.
            fs.Seek(-128, SeekOrigin.End)
            ' ToUpper also accepts a lowercase marker. Without a marker, the object is returned
            ' just as it was constructed.
            If ByteToString(br.ReadBytes(3), 0, 0).ToUpper = "TAG" Then
                TagInfo.TagAvailable = True
                With TagInfo
                    .Title = ByteToString(br.ReadBytes(30), 0, 0).Replace(Chr(0), "")
                    .Artist = ByteToString(br.ReadBytes(30), 0, 0).Replace(Chr(0), "")
                    .Album = ByteToString(br.ReadBytes(30), 0, 0).Replace(Chr(0), "")
                    .Year = ByteToString(br.ReadBytes(4), 0, 0).Replace(Chr(0), "")
                    'Comment/Track are delt with in a special case.
                    btTestBlock = br.ReadBytes(30)
                    ' A zero at byte 28 followed by a nonzero byte 29 marks v1.1. For example,
                    ' comment bytes ending in 0 and then 7 give Track 7. A track of 0 looks the
                    ' same as padding, so it reads as v1.0.
                    If btTestBlock(28) = 0 And btTestBlock(29) <> 0 Then
                        'ID3v1.1 found
                        .TagVersion = ID3V1.ID3Version.ID3V11
                        .Comment = ByteToString(btTestBlock, 0, 28).Replace(Chr(0), "")
                        .Track = btTestBlock(29)
                    Else
                        'ID3v1.0 found
                        .TagVersion = ID3V1.ID3Version.ID3V10
                        .Comment = ByteToString(btTestBlock, 0, 0).Replace(Chr(0), "")
                        .Track = 0
                    End If
                    .Genre = br.ReadByte
                End With
            End If
        Finally
            br.Close()
            fs.Close()
        End Try

        Return TagInfo
    End Function

    Public Sub SetID3v1Tag(ByVal Tag As ID3V1, Optional ByVal FileName As String = "")
        Dim fs As FileStream
        Dim br As BinaryReader
        Dim bw As BinaryWriter

        If FileName = "" Then FileName = mFileName
        fs = New FileStream(FileName, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        br = New BinaryReader(fs)
        Try
            fs.Seek(-128, SeekOrigin.End)

            'Check for tag info
            If ByteToString(br.ReadBytes(3), 0, 0).ToUpper = "TAG" Then
                ' Steps back over the 3 marker bytes so the old tag is overwritten. Otherwise the
                ' file grows by a new 128-byte tag at its end.
                fs.Seek(-3, SeekOrigin.Current)
            Else
                fs.Seek(0, SeekOrigin.End)
            End If

            ' Writing Char arrays instead of strings avoids BinaryWriter's length prefix, and
            ' ISO-8859-1 writes one byte for each char, so every field keeps its width.
            bw = New BinaryWriter(fs, TagEncoding)


            'Write tag information
            bw.Write("TAG".ToCharArray)
            ' Each value is cut to its width, because PadRight pads but never cuts.
            bw.Write(Left(Tag.Title, 30).PadRight(30, Chr(0)).ToCharArray)
            bw.Write(Left(Tag.Artist, 30).PadRight(30, Chr(0)).ToCharArray)
            bw.Write(Left(Tag.Album, 30).PadRight(30, Chr(0)).ToCharArray)
            bw.Write(Left(Tag.Year, 4).PadRight(4, Chr(0)).ToCharArray)
            Select Case Tag.TagVersion
                Case ID3V1.ID3Version.ID3V10
                    bw.Write(Left(Tag.Comment, 30).PadRight(30, Chr(0)).ToCharArray)
                Case ID3V1.ID3Version.ID3V11
                    bw.Write(Left(Tag.Comment, 28).PadRight(28, Chr(0)).ToCharArray)
                    ' GetID3v1Tag checks for this zero at offset 28 to detect v1.1.
                    bw.Write(Chr(0))
                    bw.Write(Tag.Track)
            End Select
            bw.Write(Tag.Genre)

            bw.Flush()

            'close it up
            bw.Close()
        Finally
            br.Close()
        End Try
    End Sub

    Private Function ByteToString(ByVal Expression() As Byte, Optional ByVal Index As Integer = 0, Optional ByVal Length As Integer = 0) As String
        ' A Length of 0 means the whole array.
        If Length = 0 Then Length = Expression.Length
        Return TagEncoding.GetString(Expression, Index, Length)
    End Function
End Class
