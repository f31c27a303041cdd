<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives MainForm as the program makes it (My.Forms.MainForm) on files in a temporary folder.
''' </summary>
Public Class MainFormTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own folder under the temp path, and Dispose deletes it with all its
    ''' subfolders.
    ''' </summary>
    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private Form As Global.BelneTor.MainForm

    Public Sub New()
        Directory.CreateDirectory(Dir)
        ' Set before the form is created, so the form opens on the readme tab (index 2), as the
        ' first test checks.
        Global.BelneTor.My.MySettings.Default.showatstartup = True
        ' This is the My.Forms default instance; once the form is closed and disposed, reading it
        ' again gives a new form, which Restart relies on.
        Form = Global.BelneTor.My.MyProject.Forms.MainForm
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Directory.Delete(Dir, True)
    End Sub

    ''' <summary>Creates the files, then picks Dir in the folder dialog that Browse opens.</summary>
    Private Sub Browse(ParamArray files() As String)
        For Each f In files
            ' Creates the subfolder for names such as "sub/c.jpg" before writing the empty file.
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(Dir, f)))
            File.WriteAllText(Path.Combine(Dir, f), "")
        Next
        Form.FolderBrowserDialog1.SelectedPath = Dir
        ' The folder dialog is modal and blocks the Browse click below. A timer therefore clicks
        ' the AcceptButton of the last form in Application.OpenForms, which is taken to be the
        ' dialog, about 50 ms later.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' Stopped first so the accept click happens only once.
                               t.Stop()
                               Application.OpenForms(Application.OpenForms.Count - 1).AcceptButton.PerformClick()
                           End Sub
        t.Start()
        Form.btnBrowse.PerformClick()
    End Sub

    ''' <summary>Checks the file types, then clicks Go.</summary>
    Private Sub Go(ParamArray types() As String)
        For Each t In types
            ' Types must match the list entries exactly, lowercase with the dot, as Browse lists
            ' them.
            Form.ChkdLB1.SetItemChecked(Form.ChkdLB1.Items.IndexOf(t), True)
        Next
        Form.GoButton.PerformClick()
    End Sub

    ''' <summary>The sorted names of the files in Dir or one of its subfolders.</summary>
    Private Function Names(Optional folder As String = "") As String
        ' An ordinal sort puts uppercase before lowercase, so "A.txt" precedes "a.txt" in the
        ' joined result.
        Dim list = Directory.GetFiles(Path.Combine(Dir, folder)).Select(Function(f) Path.GetFileName(f)).ToList()
        list.Sort(StringComparer.Ordinal)
        Return String.Join("|", list)
    End Function

    <Fact>
    Public Sub OpensOnReadmeTabWhileShowAtStartupIsSet()
        ' Index 2 is the readme tab, shown because the constructor set showatstartup to True.
        Assert.Equal(2, Form.TaskTabs.SelectedIndex)
        Assert.True(Form.cb_showAtStart.Checked)
    End Sub

    ''' <summary>Closes the form and saves the settings, as the program does on exit, then starts again.</summary>
    Private Sub Restart()
        Form.Close()
        ' Save then Reload, so the next form reads the settings as stored, as on a new start.
        Global.BelneTor.My.MySettings.Default.Save()
        Global.BelneTor.My.MySettings.Default.Reload()
        Form = Global.BelneTor.My.MyProject.Forms.MainForm
        Form.Show()
    End Sub

    <Fact>
    Public Sub ShowAtStartupHoldsAcrossStarts()
        Form.cb_showAtStart.Checked = False
        Restart()
        ' With the box unchecked, the next start opens on tab 0; checked again, it opens on tab 2.
        Assert.Equal(0, Form.TaskTabs.SelectedIndex)
        Assert.False(Form.cb_showAtStart.Checked)
        Form.TaskTabs.SelectTab(2)
        Form.cb_showAtStart.Checked = True
        Restart()
        Assert.Equal(2, Form.TaskTabs.SelectedIndex)
    End Sub

    <Fact>
    Public Sub BrowseListsFileTypesWithCountsLeavingOutComAndExe()
        ' With subfolders off, only the top folder counts: two ".txt" files whatever their case,
        ' and ".EXE" and ".Com" are left out.
        Browse("a.TXT", "b.txt", "run.EXE", "x.Com", "sub/c.jpg", "sub/d.txt")
        Assert.Equal(".txt (2), ", Form.tb_FileGathered.Text)
        Assert.Equal(Dir, Form.tb_folderLocation.Text)
        Form.chkIncludeSubDir.Checked = True
        ' With no files given, Browse just picks the same folder again, now read with sub and its
        ' c.jpg and d.txt.
        Browse()
        Assert.Contains(".txt (3), ", Form.tb_FileGathered.Text)
        Assert.Contains(".jpg (1), ", Form.tb_FileGathered.Text)
        ' Only the extensions found are listed, in sorted order.
        Assert.Equal({".jpg", ".txt"}, Form.ChkdLB1.Items.Cast(Of String)())
    End Sub

    <Theory>
    <InlineData("UPPERCASE", "MY FILE.TXT")>
    <InlineData("lowercase", "my file.txt")>
    <InlineData("Proper Case", "My File.txt")>
    <InlineData("CaMeL cAsE", "My fIlE.TxT")>
    Public Sub ChangesCase(mode As String, expected As String)
        Browse("my file.Txt")
        Form.chkb_generic_1.Checked = True
        ' The mode picked in LB_FN sets which case change the generic_1 task applies.
        Form.LB_FN.SelectedItem = mode
        Go(".txt")
        Assert.Equal(expected, Names())
        ' The leading space is part of the expected status.
        Assert.Equal(" done !", Form.lbl_Status.Text)
    End Sub

    <Fact>
    Public Sub AFailedRenameKeepsTheNameAndTheOtherFilesGoOn()
        ' Lowercasing A.txt would clash with a.txt, so that rename fails. C.TXT still becomes
        ' c.txt, and the status shows the error in red.
        Browse("A.txt", "a.txt", "C.TXT")
        Form.chkb_generic_1.Checked = True
        Go(".txt")
        Assert.Equal("A.txt|a.txt|c.txt", Names())
        Assert.Contains("already exists", Form.lbl_Status.Text)
        Assert.Equal(Drawing.Color.Red, Form.lbl_Status.ForeColor)
    End Sub

    <Fact>
    Public Sub RemovesNumbersThenSpecialCharactersKeepingSpaces()
        ' Removing numbers first turns "my-song 01" into "my-song ", then removing special
        ' characters gives "mysong ", keeping the space.
        Browse("my-song 01.txt")
        Form.chkb_generic_2.Checked = True
        Form.chkb_generic_3.Checked = True
        Go(".txt")
        Assert.Equal("mysong .txt", Names())
    End Sub

    <Theory>
    <InlineData("rb_LeadingSpaces", "a  b  .txt")>
    <InlineData("rb_TrailingSpaces", "  a  b.txt")>
    <InlineData("rb_multispace", " a b .txt")>
    <InlineData("rb_allspace", "ab.txt")>
    <InlineData("rb_LeadTrail", "a  b.txt")>
    Public Sub RemovesSpaces(radio As String, expected As String)
        Browse("  a  b  .txt")
        Form.chkb_generic_4.Checked = True
        ' Radios are found by name anywhere in the form's control tree, nested containers
        ' included.
        CType(Form.Controls.Find(radio, True)(0), RadioButton).Checked = True
        Go(".txt")
        Assert.Equal(expected, Names())
    End Sub

    <Fact>
    Public Sub AChangedNameThatExistsIsLeftAlone()
        ' "a1.txt" would become "a.txt", which exists, so it stays; "b2.txt" has no clash and
        ' becomes "b.txt".
        Browse("a1.txt", "a.txt", "b2.txt")
        Form.chkb_generic_2.Checked = True
        Go(".txt")
        Assert.Equal("a.txt|a1.txt|b.txt", Names())
    End Sub

    <Theory>
    <InlineData(0, "ort2020.txt")>
    <InlineData(1, "report2.txt")>
    Public Sub ShortensFromEitherSide(side As Integer, expected As String)
        ' On "report2020", a value of 3 with side 0 removes "rep" from the left, and with side 1
        ' removes "020" from the right.
        Browse("report2020.txt")
        Form.rb_shorten.Checked = True
        Form.Spn_upDown.Value = 3
        Form.cb_LeftRight.SelectedIndex = side
        Go(".txt")
        Assert.Equal(expected, Names())
    End Sub

    <Fact>
    Public Sub PrefixesSuffixesAndReplaces()
        Browse("song.txt")
        Form.rb_Prefix.Checked = True
        Form.txt_FileNameString.Text = "new_"
        Go(".txt")
        Assert.Equal("new_song.txt", Names())
        Form.rb_Suffix.Checked = True
        Form.txt_FileNameString.Text = "_x"
        ' ".txt" stays checked, so later steps click Go directly, and each works on the name the
        ' previous step produced.
        Form.GoButton.PerformClick()
        Assert.Equal("new_song_x.txt", Names())
        Form.rb_ReplacePartString.Checked = True
        Form.tb_StrToReplace.Text = "song"
        Form.txt_FileNameString.Text = "tune"
        Form.GoButton.PerformClick()
        Assert.Equal("new_tune_x.txt", Names())
    End Sub

    <Theory>
    <InlineData(1, "img", "img1.txt|img2.txt")>
    <InlineData(2, "im#g", "im1g.txt|im2g.txt")>
    Public Sub ReplacesEntireNameWithNumbers(treatment As Integer, text As String, expected As String)
        ' The entire name is replaced: treatment 1 appends the number, treatment 2 puts it at the
        ' "#", and the two files get 1 and 2.
        Browse("a.txt", "b.txt")
        Form.rb_EntireString.Checked = True
        Form.chkb_numbers.Checked = True
        Form.cb_numberTreatment.SelectedIndex = treatment
        Form.txt_FileNameString.Text = text
        Go(".txt")
        Assert.Equal(expected, Names())
    End Sub

    <Theory>
    <InlineData(0, "x", "5xa.txt")>
    <InlineData(1, "x", "xa5.txt")>
    <InlineData(2, "x#", "x5a.txt")>
    Public Sub NumbersOnTopOfPrefix(treatment As Integer, text As String, expected As String)
        Browse("a.txt")
        Form.rb_Prefix.Checked = True
        Form.chkb_numbers.Checked = True
        Form.cb_numberTreatment.SelectedIndex = treatment
        ' Counting from 5: treatment 0 puts the number before the prefixed name, 1 after it, and 2
        ' at the "#" of "x#", giving "x5" before "a".
        Form.spn_From.Value = 5
        Form.txt_FileNameString.Text = text
        Go(".txt")
        Assert.Equal(expected, Names())
    End Sub

    <Theory>
    <InlineData(False, "5f.txt")>
    <InlineData(True, "1f.txt")>
    Public Sub NumberPatternRunsOnAcrossFoldersUnlessRestarted(restart As Boolean, topName As String)
        Form.chkIncludeSubDir.Checked = True
        Browse("sub/a.txt", "sub/b.txt", "c.txt")
        Form.rb_EntireString.Checked = True
        Form.chkb_numbers.Checked = True
        Form.txt_FileNameString.Text = "f"
        ' Steps of 2 give 1, 3, 5. The files in sub get 1 and 3, then c.txt in the top folder gets
        ' 5, or 1 when chkb_ResetAtFolder restarts the count.
        Form.spn_Steps.Value = 2
        Form.chkb_ResetAtFolder.Checked = restart
        Go(".txt")
        Assert.Equal("1f.txt|3f.txt", Names("sub"))
        Assert.Equal(topName, Names())
    End Sub

    <Fact>
    Public Sub GoSaysWhatInputIsMissing()
        ' Each click reports the first missing input in turn: folder, file type, "with" text, text
        ' to replace, number pattern, then a "#" for treatment 2.
        Form.GoButton.PerformClick()
        Assert.Equal("Please select a folder (step 1) by clicking on BROWSE button", Form.lbl_Status.Text)
        Browse("a.txt")
        ' Selecting an item does not check it, so no type is chosen yet.
        Form.ChkdLB1.SelectedIndex = 0
        Form.GoButton.PerformClick()
        Assert.Equal("Please select the file types (step 2)", Form.lbl_Status.Text)
        Form.rb_Prefix.Checked = True
        Go(".txt")
        Assert.Equal("Please enter the 'with' text", Form.lbl_Status.Text)
        Form.rb_ReplacePartString.Checked = True
        Form.txt_FileNameString.Text = "b"
        Form.GoButton.PerformClick()
        Assert.Equal("Please enter the text to replace", Form.lbl_Status.Text)
        Form.rb_EntireString.Checked = True
        Form.GoButton.PerformClick()
        Assert.Equal("Please select a number pattern if entire filename is to be replaced", Form.lbl_Status.Text)
        Form.rb_Prefix.Checked = True
        Form.cb_numberTreatment.SelectedIndex = 2
        Form.GoButton.PerformClick()
        Assert.Equal("Please enter a string with at least one #", Form.lbl_Status.Text)
        Assert.Equal(Drawing.Color.Red, Form.lbl_Status.ForeColor)
        ' None of the refused clicks renamed the file.
        Assert.Equal("a.txt", Names())
    End Sub

    <Fact>
    Public Sub ComAndExeFilesAreNotRenamedThroughTheEntryWithoutExtension()
        Browse("readme", "tool.EXE", "x.com")
        Form.rb_Prefix.Checked = True
        Form.txt_FileNameString.Text = "z"
        ' The "" entry covers files without an extension; only "readme" is renamed, while the .EXE
        ' and .com files keep their names.
        Go("")
        Assert.Equal("tool.EXE|x.com|zreadme", Names())
    End Sub

    <Fact>
    Public Sub LaterTasksFindFilesWhatEverTheCaseOfTheirExtension()
        Browse("photo1.Jpg")
        Form.chkb_generic_1.Checked = True
        Form.LB_FN.SelectedItem = "UPPERCASE"
        Form.chkb_generic_2.Checked = True
        ' The list holds ".jpg" though the file is "photo1.Jpg"; after the case change, the number
        ' removal still finds the file.
        Go(".jpg")
        Assert.Equal("PHOTO.jpg", Names())
    End Sub

    <Fact>
    Public Sub ResetButtonsRestoreTheDefaults()
        Form.chkb_generic_3.Checked = True
        Form.LB_FN.SelectedIndex = 0
        Form.rb_allspace.Checked = True
        ' Reset acts on the visible tab: 0 for clean-up, 1 for changes. The defaults are LB_FN
        ' index 1, rb_LeadTrail, empty text, From 1 and numbers off.
        Form.TaskTabs.SelectTab(0)
        Form.btn_Cleanup_Reset.PerformClick()
        Assert.False(Form.chkb_generic_3.Checked)
        Assert.Equal(1, Form.LB_FN.SelectedIndex)
        Assert.True(Form.rb_LeadTrail.Checked)
        Form.rb_Suffix.Checked = True
        Form.txt_FileNameString.Text = "x"
        Form.spn_From.Value = 7
        Form.chkb_numbers.Checked = True
        Form.TaskTabs.SelectTab(1)
        Form.btn_Changes_Reset.PerformClick()
        Assert.False(Form.rb_Suffix.Checked)
        Assert.Equal("", Form.txt_FileNameString.Text)
        Assert.Equal(1D, Form.spn_From.Value)
        Assert.False(Form.chkb_numbers.Checked)
    End Sub
End Class
