''' <summary>
''' Checks three name helpers of FileNameChangesL on strings alone, without touching the disk. Each
''' helper takes a full file name and returns the changed name without its extension.
''' </summary>
Public Class FileNameChangesLTests
    Private ReadOnly Fc As New Global.BelneTor.FileNameChangesL

    <Fact>
    Public Sub CutsTheExtensionAtTheLastDot()
        ' Only the text after the last dot is dropped, so the dot inside "a.b1" stays and only the
        ' digit goes.
        Assert.Equal("a.b", Fc.FN_RemoveNumbers("a.b1.txt"))
        Assert.Equal("", Fc.FN_RemoveNumbers(".txt"))
        Assert.Equal("a.b", Fc.FN_PrefixFileName("b.txt", "a."))
    End Sub

    <Fact>
    Public Sub ShorteningByTheWholeLengthOrMoreKeepsTheName()
        Assert.Equal("abc", Fc.FN_ShortenString("abc.txt", "L", 3))
        Assert.Equal("abc", Fc.FN_ShortenString("abc.txt", "R", 30))
        ' Cutting 2 from the left of "abc" leaves "c", while cutting 3 or more keeps the whole
        ' name rather than leaving it empty.
        Assert.Equal("c", Fc.FN_ShortenString("abc.txt", "L", 2))
    End Sub

    <Fact>
    Public Sub SpecialCharacterRemovalKeepsSpacesOnlyWhenAsked()
        Assert.Equal("mysong 1", Fc.FN_RemoveSplChars("my-song (1).mp3", True))
        Assert.Equal("mysong1", Fc.FN_RemoveSplChars("my-song (1).mp3", False))
    End Sub
End Class
