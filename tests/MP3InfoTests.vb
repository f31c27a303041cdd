''' <summary>
''' Writes a temporary file of 200 filler bytes, sometimes followed by a 128-byte ID3v1 tag built by
''' Tag. It then reads and writes that file through MP3Info and MP3OperationsBLL and compares the
''' exact bytes. Each test gets a new instance, so FileName is fresh for every test and Dispose
''' deletes it.
''' </summary>
Public Class MP3InfoTests
    Implements IDisposable

    Private ReadOnly FileName As String = Path.GetTempFileName()
    Private ReadOnly Audio As Byte() = Enumerable.Repeat(CByte(1), 200).ToArray()
    Private ReadOnly Tags As New Global.BelneTor.MP3Info

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(FileName)
    End Sub

    ''' <summary>The 128 bytes of an ID3v1 tag; a v1.1 comment ends in a zero and the track.</summary>
    Private Shared Function Tag(title As String, artist As String, album As String, year As String, comment As String, genre As Byte) As Byte()
        ' The fields take 3 + 30 + 30 + 30 + 4 + 30 = 127 ASCII bytes, and the genre byte makes
        ' 128.
        Dim fields = "TAG" & title.PadRight(30, Chr(0)) & artist.PadRight(30, Chr(0)) & album.PadRight(30, Chr(0)) _
            & year.PadRight(4, Chr(0)) & comment.PadRight(30, Chr(0))
        Return Text.Encoding.ASCII.GetBytes(fields).Concat({genre}).ToArray()
    End Function

    <Fact>
    Public Sub UpdateMp3TitleOverwritesTheTagInPlaceKeepingTheOtherFields()
        ' A zero as the 29th comment byte followed by 7 makes this a v1.1 tag with track 7, and
        ' the title update must leave both intact.
        Dim comment = "hi".PadRight(29, Chr(0)) & Chr(7)
        File.WriteAllBytes(FileName, Audio.Concat(Tag("Old", "Art", "Alb", "1999", comment, 13)).ToArray())
        Global.BelneTor.MP3OperationsBLL.UpdateMp3Title(FileName, Path.GetFileName(FileName), "New")
        Assert.Equal(Audio.Concat(Tag("New", "Art", "Alb", "1999", comment, 13)), File.ReadAllBytes(FileName))
        Dim read = Tags.GetID3v1Tag(FileName)
        Assert.Equal(Global.BelneTor.ID3V1.ID3Version.ID3V11, read.TagVersion)
        Assert.Equal("hi", read.Comment)
        Assert.Equal(7, read.Track)
        ' The title is 35 characters, one of them non-ASCII; the file must stay audio plus 128
        ' bytes, and only its first 30 characters are read back.
        Dim title = "Café " & New String("x"c, 30)
        Global.BelneTor.MP3OperationsBLL.UpdateMp3Title(FileName, Path.GetFileName(FileName), title)
        Assert.Equal(Audio.Length + 128, New FileInfo(FileName).Length)
        Assert.Equal(Left(title, 30), Tags.GetID3v1Tag(FileName).Title)
    End Sub

    <Fact>
    Public Sub ReadsAVersion10TagWithAThirtyByteComment()
        File.WriteAllBytes(FileName, Audio.Concat(Tag("T", "A", "B", "2001", New String("c"c, 30), 5)).ToArray())
        Dim read = Tags.GetID3v1Tag(FileName)
        Assert.True(read.TagAvailable)
        Assert.Equal(Global.BelneTor.ID3V1.ID3Version.ID3V10, read.TagVersion)
        Assert.Equal(New String("c"c, 30), read.Comment)
        ' A 30-byte comment with no zero reads as v1.0 with track 0.
        Assert.Equal(0, read.Track)
        Assert.Equal({"T", "A", "B", "2001"}, {read.Title, read.Artist, read.Album, read.Year})
        Assert.Equal(5, read.Genre)
    End Sub

    <Fact>
    Public Sub AppendsATagToAFileWithoutOne()
        File.WriteAllBytes(FileName, Audio)
        Dim read = Tags.GetID3v1Tag(FileName)
        Assert.False(read.TagAvailable)
        read.Title = "Song"
        Tags.SetID3v1Tag(read, FileName)
        ' A file without a tag grows by 128 bytes: empty fields and genre 0 after the untouched
        ' audio.
        Assert.Equal(Audio.Concat(Tag("Song", "", "", "", "", 0)), File.ReadAllBytes(FileName))
    End Sub
End Class
