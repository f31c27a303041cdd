''' <summary>
''' Runs the lowercase task over a temporary folder tree, then checks that only files matching the
''' pattern were renamed, subfolders included when recursion is True. The tree is deleted
''' afterwards.
''' </summary>
Public Class GenericFileOperationsBLLTests
    <Fact>
    Public Sub LowercasesTheMatchingFilesOfEverySubfolder()
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(dir, "sub"))
        For Each f In {"a.txt", "C.JPG", Path.Combine("sub", "B.txt")}
            File.WriteAllText(Path.Combine(dir, f), "")
        Next
        Try
            Global.BelneTor.GenericFileOperationsBLL.LoopThroughFiles(dir, True, "*.txt", "FILENAME2LOWERCASE")
            ' C.JPG does not match "*.txt", so it keeps its case.
            Assert.Equal({"C.JPG", "a.txt"}, Directory.GetFiles(dir).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal))
            Assert.True(File.Exists(Path.Combine(dir, "sub", "b.txt")))
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub
End Class
