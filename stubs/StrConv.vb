' Stand-in for one member of Visual Basic's runtime: StrConv with vbProperCase, the only form that
' MainForm calls. Mono's Microsoft.VisualBasic also capitalises after ".", "-", "_" and the like,
' so "my file.TXT" became "My File.Txt". As a module of the root namespace, it is found before the
' project's Microsoft.VisualBasic import.
Module StrConvStandIn
    ''' <summary>
    ''' Proper Case: lowercases the string, then capitalises the first letter of each word, words
    ''' being separated by white space and Chr(0) only: "my file.TXT" becomes "My File.txt".
    ''' </summary>
    Public Function StrConv(ByVal str As String, ByVal Conversion As VbStrConv) As String
        Dim chars() As Char = LCase(str).ToCharArray()
        For i As Integer = 0 To chars.Length - 1
            If i = 0 OrElse Char.IsWhiteSpace(chars(i - 1)) OrElse chars(i - 1) = ChrW(0) Then chars(i) = Char.ToUpper(chars(i))
        Next
        Return New String(chars)
    End Function
End Module
