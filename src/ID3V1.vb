''' <summary>
''' The fields of an ID3v1 tag, as MP3Info reads and writes them.
''' </summary>
Public Class ID3V1
    Public Enum ID3Version
        ID3V10
        ID3V11
    End Enum

    Public TagAvailable As Boolean
    Public TagVersion As ID3Version
    Public Title As String = ""
    Public Artist As String = ""
    Public Album As String = ""
    Public Year As String = ""
    Public Comment As String = ""
    Public Track As Byte
    Public Genre As Byte
End Class
