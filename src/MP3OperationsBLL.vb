''' <summary>
''' Changes only the title in an MP3's ID3v1 tag: it reads the tag, sets Title, writes the tag back
''' and returns True.
''' </summary>
Module MP3OperationsBLL
    Public Function UpdateMp3Title(ByVal CurrentFileNameAndPath As String, ByVal CurrentFileNameOnly As String, ByVal NewTitle As String) As Boolean
        Dim Mp3Tag As New ID3V1
        Dim Tags As New MP3Info

        Mp3Tag = Tags.GetID3v1Tag(CurrentFileNameAndPath)
        Mp3Tag.Title = NewTitle
        Tags.SetID3v1Tag(Mp3Tag, CurrentFileNameAndPath)

        Return True
    End Function
End Module
