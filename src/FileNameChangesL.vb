''' <summary>
''' Every function except FN_CamelCase cuts the text from the last dot onward and never puts it
''' back, so callers must re-append the extension.
''' </summary>
Public Class FileNameChangesL
    ''' <summary>
    ''' Alternates case by character position, counting spaces too: "my file" becomes "My fIlE".
    ''' Unlike the others, the extension stays and is changed as well.
    ''' </summary>
    Public Function FN_CamelCase(ByVal currentStr As String) As String
        Dim intX As Integer = 0
        Dim StrLetter As String = ""
        Dim newStr As String = ""
        Dim toUpper As Boolean = True
        For intX = 1 To Len(currentStr)
            StrLetter = Mid(currentStr, intX, 1)
            If toUpper = True Then
                newStr = newStr & UCase(StrLetter)
                toUpper = False
            Else
                newStr = newStr & LCase(StrLetter)
                toUpper = True
            End If
        Next
        Return newStr
    End Function
    ''' <summary>
    ''' Drops the digits 0-9 and the extension: "track01.mp3" becomes "track".
    ''' </summary>
    Public Function FN_RemoveNumbers(ByVal currentStr As String) As String
        Dim intX As Integer = 0
        Dim StrLetter As String = ""
        Dim asciiNumber As Integer = 0
        Dim newStr As String = ""
        Dim isExtnDot As Integer = 0

        'Find if the filename has an extension
        'If yes, get its position
        isExtnDot = InStrRev(currentStr, ".")
        'Strip off the extension for processing
        If isExtnDot > 0 Then
            ' Only the last dot counts, so "a.b.txt" keeps "a.b". A name whose only dot comes
            ' first, such as ".txt", leaves an empty string.
            currentStr = Left(currentStr, isExtnDot - 1)
        End If

        For intX = 1 To Len(currentStr)
            StrLetter = Mid(currentStr, intX, 1)
            asciiNumber = Asc(StrLetter)
            If asciiNumber < 48 Or asciiNumber > 57 Then
                newStr = newStr & StrLetter
            End If
        Next
        Return newStr
    End Function
    ''' <summary>
    ''' Keeps only ASCII letters and digits, plus spaces when ExcludeSpace is True. "my-song
    ''' (1).mp3" gives "mysong1", or "mysong 1" with spaces kept.
    ''' </summary>
    Public Function FN_RemoveSplChars(ByVal currentStr As String, ByVal ExcludeSpace As Boolean) As String
        Dim intX As Integer = 0
        Dim StrLetter As String = ""
        Dim asciiNumber As Integer = 0
        Dim newStr As String = ""
        Dim isExtnDot As Integer = 0

        'Find if the filename has an extension
        'If yes, get its position
        isExtnDot = InStrRev(currentStr, ".")
        'Strip off the extension for processing
        If isExtnDot > 0 Then
            currentStr = Left(currentStr, isExtnDot - 1)
        End If

        For intX = 1 To Len(currentStr)
            StrLetter = Mid(currentStr, intX, 1)
            asciiNumber = Asc(StrLetter)
            ' Spaces are appended here only. The check below never matches 32, so no space is
            ' added twice.
            If ExcludeSpace = True Then
                If asciiNumber = 32 Then
                    newStr = newStr & StrLetter
                End If
            End If
            If (asciiNumber >= 65 And asciiNumber <= 90) Or (asciiNumber >= 97 And asciiNumber <= 122) Or (asciiNumber >= 48 And asciiNumber <= 57) Then
                newStr = newStr & StrLetter
            End If
        Next
        Return newStr
    End Function
    Public Function FN_RemoveMultipleSpaces(ByVal currentStr As String) As String
        Dim intX As Integer = 0
        Dim StrCurrent As String = ""
        Dim StrPrev As String = ""
        Dim asciiNumber As Integer = 0
        Dim asciiNumberPrev As Integer = 0
        Dim newStr As String = ""
        Dim isExtnDot As Integer = 0

        'Find if the filename has an extension
        'If yes, get its position
        isExtnDot = InStrRev(currentStr, ".")
        'Strip off the extension for processing
        If isExtnDot > 0 Then
            currentStr = Left(currentStr, isExtnDot - 1)
        End If

        For intX = 1 To Len(currentStr)
            StrCurrent = Mid(currentStr, intX, 1)
            asciiNumber = Asc(StrCurrent)
            ' Only a space that follows a space is dropped, so each run of spaces becomes one: "a
            ' b" gives "a b".
            If StrCurrent = StrPrev And asciiNumberPrev = 32 Then
                'Don't append space, space is already there
            Else
                newStr = newStr & StrCurrent
            End If
            StrPrev = StrCurrent
            asciiNumberPrev = asciiNumber
        Next
        Return newStr
    End Function
    Public Function FN_RemoveLeadingTrailingBothSpaces(ByVal currentStr As String, ByVal SpaceToRemove As String) As String
        Dim newStr As String = ""
        Dim isExtnDot As Integer = 0

        'Find if the filename has an extension
        'If yes, get its position
        isExtnDot = InStrRev(currentStr, ".")
        'Strip off the extension for processing
        If isExtnDot > 0 Then
            currentStr = Left(currentStr, isExtnDot - 1)
        End If

        ' "B" trims both ends, "L" the start and "T" the end. Any other code returns an empty
        ' string.
        Select Case SpaceToRemove
            Case "B"
                newStr = Trim(currentStr)
            Case "L"
                newStr = LTrim(currentStr)
            Case "T"
                newStr = RTrim(currentStr)
        End Select
        Return newStr
    End Function
    Public Function FN_RemoveAllSpaces(ByVal currentStr As String) As String
        Dim intX As Integer = 0
        Dim StrLetter As String = ""
        Dim asciiNumber As Integer = 0
        Dim newStr As String = ""
        Dim isExtnDot As Integer = 0

        'Find if the filename has an extension
        'If yes, get its position
        isExtnDot = InStrRev(currentStr, ".")
        'Strip off the extension for processing
        If isExtnDot > 0 Then
            currentStr = Left(currentStr, isExtnDot - 1)
        End If

        For intX = 1 To Len(currentStr)
            StrLetter = Mid(currentStr, intX, 1)
            asciiNumber = Asc(StrLetter)
            If asciiNumber = 32 Then
                'Don't append space
            Else
                newStr = newStr & StrLetter
            End If
        Next
        Return newStr
    End Function
    Public Function FN_ShortenString(ByVal currentStr As String, ByVal WhichSide As String, ByVal ByHowManyCharacters As Integer) As String
        Dim intX As Integer = 0
        Dim newStr As String = ""
        Dim isExtnDot As Integer = 0

        'Find if the filename has an extension
        'If yes, get its position
        isExtnDot = InStrRev(currentStr, ".")
        'Strip off the extension for processing
        If isExtnDot > 0 Then
            currentStr = Left(currentStr, isExtnDot - 1)
        End If

        intX = Len(currentStr)
        ' Removing as many characters as the name has, or more, returns the name unchanged rather
        ' than empty.
        If ByHowManyCharacters >= intX Then
            Return currentStr
        End If
        ' "L" cuts from the start and any other value cuts from the end. "report2020" by 4 gives
        ' "rt2020" from the left and "report" from the right.
        If WhichSide = "L" Then
            newStr = Mid(currentStr, ByHowManyCharacters + 1)
        Else
            newStr = Left(currentStr, Len(currentStr) - ByHowManyCharacters)
        End If
        Return newStr
    End Function
    Public Function FN_PrefixFileName(ByVal currentStr As String, ByVal PrefixStr As String) As String
        Dim newStr As String = ""
        Dim isExtnDot As Integer = 0

        'Find if the filename has an extension
        'If yes, get its position
        isExtnDot = InStrRev(currentStr, ".")
        'Strip off the extension for processing
        If isExtnDot > 0 Then
            currentStr = Left(currentStr, isExtnDot - 1)
        End If

        newStr = PrefixStr & currentStr
        Return newStr
    End Function
    Public Function FN_SuffixFileName(ByVal currentStr As String, ByVal SuffixStr As String) As String
        Dim newStr As String = ""
        Dim isExtnDot As Integer = 0

        'Find if the filename has an extension
        'If yes, get its position
        isExtnDot = InStrRev(currentStr, ".")
        'Strip off the extension for processing
        If isExtnDot > 0 Then
            currentStr = Left(currentStr, isExtnDot - 1)
        End If

        newStr = currentStr & SuffixStr
        Return newStr
    End Function
    Public Function FN_PartReplaceFileName(ByVal currentStr As String, ByVal StrToReplace As String, ByVal StrToReplaceWith As String) As String
        Dim newStr As String = ""
        Dim isExtnDot As Integer = 0

        'Find if the filename has an extension
        'If yes, get its position
        isExtnDot = InStrRev(currentStr, ".")
        'Strip off the extension for processing
        If isExtnDot > 0 Then
            currentStr = Left(currentStr, isExtnDot - 1)
        End If

        ' Replace compares case-sensitively here, and an empty StrToReplace leaves the name as it
        ' was.
        newStr = Replace(currentStr, StrToReplace, StrToReplaceWith)
        Return newStr
    End Function
End Class
