''' <summary>
''' Counts the files under a chosen folder by lowercased extension, then batch-renames the files of
''' the extensions the user ticks, following the options on the form. btnBrowse_Click must run
''' first: it stores the folder in FolderLocationSelected, clears the shared DataSet ds and lets
''' FileCounter fill its single table with one row per extension and a count, which then fills
''' ChkdLB1. GoButton_Click checks the option controls and, for each checked extension, calls
''' LoopThroughFiles once per selected operation, so each pass sees the names left by the pass
''' before. LoopThroughFiles handles subfolders before a folder's own files, builds each new name
''' from the form's text boxes and FileNameChangesL methods, and reports rename failures through
''' lbl_Status. The remaining handlers reset option groups, keep the start-tab setting, and compare
''' the running version with a text file fetched over HTTP.
''' </summary>
Public Class MainForm
    ''' <summary>
    ''' Starts as Nothing, which VB string comparison treats as equal to "", so GoButton_Click
    ''' refuses to run until btnBrowse_Click has stored a folder here after an OK.
    ''' </summary>
    Public FolderLocationSelected As String

    ''' <summary>
    ''' Holds the one extension table built in MainForm_Load. FileCounter adds to it across all its
    ''' recursive calls, and btnBrowse_Click clears its rows before each scan, so counts never carry
    ''' over from an earlier folder.
    ''' </summary>
    Dim ds As New DataSet
    Dim dt As DataTable
    ''' <summary>
    ''' Scratch row that FileCounter reuses for each newly met extension.
    ''' </summary>
    Dim dr As DataRow
    Dim extnCol As DataColumn
    Dim countCol As DataColumn
        Dim IncludeMP3 As Integer = 0


    ''' <summary>
    ''' Builds the extension table with a String column and an Int32 column. FileCounter and
    ''' btnBrowse_Click address these by position, 0 for the extension and 1 for the count. The
    ''' combo indexes set here are the same ones the two reset buttons restore.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dt = New DataTable()
        extnCol = New DataColumn("extn", Type.GetType("System.String"))
        countCol = New DataColumn("count", Type.GetType("System.Int32"))
        dt.Columns.Add(extnCol)
        dt.Columns.Add(countCol)
        ds.Tables.Add(dt)
        LB_FN.SelectedIndex = 1
        cb_numberTreatment.SelectedIndex = 0
        cb_LeftRight.SelectedIndex = 0

        ' Setting cb_showAtStart.Checked raises its CheckedChanged handler only when the value
        ' actually changes, and that handler writes the same value back, so the stored setting is
        ' left as it was read.
        If My.Settings.showatstartup = True Then
            TaskTabs.SelectTab(2)
            cb_showAtStart.Checked = True
        Else
            TaskTabs.SelectTab(0)
            cb_showAtStart.Checked = False
        End If

    End Sub


    ''' <summary>
    ''' Counts files by lowercased extension into ds.Tables(0), first recursing into every subfolder
    ''' when CheckSubFolder is set. Each recursive call adds to the same shared table, so its return
    ''' value is not needed; the DataSet returned is always the field ds itself. Example: a.JPG,
    ''' b.jpg and c.txt give the rows (".jpg", 2) and (".txt", 1), in the order they were first met.
    ''' </summary>
    Private Function FileCounter(ByVal StartingFolder As String, ByVal CheckSubFolder As Boolean) As DataSet

        Dim StartDir As New System.IO.DirectoryInfo(StartingFolder)
        Dim j As Integer
        Dim SubFolder As String
        Dim blnMatched As Boolean = False
        Dim fileXTN As String = ""
        Try
            ' Shows each folder as it is entered. Refresh repaints at once because the scan runs
            ' on the UI thread, and no messages are handled until it ends.
            lbl_Status.Text = "scanning " & StartingFolder & "..."
            lbl_Status.ForeColor = Color.Black
            lbl_Status.Refresh()
            Dim subDirs() As String
            If CheckSubFolder Then
                subDirs = System.IO.Directory.GetDirectories(StartingFolder)
                For Each SubFolder In subDirs
                    ' An error inside a subfolder is caught by that call's own Try, so the parent
                    ' goes on with its remaining subfolders and its own files.
                    FileCounter(SubFolder, True)
                Next

            End If

            ' GetFiles lists only this folder's files; its subfolders were already counted by the
            ' recursive calls above.
            For Each fi As System.IO.FileInfo In StartDir.GetFiles()
               
                fileXTN = LCase(fi.Extension)
                ' Files ending in .com or .exe are not counted, so they never appear as a choice
                ' in ChkdLB1.
                If fileXTN = ".com" Or fileXTN = ".exe" Then Continue For

                ' A linear search over the rows. It does not stop at a match, but at most one row
                ' per extension can exist, because a row is added only when no row matched.
                For j = 0 To ds.Tables(0).Rows.Count - 1
                    If ds.Tables(0).Rows(j)(0) = fileXTN Then
                        blnMatched = True
                        ' Row values are Object, so the increment on the boxed Int32 works through
                        ' late binding.
                        ds.Tables(0).Rows(j)(1) = ds.Tables(0).Rows(j)(1) + 1
                    End If
                Next j
                If (Not blnMatched) Then
                    ' dt is the same table as ds.Tables(0), since MainForm_Load added it to ds. The
                    ' lookup above and this insert must keep using the same table.
                    dr = dt.NewRow()
                    dr("extn") = fileXTN
                    dr("count") = 1
                    dt.Rows.Add(dr)
                End If
                ' Reset for the next file; without this, every later file would count as matched
                ' and no further rows would be added.
                blnMatched = False
            Next

            Return ds
        Catch ex As Exception
            ' Shows the first error in red and returns what has been counted so far. A failure
            ' inside the file loop leaves the rest of this folder uncounted.
            lbl_Status.Text = ex.Message
            lbl_Status.ForeColor = Color.Red
            Refresh()

            Return ds

        End Try
    End Function


    ''' <summary>
    ''' Checks the inputs in order and stops at the first failure with a red hint, before any file
    ''' is touched. Then, for each checked extension, it runs every enabled operation as a separate
    ''' LoopThroughFiles pass, in the order of the If blocks below. Each pass lists the folder
    ''' again, so it works on the names the previous pass produced.
    ''' </summary>
    Private Sub GoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoButton.Click
        Dim startNum As Integer = 0
        Dim itemIndex As Integer = 0
        Dim itemName As String = ""
        Dim FileChangeType As Integer = 0
        Dim CycleBy As Integer = 0
        Dim ResetAtFolder As Boolean = True
        Dim ChkItemSelected As Boolean = False
        Dim ShortenBy As Integer = 0
        Dim ShortenBy_Side As String = ""


        If FolderLocationSelected = "" Then
            lbl_Status.Text = "Please select a folder (step 1) by clicking on BROWSE button"
            lbl_Status.ForeColor = Color.Red
            Exit Sub
        End If

        ' This tests the checked entries, the ones the loop below works on.
        ChkItemSelected = (ChkdLB1.CheckedItems.Count > 0)
        If Not ChkItemSelected Then
            lbl_Status.Text = "Please select the file types (step 2)"
            lbl_Status.ForeColor = Color.Red
            Exit Sub
        End If

        If (rb_Prefix.Checked Or rb_Suffix.Checked Or rb_ReplacePartString.Checked Or rb_EntireString.Checked) _
            And Len(txt_FileNameString.Text) = 0 Then

            lbl_Status.Text = "Please enter the 'with' text"
            lbl_Status.ForeColor = Color.Red
            Exit Sub
        End If


        If rb_ReplacePartString.Checked And Len(tb_StrToReplace.Text) = 0 Then
            lbl_Status.Text = "Please enter the text to replace"
            lbl_Status.ForeColor = Color.Red
            Exit Sub
        End If


        ' Without numbering, every file would get the same name. LoopThroughFiles would then
        ' rename only the first file and skip the rest, because their target would already exist.
        If rb_EntireString.Checked And chkb_numbers.Checked = False Then
            lbl_Status.Text = "Please select a number pattern if entire filename is to be replaced"
            lbl_Status.ForeColor = Color.Red
            Exit Sub

        End If

        ' Index 2 leads to the cases that pass "#" and the counter to FN_PartReplaceFileName, so
        ' the text must contain a "#"; InStr returns 0 when it is absent. This check runs whenever
        ' index 2 is selected, even if numbering is not ticked.
        If cb_numberTreatment.SelectedIndex = 2 Then
            If InStr(txt_FileNameString.Text, "#", CompareMethod.Text) = 0 Then
                lbl_Status.Text = "Please enter a string with at least one #"
                lbl_Status.ForeColor = Color.Red
                Exit Sub

            End If
        End If


        ' This exact text is tested after the loop, to tell a run with no failures from one where
        ' a rename left its error message here.
        lbl_Status.Text = " processing..."
        Refresh()


        ' CheckedItems holds the extension strings that btnBrowse_Click added, e.g. ".jpg", which
        ' become the pattern "*.jpg".
        For itemIndex = 0 To ChkdLB1.CheckedItems.Count - 1

            itemName = ChkdLB1.CheckedItems(itemIndex)

            If chkb_generic_1.Checked Then
                Refresh()


                ' The ToString text must match an item of LB_FN exactly; any other text matches no
                ' Case, and no case pass runs.
                Select Case LB_FN.SelectedItem.ToString

                    Case "lowercase"

                        ' Renames under FolderBrowserDialog1.SelectedPath, which btnBrowse_Click
                        ' also copied into FolderLocationSelected after an OK. chkIncludeSubDir is
                        ' read again here and may differ from its value at scan time.
                        LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                            "FILENAME2LOWERCASE")


                    Case "UPPERCASE"
                        LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                            "FILENAME2UPPERCASE")


                    Case "Proper Case"
                        LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                            "FILENAME2PROPERCASE")


                    Case "CaMeL cAsE"

                        LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                            "FILENAME2CAMELCASE")


                End Select


            End If

            If chkb_generic_2.Checked Then
                LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                             "REMOVENUMBERS")
            End If

            If chkb_generic_3.Checked Then
                LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                             "REMOVE_SPL_CHRS")
            End If

            ' Only one space mode runs per extension: the first checked radio button in this
            ' chain.
            If chkb_generic_4.Checked Then
                If rb_multispace.Checked Then
                    LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                              "REMOVE_MULTI_SPACE")

                ElseIf rb_LeadingSpaces.Checked Then
                    LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                             "REMOVE_LEADING_SPACE")

                ElseIf rb_TrailingSpaces.Checked Then
                    LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                             "REMOVE_TRAILING_SPACE")

                ElseIf rb_allspace.Checked Then
                    LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                             "REMOVE_ALL_SPACE")


                ElseIf rb_LeadTrail.Checked Then
                    LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                             "REMOVE_LEADING_TRAILING_SPACE")

                End If

            End If

            If rb_shorten.Checked Then
                ' The spinner value is a Decimal, and Convert.ToInt32 rounds any fraction to a
                ' whole number. Combo index 0 selects "L" and any other index selects "R".
                ShortenBy = Convert.ToInt32(Spn_upDown.Value)
                If cb_LeftRight.SelectedIndex = 0 Then
                    ShortenBy_Side = "L"
                Else
                    ShortenBy_Side = "R"
                End If
                ' The 1, 1 and True arguments fill StartNum, StepNum and ResetAtFolder only so
                ' that ShortenBy and ShortSideFrom can be reached by position.
                LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                              "SHORTEN", 1, 1, True, ShortenBy, ShortenBy_Side)
            End If

            If rb_Prefix.Checked Then
                If Len(txt_FileNameString.Text) = 0 Then
                    Exit Sub
                End If
                If cb_numberTreatment.SelectedIndex = 0 Then
                    LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                                  "PREFIX")
                Else
                    FileChangeType = cb_numberTreatment.SelectedIndex
                    startNum = Convert.ToInt32(spn_From.Value)
                    CycleBy = Convert.ToInt32(spn_Steps.Value)
                    ResetAtFolder = chkb_ResetAtFolder.Checked
                    LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                                   "PREFIX", FileChangeType, startNum, (CycleBy), 5)
                End If

            End If

            If rb_Suffix.Checked Then
                If Len(txt_FileNameString.Text) = 0 Then
                    Exit Sub
                End If
                LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                                  "SUFFIX")
            End If

            ' tb_StrToReplace supplies the text to find and txt_FileNameString its replacement;
            ' both were checked as non-empty above.
            If rb_ReplacePartString.Checked Then
                LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                                  "PART_REPLACE")

            End If

            If rb_EntireString.Checked And chkb_numbers.Checked = False Then
                LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                                 "JUST_FULL_REPLACE")
            End If

            If rb_EntireString.Checked And chkb_numbers.Checked Then

                ' The values are read again from the controls for each extension, so every checked
                ' extension starts its numbering at spn_From, even though the ByRef StartNum comes
                ' back advanced when ResetAtFolder is off.
                FileChangeType = cb_numberTreatment.SelectedIndex
                startNum = Convert.ToInt32(spn_From.Value)
                CycleBy = Convert.ToInt32(spn_Steps.Value)
                ResetAtFolder = chkb_ResetAtFolder.Checked

                ' Index 0 puts the number before the text, index 1 after it, and index 2 in place
                ' of "#". Example: start 10, step 5 and text trip with index 0 give 10trip,
                ' 15trip, 20trip, each followed by the extension.
                If FileChangeType = 0 Then
                    LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                                     "FULL_REPLACE_NUM_PREFIX", startNum, CycleBy, ResetAtFolder)

                ElseIf cb_numberTreatment.SelectedIndex = 1 Then
                    LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                                     "FULL_REPLACE_NUM_SUFFIX", startNum, CycleBy, ResetAtFolder)

                ElseIf cb_numberTreatment.SelectedIndex = 2 Then
                    LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                                     "FULL_REPLACE_NUM_REPLACE", startNum, CycleBy, ResetAtFolder)

                End If


            End If

            ' Runs when numbering is ticked without the entire-name mode, after any other mode
            ' above, so the numbers go onto names that those passes may already have changed. The
            ' NUM_* cases take the existing file name as input.
            If chkb_numbers.Checked And rb_EntireString.Checked = False Then

                FileChangeType = cb_numberTreatment.SelectedIndex
                startNum = Convert.ToInt32(spn_From.Value)
                CycleBy = Convert.ToInt32(spn_Steps.Value)
                ResetAtFolder = chkb_ResetAtFolder.Checked

                If FileChangeType = 0 Then
                    LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                                     "NUM_PREFIX", startNum, CycleBy, ResetAtFolder)
                ElseIf cb_numberTreatment.SelectedIndex = 1 Then
                    LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                                     "NUM_SUFFIX", startNum, CycleBy, ResetAtFolder)
                ElseIf cb_numberTreatment.SelectedIndex = 2 Then
                    LoopThroughFiles(FolderBrowserDialog1.SelectedPath, chkIncludeSubDir.Checked, "*" & itemName, _
                                                     "NUM_REPLACE", startNum, CycleBy, ResetAtFolder)
                End If
            End If

        Next

        ' A rename that failed leaves its message in the status line instead.
        If lbl_Status.Text = " processing..." Then
            lbl_Status.Text = " done !"
            lbl_Status.ForeColor = Color.Black
        End If
        Refresh()

    End Sub
    ''' <summary>
    ''' Renames the files in StartingFolder that match FileExtnType according to FileOperation,
    ''' after first recursing into subfolders when asked. A file whose rename fails keeps its name.
    ''' StartNum and StepNum feed only the numbering cases, and ShortenBy and ShortSideFrom feed
    ''' only SHORTEN.
    ''' </summary>
    Private Function LoopThroughFiles(ByVal StartingFolder As String, ByVal CheckSubFolder As Boolean, ByVal FileExtnType As String, ByVal FileOperation As String, Optional ByRef StartNum As Integer = 1, Optional ByVal StepNum As Integer = 1, Optional ByVal ResetAtFolder As Boolean = True, Optional ByVal ShortenBy As Integer = 5, Optional ByVal ShortSideFrom As String = "L") As Boolean

        'This function gathers all files with the given extension in the folder 
        Dim StartDir As New System.IO.DirectoryInfo(StartingFolder)
        Dim SrcFileNameNC As String = ""     'FILE NAME NO CASE
        Dim SrcFullNameNC As String = ""    'SOURCE FULL NAME NO CASE
        ' A new instance per call; its methods compute the new name for most of the cases below.
        Dim fc As New FileNameChangesL
        Dim SubFolder As String = ""
        Dim NewNameNC As String = ""
        Dim destFullNameWC As String = ""
        Dim XTNStr As String = ""
        ' The number for the current file; it is advanced after each file that passes the
        ' extension filter.
        Dim LoopTempNum As Integer = 0

        ' The recursive call below passes the running count. Unless ResetAtFolder is set, it
        ' comes back advanced, so the count runs on across folders; otherwise every folder
        ' starts again at StartNum.
        LoopTempNum = StartNum

        ' Subfolders are handled before this folder's own files, so with a running count they take
        ' the lower numbers. Example: StartNum 1, step 1, ResetAtFolder off, two files in the only
        ' subfolder and two here: the subfolder's files get 1 and 2, and this folder's get 3 and
        ' 4.
        If CheckSubFolder Then
            ' Directory errors are not caught in this method; only the per-file rename steps sit
            ' inside the Try below.
            Dim subDirs() As String = System.IO.Directory.GetDirectories(StartingFolder)
            For Each SubFolder In subDirs
                LoopThroughFiles(SubFolder, True, FileExtnType, FileOperation, LoopTempNum, StepNum, ResetAtFolder, ShortenBy, ShortSideFrom)

            Next

        End If

        ' The pattern is "*" plus a lowercased extension from the scan, e.g. "*.jpg", and it is
        ' matched against the lowercased extension, as the scan counted it. GetFiles
        ' returns an array built before any rename, so renamed files are not revisited in this
        ' pass. A file with no extension appears in the scan as "", and checking it gives the
        ' pattern "*", which matches every file in the folder. ".com" and ".exe" files are left out.
        For Each fi As System.IO.FileInfo In StartDir.GetFiles()
            XTNStr = LCase(fi.Extension)
            If (FileExtnType <> "*" And FileExtnType <> "*" & XTNStr) Or XTNStr = ".com" Or XTNStr = ".exe" Then Continue For

            ' The name includes the extension in its original case. The full path is what the
            ' first rename step and the Catch restore use.
            SrcFileNameNC = fi.Name
            SrcFullNameNC = fi.FullName


            Try
                Select Case FileOperation

                    Case "FILENAME2LOWERCASE"

                        NewNameNC = LCase(SrcFileNameNC)

                        ' On a case-insensitive file system, RenameFile would see a target that
                        ' differs only in letter case as the file itself, already present. The
                        ' file therefore first takes the intermediate name temp1900 plus its
                        ' extension, then the final name. Example: Photo.JPG becomes temp1900.jpg,
                        ' then photo.jpg.
                        If Not SrcFileNameNC = NewNameNC Then
                            My.Computer.FileSystem.RenameFile(SrcFullNameNC, "temp1900" & XTNStr)
                            My.Computer.FileSystem.RenameFile(StartingFolder & "\temp1900" & XTNStr, NewNameNC)


                        End If

                    Case "FILENAME2UPPERCASE"

                        ' UCase also covers the extension, so photo.jpg becomes PHOTO.JPG by way
                        ' of temp1900.jpg.
                        NewNameNC = UCase(SrcFileNameNC)

                        If Not SrcFileNameNC = NewNameNC Then
                            My.Computer.FileSystem.RenameFile(SrcFullNameNC, "temp1900" & XTNStr)
                            My.Computer.FileSystem.RenameFile(StartingFolder & "\temp1900" & XTNStr, NewNameNC)


                        End If
                    Case "FILENAME2PROPERCASE"

                        ' vbProperCase uppercases the first letter of each space-separated word
                        ' and lowercases the rest, extension included; e.g. my trip.JPG becomes My
                        ' Trip.jpg.
                        NewNameNC = StrConv(SrcFileNameNC, vbProperCase)

                        If Not SrcFileNameNC = NewNameNC Then
                            My.Computer.FileSystem.RenameFile(SrcFullNameNC, "temp1900" & XTNStr)
                            My.Computer.FileSystem.RenameFile(StartingFolder & "\temp1900" & XTNStr, NewNameNC)

                        End If


                    Case "FILENAME2CAMELCASE"
                        ' FN_CamelCase receives the full name with its extension, and the same
                        ' two-step rename applies.
                        NewNameNC = fc.FN_CamelCase(SrcFileNameNC)

                        If Not SrcFileNameNC = NewNameNC Then
                            My.Computer.FileSystem.RenameFile(SrcFullNameNC, "temp1900" & XTNStr)
                            My.Computer.FileSystem.RenameFile(StartingFolder & "\temp1900" & XTNStr, NewNameNC)

                        End If

                    ' This case and the ones below rename to NewNameNC plus the lowercased
                    ' extension. They leave the file alone when a file of that name already exists
                    ' in the folder, so no file is overwritten. Comparing with the original name
                    ' decides whether a rename is needed at all.
                    Case "REMOVENUMBERS"
                        NewNameNC = fc.FN_RemoveNumbers(SrcFileNameNC)

                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr

                        If System.IO.File.Exists(destFullNameWC) Then

                        Else

                            If Not SrcFileNameNC = NewNameNC Then
                                My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)

                            End If
                        End If


                    Case "REMOVE_SPL_CHRS"
                        NewNameNC = fc.FN_RemoveSplChars(SrcFileNameNC, True)

                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr

                        If System.IO.File.Exists(destFullNameWC) Then

                        Else

                            If Not SrcFileNameNC = NewNameNC Then
                                My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)

                            End If
                        End If
                    Case "REMOVE_MULTI_SPACE"

                        NewNameNC = fc.FN_RemoveMultipleSpaces(SrcFileNameNC)

                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr

                        If System.IO.File.Exists(destFullNameWC) Then

                        Else

                            If Not SrcFileNameNC = NewNameNC Then
                                My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)

                            End If
                        End If


                    Case "REMOVE_ALL_SPACE"

                        NewNameNC = fc.FN_RemoveAllSpaces(SrcFileNameNC)

                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr

                        If System.IO.File.Exists(destFullNameWC) Then

                        Else

                            If Not SrcFileNameNC = NewNameNC Then
                                My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)

                            End If
                        End If


                    Case "REMOVE_LEADING_SPACE"

                        NewNameNC = fc.FN_RemoveLeadingTrailingBothSpaces(SrcFileNameNC, "L")

                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr

                        If System.IO.File.Exists(destFullNameWC) Then

                        Else

                            If Not SrcFileNameNC = NewNameNC Then
                                My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)

                            End If
                        End If


                    Case "REMOVE_TRAILING_SPACE"
                        NewNameNC = fc.FN_RemoveLeadingTrailingBothSpaces(SrcFileNameNC, "T")

                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr

                        If System.IO.File.Exists(destFullNameWC) Then

                        Else

                            If Not SrcFileNameNC = NewNameNC Then
                                My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)

                            End If
                        End If

                    Case "REMOVE_LEADING_TRAILING_SPACE"
                        NewNameNC = fc.FN_RemoveLeadingTrailingBothSpaces(SrcFileNameNC, "B")

                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr

                        If System.IO.File.Exists(destFullNameWC) Then

                        Else

                            If Not SrcFileNameNC = NewNameNC Then
                                My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)

                            End If
                        End If


                    Case "SHORTEN"
                        ' ShortSideFrom is "L" or "R", taken from cb_LeftRight, and ShortenBy is
                        ' the spinner count.
                        NewNameNC = fc.FN_ShortenString(SrcFileNameNC, ShortSideFrom, ShortenBy)

                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr

                        If System.IO.File.Exists(destFullNameWC) Then

                        Else

                            If Not SrcFileNameNC = NewNameNC Then
                                My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)

                            End If
                        End If

                    Case "PREFIX"

                        ' The text is read from the form control on each file, not passed in as a
                        ' parameter.
                        NewNameNC = fc.FN_PrefixFileName(SrcFileNameNC, txt_FileNameString.Text)

                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr

                        If System.IO.File.Exists(destFullNameWC) Then
                        Else

                            If Not SrcFileNameNC = NewNameNC Then
                                My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)

                            End If

                        End If

                    Case "SUFFIX"
                        NewNameNC = fc.FN_SuffixFileName(SrcFileNameNC, txt_FileNameString.Text)
                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr

                        If System.IO.File.Exists(destFullNameWC) Then
                        Else

                            If Not SrcFileNameNC = NewNameNC Then
                                My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)

                            End If

                        End If

                    Case "PART_REPLACE"
                        NewNameNC = fc.FN_PartReplaceFileName(SrcFileNameNC, tb_StrToReplace.Text, txt_FileNameString.Text)

                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr
                        If System.IO.File.Exists(destFullNameWC) Then
                        Else
                            If Not SrcFileNameNC = NewNameNC Then
                                My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)
                            End If
                        End If

                    Case "JUST_FULL_REPLACE"
                        NewNameNC = txt_FileNameString.Text
                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr

                        If System.IO.File.Exists(destFullNameWC) Then
                        Else
                            If Not SrcFileNameNC = NewNameNC Then
                                My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)
                            End If
                        End If

                    ' The number goes before the text, and the original name plays no part; e.g.
                    ' LoopTempNum 7 and text trip give 7trip plus the extension.
                    Case "FULL_REPLACE_NUM_PREFIX"

                        NewNameNC = LoopTempNum & txt_FileNameString.Text
                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr

                        If System.IO.File.Exists(destFullNameWC) Then
                        Else
                            If Not SrcFileNameNC = NewNameNC Then
                                My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)
                            End If
                        End If

                    Case "FULL_REPLACE_NUM_SUFFIX"
                        ' The number goes after the text; e.g. LoopTempNum 7 and text trip give
                        ' trip7 plus the extension.
                        NewNameNC = txt_FileNameString.Text & LoopTempNum

                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr

                        If System.IO.File.Exists(destFullNameWC) Then
                        Else
                            If Not SrcFileNameNC = NewNameNC Then
                                My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)
                            End If
                        End If

                    Case "FULL_REPLACE_NUM_REPLACE"

                        ' The first existence check uses the template text with its "#" still in
                        ' place. The number is put in only inside that branch, and the result is
                        ' checked again before the rename.
                        NewNameNC = txt_FileNameString.Text
                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr


                        If System.IO.File.Exists(destFullNameWC) Then
                        Else
                            If Not SrcFileNameNC = NewNameNC Then

                                NewNameNC = fc.FN_PartReplaceFileName(NewNameNC & XTNStr, "#", LoopTempNum)
                                destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr

                                If System.IO.File.Exists(destFullNameWC) Then
                                Else
                                    If Not SrcFileNameNC = NewNameNC Then
                                        My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)
                                    End If
                                End If
                            End If
                        End If

                    Case "NUM_PREFIX"

                        ' The Integer counter is passed where text is expected, so it is converted
                        ' to its decimal digits, e.g. 12 becomes "12".
                        NewNameNC = fc.FN_PrefixFileName(SrcFileNameNC, LoopTempNum)

                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr

                        If System.IO.File.Exists(destFullNameWC) Then
                        Else

                            If Not SrcFileNameNC = NewNameNC Then
                                My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)

                            End If

                        End If

                    Case "NUM_SUFFIX"
                        NewNameNC = fc.FN_SuffixFileName(SrcFileNameNC, LoopTempNum)
                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr

                        If System.IO.File.Exists(destFullNameWC) Then
                        Else

                            If Not SrcFileNameNC = NewNameNC Then
                                My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)

                            End If

                        End If

                    Case "NUM_REPLACE"

                        NewNameNC = fc.FN_PartReplaceFileName(SrcFileNameNC, "#", LoopTempNum)

                        destFullNameWC = StartingFolder & "\" & NewNameNC & XTNStr

                        If System.IO.File.Exists(destFullNameWC) Then
                        Else
                            If Not SrcFileNameNC = NewNameNC Then
                                My.Computer.FileSystem.RenameFile(SrcFullNameNC, NewNameNC & XTNStr)
                            End If
                        End If

                End Select
            Catch ex As Exception
                ' The file keeps its name and the loop goes on; the message stays in the status
                ' line. A case change whose second step failed is moved back from the
                ' intermediate name.
                If Not System.IO.File.Exists(SrcFullNameNC) Then My.Computer.FileSystem.RenameFile(StartingFolder & "\temp1900" & XTNStr, SrcFileNameNC)
                lbl_Status.Text = ex.Message
                lbl_Status.ForeColor = Color.Red
            End Try

            ' Advances for every file that passed the filter, including a file skipped because its
            ' target existed and one whose rename failed, so such a file still uses up its number.
            ' Example: StartNum 1 and StepNum 2 over three files give 1, 3 and 5, and leave 7.
            LoopTempNum = LoopTempNum + StepNum
        Next

        If Not ResetAtFolder Then StartNum = LoopTempNum
        ' Returns True whenever the method finishes. GoButton_Click ignores the result, so rename
        ' errors reach the user only through lbl_Status.
        Return True
    End Function


    ''' <summary>
    ''' Rescans from scratch. Rows from an earlier scan are cleared before the dialog opens, so a
    ''' cancelled dialog leaves an empty extension list while FolderLocationSelected keeps the
    ''' earlier folder.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim i As Integer = 0
        Dim FolderGatherStr As String = ""
        Dim FolderLookingAt As String = ""

        ' ds.Clear removes the rows but keeps the table and its columns, which FileCounter needs.
        ' Without it, the new counts would be added onto the previous scan's.
        ds.Clear()
        ChkdLB1.Items.Clear()

        tb_FileGathered.Text = ""
        FolderBrowserDialog1.ShowNewFolderButton = False

        If Me.FolderBrowserDialog1.ShowDialog = DialogResult.OK Then

            lbl_Status.Text = "looking through the selected folders..."
            lbl_Status.ForeColor = Color.Black
            Refresh()
            FolderLocationSelected = FolderBrowserDialog1.SelectedPath
            tb_folderLocation.Text = FolderLocationSelected
            FolderLookingAt = FolderLocationSelected

            ' The extension list reflects chkIncludeSubDir as it is now; GoButton_Click reads the
            ' box again when it renames.
            If (chkIncludeSubDir.Checked) Then
                ' FileCounter returns the same ds object, so this assignment leaves the field
                ' pointing at the table just filled.
                ds = FileCounter(FolderLookingAt, True)
            Else
                ds = FileCounter(FolderLookingAt, False)
            End If

            For i = 0 To ds.Tables(0).Rows.Count - 1

                ' Builds text such as ".jpg (2), .txt (1), " with a trailing separator. Rows
                ' appear in the order extensions were first met, subfolders first.
                FolderGatherStr = FolderGatherStr & ds.Tables(0).Rows(i).Item(0).ToString & " (" _
                    & ds.Tables(0).Rows(i).Item(1).ToString & "), "

                ' Items are added unchecked; the user ticks the extensions that GoButton_Click
                ' will process.
                ChkdLB1.Items.Add(ds.Tables(0).Rows(i).Item(0).ToString)
            Next i

            tb_FileGathered.Text = FolderGatherStr
            lbl_Status.Text = "done !"
            lbl_Status.ForeColor = Color.Black
            Refresh()

        End If
    End Sub

    ''' <summary>
    ''' Walks the folder tree the same way as LoopThroughFiles, subfolders first. For each .mp3 file
    ''' it passes the path, the name and NewTitle to MP3OperationsBLL.UpdateMp3Title, but only when
    ''' both UpdateTitle and CurrentFileNameAsTitle are True; otherwise it visits the files without
    ''' changing them. There is no Try here, so any error goes to the caller.
    ''' </summary>
    Private Function LoopThroughMP3Files(ByVal StartingFolder As String, ByVal CheckSubFolder As Boolean,
 ByVal UpdateTitle As Boolean, ByVal CurrentFileNameAsTitle As Boolean,
Optional ByVal NewTitle As String = "") As Boolean

        'This function gathers all files with the given extension in the folder 
        Dim StartDir As New System.IO.DirectoryInfo(StartingFolder)
        Dim SrcFileNameNC As String = ""     'FILE NAME NO CASE
        Dim SrcFullNameNC As String = ""    'SOURCE FULL NAME NO CASE
        Dim SubFolder As String = ""

        If CheckSubFolder Then
            Dim subDirs() As String = System.IO.Directory.GetDirectories(StartingFolder)
            For Each SubFolder In subDirs
                LoopThroughMP3Files(SubFolder, True, UpdateTitle, CurrentFileNameAsTitle, NewTitle)
            Next

        End If

        For Each fi As System.IO.FileInfo In StartDir.GetFiles("*.mp3")

            SrcFileNameNC = fi.Name
            SrcFullNameNC = fi.FullName

            If UpdateTitle Then
                If CurrentFileNameAsTitle Then
                    MP3OperationsBLL.UpdateMp3Title(SrcFullNameNC, SrcFileNameNC, NewTitle)
                End If

            End If

        Next

        Return True
    End Function


    ''' <summary>
    ''' Unticks all four cleanup options and restores the LB_FN index set in MainForm_Load.
    ''' rb_LeadTrail becomes the space mode used the next time chkb_generic_4 is ticked.
    ''' </summary>
    Private Sub btn_Cleanup_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cleanup_Reset.Click
        chkb_generic_1.Checked = False
        chkb_generic_2.Checked = False
        chkb_generic_3.Checked = False
        chkb_generic_4.Checked = False
        LB_FN.SelectedIndex = 1
        rb_LeadTrail.Checked = True
    End Sub


    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start with an address rather than a program opens it through the shell's default
        ' handler.
        Process.Start("www.belnetor.example")
    End Sub

    ''' <summary>
    ''' Clears every rename mode and resets the numbering inputs. The value 5 for Spn_upDown matches
    ''' the default ShortenBy in LoopThroughFiles, and the combo indexes match those set in
    ''' MainForm_Load.
    ''' </summary>
    Private Sub btn_Changes_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Changes_Reset.Click
        rb_shorten.Checked = False
        rb_Prefix.Checked = False
        rb_Suffix.Checked = False
        rb_ReplacePartString.Checked = False
        rb_EntireString.Checked = False
        Spn_upDown.Value = 5
        cb_LeftRight.SelectedIndex = 0
        tb_StrToReplace.Text = ""
        txt_FileNameString.Text = ""
        cb_numberTreatment.SelectedIndex = 0
        spn_From.Value = 1
        spn_Steps.Value = 1
        chkb_ResetAtFolder.Checked = False
        chkb_numbers.Checked = False
    End Sub

    Private Sub cb_showAtStart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_showAtStart.CheckedChanged
        ' Keeps My.Settings.showatstartup in step with the box; MainForm_Load reads it to open on
        ' tab 2 or tab 0.
        If cb_showAtStart.Checked Then

            My.Settings.showatstartup = True
        Else

            My.Settings.showatstartup = False
        End If

    End Sub

    ''' <summary>
    ''' Downloads a text file and reports whether it contains this build's
    ''' Application.ProductVersion. A network failure, an HTTP error status or a read failure all
    ''' end in the Catch, with the message shown in red.
    ''' </summary>
    Private Sub btn_checkupdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_checkupdate.Click
        Dim ObjReq As System.Net.HttpWebRequest
        Dim ObjResp As System.Net.HttpWebResponse
        Dim ObjStreamReader As System.IO.StreamReader
        Dim UpdateContents As String
        Try

            lbl_Status.Text = ""
            ObjReq = System.Net.HttpWebRequest.Create("http://www.belnetor.example/version.txt")
            ' GetResponse blocks the UI thread until the server answers or the request times out.
            ObjResp = ObjReq.GetResponse

            ObjStreamReader = New IO.StreamReader(ObjResp.GetResponseStream)
            UpdateContents = ObjStreamReader.ReadToEnd()
            ' Closing the reader closes the response, which frees the connection for the next check.
            ObjStreamReader.Close()

            ' version.txt names the latest version, so a text that names this one means it is current.
            If Not UpdateContents.Contains(Application.ProductVersion) Then
                lbl_Status.Text = "new version is available ! Please visit the link below."
                lbl_Status.ForeColor = Color.Black
            Else
                lbl_Status.Text = "you have the latest version of BelneTor"
                lbl_Status.ForeColor = Color.Black

            End If
        Catch ex As Exception
            lbl_Status.Text = ex.Message
            lbl_Status.ForeColor = Color.Red
            Refresh()

            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Empty handler; GoButton_Click reads spn_From.Value directly when it runs.
    ''' </summary>
    Private Sub spn_From_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spn_From.ValueChanged

    End Sub

    ''' <summary>
    ''' Empty handler; GoButton_Click reads chkb_ResetAtFolder.Checked directly when it runs.
    ''' </summary>
    Private Sub chkb_ResetAtFolder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkb_ResetAtFolder.CheckedChanged

    End Sub


End Class
