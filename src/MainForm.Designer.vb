<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.chkIncludeSubDir = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LB_FN = New System.Windows.Forms.ComboBox()
        Me.chkb_generic_2 = New System.Windows.Forms.CheckBox()
        Me.chkb_generic_1 = New System.Windows.Forms.CheckBox()
        Me.GrpB1 = New System.Windows.Forms.GroupBox()
        Me.tb_folderLocation = New System.Windows.Forms.TextBox()
        Me.tb_FileGathered = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ChkdLB1 = New System.Windows.Forms.CheckedListBox()
        Me.rb_allspace = New System.Windows.Forms.RadioButton()
        Me.rb_multispace = New System.Windows.Forms.RadioButton()
        Me.chkb_generic_4 = New System.Windows.Forms.CheckBox()
        Me.chkb_generic_3 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.chkb_ResetAtFolder = New System.Windows.Forms.CheckBox()
        Me.chkb_numbers = New System.Windows.Forms.CheckBox()
        Me.TaskTabs = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.rb_LeadTrail = New System.Windows.Forms.RadioButton()
        Me.rb_TrailingSpaces = New System.Windows.Forms.RadioButton()
        Me.rb_LeadingSpaces = New System.Windows.Forms.RadioButton()
        Me.btn_Cleanup_Reset = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.spn_Steps = New System.Windows.Forms.NumericUpDown()
        Me.spn_From = New System.Windows.Forms.NumericUpDown()
        Me.btn_Changes_Reset = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Spn_upDown = New System.Windows.Forms.NumericUpDown()
        Me.cb_LeftRight = New System.Windows.Forms.ComboBox()
        Me.rb_shorten = New System.Windows.Forms.RadioButton()
        Me.rb_EntireString = New System.Windows.Forms.RadioButton()
        Me.tb_StrToReplace = New System.Windows.Forms.TextBox()
        Me.rb_ReplacePartString = New System.Windows.Forms.RadioButton()
        Me.rb_Suffix = New System.Windows.Forms.RadioButton()
        Me.rb_Prefix = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cb_numberTreatment = New System.Windows.Forms.ComboBox()
        Me.txt_FileNameString = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cb_showAtStart = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GoButton = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_checkupdate = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.lbl_Status = New System.Windows.Forms.Label()
        Me.GrpB1.SuspendLayout()
        Me.TaskTabs.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.spn_Steps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spn_From, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Spn_upDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBrowse
        '
        Me.btnBrowse.BackColor = System.Drawing.Color.LightGray
        Me.btnBrowse.Font = New System.Drawing.Font("Calibri Light", 9.900001!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpString(Me.btnBrowse, "click this to select a folder")
        Me.btnBrowse.Location = New System.Drawing.Point(424, 24)
        Me.btnBrowse.Margin = New System.Windows.Forms.Padding(1)
        Me.btnBrowse.Name = "btnBrowse"
        Me.HelpProvider1.SetShowHelp(Me.btnBrowse, True)
        Me.btnBrowse.Size = New System.Drawing.Size(72, 30)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.Text = "Browse"
        Me.btnBrowse.UseVisualStyleBackColor = False
        '
        'chkIncludeSubDir
        '
        Me.chkIncludeSubDir.AutoSize = True
        Me.chkIncludeSubDir.Font = New System.Drawing.Font("Calibri Light", 9.900001!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpString(Me.chkIncludeSubDir, "select this to include files in all the subfolders")
        Me.chkIncludeSubDir.Location = New System.Drawing.Point(151, 29)
        Me.chkIncludeSubDir.Margin = New System.Windows.Forms.Padding(1)
        Me.chkIncludeSubDir.Name = "chkIncludeSubDir"
        Me.HelpProvider1.SetShowHelp(Me.chkIncludeSubDir, True)
        Me.chkIncludeSubDir.Size = New System.Drawing.Size(165, 21)
        Me.chkIncludeSubDir.TabIndex = 2
        Me.chkIncludeSubDir.Text = "include files in subfolders"
        Me.chkIncludeSubDir.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(130, 79)
        Me.Label2.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 17)
        Me.Label2.TabIndex = 4
        '
        'LB_FN
        '
        Me.LB_FN.FormattingEnabled = True
        Me.LB_FN.Items.AddRange(New Object() {"UPPERCASE", "lowercase", "Proper Case", "CaMeL cAsE"})
        Me.LB_FN.Location = New System.Drawing.Point(190, 35)
        Me.LB_FN.Margin = New System.Windows.Forms.Padding(1)
        Me.LB_FN.Name = "LB_FN"
        Me.LB_FN.Size = New System.Drawing.Size(152, 25)
        Me.LB_FN.TabIndex = 9
        '
        'chkb_generic_2
        '
        Me.chkb_generic_2.AutoSize = True
        Me.chkb_generic_2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpString(Me.chkb_generic_2, "removes all digits in the filename")
        Me.chkb_generic_2.Location = New System.Drawing.Point(28, 81)
        Me.chkb_generic_2.Margin = New System.Windows.Forms.Padding(1)
        Me.chkb_generic_2.Name = "chkb_generic_2"
        Me.HelpProvider1.SetShowHelp(Me.chkb_generic_2, True)
        Me.chkb_generic_2.Size = New System.Drawing.Size(213, 21)
        Me.chkb_generic_2.TabIndex = 4
        Me.chkb_generic_2.Text = "Remove all numbers in filename"
        Me.chkb_generic_2.UseVisualStyleBackColor = True
        '
        'chkb_generic_1
        '
        Me.chkb_generic_1.AutoSize = True
        Me.chkb_generic_1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpString(Me.chkb_generic_1, "change the case of letters in the filename")
        Me.chkb_generic_1.Location = New System.Drawing.Point(28, 39)
        Me.chkb_generic_1.Margin = New System.Windows.Forms.Padding(1)
        Me.chkb_generic_1.Name = "chkb_generic_1"
        Me.HelpProvider1.SetShowHelp(Me.chkb_generic_1, True)
        Me.chkb_generic_1.Size = New System.Drawing.Size(147, 21)
        Me.chkb_generic_1.TabIndex = 1
        Me.chkb_generic_1.Text = "Change filename to :"
        Me.chkb_generic_1.UseVisualStyleBackColor = True
        '
        'GrpB1
        '
        Me.GrpB1.Controls.Add(Me.tb_folderLocation)
        Me.GrpB1.Controls.Add(Me.tb_FileGathered)
        Me.GrpB1.Controls.Add(Me.Label6)
        Me.GrpB1.Controls.Add(Me.Label3)
        Me.GrpB1.Controls.Add(Me.chkIncludeSubDir)
        Me.GrpB1.Controls.Add(Me.btnBrowse)
        Me.GrpB1.Controls.Add(Me.Label2)
        Me.GrpB1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpB1.Location = New System.Drawing.Point(4, 66)
        Me.GrpB1.Margin = New System.Windows.Forms.Padding(1)
        Me.GrpB1.Name = "GrpB1"
        Me.GrpB1.Padding = New System.Windows.Forms.Padding(1)
        Me.GrpB1.Size = New System.Drawing.Size(506, 154)
        Me.GrpB1.TabIndex = 9
        Me.GrpB1.TabStop = False
        Me.GrpB1.Text = "1. Select a Folder :"
        '
        'tb_folderLocation
        '
        Me.tb_folderLocation.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpString(Me.tb_folderLocation, "shows the selected folder and its path")
        Me.tb_folderLocation.Location = New System.Drawing.Point(151, 64)
        Me.tb_folderLocation.Multiline = True
        Me.tb_folderLocation.Name = "tb_folderLocation"
        Me.tb_folderLocation.ReadOnly = True
        Me.tb_folderLocation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HelpProvider1.SetShowHelp(Me.tb_folderLocation, True)
        Me.tb_folderLocation.Size = New System.Drawing.Size(345, 23)
        Me.tb_folderLocation.TabIndex = 13
        '
        'tb_FileGathered
        '
        Me.tb_FileGathered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpString(Me.tb_FileGathered, "shows the file types identified")
        Me.tb_FileGathered.Location = New System.Drawing.Point(151, 95)
        Me.tb_FileGathered.Multiline = True
        Me.tb_FileGathered.Name = "tb_FileGathered"
        Me.tb_FileGathered.ReadOnly = True
        Me.tb_FileGathered.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HelpProvider1.SetShowHelp(Me.tb_FileGathered, True)
        Me.tb_FileGathered.Size = New System.Drawing.Size(345, 49)
        Me.tb_FileGathered.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri Light", 9.900001!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(19, 113)
        Me.Label6.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 17)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "File Types Identified:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri Light", 9.900001!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 64)
        Me.Label3.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 17)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Path Selected:"
        '
        'ChkdLB1
        '
        Me.ChkdLB1.Font = New System.Drawing.Font("Calibri", 9.900001!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkdLB1.FormattingEnabled = True
        Me.HelpProvider1.SetHelpString(Me.ChkdLB1, "select the type of files (by extensions) you would like to perform tasks on")
        Me.ChkdLB1.Location = New System.Drawing.Point(15, 29)
        Me.ChkdLB1.Margin = New System.Windows.Forms.Padding(1)
        Me.ChkdLB1.Name = "ChkdLB1"
        Me.HelpProvider1.SetShowHelp(Me.ChkdLB1, True)
        Me.ChkdLB1.Size = New System.Drawing.Size(168, 118)
        Me.ChkdLB1.Sorted = True
        Me.ChkdLB1.TabIndex = 14
        '
        'rb_allspace
        '
        Me.rb_allspace.AutoSize = True
        Me.rb_allspace.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_allspace.Location = New System.Drawing.Point(500, 164)
        Me.rb_allspace.Margin = New System.Windows.Forms.Padding(1)
        Me.rb_allspace.Name = "rb_allspace"
        Me.rb_allspace.Size = New System.Drawing.Size(150, 21)
        Me.rb_allspace.TabIndex = 19
        Me.rb_allspace.Text = "all spaces in filename"
        Me.rb_allspace.UseVisualStyleBackColor = True
        '
        'rb_multispace
        '
        Me.rb_multispace.AutoSize = True
        Me.rb_multispace.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_multispace.Location = New System.Drawing.Point(370, 164)
        Me.rb_multispace.Margin = New System.Windows.Forms.Padding(1)
        Me.rb_multispace.Name = "rb_multispace"
        Me.rb_multispace.Size = New System.Drawing.Size(116, 21)
        Me.rb_multispace.TabIndex = 18
        Me.rb_multispace.Text = "multiple spaces"
        Me.rb_multispace.UseVisualStyleBackColor = True
        '
        'chkb_generic_4
        '
        Me.chkb_generic_4.AutoSize = True
        Me.chkb_generic_4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpString(Me.chkb_generic_4, "removes spaces as per selected")
        Me.chkb_generic_4.Location = New System.Drawing.Point(28, 165)
        Me.chkb_generic_4.Margin = New System.Windows.Forms.Padding(1)
        Me.chkb_generic_4.Name = "chkb_generic_4"
        Me.HelpProvider1.SetShowHelp(Me.chkb_generic_4, True)
        Me.chkb_generic_4.Size = New System.Drawing.Size(78, 21)
        Me.chkb_generic_4.TabIndex = 15
        Me.chkb_generic_4.Text = "Remove "
        Me.chkb_generic_4.UseVisualStyleBackColor = True
        '
        'chkb_generic_3
        '
        Me.chkb_generic_3.AutoSize = True
        Me.chkb_generic_3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpString(Me.chkb_generic_3, "removes special characters (anything other than A-Z, a-z & 0-9 and space)")
        Me.chkb_generic_3.Location = New System.Drawing.Point(28, 123)
        Me.chkb_generic_3.Margin = New System.Windows.Forms.Padding(1)
        Me.chkb_generic_3.Name = "chkb_generic_3"
        Me.HelpProvider1.SetShowHelp(Me.chkb_generic_3, True)
        Me.chkb_generic_3.Size = New System.Drawing.Size(266, 21)
        Me.chkb_generic_3.TabIndex = 14
        Me.chkb_generic_3.Text = "Remove all special characters in filename"
        Me.chkb_generic_3.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Viner Hand ITC", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(0, 3)
        Me.Label9.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(133, 44)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "BelneTor"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkb_ResetAtFolder
        '
        Me.chkb_ResetAtFolder.AutoSize = True
        Me.chkb_ResetAtFolder.Font = New System.Drawing.Font("Calibri Light", 9.900001!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpString(Me.chkb_ResetAtFolder, "Remove any digits (0-9) from the filename")
        Me.chkb_ResetAtFolder.Location = New System.Drawing.Point(362, 198)
        Me.chkb_ResetAtFolder.Margin = New System.Windows.Forms.Padding(1)
        Me.chkb_ResetAtFolder.Name = "chkb_ResetAtFolder"
        Me.HelpProvider1.SetShowHelp(Me.chkb_ResetAtFolder, True)
        Me.chkb_ResetAtFolder.Size = New System.Drawing.Size(302, 21)
        Me.chkb_ResetAtFolder.TabIndex = 40
        Me.chkb_ResetAtFolder.Text = "restart the above number pattern for each folder"
        Me.chkb_ResetAtFolder.UseVisualStyleBackColor = True
        '
        'chkb_numbers
        '
        Me.chkb_numbers.AutoSize = True
        Me.chkb_numbers.Font = New System.Drawing.Font("Calibri Light", 9.900001!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpString(Me.chkb_numbers, "Remove any digits (0-9) from the filename")
        Me.chkb_numbers.Location = New System.Drawing.Point(32, 165)
        Me.chkb_numbers.Margin = New System.Windows.Forms.Padding(1)
        Me.chkb_numbers.Name = "chkb_numbers"
        Me.HelpProvider1.SetShowHelp(Me.chkb_numbers, True)
        Me.chkb_numbers.Size = New System.Drawing.Size(15, 14)
        Me.chkb_numbers.TabIndex = 41
        Me.chkb_numbers.UseVisualStyleBackColor = True
        '
        'TaskTabs
        '
        Me.TaskTabs.Controls.Add(Me.TabPage2)
        Me.TaskTabs.Controls.Add(Me.TabPage3)
        Me.TaskTabs.Controls.Add(Me.TabPage1)
        Me.TaskTabs.Font = New System.Drawing.Font("Segoe UI", 9.900001!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpString(Me.TaskTabs, "")
        Me.TaskTabs.ItemSize = New System.Drawing.Size(200, 38)
        Me.TaskTabs.Location = New System.Drawing.Point(14, 26)
        Me.TaskTabs.Margin = New System.Windows.Forms.Padding(1)
        Me.TaskTabs.Name = "TaskTabs"
        Me.TaskTabs.Padding = New System.Drawing.Point(20, 3)
        Me.TaskTabs.SelectedIndex = 0
        Me.HelpProvider1.SetShowHelp(Me.TaskTabs, True)
        Me.TaskTabs.Size = New System.Drawing.Size(691, 284)
        Me.TaskTabs.TabIndex = 16
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.rb_LeadTrail)
        Me.TabPage2.Controls.Add(Me.rb_TrailingSpaces)
        Me.TabPage2.Controls.Add(Me.chkb_generic_2)
        Me.TabPage2.Controls.Add(Me.rb_LeadingSpaces)
        Me.TabPage2.Controls.Add(Me.rb_allspace)
        Me.TabPage2.Controls.Add(Me.btn_Cleanup_Reset)
        Me.TabPage2.Controls.Add(Me.rb_multispace)
        Me.TabPage2.Controls.Add(Me.chkb_generic_4)
        Me.TabPage2.Controls.Add(Me.chkb_generic_3)
        Me.TabPage2.Controls.Add(Me.chkb_generic_1)
        Me.TabPage2.Controls.Add(Me.LB_FN)
        Me.TabPage2.Location = New System.Drawing.Point(4, 42)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPage2.Size = New System.Drawing.Size(683, 238)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Filename Cleanup"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'rb_LeadTrail
        '
        Me.rb_LeadTrail.AutoSize = True
        Me.rb_LeadTrail.Checked = True
        Me.rb_LeadTrail.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_LeadTrail.Location = New System.Drawing.Point(121, 187)
        Me.rb_LeadTrail.Margin = New System.Windows.Forms.Padding(1)
        Me.rb_LeadTrail.Name = "rb_LeadTrail"
        Me.rb_LeadTrail.Size = New System.Drawing.Size(171, 21)
        Me.rb_LeadTrail.TabIndex = 25
        Me.rb_LeadTrail.TabStop = True
        Me.rb_LeadTrail.Text = "leading && trailing spaces"
        Me.rb_LeadTrail.UseVisualStyleBackColor = True
        '
        'rb_TrailingSpaces
        '
        Me.rb_TrailingSpaces.AutoSize = True
        Me.rb_TrailingSpaces.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_TrailingSpaces.Location = New System.Drawing.Point(246, 164)
        Me.rb_TrailingSpaces.Margin = New System.Windows.Forms.Padding(1)
        Me.rb_TrailingSpaces.Name = "rb_TrailingSpaces"
        Me.rb_TrailingSpaces.Size = New System.Drawing.Size(110, 21)
        Me.rb_TrailingSpaces.TabIndex = 24
        Me.rb_TrailingSpaces.Text = "trailing spaces"
        Me.rb_TrailingSpaces.UseVisualStyleBackColor = True
        '
        'rb_LeadingSpaces
        '
        Me.rb_LeadingSpaces.AutoSize = True
        Me.rb_LeadingSpaces.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_LeadingSpaces.Location = New System.Drawing.Point(121, 164)
        Me.rb_LeadingSpaces.Margin = New System.Windows.Forms.Padding(1)
        Me.rb_LeadingSpaces.Name = "rb_LeadingSpaces"
        Me.rb_LeadingSpaces.Size = New System.Drawing.Size(113, 21)
        Me.rb_LeadingSpaces.TabIndex = 24
        Me.rb_LeadingSpaces.Text = "leading spaces"
        Me.rb_LeadingSpaces.UseVisualStyleBackColor = True
        '
        'btn_Cleanup_Reset
        '
        Me.btn_Cleanup_Reset.Location = New System.Drawing.Point(618, 4)
        Me.btn_Cleanup_Reset.Name = "btn_Cleanup_Reset"
        Me.btn_Cleanup_Reset.Size = New System.Drawing.Size(54, 27)
        Me.btn_Cleanup_Reset.TabIndex = 20
        Me.btn_Cleanup_Reset.Text = "Reset"
        Me.btn_Cleanup_Reset.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.chkb_numbers)
        Me.TabPage3.Controls.Add(Me.spn_Steps)
        Me.TabPage3.Controls.Add(Me.spn_From)
        Me.TabPage3.Controls.Add(Me.btn_Changes_Reset)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.Spn_upDown)
        Me.TabPage3.Controls.Add(Me.cb_LeftRight)
        Me.TabPage3.Controls.Add(Me.rb_shorten)
        Me.TabPage3.Controls.Add(Me.rb_EntireString)
        Me.TabPage3.Controls.Add(Me.chkb_ResetAtFolder)
        Me.TabPage3.Controls.Add(Me.tb_StrToReplace)
        Me.TabPage3.Controls.Add(Me.rb_ReplacePartString)
        Me.TabPage3.Controls.Add(Me.rb_Suffix)
        Me.TabPage3.Controls.Add(Me.rb_Prefix)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.cb_numberTreatment)
        Me.TabPage3.Controls.Add(Me.txt_FileNameString)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 42)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(1)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPage3.Size = New System.Drawing.Size(683, 238)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Filename Changes"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Calibri Light", 9.900001!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(417, 29)
        Me.Label19.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(93, 17)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "of the filename"
        '
        'spn_Steps
        '
        Me.spn_Steps.Location = New System.Drawing.Point(519, 159)
        Me.spn_Steps.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.spn_Steps.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spn_Steps.Name = "spn_Steps"
        Me.spn_Steps.Size = New System.Drawing.Size(46, 25)
        Me.spn_Steps.TabIndex = 46
        Me.spn_Steps.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'spn_From
        '
        Me.spn_From.Location = New System.Drawing.Point(362, 159)
        Me.spn_From.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.spn_From.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spn_From.Name = "spn_From"
        Me.spn_From.Size = New System.Drawing.Size(46, 25)
        Me.spn_From.TabIndex = 45
        Me.spn_From.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btn_Changes_Reset
        '
        Me.HelpProvider1.SetHelpString(Me.btn_Changes_Reset, "cancels all selections on this tab")
        Me.btn_Changes_Reset.Location = New System.Drawing.Point(623, 4)
        Me.btn_Changes_Reset.Name = "btn_Changes_Reset"
        Me.HelpProvider1.SetShowHelp(Me.btn_Changes_Reset, True)
        Me.btn_Changes_Reset.Size = New System.Drawing.Size(54, 27)
        Me.btn_Changes_Reset.TabIndex = 44
        Me.btn_Changes_Reset.Text = "Reset"
        Me.btn_Changes_Reset.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(181, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 19)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "characters from "
        '
        'Spn_upDown
        '
        Me.Spn_upDown.Location = New System.Drawing.Point(113, 26)
        Me.Spn_upDown.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.Spn_upDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Spn_upDown.Name = "Spn_upDown"
        Me.Spn_upDown.Size = New System.Drawing.Size(54, 25)
        Me.Spn_upDown.TabIndex = 42
        Me.Spn_upDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cb_LeftRight
        '
        Me.cb_LeftRight.FormattingEnabled = True
        Me.cb_LeftRight.Items.AddRange(New Object() {"left side", "right side"})
        Me.cb_LeftRight.Location = New System.Drawing.Point(303, 26)
        Me.cb_LeftRight.Margin = New System.Windows.Forms.Padding(1)
        Me.cb_LeftRight.Name = "cb_LeftRight"
        Me.cb_LeftRight.Size = New System.Drawing.Size(102, 25)
        Me.cb_LeftRight.TabIndex = 36
        '
        'rb_shorten
        '
        Me.rb_shorten.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.rb_shorten, "reduce the number of characters in the filename")
        Me.rb_shorten.Location = New System.Drawing.Point(32, 27)
        Me.rb_shorten.Margin = New System.Windows.Forms.Padding(1)
        Me.rb_shorten.Name = "rb_shorten"
        Me.HelpProvider1.SetShowHelp(Me.rb_shorten, True)
        Me.rb_shorten.Size = New System.Drawing.Size(73, 23)
        Me.rb_shorten.TabIndex = 41
        Me.rb_shorten.Text = "remove"
        Me.rb_shorten.UseVisualStyleBackColor = True
        '
        'rb_EntireString
        '
        Me.rb_EntireString.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.rb_EntireString, "replace entire filename with given string")
        Me.rb_EntireString.Location = New System.Drawing.Point(455, 75)
        Me.rb_EntireString.Margin = New System.Windows.Forms.Padding(1)
        Me.rb_EntireString.Name = "rb_EntireString"
        Me.HelpProvider1.SetShowHelp(Me.rb_EntireString, True)
        Me.rb_EntireString.Size = New System.Drawing.Size(168, 23)
        Me.rb_EntireString.TabIndex = 21
        Me.rb_EntireString.Text = "replace entire filename "
        Me.rb_EntireString.UseVisualStyleBackColor = True
        '
        'tb_StrToReplace
        '
        Me.HelpProvider1.SetHelpString(Me.tb_StrToReplace, "String to replace. The search is case sensitive.")
        Me.tb_StrToReplace.Location = New System.Drawing.Point(310, 75)
        Me.tb_StrToReplace.Margin = New System.Windows.Forms.Padding(1)
        Me.tb_StrToReplace.Name = "tb_StrToReplace"
        Me.HelpProvider1.SetShowHelp(Me.tb_StrToReplace, True)
        Me.tb_StrToReplace.Size = New System.Drawing.Size(126, 25)
        Me.tb_StrToReplace.TabIndex = 23
        '
        'rb_ReplacePartString
        '
        Me.rb_ReplacePartString.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.rb_ReplacePartString, "repalce any given stting in the filename with something else")
        Me.rb_ReplacePartString.Location = New System.Drawing.Point(173, 75)
        Me.rb_ReplacePartString.Margin = New System.Windows.Forms.Padding(1)
        Me.rb_ReplacePartString.Name = "rb_ReplacePartString"
        Me.HelpProvider1.SetShowHelp(Me.rb_ReplacePartString, True)
        Me.rb_ReplacePartString.Size = New System.Drawing.Size(135, 23)
        Me.rb_ReplacePartString.TabIndex = 20
        Me.rb_ReplacePartString.Text = "replace this string"
        Me.rb_ReplacePartString.UseVisualStyleBackColor = True
        '
        'rb_Suffix
        '
        Me.rb_Suffix.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.rb_Suffix, "add a string to the end of the filename")
        Me.rb_Suffix.Location = New System.Drawing.Point(100, 75)
        Me.rb_Suffix.Margin = New System.Windows.Forms.Padding(1)
        Me.rb_Suffix.Name = "rb_Suffix"
        Me.HelpProvider1.SetShowHelp(Me.rb_Suffix, True)
        Me.rb_Suffix.Size = New System.Drawing.Size(58, 23)
        Me.rb_Suffix.TabIndex = 25
        Me.rb_Suffix.Text = "suffix"
        Me.rb_Suffix.UseVisualStyleBackColor = True
        '
        'rb_Prefix
        '
        Me.rb_Prefix.AutoSize = True
        Me.HelpProvider1.SetHelpString(Me.rb_Prefix, "add a string in the begining")
        Me.rb_Prefix.Location = New System.Drawing.Point(32, 75)
        Me.rb_Prefix.Margin = New System.Windows.Forms.Padding(1)
        Me.rb_Prefix.Name = "rb_Prefix"
        Me.HelpProvider1.SetShowHelp(Me.rb_Prefix, True)
        Me.rb_Prefix.Size = New System.Drawing.Size(60, 23)
        Me.rb_Prefix.TabIndex = 21
        Me.rb_Prefix.Text = "prefix"
        Me.rb_Prefix.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri Light", 9.900001!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(434, 164)
        Me.Label11.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 17)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "in steps of:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri Light", 9.900001!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(188, 164)
        Me.Label10.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(166, 17)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "with numbers starting from:"
        '
        'cb_numberTreatment
        '
        Me.cb_numberTreatment.FormattingEnabled = True
        Me.cb_numberTreatment.Items.AddRange(New Object() {"prefix filename", "suffix filename", "replace where #"})
        Me.cb_numberTreatment.Location = New System.Drawing.Point(62, 159)
        Me.cb_numberTreatment.Margin = New System.Windows.Forms.Padding(1)
        Me.cb_numberTreatment.Name = "cb_numberTreatment"
        Me.cb_numberTreatment.Size = New System.Drawing.Size(120, 25)
        Me.cb_numberTreatment.TabIndex = 35
        '
        'txt_FileNameString
        '
        Me.HelpProvider1.SetHelpString(Me.txt_FileNameString, "string to add to the begining or end or to be replaced with")
        Me.txt_FileNameString.Location = New System.Drawing.Point(88, 120)
        Me.txt_FileNameString.Margin = New System.Windows.Forms.Padding(1)
        Me.txt_FileNameString.Name = "txt_FileNameString"
        Me.HelpProvider1.SetShowHelp(Me.txt_FileNameString, True)
        Me.txt_FileNameString.Size = New System.Drawing.Size(209, 25)
        Me.txt_FileNameString.TabIndex = 32
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(32, 123)
        Me.Label4.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 17)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "with :"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.cb_showAtStart)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage1.Location = New System.Drawing.Point(4, 42)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(683, 238)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Readme !"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(24, 126)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(233, 19)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = ">> string searches are case sensitive"
        '
        'cb_showAtStart
        '
        Me.cb_showAtStart.AutoSize = True
        Me.cb_showAtStart.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_showAtStart.ForeColor = System.Drawing.Color.DarkGray
        Me.HelpProvider1.SetHelpString(Me.cb_showAtStart, "removes all digits in the filename")
        Me.cb_showAtStart.Location = New System.Drawing.Point(533, 9)
        Me.cb_showAtStart.Margin = New System.Windows.Forms.Padding(1)
        Me.cb_showAtStart.Name = "cb_showAtStart"
        Me.HelpProvider1.SetShowHelp(Me.cb_showAtStart, True)
        Me.cb_showAtStart.Size = New System.Drawing.Size(141, 21)
        Me.cb_showAtStart.TabIndex = 7
        Me.cb_showAtStart.Text = "show this at startup"
        Me.cb_showAtStart.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(24, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(429, 19)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = ">> files with "".COM"" or "".EXE"" extensions are automatically excluded "
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(24, 198)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(459, 19)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = ">> BelneTor does not accept any liability for accidental usage of this utility"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(24, 174)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(560, 19)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = ">> some files may need admin access before its name or other properties can be cha" & _
    "nged"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(24, 150)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(604, 19)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = ">> changing the filenames of certain key system files may make the system unstable " & _
    "or unusable"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(24, 102)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(461, 19)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = ">> If a file with the new name already exists, its name will not be changed"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.900001!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(24, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(332, 19)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Kindly read the following before using BelneTor :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(24, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(378, 19)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = ">> Filename changes are permanent and cannot be undone"
        '
        'GoButton
        '
        Me.GoButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GoButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.GoButton.FlatAppearance.BorderSize = 0
        Me.GoButton.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpString(Me.GoButton, "starts making the changes")
        Me.GoButton.Location = New System.Drawing.Point(639, 559)
        Me.GoButton.Margin = New System.Windows.Forms.Padding(1)
        Me.GoButton.Name = "GoButton"
        Me.HelpProvider1.SetShowHelp(Me.GoButton, True)
        Me.GoButton.Size = New System.Drawing.Size(87, 37)
        Me.GoButton.TabIndex = 8
        Me.GoButton.Text = "Go"
        Me.GoButton.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Viner Hand ITC", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(189, 12)
        Me.Label8.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(467, 26)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "An utility to cleanup && change filenames and file attributes."
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gray
        Me.Panel2.Controls.Add(Me.btn_checkupdate)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Location = New System.Drawing.Point(4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(722, 46)
        Me.Panel2.TabIndex = 18
        '
        'btn_checkupdate
        '
        Me.btn_checkupdate.Location = New System.Drawing.Point(656, 3)
        Me.btn_checkupdate.Name = "btn_checkupdate"
        Me.btn_checkupdate.Size = New System.Drawing.Size(62, 39)
        Me.btn_checkupdate.TabIndex = 24
        Me.btn_checkupdate.Text = "check" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "updates"
        Me.btn_checkupdate.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Yellow
        Me.Label18.Location = New System.Drawing.Point(132, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 30)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "FREE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "version"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChkdLB1)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(526, 66)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 154)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "2. Select File Types :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TaskTabs)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(5, 237)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(722, 319)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "3. Select Tasks :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.DimGray
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(59, 603)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(538, 17)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "to download the latest version, more information and full terms && conditions, pl" & _
    "ease visit:  "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.DimGray
        Me.Panel5.Controls.Add(Me.LinkLabel1)
        Me.Panel5.Location = New System.Drawing.Point(5, 600)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(722, 26)
        Me.Panel5.TabIndex = 23
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.White
        Me.LinkLabel1.Location = New System.Drawing.Point(592, 3)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(87, 17)
        Me.LinkLabel1.TabIndex = 0
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "BelneTor.com"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Status
        '
        Me.lbl_Status.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Status.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Status.ForeColor = System.Drawing.Color.Black
        Me.lbl_Status.Location = New System.Drawing.Point(9, 566)
        Me.lbl_Status.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lbl_Status.Name = "lbl_Status"
        Me.lbl_Status.Size = New System.Drawing.Size(609, 26)
        Me.lbl_Status.TabIndex = 15
        Me.lbl_Status.Text = ":"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(730, 628)
        Me.Controls.Add(Me.lbl_Status)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GoButton)
        Me.Controls.Add(Me.GrpB1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BelneTor 1.0"
        Me.GrpB1.ResumeLayout(False)
        Me.GrpB1.PerformLayout()
        Me.TaskTabs.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.spn_Steps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spn_From, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Spn_upDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents chkIncludeSubDir As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkb_generic_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkb_generic_2 As System.Windows.Forms.CheckBox
    Friend WithEvents LB_FN As System.Windows.Forms.ComboBox
    Friend WithEvents GrpB1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ChkdLB1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkb_generic_3 As System.Windows.Forms.CheckBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents chkb_generic_4 As System.Windows.Forms.CheckBox
    Friend WithEvents rb_allspace As System.Windows.Forms.RadioButton
    Friend WithEvents rb_multispace As System.Windows.Forms.RadioButton
    Friend WithEvents TaskTabs As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents chkb_ResetAtFolder As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cb_numberTreatment As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Cleanup_Reset As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tb_FileGathered As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GoButton As System.Windows.Forms.Button
    Friend WithEvents lbl_Status As System.Windows.Forms.Label
    Friend WithEvents rb_TrailingSpaces As System.Windows.Forms.RadioButton
    Friend WithEvents rb_LeadingSpaces As System.Windows.Forms.RadioButton
    Friend WithEvents rb_LeadTrail As System.Windows.Forms.RadioButton
    Friend WithEvents tb_folderLocation As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Spn_upDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents cb_LeftRight As System.Windows.Forms.ComboBox
    Friend WithEvents rb_shorten As System.Windows.Forms.RadioButton
    Friend WithEvents btn_Changes_Reset As System.Windows.Forms.Button
    Friend WithEvents spn_Steps As System.Windows.Forms.NumericUpDown
    Friend WithEvents spn_From As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkb_numbers As System.Windows.Forms.CheckBox
    Friend WithEvents rb_EntireString As System.Windows.Forms.RadioButton
    Friend WithEvents tb_StrToReplace As System.Windows.Forms.TextBox
    Friend WithEvents rb_ReplacePartString As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Suffix As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Prefix As System.Windows.Forms.RadioButton
    Friend WithEvents txt_FileNameString As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cb_showAtStart As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btn_checkupdate As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label

End Class
