Imports System.IO

Module GenericFileOperationsBLL

    ''' <summary>
    ''' Subfolders are walked depth-first before the current folder's files. Returns True even when
    ''' no operation matches.
    ''' </summary>
    Public Function LoopThroughFiles(ByVal StartingFolder As String, ByVal CheckSubFolder As Boolean, ByVal FileExtnType As String, ByVal FileOperation As String) As Boolean

        Dim StartFolder As DirectoryInfo = New DirectoryInfo(StartingFolder)

        Dim FileNameOnly As String = ""
        Dim CurrentFileNameAndPath As String = ""
        Dim NewFileName As String = ""
        Dim SubFoldersInCurrent() As String
        Dim FolInCurr As String

        If CheckSubFolder = True Then
            ' Every subfolder is walked. FileExtnType filters the files below.
            SubFoldersInCurrent = System.IO.Directory.GetDirectories(StartingFolder)
            For Each FolInCurr In SubFoldersInCurrent
                LoopThroughFiles(FolInCurr, True, FileExtnType, FileOperation)
            Next
        End If

        For Each FilInCurr As FileInfo In StartFolder.GetFiles(FileExtnType)

            'Get various file and folder names
            FileNameOnly = LCase(FilInCurr.Name)
            CurrentFileNameAndPath = FilInCurr.FullName
            Select Case FileOperation
                Case "FILENAME2LOWERCASE"
                    NewFileName = LCase(FileNameOnly)
                    ' The new name must be a bare name with no path. It includes the lowercased
                    ' extension. A name that is already lowercase is left as it is.
                    If Not FilInCurr.Name = NewFileName Then
                        My.Computer.FileSystem.RenameFile(CurrentFileNameAndPath, FileNameOnly)
                    End If
            End Select
        Next

        Return True
    End Function
End Module
