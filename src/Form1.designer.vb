<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim b_OpenDialog As System.Windows.Forms.Button
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.tabControl1 = New System.Windows.Forms.TabControl
        Me.tabPage1 = New System.Windows.Forms.TabPage
        Me.cb_DenyProgressDisplaying = New System.Windows.Forms.CheckBox
        Me.cb_DenyExport = New System.Windows.Forms.CheckBox
        Me.cb_DenyContext = New System.Windows.Forms.CheckBox
        Me.b_SetAppTitle = New System.Windows.Forms.Button
        Me.cb_EnableAllAccel = New System.Windows.Forms.CheckBox
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.rb_MDI = New System.Windows.Forms.RadioButton
        Me.rb_SDI = New System.Windows.Forms.RadioButton
        Me.t_AppTitle = New System.Windows.Forms.TextBox
        Me.label1 = New System.Windows.Forms.Label
        Me.tabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.cb_Modified = New System.Windows.Forms.CheckBox
        Me.t_Creator = New System.Windows.Forms.TextBox
        Me.t_Producer = New System.Windows.Forms.TextBox
        Me.t_Keywords = New System.Windows.Forms.TextBox
        Me.t_Subject = New System.Windows.Forms.TextBox
        Me.t_Author = New System.Windows.Forms.TextBox
        Me.t_Title = New System.Windows.Forms.TextBox
        Me.label16 = New System.Windows.Forms.Label
        Me.label15 = New System.Windows.Forms.Label
        Me.label9 = New System.Windows.Forms.Label
        Me.label8 = New System.Windows.Forms.Label
        Me.label7 = New System.Windows.Forms.Label
        Me.label6 = New System.Windows.Forms.Label
        Me.cob_PagesZoom = New System.Windows.Forms.ComboBox
        Me.cob_PagesLayout = New System.Windows.Forms.ComboBox
        Me.nud_GoToPage = New System.Windows.Forms.NumericUpDown
        Me.l_CurrentPage = New System.Windows.Forms.Label
        Me.label12 = New System.Windows.Forms.Label
        Me.label11 = New System.Windows.Forms.Label
        Me.label10 = New System.Windows.Forms.Label
        Me.l_PagesCount = New System.Windows.Forms.Label
        Me.l_Version = New System.Windows.Forms.Label
        Me.groupBox2 = New System.Windows.Forms.GroupBox
        Me.l_FileName = New System.Windows.Forms.Label
        Me.l_ID = New System.Windows.Forms.Label
        Me.l_totalOpened = New System.Windows.Forms.Label
        Me.tb_ActiveDocs = New System.Windows.Forms.TrackBar
        Me.label4 = New System.Windows.Forms.Label
        Me.cb_OpenWithoutUI = New System.Windows.Forms.CheckBox
        Me.b_CloseAllDocs = New System.Windows.Forms.Button
        Me.b_CloseActDoc = New System.Windows.Forms.Button
        Me.t_OpenDocPass = New System.Windows.Forms.TextBox
        Me.label3 = New System.Windows.Forms.Label
        Me.b_OpenDoc = New System.Windows.Forms.Button
        Me.b_Browse = New System.Windows.Forms.Button
        Me.t_OpenDocFileName = New System.Windows.Forms.TextBox
        Me.label2 = New System.Windows.Forms.Label
        Me.tabPage3 = New System.Windows.Forms.TabPage
        Me.groupBox4 = New System.Windows.Forms.GroupBox
        Me.cb_Comments = New System.Windows.Forms.CheckBox
        Me.cb_Search = New System.Windows.Forms.CheckBox
        Me.cb_Fields = New System.Windows.Forms.CheckBox
        Me.cb_Layers = New System.Windows.Forms.CheckBox
        Me.cb_Thumbnails = New System.Windows.Forms.CheckBox
        Me.cb_Bookmarks = New System.Windows.Forms.CheckBox
        Me.groupBox3 = New System.Windows.Forms.GroupBox
        Me.cb_Launch = New System.Windows.Forms.CheckBox
        Me.cb_PagesLayout = New System.Windows.Forms.CheckBox
        Me.cb_PagesNavigation = New System.Windows.Forms.CheckBox
        Me.cb_Options = New System.Windows.Forms.CheckBox
        Me.label20 = New System.Windows.Forms.Label
        Me.cb_Properties = New System.Windows.Forms.CheckBox
        Me.cb_Promoting = New System.Windows.Forms.CheckBox
        Me.label5 = New System.Windows.Forms.Label
        Me.cb_CommentAndMarkup = New System.Windows.Forms.CheckBox
        Me.cb_Find = New System.Windows.Forms.CheckBox
        Me.cb_Zoom = New System.Windows.Forms.CheckBox
        Me.cb_RotateView = New System.Windows.Forms.CheckBox
        Me.cb_Standard = New System.Windows.Forms.CheckBox
        Me.cb_File = New System.Windows.Forms.CheckBox
        Me.cb_Status = New System.Windows.Forms.CheckBox
        Me.cb_Tab = New System.Windows.Forms.CheckBox
        Me.cb_Menu = New System.Windows.Forms.CheckBox
        Me.tabPage4 = New System.Windows.Forms.TabPage
        Me.Label13 = New System.Windows.Forms.Label
        Me.label14 = New System.Windows.Forms.Label
        Me.t_Jresult = New System.Windows.Forms.TextBox
        Me.b_JRun = New System.Windows.Forms.Button
        Me.t_Jscript = New System.Windows.Forms.TextBox
        Me.tabPage5 = New System.Windows.Forms.TabPage
        Me.l_pFileName = New System.Windows.Forms.Label
        Me.groupBox5 = New System.Windows.Forms.GroupBox
        Me.l_PrinterName = New System.Windows.Forms.Label
        Me.b_Print = New System.Windows.Forms.Button
        Me.cb_printGrayscale = New System.Windows.Forms.CheckBox
        Me.label18 = New System.Windows.Forms.Label
        Me.groupBox6 = New System.Windows.Forms.GroupBox
        Me.cb_printReverse = New System.Windows.Forms.CheckBox
        Me.label19 = New System.Windows.Forms.Label
        Me.t_printExactly = New System.Windows.Forms.TextBox
        Me.rb_printExactly = New System.Windows.Forms.RadioButton
        Me.rb_printCurr = New System.Windows.Forms.RadioButton
        Me.rb_printAll = New System.Windows.Forms.RadioButton
        Me.b_PrintDlg = New System.Windows.Forms.Button
        Me.label17 = New System.Windows.Forms.Label
        Me.tabPage6 = New System.Windows.Forms.TabPage
        Me.groupBox8 = New System.Windows.Forms.GroupBox
        Me.cb_Transparent = New System.Windows.Forms.CheckBox
        Me.b_ApplyAndExport = New System.Windows.Forms.Button
        Me.label28 = New System.Windows.Forms.Label
        Me.t_exportFileName = New System.Windows.Forms.TextBox
        Me.label27 = New System.Windows.Forms.Label
        Me.b_exportBrowse = New System.Windows.Forms.Button
        Me.t_exportDestination = New System.Windows.Forms.TextBox
        Me.label26 = New System.Windows.Forms.Label
        Me.gb_exportRange = New System.Windows.Forms.GroupBox
        Me.cb_exportReverse = New System.Windows.Forms.CheckBox
        Me.label25 = New System.Windows.Forms.Label
        Me.t_exportExactly = New System.Windows.Forms.TextBox
        Me.rb_exportExactly = New System.Windows.Forms.RadioButton
        Me.rb_exportCurr = New System.Windows.Forms.RadioButton
        Me.rb_exportAll = New System.Windows.Forms.RadioButton
        Me.label24 = New System.Windows.Forms.Label
        Me.cob_Resolution = New System.Windows.Forms.ComboBox
        Me.cob_ExportMode = New System.Windows.Forms.ComboBox
        Me.cob_ImageType = New System.Windows.Forms.ComboBox
        Me.label23 = New System.Windows.Forms.Label
        Me.label22 = New System.Windows.Forms.Label
        Me.btn_ShowExportDialog = New System.Windows.Forms.Button
        Me.rb_exportImages = New System.Windows.Forms.RadioButton
        Me.l_pFileNameExp = New System.Windows.Forms.Label
        Me.label21 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.label29 = New System.Windows.Forms.Label
        Me.cob_Language = New System.Windows.Forms.ComboBox
        Me.tabPage8 = New System.Windows.Forms.TabPage
        Me.b_CommandTurnOnOff = New System.Windows.Forms.Button
        Me.b_CommandExecute = New System.Windows.Forms.Button
        Me.l_CommandsListC = New System.Windows.Forms.Label
        Me.b_CommandsRefresh = New System.Windows.Forms.Button
        Me.listView1 = New System.Windows.Forms.ListView
        Me.ch_ID = New System.Windows.Forms.ColumnHeader
        Me.ch_State = New System.Windows.Forms.ColumnHeader
        Me.ch_Name = New System.Windows.Forms.ColumnHeader
        Me.ch_AdobeName = New System.Windows.Forms.ColumnHeader
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.b_IOSave = New System.Windows.Forms.Button
        Me.b_IOLoad = New System.Windows.Forms.Button
        Me.b_ioBrowse2 = New System.Windows.Forms.Button
        Me.b_ioBrowse1 = New System.Windows.Forms.Button
        Me.t_ioFileDst = New System.Windows.Forms.TextBox
        Me.t_ioFileSrc = New System.Windows.Forms.TextBox
        Me.t_ioRegDst = New System.Windows.Forms.TextBox
        Me.t_ioRegSrc = New System.Windows.Forms.TextBox
        Me.label33 = New System.Windows.Forms.Label
        Me.label34 = New System.Windows.Forms.Label
        Me.label32 = New System.Windows.Forms.Label
        Me.label31 = New System.Windows.Forms.Label
        Me.rb_IOFile = New System.Windows.Forms.RadioButton
        Me.rb_IORegistry = New System.Windows.Forms.RadioButton
        Me.label30 = New System.Windows.Forms.Label
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.AxCoPDFXCview1 = New AxPDFXCviewAxLib.AxCoPDFXCview
        b_OpenDialog = New System.Windows.Forms.Button
        Me.tabControl1.SuspendLayout()
        Me.tabPage1.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.tabPage2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.nud_GoToPage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox2.SuspendLayout()
        CType(Me.tb_ActiveDocs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPage3.SuspendLayout()
        Me.groupBox4.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        Me.tabPage4.SuspendLayout()
        Me.tabPage5.SuspendLayout()
        Me.groupBox5.SuspendLayout()
        Me.groupBox6.SuspendLayout()
        Me.tabPage6.SuspendLayout()
        Me.groupBox8.SuspendLayout()
        Me.gb_exportRange.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.tabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'b_OpenDialog
        '
        b_OpenDialog.Location = New System.Drawing.Point(6, 6)
        b_OpenDialog.Name = "b_OpenDialog"
        b_OpenDialog.Size = New System.Drawing.Size(124, 23)
        b_OpenDialog.TabIndex = 8
        b_OpenDialog.Text = "Show Open Dialog..."
        b_OpenDialog.UseVisualStyleBackColor = True
        AddHandler b_OpenDialog.Click, AddressOf Me.b_OpenDialog_Click
        '
        'tabControl1
        '
        Me.tabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tabControl1.Controls.Add(Me.tabPage1)
        Me.tabControl1.Controls.Add(Me.tabPage2)
        Me.tabControl1.Controls.Add(Me.tabPage3)
        Me.tabControl1.Controls.Add(Me.tabPage4)
        Me.tabControl1.Controls.Add(Me.tabPage5)
        Me.tabControl1.Controls.Add(Me.tabPage6)
        Me.tabControl1.Controls.Add(Me.TabPage7)
        Me.tabControl1.Controls.Add(Me.tabPage8)
        Me.tabControl1.Controls.Add(Me.TabPage9)
        Me.tabControl1.Location = New System.Drawing.Point(155, 109)
        Me.tabControl1.Multiline = True
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        Me.tabControl1.Size = New System.Drawing.Size(427, 412)
        Me.tabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.tabControl1.TabIndex = 4
        Me.tabControl1.Visible = True
        '
        'tabPage1
        '
        Me.tabPage1.Controls.Add(Me.cb_DenyProgressDisplaying)
        Me.tabPage1.Controls.Add(Me.cb_DenyExport)
        Me.tabPage1.Controls.Add(Me.cb_DenyContext)
        Me.tabPage1.Controls.Add(Me.b_SetAppTitle)
        Me.tabPage1.Controls.Add(Me.cb_EnableAllAccel)
        Me.tabPage1.Controls.Add(Me.groupBox1)
        Me.tabPage1.Controls.Add(Me.t_AppTitle)
        Me.tabPage1.Controls.Add(Me.label1)
        Me.tabPage1.Location = New System.Drawing.Point(4, 40)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage1.Size = New System.Drawing.Size(419, 368)
        Me.tabPage1.TabIndex = 0
        Me.tabPage1.Text = "General"
        Me.tabPage1.UseVisualStyleBackColor = True
        '
        'cb_DenyProgressDisplaying
        '
        Me.cb_DenyProgressDisplaying.AutoSize = True
        Me.cb_DenyProgressDisplaying.Location = New System.Drawing.Point(21, 194)
        Me.cb_DenyProgressDisplaying.Name = "cb_DenyProgressDisplaying"
        Me.cb_DenyProgressDisplaying.Size = New System.Drawing.Size(146, 17)
        Me.cb_DenyProgressDisplaying.TabIndex = 10
        Me.cb_DenyProgressDisplaying.Text = "Deny Progress Displaying"
        Me.cb_DenyProgressDisplaying.UseVisualStyleBackColor = True
        '
        'cb_DenyExport
        '
        Me.cb_DenyExport.AutoSize = True
        Me.cb_DenyExport.Location = New System.Drawing.Point(21, 171)
        Me.cb_DenyExport.Name = "cb_DenyExport"
        Me.cb_DenyExport.Size = New System.Drawing.Size(152, 17)
        Me.cb_DenyExport.TabIndex = 9
        Me.cb_DenyExport.Text = "Deny All Export Operations"
        Me.cb_DenyExport.UseVisualStyleBackColor = True
        '
        'cb_DenyContext
        '
        Me.cb_DenyContext.AutoSize = True
        Me.cb_DenyContext.Location = New System.Drawing.Point(21, 148)
        Me.cb_DenyContext.Name = "cb_DenyContext"
        Me.cb_DenyContext.Size = New System.Drawing.Size(139, 17)
        Me.cb_DenyContext.TabIndex = 8
        Me.cb_DenyContext.Text = "Deny All Context Menus"
        Me.cb_DenyContext.UseVisualStyleBackColor = True
        '
        'b_SetAppTitle
        '
        Me.b_SetAppTitle.Location = New System.Drawing.Point(317, 30)
        Me.b_SetAppTitle.Name = "b_SetAppTitle"
        Me.b_SetAppTitle.Size = New System.Drawing.Size(46, 22)
        Me.b_SetAppTitle.TabIndex = 5
        Me.b_SetAppTitle.Text = "Set"
        Me.b_SetAppTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.b_SetAppTitle.UseVisualStyleBackColor = True
        '
        'cb_EnableAllAccel
        '
        Me.cb_EnableAllAccel.AutoSize = True
        Me.cb_EnableAllAccel.Location = New System.Drawing.Point(21, 125)
        Me.cb_EnableAllAccel.Name = "cb_EnableAllAccel"
        Me.cb_EnableAllAccel.Size = New System.Drawing.Size(127, 17)
        Me.cb_EnableAllAccel.TabIndex = 4
        Me.cb_EnableAllAccel.Text = "Allow All Accelerators"
        Me.cb_EnableAllAccel.UseVisualStyleBackColor = True
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.rb_MDI)
        Me.groupBox1.Controls.Add(Me.rb_SDI)
        Me.groupBox1.Location = New System.Drawing.Point(12, 58)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(351, 49)
        Me.groupBox1.TabIndex = 2
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Document Interface:"
        '
        'rb_MDI
        '
        Me.rb_MDI.AutoSize = True
        Me.rb_MDI.Location = New System.Drawing.Point(165, 19)
        Me.rb_MDI.Name = "rb_MDI"
        Me.rb_MDI.Size = New System.Drawing.Size(147, 17)
        Me.rb_MDI.TabIndex = 1
        Me.rb_MDI.TabStop = True
        Me.rb_MDI.Text = "Multiple Documents (MDI)"
        Me.rb_MDI.UseVisualStyleBackColor = True
        '
        'rb_SDI
        '
        Me.rb_SDI.AutoSize = True
        Me.rb_SDI.Checked = True
        Me.rb_SDI.Location = New System.Drawing.Point(16, 19)
        Me.rb_SDI.Name = "rb_SDI"
        Me.rb_SDI.Size = New System.Drawing.Size(133, 17)
        Me.rb_SDI.TabIndex = 0
        Me.rb_SDI.TabStop = True
        Me.rb_SDI.Text = "Single Document (SDI)"
        Me.rb_SDI.UseVisualStyleBackColor = True
        '
        't_AppTitle
        '
        Me.t_AppTitle.Location = New System.Drawing.Point(12, 32)
        Me.t_AppTitle.Name = "t_AppTitle"
        Me.t_AppTitle.Size = New System.Drawing.Size(299, 20)
        Me.t_AppTitle.TabIndex = 1
        Me.t_AppTitle.Text = "PDF-XChange Viewer Control"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(9, 16)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(256, 13)
        Me.label1.TabIndex = 0
        Me.label1.Text = "Application's Title (for display in message boxes, etc):"
        '
        'tabPage2
        '
        Me.tabPage2.Controls.Add(Me.GroupBox7)
        Me.tabPage2.Controls.Add(Me.l_totalOpened)
        Me.tabPage2.Controls.Add(Me.tb_ActiveDocs)
        Me.tabPage2.Controls.Add(Me.label4)
        Me.tabPage2.Controls.Add(Me.cb_OpenWithoutUI)
        Me.tabPage2.Controls.Add(b_OpenDialog)
        Me.tabPage2.Controls.Add(Me.b_CloseAllDocs)
        Me.tabPage2.Controls.Add(Me.b_CloseActDoc)
        Me.tabPage2.Controls.Add(Me.t_OpenDocPass)
        Me.tabPage2.Controls.Add(Me.label3)
        Me.tabPage2.Controls.Add(Me.b_OpenDoc)
        Me.tabPage2.Controls.Add(Me.b_Browse)
        Me.tabPage2.Controls.Add(Me.t_OpenDocFileName)
        Me.tabPage2.Controls.Add(Me.label2)
        Me.tabPage2.Location = New System.Drawing.Point(4, 40)
        Me.tabPage2.Name = "tabPage2"
        Me.tabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage2.Size = New System.Drawing.Size(419, 368)
        Me.tabPage2.TabIndex = 1
        Me.tabPage2.Text = "Document"
        Me.tabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cb_Modified)
        Me.GroupBox7.Controls.Add(Me.t_Creator)
        Me.GroupBox7.Controls.Add(Me.t_Producer)
        Me.GroupBox7.Controls.Add(Me.t_Keywords)
        Me.GroupBox7.Controls.Add(Me.t_Subject)
        Me.GroupBox7.Controls.Add(Me.t_Author)
        Me.GroupBox7.Controls.Add(Me.t_Title)
        Me.GroupBox7.Controls.Add(Me.label16)
        Me.GroupBox7.Controls.Add(Me.label15)
        Me.GroupBox7.Controls.Add(Me.label9)
        Me.GroupBox7.Controls.Add(Me.label8)
        Me.GroupBox7.Controls.Add(Me.label7)
        Me.GroupBox7.Controls.Add(Me.label6)
        Me.GroupBox7.Controls.Add(Me.cob_PagesZoom)
        Me.GroupBox7.Controls.Add(Me.cob_PagesLayout)
        Me.GroupBox7.Controls.Add(Me.nud_GoToPage)
        Me.GroupBox7.Controls.Add(Me.l_CurrentPage)
        Me.GroupBox7.Controls.Add(Me.label12)
        Me.GroupBox7.Controls.Add(Me.label11)
        Me.GroupBox7.Controls.Add(Me.label10)
        Me.GroupBox7.Controls.Add(Me.l_PagesCount)
        Me.GroupBox7.Controls.Add(Me.l_Version)
        Me.GroupBox7.Controls.Add(Me.groupBox2)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 202)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(393, 374)
        Me.GroupBox7.TabIndex = 35
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Active Document:"
        '
        'cb_Modified
        '
        Me.cb_Modified.AutoSize = True
        Me.cb_Modified.Location = New System.Drawing.Point(307, 16)
        Me.cb_Modified.Name = "cb_Modified"
        Me.cb_Modified.Size = New System.Drawing.Size(66, 17)
        Me.cb_Modified.TabIndex = 37
        Me.cb_Modified.Text = "Modified"
        Me.cb_Modified.UseVisualStyleBackColor = True
        '
        't_Creator
        '
        Me.t_Creator.Location = New System.Drawing.Point(63, 208)
        Me.t_Creator.Name = "t_Creator"
        Me.t_Creator.ReadOnly = True
        Me.t_Creator.Size = New System.Drawing.Size(306, 20)
        Me.t_Creator.TabIndex = 34
        '
        't_Producer
        '
        Me.t_Producer.Location = New System.Drawing.Point(63, 185)
        Me.t_Producer.Name = "t_Producer"
        Me.t_Producer.ReadOnly = True
        Me.t_Producer.Size = New System.Drawing.Size(306, 20)
        Me.t_Producer.TabIndex = 33
        '
        't_Keywords
        '
        Me.t_Keywords.Location = New System.Drawing.Point(63, 162)
        Me.t_Keywords.Name = "t_Keywords"
        Me.t_Keywords.ReadOnly = True
        Me.t_Keywords.Size = New System.Drawing.Size(306, 20)
        Me.t_Keywords.TabIndex = 32
        '
        't_Subject
        '
        Me.t_Subject.Location = New System.Drawing.Point(63, 139)
        Me.t_Subject.Name = "t_Subject"
        Me.t_Subject.ReadOnly = True
        Me.t_Subject.Size = New System.Drawing.Size(306, 20)
        Me.t_Subject.TabIndex = 31
        '
        't_Author
        '
        Me.t_Author.Location = New System.Drawing.Point(63, 116)
        Me.t_Author.Name = "t_Author"
        Me.t_Author.ReadOnly = True
        Me.t_Author.Size = New System.Drawing.Size(306, 20)
        Me.t_Author.TabIndex = 30
        '
        't_Title
        '
        Me.t_Title.Location = New System.Drawing.Point(63, 93)
        Me.t_Title.Name = "t_Title"
        Me.t_Title.ReadOnly = True
        Me.t_Title.Size = New System.Drawing.Size(306, 20)
        Me.t_Title.TabIndex = 29
        '
        'label16
        '
        Me.label16.AutoSize = True
        Me.label16.Location = New System.Drawing.Point(3, 211)
        Me.label16.Name = "label16"
        Me.label16.Size = New System.Drawing.Size(44, 13)
        Me.label16.TabIndex = 28
        Me.label16.Text = "Creator:"
        '
        'label15
        '
        Me.label15.AutoSize = True
        Me.label15.Location = New System.Drawing.Point(3, 188)
        Me.label15.Name = "label15"
        Me.label15.Size = New System.Drawing.Size(53, 13)
        Me.label15.TabIndex = 27
        Me.label15.Text = "Producer:"
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Location = New System.Drawing.Point(3, 165)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(56, 13)
        Me.label9.TabIndex = 26
        Me.label9.Text = "Keywords:"
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Location = New System.Drawing.Point(3, 142)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(46, 13)
        Me.label8.TabIndex = 25
        Me.label8.Text = "Subject:"
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Location = New System.Drawing.Point(3, 119)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(41, 13)
        Me.label7.TabIndex = 24
        Me.label7.Text = "Author:"
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Location = New System.Drawing.Point(3, 96)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(30, 13)
        Me.label6.TabIndex = 23
        Me.label6.Text = "Title:"
        '
        'cob_PagesZoom
        '
        Me.cob_PagesZoom.Enabled = False
        Me.cob_PagesZoom.FormattingEnabled = True
        Me.cob_PagesZoom.Location = New System.Drawing.Point(142, 338)
        Me.cob_PagesZoom.Name = "cob_PagesZoom"
        Me.cob_PagesZoom.Size = New System.Drawing.Size(121, 21)
        Me.cob_PagesZoom.TabIndex = 22
        '
        'cob_PagesLayout
        '
        Me.cob_PagesLayout.Enabled = False
        Me.cob_PagesLayout.FormattingEnabled = True
        Me.cob_PagesLayout.Location = New System.Drawing.Point(142, 312)
        Me.cob_PagesLayout.Name = "cob_PagesLayout"
        Me.cob_PagesLayout.Size = New System.Drawing.Size(121, 21)
        Me.cob_PagesLayout.TabIndex = 21
        '
        'nud_GoToPage
        '
        Me.nud_GoToPage.Enabled = False
        Me.nud_GoToPage.Location = New System.Drawing.Point(76, 286)
        Me.nud_GoToPage.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_GoToPage.Name = "nud_GoToPage"
        Me.nud_GoToPage.Size = New System.Drawing.Size(87, 20)
        Me.nud_GoToPage.TabIndex = 20
        Me.nud_GoToPage.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'l_CurrentPage
        '
        Me.l_CurrentPage.AutoSize = True
        Me.l_CurrentPage.Location = New System.Drawing.Point(178, 288)
        Me.l_CurrentPage.Name = "l_CurrentPage"
        Me.l_CurrentPage.Size = New System.Drawing.Size(72, 13)
        Me.l_CurrentPage.TabIndex = 19
        Me.l_CurrentPage.Text = "Current Page:"
        '
        'label12
        '
        Me.label12.AutoSize = True
        Me.label12.Location = New System.Drawing.Point(6, 341)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(103, 13)
        Me.label12.TabIndex = 18
        Me.label12.Text = "Select Pages Zoom:"
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.Location = New System.Drawing.Point(6, 315)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(114, 13)
        Me.label11.TabIndex = 17
        Me.label11.Text = "Choose Pages Layout:"
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Location = New System.Drawing.Point(6, 288)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(64, 13)
        Me.label10.TabIndex = 16
        Me.label10.Text = "Go to Page:"
        '
        'l_PagesCount
        '
        Me.l_PagesCount.AutoSize = True
        Me.l_PagesCount.Location = New System.Drawing.Point(6, 263)
        Me.l_PagesCount.Name = "l_PagesCount"
        Me.l_PagesCount.Size = New System.Drawing.Size(71, 13)
        Me.l_PagesCount.TabIndex = 15
        Me.l_PagesCount.Text = "Pages Count:"
        '
        'l_Version
        '
        Me.l_Version.AutoSize = True
        Me.l_Version.Location = New System.Drawing.Point(6, 240)
        Me.l_Version.Name = "l_Version"
        Me.l_Version.Size = New System.Drawing.Size(45, 13)
        Me.l_Version.TabIndex = 14
        Me.l_Version.Text = "Version:"
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.l_FileName)
        Me.groupBox2.Controls.Add(Me.l_ID)
        Me.groupBox2.Location = New System.Drawing.Point(6, 32)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(367, 51)
        Me.groupBox2.TabIndex = 13
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Identificators:"
        '
        'l_FileName
        '
        Me.l_FileName.AutoSize = True
        Me.l_FileName.Location = New System.Drawing.Point(11, 29)
        Me.l_FileName.Name = "l_FileName"
        Me.l_FileName.Size = New System.Drawing.Size(57, 13)
        Me.l_FileName.TabIndex = 1
        Me.l_FileName.Text = "File Name:"
        '
        'l_ID
        '
        Me.l_ID.AutoSize = True
        Me.l_ID.Location = New System.Drawing.Point(11, 16)
        Me.l_ID.Name = "l_ID"
        Me.l_ID.Size = New System.Drawing.Size(21, 13)
        Me.l_ID.TabIndex = 0
        Me.l_ID.Text = "ID:"
        '
        'l_totalOpened
        '
        Me.l_totalOpened.AutoSize = True
        Me.l_totalOpened.Location = New System.Drawing.Point(285, 164)
        Me.l_totalOpened.Name = "l_totalOpened"
        Me.l_totalOpened.Size = New System.Drawing.Size(84, 13)
        Me.l_totalOpened.TabIndex = 12
        Me.l_totalOpened.Text = "Total Opened: 0"
        '
        'tb_ActiveDocs
        '
        Me.tb_ActiveDocs.LargeChange = 1
        Me.tb_ActiveDocs.Location = New System.Drawing.Point(110, 153)
        Me.tb_ActiveDocs.Name = "tb_ActiveDocs"
        Me.tb_ActiveDocs.Size = New System.Drawing.Size(169, 56)
        Me.tb_ActiveDocs.TabIndex = 11
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(3, 164)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(101, 13)
        Me.label4.TabIndex = 10
        Me.label4.Text = "Activate Document:"
        '
        'cb_OpenWithoutUI
        '
        Me.cb_OpenWithoutUI.AutoSize = True
        Me.cb_OpenWithoutUI.Location = New System.Drawing.Point(248, 94)
        Me.cb_OpenWithoutUI.Name = "cb_OpenWithoutUI"
        Me.cb_OpenWithoutUI.Size = New System.Drawing.Size(106, 17)
        Me.cb_OpenWithoutUI.TabIndex = 9
        Me.cb_OpenWithoutUI.Text = "Open Without UI"
        Me.cb_OpenWithoutUI.UseVisualStyleBackColor = True
        '
        'b_CloseAllDocs
        '
        Me.b_CloseAllDocs.Location = New System.Drawing.Point(154, 121)
        Me.b_CloseAllDocs.Name = "b_CloseAllDocs"
        Me.b_CloseAllDocs.Size = New System.Drawing.Size(125, 23)
        Me.b_CloseAllDocs.TabIndex = 7
        Me.b_CloseAllDocs.Text = "Close All Documents"
        Me.b_CloseAllDocs.UseVisualStyleBackColor = True
        '
        'b_CloseActDoc
        '
        Me.b_CloseActDoc.Location = New System.Drawing.Point(6, 121)
        Me.b_CloseActDoc.Name = "b_CloseActDoc"
        Me.b_CloseActDoc.Size = New System.Drawing.Size(142, 23)
        Me.b_CloseActDoc.TabIndex = 6
        Me.b_CloseActDoc.Text = "Close Active Document"
        Me.b_CloseActDoc.UseVisualStyleBackColor = True
        '
        't_OpenDocPass
        '
        Me.t_OpenDocPass.Location = New System.Drawing.Point(94, 92)
        Me.t_OpenDocPass.Name = "t_OpenDocPass"
        Me.t_OpenDocPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.t_OpenDocPass.Size = New System.Drawing.Size(148, 20)
        Me.t_OpenDocPass.TabIndex = 5
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(3, 94)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(85, 13)
        Me.label3.TabIndex = 4
        Me.label3.Text = "Open Password:"
        '
        'b_OpenDoc
        '
        Me.b_OpenDoc.Location = New System.Drawing.Point(326, 59)
        Me.b_OpenDoc.Name = "b_OpenDoc"
        Me.b_OpenDoc.Size = New System.Drawing.Size(75, 23)
        Me.b_OpenDoc.TabIndex = 3
        Me.b_OpenDoc.Text = "Open"
        Me.b_OpenDoc.UseVisualStyleBackColor = True
        '
        'b_Browse
        '
        Me.b_Browse.Location = New System.Drawing.Point(246, 59)
        Me.b_Browse.Name = "b_Browse"
        Me.b_Browse.Size = New System.Drawing.Size(75, 23)
        Me.b_Browse.TabIndex = 2
        Me.b_Browse.Text = "Browse..."
        Me.b_Browse.UseVisualStyleBackColor = True
        '
        't_OpenDocFileName
        '
        Me.t_OpenDocFileName.Location = New System.Drawing.Point(6, 62)
        Me.t_OpenDocFileName.Name = "t_OpenDocFileName"
        Me.t_OpenDocFileName.Size = New System.Drawing.Size(236, 20)
        Me.t_OpenDocFileName.TabIndex = 1
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(3, 46)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(239, 13)
        Me.label2.TabIndex = 0
        Me.label2.Text = "Browse or type File Name (or valid URL) to Open:"
        '
        'tabPage3
        '
        Me.tabPage3.Controls.Add(Me.groupBox4)
        Me.tabPage3.Controls.Add(Me.groupBox3)
        Me.tabPage3.Location = New System.Drawing.Point(4, 40)
        Me.tabPage3.Name = "tabPage3"
        Me.tabPage3.Size = New System.Drawing.Size(419, 368)
        Me.tabPage3.TabIndex = 2
        Me.tabPage3.Text = "View"
        Me.tabPage3.UseVisualStyleBackColor = True
        '
        'groupBox4
        '
        Me.groupBox4.Controls.Add(Me.cb_Comments)
        Me.groupBox4.Controls.Add(Me.cb_Search)
        Me.groupBox4.Controls.Add(Me.cb_Fields)
        Me.groupBox4.Controls.Add(Me.cb_Layers)
        Me.groupBox4.Controls.Add(Me.cb_Thumbnails)
        Me.groupBox4.Controls.Add(Me.cb_Bookmarks)
        Me.groupBox4.Location = New System.Drawing.Point(3, 374)
        Me.groupBox4.Name = "groupBox4"
        Me.groupBox4.Size = New System.Drawing.Size(360, 164)
        Me.groupBox4.TabIndex = 3
        Me.groupBox4.TabStop = False
        Me.groupBox4.Text = "Panes Visibility:"
        '
        'cb_Comments
        '
        Me.cb_Comments.AutoSize = True
        Me.cb_Comments.Enabled = False
        Me.cb_Comments.Location = New System.Drawing.Point(14, 138)
        Me.cb_Comments.Name = "cb_Comments"
        Me.cb_Comments.Size = New System.Drawing.Size(137, 17)
        Me.cb_Comments.TabIndex = 5
        Me.cb_Comments.Text = "Show 'Comments' Pane"
        Me.cb_Comments.UseVisualStyleBackColor = True
        '
        'cb_Search
        '
        Me.cb_Search.AutoSize = True
        Me.cb_Search.Location = New System.Drawing.Point(14, 19)
        Me.cb_Search.Name = "cb_Search"
        Me.cb_Search.Size = New System.Drawing.Size(122, 17)
        Me.cb_Search.TabIndex = 4
        Me.cb_Search.Text = "Show 'Search' Pane"
        Me.cb_Search.UseVisualStyleBackColor = True
        '
        'cb_Fields
        '
        Me.cb_Fields.AutoSize = True
        Me.cb_Fields.Enabled = False
        Me.cb_Fields.Location = New System.Drawing.Point(14, 115)
        Me.cb_Fields.Name = "cb_Fields"
        Me.cb_Fields.Size = New System.Drawing.Size(115, 17)
        Me.cb_Fields.TabIndex = 3
        Me.cb_Fields.Text = "Show 'Fields' Pane"
        Me.cb_Fields.UseVisualStyleBackColor = True
        '
        'cb_Layers
        '
        Me.cb_Layers.AutoSize = True
        Me.cb_Layers.Enabled = False
        Me.cb_Layers.Location = New System.Drawing.Point(14, 92)
        Me.cb_Layers.Name = "cb_Layers"
        Me.cb_Layers.Size = New System.Drawing.Size(119, 17)
        Me.cb_Layers.TabIndex = 2
        Me.cb_Layers.Text = "Show 'Layers' Pane"
        Me.cb_Layers.UseVisualStyleBackColor = True
        '
        'cb_Thumbnails
        '
        Me.cb_Thumbnails.AutoSize = True
        Me.cb_Thumbnails.Enabled = False
        Me.cb_Thumbnails.Location = New System.Drawing.Point(14, 69)
        Me.cb_Thumbnails.Name = "cb_Thumbnails"
        Me.cb_Thumbnails.Size = New System.Drawing.Size(175, 17)
        Me.cb_Thumbnails.TabIndex = 1
        Me.cb_Thumbnails.Text = "Show 'Pages Thumbnails' Pane"
        Me.cb_Thumbnails.UseVisualStyleBackColor = True
        '
        'cb_Bookmarks
        '
        Me.cb_Bookmarks.AutoSize = True
        Me.cb_Bookmarks.Enabled = False
        Me.cb_Bookmarks.Location = New System.Drawing.Point(14, 46)
        Me.cb_Bookmarks.Name = "cb_Bookmarks"
        Me.cb_Bookmarks.Size = New System.Drawing.Size(141, 17)
        Me.cb_Bookmarks.TabIndex = 0
        Me.cb_Bookmarks.Text = "Show 'Bookmarks' Pane"
        Me.cb_Bookmarks.UseVisualStyleBackColor = True
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.cb_Launch)
        Me.groupBox3.Controls.Add(Me.cb_PagesLayout)
        Me.groupBox3.Controls.Add(Me.cb_PagesNavigation)
        Me.groupBox3.Controls.Add(Me.cb_Options)
        Me.groupBox3.Controls.Add(Me.label20)
        Me.groupBox3.Controls.Add(Me.cb_Properties)
        Me.groupBox3.Controls.Add(Me.cb_Promoting)
        Me.groupBox3.Controls.Add(Me.label5)
        Me.groupBox3.Controls.Add(Me.cb_CommentAndMarkup)
        Me.groupBox3.Controls.Add(Me.cb_Find)
        Me.groupBox3.Controls.Add(Me.cb_Zoom)
        Me.groupBox3.Controls.Add(Me.cb_RotateView)
        Me.groupBox3.Controls.Add(Me.cb_Standard)
        Me.groupBox3.Controls.Add(Me.cb_File)
        Me.groupBox3.Controls.Add(Me.cb_Status)
        Me.groupBox3.Controls.Add(Me.cb_Tab)
        Me.groupBox3.Controls.Add(Me.cb_Menu)
        Me.groupBox3.Location = New System.Drawing.Point(3, 3)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Size = New System.Drawing.Size(360, 365)
        Me.groupBox3.TabIndex = 2
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Bars Visibility:"
        '
        'cb_Launch
        '
        Me.cb_Launch.AutoSize = True
        Me.cb_Launch.Location = New System.Drawing.Point(180, 338)
        Me.cb_Launch.Name = "cb_Launch"
        Me.cb_Launch.Size = New System.Drawing.Size(115, 17)
        Me.cb_Launch.TabIndex = 21
        Me.cb_Launch.Text = "Show 'Launch' Bar"
        Me.cb_Launch.UseVisualStyleBackColor = True
        '
        'cb_PagesLayout
        '
        Me.cb_PagesLayout.AutoSize = True
        Me.cb_PagesLayout.Location = New System.Drawing.Point(180, 315)
        Me.cb_PagesLayout.Name = "cb_PagesLayout"
        Me.cb_PagesLayout.Size = New System.Drawing.Size(141, 17)
        Me.cb_PagesLayout.TabIndex = 20
        Me.cb_PagesLayout.Text = "Show 'PagesLayout' Bar"
        Me.cb_PagesLayout.UseVisualStyleBackColor = True
        '
        'cb_PagesNavigation
        '
        Me.cb_PagesNavigation.AutoSize = True
        Me.cb_PagesNavigation.Location = New System.Drawing.Point(14, 338)
        Me.cb_PagesNavigation.Name = "cb_PagesNavigation"
        Me.cb_PagesNavigation.Size = New System.Drawing.Size(160, 17)
        Me.cb_PagesNavigation.TabIndex = 19
        Me.cb_PagesNavigation.Text = "Show 'PagesNavigation' Bar"
        Me.cb_PagesNavigation.UseVisualStyleBackColor = True
        '
        'cb_Options
        '
        Me.cb_Options.AutoSize = True
        Me.cb_Options.Location = New System.Drawing.Point(14, 315)
        Me.cb_Options.Name = "cb_Options"
        Me.cb_Options.Size = New System.Drawing.Size(115, 17)
        Me.cb_Options.TabIndex = 18
        Me.cb_Options.Text = "Show 'Options' Bar"
        Me.cb_Options.UseVisualStyleBackColor = True
        '
        'label20
        '
        Me.label20.AutoSize = True
        Me.label20.Location = New System.Drawing.Point(17, 297)
        Me.label20.Name = "label20"
        Me.label20.Size = New System.Drawing.Size(90, 13)
        Me.label20.TabIndex = 17
        Me.label20.Text = "Document's Bars:"
        '
        'cb_Properties
        '
        Me.cb_Properties.AutoSize = True
        Me.cb_Properties.Location = New System.Drawing.Point(14, 276)
        Me.cb_Properties.Name = "cb_Properties"
        Me.cb_Properties.Size = New System.Drawing.Size(126, 17)
        Me.cb_Properties.TabIndex = 11
        Me.cb_Properties.Text = "Show 'Properties' Bar"
        Me.cb_Properties.UseVisualStyleBackColor = True
        '
        'cb_Promoting
        '
        Me.cb_Promoting.AutoSize = True
        Me.cb_Promoting.Location = New System.Drawing.Point(14, 253)
        Me.cb_Promoting.Name = "cb_Promoting"
        Me.cb_Promoting.Size = New System.Drawing.Size(126, 17)
        Me.cb_Promoting.TabIndex = 10
        Me.cb_Promoting.Text = "Show 'Promoting' Bar"
        Me.cb_Promoting.UseVisualStyleBackColor = True
        '
        'label5
        '
        Me.label5.Location = New System.Drawing.Point(27, 56)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(336, 33)
        Me.label5.TabIndex = 9
        Me.label5.Text = "(Note: it can be displayed if MDI mode used and at least one document is opened)"
        '
        'cb_CommentAndMarkup
        '
        Me.cb_CommentAndMarkup.AutoSize = True
        Me.cb_CommentAndMarkup.Location = New System.Drawing.Point(14, 230)
        Me.cb_CommentAndMarkup.Name = "cb_CommentAndMarkup"
        Me.cb_CommentAndMarkup.Size = New System.Drawing.Size(184, 17)
        Me.cb_CommentAndMarkup.TabIndex = 8
        Me.cb_CommentAndMarkup.Tag = ""
        Me.cb_CommentAndMarkup.Text = "Show 'Comment And Markup' Bar"
        Me.cb_CommentAndMarkup.UseVisualStyleBackColor = True
        '
        'cb_Find
        '
        Me.cb_Find.AutoSize = True
        Me.cb_Find.Location = New System.Drawing.Point(14, 207)
        Me.cb_Find.Name = "cb_Find"
        Me.cb_Find.Size = New System.Drawing.Size(99, 17)
        Me.cb_Find.TabIndex = 7
        Me.cb_Find.Tag = ""
        Me.cb_Find.Text = "Show 'Find' Bar"
        Me.cb_Find.UseVisualStyleBackColor = True
        '
        'cb_Zoom
        '
        Me.cb_Zoom.AutoSize = True
        Me.cb_Zoom.Location = New System.Drawing.Point(14, 184)
        Me.cb_Zoom.Name = "cb_Zoom"
        Me.cb_Zoom.Size = New System.Drawing.Size(106, 17)
        Me.cb_Zoom.TabIndex = 6
        Me.cb_Zoom.Tag = ""
        Me.cb_Zoom.Text = "Show 'Zoom' Bar"
        Me.cb_Zoom.UseVisualStyleBackColor = True
        '
        'cb_RotateView
        '
        Me.cb_RotateView.AutoSize = True
        Me.cb_RotateView.Location = New System.Drawing.Point(14, 161)
        Me.cb_RotateView.Name = "cb_RotateView"
        Me.cb_RotateView.Size = New System.Drawing.Size(134, 17)
        Me.cb_RotateView.TabIndex = 5
        Me.cb_RotateView.Tag = ""
        Me.cb_RotateView.Text = "Show 'RotateView' Bar"
        Me.cb_RotateView.UseVisualStyleBackColor = True
        '
        'cb_Standard
        '
        Me.cb_Standard.AutoSize = True
        Me.cb_Standard.Location = New System.Drawing.Point(14, 138)
        Me.cb_Standard.Name = "cb_Standard"
        Me.cb_Standard.Size = New System.Drawing.Size(122, 17)
        Me.cb_Standard.TabIndex = 4
        Me.cb_Standard.Tag = ""
        Me.cb_Standard.Text = "Show 'Standard' Bar"
        Me.cb_Standard.UseVisualStyleBackColor = True
        '
        'cb_File
        '
        Me.cb_File.AutoSize = True
        Me.cb_File.Location = New System.Drawing.Point(14, 115)
        Me.cb_File.Name = "cb_File"
        Me.cb_File.Size = New System.Drawing.Size(95, 17)
        Me.cb_File.TabIndex = 3
        Me.cb_File.Tag = ""
        Me.cb_File.Text = "Show 'File' Bar"
        Me.cb_File.UseVisualStyleBackColor = True
        '
        'cb_Status
        '
        Me.cb_Status.AutoSize = True
        Me.cb_Status.Location = New System.Drawing.Point(14, 92)
        Me.cb_Status.Name = "cb_Status"
        Me.cb_Status.Size = New System.Drawing.Size(109, 17)
        Me.cb_Status.TabIndex = 2
        Me.cb_Status.Tag = ""
        Me.cb_Status.Text = "Show 'Status' Bar"
        Me.cb_Status.UseVisualStyleBackColor = True
        '
        'cb_Tab
        '
        Me.cb_Tab.AutoSize = True
        Me.cb_Tab.Location = New System.Drawing.Point(14, 42)
        Me.cb_Tab.Name = "cb_Tab"
        Me.cb_Tab.Size = New System.Drawing.Size(98, 17)
        Me.cb_Tab.TabIndex = 1
        Me.cb_Tab.Tag = ""
        Me.cb_Tab.Text = "Show 'Tab' Bar"
        Me.cb_Tab.UseVisualStyleBackColor = True
        '
        'cb_Menu
        '
        Me.cb_Menu.AutoSize = True
        Me.cb_Menu.Location = New System.Drawing.Point(14, 19)
        Me.cb_Menu.Name = "cb_Menu"
        Me.cb_Menu.Size = New System.Drawing.Size(106, 17)
        Me.cb_Menu.TabIndex = 0
        Me.cb_Menu.Tag = ""
        Me.cb_Menu.Text = "Show 'Menu' Bar"
        Me.cb_Menu.UseVisualStyleBackColor = True
        '
        'tabPage4
        '
        Me.tabPage4.Controls.Add(Me.Label13)
        Me.tabPage4.Controls.Add(Me.label14)
        Me.tabPage4.Controls.Add(Me.t_Jresult)
        Me.tabPage4.Controls.Add(Me.b_JRun)
        Me.tabPage4.Controls.Add(Me.t_Jscript)
        Me.tabPage4.Location = New System.Drawing.Point(4, 40)
        Me.tabPage4.Name = "tabPage4"
        Me.tabPage4.Size = New System.Drawing.Size(419, 368)
        Me.tabPage4.TabIndex = 3
        Me.tabPage4.Text = "JavaScript"
        Me.tabPage4.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Enter text of JS:"
        '
        'label14
        '
        Me.label14.AutoSize = True
        Me.label14.Location = New System.Drawing.Point(3, 263)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(116, 13)
        Me.label14.TabIndex = 3
        Me.label14.Text = "Result of JS executing:"
        '
        't_Jresult
        '
        Me.t_Jresult.Location = New System.Drawing.Point(3, 279)
        Me.t_Jresult.Multiline = True
        Me.t_Jresult.Name = "t_Jresult"
        Me.t_Jresult.Size = New System.Drawing.Size(413, 200)
        Me.t_Jresult.TabIndex = 2
        '
        'b_JRun
        '
        Me.b_JRun.Location = New System.Drawing.Point(341, 243)
        Me.b_JRun.Name = "b_JRun"
        Me.b_JRun.Size = New System.Drawing.Size(75, 23)
        Me.b_JRun.TabIndex = 1
        Me.b_JRun.Text = "Run"
        Me.b_JRun.UseVisualStyleBackColor = True
        '
        't_Jscript
        '
        Me.t_Jscript.Location = New System.Drawing.Point(3, 20)
        Me.t_Jscript.Multiline = True
        Me.t_Jscript.Name = "t_Jscript"
        Me.t_Jscript.Size = New System.Drawing.Size(413, 217)
        Me.t_Jscript.TabIndex = 0
        '
        'tabPage5
        '
        Me.tabPage5.Controls.Add(Me.l_pFileName)
        Me.tabPage5.Controls.Add(Me.groupBox5)
        Me.tabPage5.Controls.Add(Me.b_PrintDlg)
        Me.tabPage5.Controls.Add(Me.label17)
        Me.tabPage5.Location = New System.Drawing.Point(4, 40)
        Me.tabPage5.Name = "tabPage5"
        Me.tabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage5.Size = New System.Drawing.Size(419, 368)
        Me.tabPage5.TabIndex = 5
        Me.tabPage5.Text = "Print"
        Me.tabPage5.UseVisualStyleBackColor = True
        '
        'l_pFileName
        '
        Me.l_pFileName.AutoSize = True
        Me.l_pFileName.Location = New System.Drawing.Point(3, 35)
        Me.l_pFileName.Name = "l_pFileName"
        Me.l_pFileName.Size = New System.Drawing.Size(65, 13)
        Me.l_pFileName.TabIndex = 3
        Me.l_pFileName.Text = "l_pFileName"
        '
        'groupBox5
        '
        Me.groupBox5.Controls.Add(Me.l_PrinterName)
        Me.groupBox5.Controls.Add(Me.b_Print)
        Me.groupBox5.Controls.Add(Me.cb_printGrayscale)
        Me.groupBox5.Controls.Add(Me.label18)
        Me.groupBox5.Controls.Add(Me.groupBox6)
        Me.groupBox5.Location = New System.Drawing.Point(7, 84)
        Me.groupBox5.Name = "groupBox5"
        Me.groupBox5.Size = New System.Drawing.Size(370, 246)
        Me.groupBox5.TabIndex = 2
        Me.groupBox5.TabStop = False
        Me.groupBox5.Text = "Print Options:"
        '
        'l_PrinterName
        '
        Me.l_PrinterName.AutoSize = True
        Me.l_PrinterName.Location = New System.Drawing.Point(85, 24)
        Me.l_PrinterName.Name = "l_PrinterName"
        Me.l_PrinterName.Size = New System.Drawing.Size(73, 13)
        Me.l_PrinterName.TabIndex = 4
        Me.l_PrinterName.Text = "l_PrinterName"
        '
        'b_Print
        '
        Me.b_Print.Location = New System.Drawing.Point(223, 213)
        Me.b_Print.Name = "b_Print"
        Me.b_Print.Size = New System.Drawing.Size(141, 23)
        Me.b_Print.TabIndex = 3
        Me.b_Print.Text = "Apply and Print..."
        Me.b_Print.UseVisualStyleBackColor = True
        '
        'cb_printGrayscale
        '
        Me.cb_printGrayscale.AutoSize = True
        Me.cb_printGrayscale.Location = New System.Drawing.Point(15, 217)
        Me.cb_printGrayscale.Name = "cb_printGrayscale"
        Me.cb_printGrayscale.Size = New System.Drawing.Size(111, 17)
        Me.cb_printGrayscale.TabIndex = 2
        Me.cb_printGrayscale.Text = "Print as Grayscale"
        Me.cb_printGrayscale.UseVisualStyleBackColor = True
        '
        'label18
        '
        Me.label18.AutoSize = True
        Me.label18.Location = New System.Drawing.Point(7, 24)
        Me.label18.Name = "label18"
        Me.label18.Size = New System.Drawing.Size(77, 13)
        Me.label18.TabIndex = 1
        Me.label18.Text = "Current Printer:"
        '
        'groupBox6
        '
        Me.groupBox6.Controls.Add(Me.cb_printReverse)
        Me.groupBox6.Controls.Add(Me.label19)
        Me.groupBox6.Controls.Add(Me.t_printExactly)
        Me.groupBox6.Controls.Add(Me.rb_printExactly)
        Me.groupBox6.Controls.Add(Me.rb_printCurr)
        Me.groupBox6.Controls.Add(Me.rb_printAll)
        Me.groupBox6.Location = New System.Drawing.Point(6, 50)
        Me.groupBox6.Name = "groupBox6"
        Me.groupBox6.Size = New System.Drawing.Size(358, 155)
        Me.groupBox6.TabIndex = 0
        Me.groupBox6.TabStop = False
        Me.groupBox6.Text = "Pages Range:"
        '
        'cb_printReverse
        '
        Me.cb_printReverse.AutoSize = True
        Me.cb_printReverse.Location = New System.Drawing.Point(259, 130)
        Me.cb_printReverse.Name = "cb_printReverse"
        Me.cb_printReverse.Size = New System.Drawing.Size(93, 17)
        Me.cb_printReverse.TabIndex = 5
        Me.cb_printReverse.Text = "Reverse order"
        Me.cb_printReverse.UseVisualStyleBackColor = True
        '
        'label19
        '
        Me.label19.AutoSize = True
        Me.label19.Location = New System.Drawing.Point(67, 88)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(257, 39)
        Me.label19.TabIndex = 4
        Me.label19.Text = "Type page numbers and/or page ranges separated " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " by commas counting fr" & _
            "om the start of the document. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "For example, type 1, 3, 5-12"
        '
        't_printExactly
        '
        Me.t_printExactly.Location = New System.Drawing.Point(70, 65)
        Me.t_printExactly.Name = "t_printExactly"
        Me.t_printExactly.Size = New System.Drawing.Size(282, 20)
        Me.t_printExactly.TabIndex = 3
        '
        'rb_printExactly
        '
        Me.rb_printExactly.AutoSize = True
        Me.rb_printExactly.Location = New System.Drawing.Point(6, 65)
        Me.rb_printExactly.Name = "rb_printExactly"
        Me.rb_printExactly.Size = New System.Drawing.Size(58, 17)
        Me.rb_printExactly.TabIndex = 2
        Me.rb_printExactly.TabStop = True
        Me.rb_printExactly.Text = "Pages:"
        Me.rb_printExactly.UseVisualStyleBackColor = True
        '
        'rb_printCurr
        '
        Me.rb_printCurr.AutoSize = True
        Me.rb_printCurr.Location = New System.Drawing.Point(6, 42)
        Me.rb_printCurr.Name = "rb_printCurr"
        Me.rb_printCurr.Size = New System.Drawing.Size(87, 17)
        Me.rb_printCurr.TabIndex = 1
        Me.rb_printCurr.TabStop = True
        Me.rb_printCurr.Text = "Current Page"
        Me.rb_printCurr.UseVisualStyleBackColor = True
        '
        'rb_printAll
        '
        Me.rb_printAll.AutoSize = True
        Me.rb_printAll.Location = New System.Drawing.Point(6, 19)
        Me.rb_printAll.Name = "rb_printAll"
        Me.rb_printAll.Size = New System.Drawing.Size(36, 17)
        Me.rb_printAll.TabIndex = 0
        Me.rb_printAll.TabStop = True
        Me.rb_printAll.Text = "All"
        Me.rb_printAll.UseVisualStyleBackColor = True
        '
        'b_PrintDlg
        '
        Me.b_PrintDlg.Location = New System.Drawing.Point(219, 52)
        Me.b_PrintDlg.Name = "b_PrintDlg"
        Me.b_PrintDlg.Size = New System.Drawing.Size(141, 26)
        Me.b_PrintDlg.TabIndex = 1
        Me.b_PrintDlg.Text = "Show Print Dialog..."
        Me.b_PrintDlg.UseVisualStyleBackColor = True
        '
        'label17
        '
        Me.label17.AutoSize = True
        Me.label17.Location = New System.Drawing.Point(3, 12)
        Me.label17.Name = "label17"
        Me.label17.Size = New System.Drawing.Size(92, 13)
        Me.label17.TabIndex = 0
        Me.label17.Text = "Active Document:"
        '
        'tabPage6
        '
        Me.tabPage6.Controls.Add(Me.groupBox8)
        Me.tabPage6.Controls.Add(Me.btn_ShowExportDialog)
        Me.tabPage6.Controls.Add(Me.rb_exportImages)
        Me.tabPage6.Controls.Add(Me.l_pFileNameExp)
        Me.tabPage6.Controls.Add(Me.label21)
        Me.tabPage6.Location = New System.Drawing.Point(4, 40)
        Me.tabPage6.Name = "tabPage6"
        Me.tabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage6.Size = New System.Drawing.Size(419, 368)
        Me.tabPage6.TabIndex = 6
        Me.tabPage6.Text = "Export"
        Me.tabPage6.UseVisualStyleBackColor = True
        '
        'groupBox8
        '
        Me.groupBox8.Controls.Add(Me.cb_Transparent)
        Me.groupBox8.Controls.Add(Me.b_ApplyAndExport)
        Me.groupBox8.Controls.Add(Me.label28)
        Me.groupBox8.Controls.Add(Me.t_exportFileName)
        Me.groupBox8.Controls.Add(Me.label27)
        Me.groupBox8.Controls.Add(Me.b_exportBrowse)
        Me.groupBox8.Controls.Add(Me.t_exportDestination)
        Me.groupBox8.Controls.Add(Me.label26)
        Me.groupBox8.Controls.Add(Me.gb_exportRange)
        Me.groupBox8.Controls.Add(Me.label24)
        Me.groupBox8.Controls.Add(Me.cob_Resolution)
        Me.groupBox8.Controls.Add(Me.cob_ExportMode)
        Me.groupBox8.Controls.Add(Me.cob_ImageType)
        Me.groupBox8.Controls.Add(Me.label23)
        Me.groupBox8.Controls.Add(Me.label22)
        Me.groupBox8.Location = New System.Drawing.Point(5, 130)
        Me.groupBox8.Name = "groupBox8"
        Me.groupBox8.Size = New System.Drawing.Size(384, 449)
        Me.groupBox8.TabIndex = 4
        Me.groupBox8.TabStop = False
        Me.groupBox8.Text = "Direct Export Options:"
        '
        'cb_Transparent
        '
        Me.cb_Transparent.AutoSize = True
        Me.cb_Transparent.Location = New System.Drawing.Point(79, 72)
        Me.cb_Transparent.Name = "cb_Transparent"
        Me.cb_Transparent.Size = New System.Drawing.Size(172, 17)
        Me.cb_Transparent.TabIndex = 14
        Me.cb_Transparent.Text = "Transparent Page Background"
        Me.cb_Transparent.UseVisualStyleBackColor = True
        '
        'b_ApplyAndExport
        '
        Me.b_ApplyAndExport.Location = New System.Drawing.Point(248, 409)
        Me.b_ApplyAndExport.Name = "b_ApplyAndExport"
        Me.b_ApplyAndExport.Size = New System.Drawing.Size(121, 30)
        Me.b_ApplyAndExport.TabIndex = 13
        Me.b_ApplyAndExport.Text = "Apply and Export..."
        Me.b_ApplyAndExport.UseVisualStyleBackColor = True
        '
        'label28
        '
        Me.label28.AutoSize = True
        Me.label28.Location = New System.Drawing.Point(15, 356)
        Me.label28.Name = "label28"
        Me.label28.Size = New System.Drawing.Size(322, 39)
        Me.label28.TabIndex = 12
        Me.label28.Text = "Type a destination file name and/or specify any name creation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " macros. For exampl" & _
            "e, type: Image_<File Name>_<Page Number>. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Look also to original export-dial" & _
            "og for other macros.."
        '
        't_exportFileName
        '
        Me.t_exportFileName.Location = New System.Drawing.Point(18, 324)
        Me.t_exportFileName.Name = "t_exportFileName"
        Me.t_exportFileName.Size = New System.Drawing.Size(352, 20)
        Me.t_exportFileName.TabIndex = 11
        '
        'label27
        '
        Me.label27.AutoSize = True
        Me.label27.Location = New System.Drawing.Point(16, 308)
        Me.label27.Name = "label27"
        Me.label27.Size = New System.Drawing.Size(113, 13)
        Me.label27.TabIndex = 10
        Me.label27.Text = "Destination File Name:"
        '
        'b_exportBrowse
        '
        Me.b_exportBrowse.Location = New System.Drawing.Point(303, 272)
        Me.b_exportBrowse.Name = "b_exportBrowse"
        Me.b_exportBrowse.Size = New System.Drawing.Size(66, 26)
        Me.b_exportBrowse.TabIndex = 9
        Me.b_exportBrowse.Text = "Browse..."
        Me.b_exportBrowse.UseVisualStyleBackColor = True
        '
        't_exportDestination
        '
        Me.t_exportDestination.Location = New System.Drawing.Point(18, 276)
        Me.t_exportDestination.Name = "t_exportDestination"
        Me.t_exportDestination.Size = New System.Drawing.Size(279, 20)
        Me.t_exportDestination.TabIndex = 8
        '
        'label26
        '
        Me.label26.AutoSize = True
        Me.label26.Location = New System.Drawing.Point(15, 260)
        Me.label26.Name = "label26"
        Me.label26.Size = New System.Drawing.Size(95, 13)
        Me.label26.TabIndex = 7
        Me.label26.Text = "Destination Folder:"
        '
        'gb_exportRange
        '
        Me.gb_exportRange.Controls.Add(Me.cb_exportReverse)
        Me.gb_exportRange.Controls.Add(Me.label25)
        Me.gb_exportRange.Controls.Add(Me.t_exportExactly)
        Me.gb_exportRange.Controls.Add(Me.rb_exportExactly)
        Me.gb_exportRange.Controls.Add(Me.rb_exportCurr)
        Me.gb_exportRange.Controls.Add(Me.rb_exportAll)
        Me.gb_exportRange.Location = New System.Drawing.Point(12, 93)
        Me.gb_exportRange.Name = "gb_exportRange"
        Me.gb_exportRange.Size = New System.Drawing.Size(358, 155)
        Me.gb_exportRange.TabIndex = 6
        Me.gb_exportRange.TabStop = False
        Me.gb_exportRange.Text = "Pages Range:"
        '
        'cb_exportReverse
        '
        Me.cb_exportReverse.AutoSize = True
        Me.cb_exportReverse.Location = New System.Drawing.Point(259, 130)
        Me.cb_exportReverse.Name = "cb_exportReverse"
        Me.cb_exportReverse.Size = New System.Drawing.Size(93, 17)
        Me.cb_exportReverse.TabIndex = 5
        Me.cb_exportReverse.Text = "Reverse order"
        Me.cb_exportReverse.UseVisualStyleBackColor = True
        '
        'label25
        '
        Me.label25.AutoSize = True
        Me.label25.Location = New System.Drawing.Point(67, 88)
        Me.label25.Name = "label25"
        Me.label25.Size = New System.Drawing.Size(257, 39)
        Me.label25.TabIndex = 4
        Me.label25.Text = "Type page numbers and/or page ranges separated " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " by commas counting fr" & _
            "om the start of the document. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "For example, type 1, 3, 5-12"
        '
        't_exportExactly
        '
        Me.t_exportExactly.Location = New System.Drawing.Point(70, 65)
        Me.t_exportExactly.Name = "t_exportExactly"
        Me.t_exportExactly.Size = New System.Drawing.Size(282, 20)
        Me.t_exportExactly.TabIndex = 3
        '
        'rb_exportExactly
        '
        Me.rb_exportExactly.AutoSize = True
        Me.rb_exportExactly.Location = New System.Drawing.Point(6, 65)
        Me.rb_exportExactly.Name = "rb_exportExactly"
        Me.rb_exportExactly.Size = New System.Drawing.Size(58, 17)
        Me.rb_exportExactly.TabIndex = 2
        Me.rb_exportExactly.Text = "Pages:"
        Me.rb_exportExactly.UseVisualStyleBackColor = True
        '
        'rb_exportCurr
        '
        Me.rb_exportCurr.AutoSize = True
        Me.rb_exportCurr.Location = New System.Drawing.Point(6, 42)
        Me.rb_exportCurr.Name = "rb_exportCurr"
        Me.rb_exportCurr.Size = New System.Drawing.Size(87, 17)
        Me.rb_exportCurr.TabIndex = 1
        Me.rb_exportCurr.Text = "Current Page"
        Me.rb_exportCurr.UseVisualStyleBackColor = True
        '
        'rb_exportAll
        '
        Me.rb_exportAll.AutoSize = True
        Me.rb_exportAll.Checked = True
        Me.rb_exportAll.Location = New System.Drawing.Point(6, 19)
        Me.rb_exportAll.Name = "rb_exportAll"
        Me.rb_exportAll.Size = New System.Drawing.Size(36, 17)
        Me.rb_exportAll.TabIndex = 0
        Me.rb_exportAll.TabStop = True
        Me.rb_exportAll.Text = "All"
        Me.rb_exportAll.UseVisualStyleBackColor = True
        '
        'label24
        '
        Me.label24.AutoSize = True
        Me.label24.Location = New System.Drawing.Point(361, 26)
        Me.label24.Name = "label24"
        Me.label24.Size = New System.Drawing.Size(21, 13)
        Me.label24.TabIndex = 5
        Me.label24.Text = "dpi"
        '
        'cob_Resolution
        '
        Me.cob_Resolution.FormattingEnabled = True
        Me.cob_Resolution.Items.AddRange(New Object() {"72", "96", "100", "150", "300", "400", "600", "1200", "2400"})
        Me.cob_Resolution.Location = New System.Drawing.Point(283, 23)
        Me.cob_Resolution.Name = "cob_Resolution"
        Me.cob_Resolution.Size = New System.Drawing.Size(72, 21)
        Me.cob_Resolution.TabIndex = 4
        '
        'cob_ExportMode
        '
        Me.cob_ExportMode.FormattingEnabled = True
        Me.cob_ExportMode.Items.AddRange(New Object() {"Place all pages to one multi-paged image file", "Place each page range to different multi-paged image file", "Place each page to different image file"})
        Me.cob_ExportMode.Location = New System.Drawing.Point(79, 45)
        Me.cob_ExportMode.Name = "cob_ExportMode"
        Me.cob_ExportMode.Size = New System.Drawing.Size(276, 21)
        Me.cob_ExportMode.TabIndex = 3
        '
        'cob_ImageType
        '
        Me.cob_ImageType.FormattingEnabled = True
        Me.cob_ImageType.Items.AddRange(New Object() {"BMP - Windows Bitmap", "PNG - Portable Network Graphic", "GIF - Compuserve GIF", "PBM - Portable Bitmap", "PGM - Portable Graymap", "PPM - Portable Pixelmap", "JBIG2 - Joint Bi-level Image experts Group v2", "JPEG2000 - JPEG 2000", "JPEG - Joint Photographic Experts Group", "WBMP - Wireless Mono Bitmap", "JNG - JPEG Network Graphic", "PCX - PC Paintbrush File Format", "DCX - Multipage PCX", "TGA - Truevision Targa", "TIFF - Tag Image File Format"})
        Me.cob_ImageType.Location = New System.Drawing.Point(79, 23)
        Me.cob_ImageType.Name = "cob_ImageType"
        Me.cob_ImageType.Size = New System.Drawing.Size(198, 21)
        Me.cob_ImageType.TabIndex = 2
        '
        'label23
        '
        Me.label23.AutoSize = True
        Me.label23.Location = New System.Drawing.Point(9, 48)
        Me.label23.Name = "label23"
        Me.label23.Size = New System.Drawing.Size(67, 13)
        Me.label23.TabIndex = 1
        Me.label23.Text = "Expot Mode:"
        '
        'label22
        '
        Me.label22.AutoSize = True
        Me.label22.Location = New System.Drawing.Point(9, 26)
        Me.label22.Name = "label22"
        Me.label22.Size = New System.Drawing.Size(66, 13)
        Me.label22.TabIndex = 0
        Me.label22.Text = "Image Type:"
        '
        'btn_ShowExportDialog
        '
        Me.btn_ShowExportDialog.Location = New System.Drawing.Point(253, 96)
        Me.btn_ShowExportDialog.Name = "btn_ShowExportDialog"
        Me.btn_ShowExportDialog.Size = New System.Drawing.Size(136, 28)
        Me.btn_ShowExportDialog.TabIndex = 3
        Me.btn_ShowExportDialog.Text = "Show Export Dialog..."
        Me.btn_ShowExportDialog.UseVisualStyleBackColor = True
        '
        'rb_exportImages
        '
        Me.rb_exportImages.AutoSize = True
        Me.rb_exportImages.Checked = True
        Me.rb_exportImages.Location = New System.Drawing.Point(30, 61)
        Me.rb_exportImages.Name = "rb_exportImages"
        Me.rb_exportImages.Size = New System.Drawing.Size(104, 17)
        Me.rb_exportImages.TabIndex = 2
        Me.rb_exportImages.TabStop = True
        Me.rb_exportImages.Text = "Export to Images"
        Me.rb_exportImages.UseVisualStyleBackColor = True
        '
        'l_pFileNameExp
        '
        Me.l_pFileNameExp.AutoSize = True
        Me.l_pFileNameExp.Location = New System.Drawing.Point(27, 33)
        Me.l_pFileNameExp.Name = "l_pFileNameExp"
        Me.l_pFileNameExp.Size = New System.Drawing.Size(83, 13)
        Me.l_pFileNameExp.TabIndex = 1
        Me.l_pFileNameExp.Text = "l_pFileNameExp"
        '
        'label21
        '
        Me.label21.AutoSize = True
        Me.label21.Location = New System.Drawing.Point(14, 12)
        Me.label21.Name = "label21"
        Me.label21.Size = New System.Drawing.Size(89, 13)
        Me.label21.TabIndex = 0
        Me.label21.Text = "Active Document"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.label29)
        Me.TabPage7.Controls.Add(Me.cob_Language)
        Me.TabPage7.Location = New System.Drawing.Point(4, 40)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(419, 368)
        Me.TabPage7.TabIndex = 7
        Me.TabPage7.Text = "Languages"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'label29
        '
        Me.label29.AutoSize = True
        Me.label29.Location = New System.Drawing.Point(18, 18)
        Me.label29.Name = "label29"
        Me.label29.Size = New System.Drawing.Size(268, 13)
        Me.label29.TabIndex = 3
        Me.label29.Text = "Choose Interface Language from sample languages list:"
        '
        'cob_Language
        '
        Me.cob_Language.DropDownHeight = 120
        Me.cob_Language.FormattingEnabled = True
        Me.cob_Language.IntegralHeight = False
        Me.cob_Language.Location = New System.Drawing.Point(12, 34)
        Me.cob_Language.Name = "cob_Language"
        Me.cob_Language.Size = New System.Drawing.Size(401, 21)
        Me.cob_Language.TabIndex = 2
        '
        'tabPage8
        '
        Me.tabPage8.Controls.Add(Me.b_CommandTurnOnOff)
        Me.tabPage8.Controls.Add(Me.b_CommandExecute)
        Me.tabPage8.Controls.Add(Me.l_CommandsListC)
        Me.tabPage8.Controls.Add(Me.b_CommandsRefresh)
        Me.tabPage8.Controls.Add(Me.listView1)
        Me.tabPage8.Location = New System.Drawing.Point(4, 40)
        Me.tabPage8.Name = "tabPage8"
        Me.tabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage8.Size = New System.Drawing.Size(419, 368)
        Me.tabPage8.TabIndex = 8
        Me.tabPage8.Text = "Commands"
        Me.tabPage8.UseVisualStyleBackColor = True
        '
        'b_CommandTurnOnOff
        '
        Me.b_CommandTurnOnOff.Enabled = False
        Me.b_CommandTurnOnOff.Location = New System.Drawing.Point(91, 157)
        Me.b_CommandTurnOnOff.Name = "b_CommandTurnOnOff"
        Me.b_CommandTurnOnOff.Size = New System.Drawing.Size(89, 23)
        Me.b_CommandTurnOnOff.TabIndex = 4
        Me.b_CommandTurnOnOff.Text = "Turn On/Off"
        Me.b_CommandTurnOnOff.UseVisualStyleBackColor = True
        '
        'b_CommandExecute
        '
        Me.b_CommandExecute.Enabled = False
        Me.b_CommandExecute.Location = New System.Drawing.Point(-4, 157)
        Me.b_CommandExecute.Name = "b_CommandExecute"
        Me.b_CommandExecute.Size = New System.Drawing.Size(89, 23)
        Me.b_CommandExecute.TabIndex = 3
        Me.b_CommandExecute.Text = "Execute"
        Me.b_CommandExecute.UseVisualStyleBackColor = True
        '
        'l_CommandsListC
        '
        Me.l_CommandsListC.AutoSize = True
        Me.l_CommandsListC.Location = New System.Drawing.Point(6, 8)
        Me.l_CommandsListC.Name = "l_CommandsListC"
        Me.l_CommandsListC.Size = New System.Drawing.Size(90, 13)
        Me.l_CommandsListC.TabIndex = 2
        Me.l_CommandsListC.Text = "l_CommandsListC"
        '
        'b_CommandsRefresh
        '
        Me.b_CommandsRefresh.Location = New System.Drawing.Point(314, 157)
        Me.b_CommandsRefresh.Name = "b_CommandsRefresh"
        Me.b_CommandsRefresh.Size = New System.Drawing.Size(89, 23)
        Me.b_CommandsRefresh.TabIndex = 1
        Me.b_CommandsRefresh.Text = "Refresh List"
        Me.b_CommandsRefresh.UseVisualStyleBackColor = True
        '
        'listView1
        '
        Me.listView1.AutoArrange = False
        Me.listView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ch_ID, Me.ch_State, Me.ch_Name, Me.ch_AdobeName})
        Me.listView1.FullRowSelect = True
        Me.listView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.listView1.Location = New System.Drawing.Point(6, 31)
        Me.listView1.MultiSelect = False
        Me.listView1.Name = "listView1"
        Me.listView1.Size = New System.Drawing.Size(407, 491)
        Me.listView1.TabIndex = 0
        Me.listView1.UseCompatibleStateImageBehavior = False
        Me.listView1.View = System.Windows.Forms.View.Details
        '
        'ch_ID
        '
        Me.ch_ID.Text = "ID"
        Me.ch_ID.Width = 55
        '
        'ch_State
        '
        Me.ch_State.Text = "State"
        '
        'ch_Name
        '
        Me.ch_Name.Text = "Name"
        Me.ch_Name.Width = 144
        '
        'ch_AdobeName
        '
        Me.ch_AdobeName.Text = "AdobeName"
        Me.ch_AdobeName.Width = 121
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.b_IOSave)
        Me.TabPage9.Controls.Add(Me.b_IOLoad)
        Me.TabPage9.Controls.Add(Me.b_ioBrowse2)
        Me.TabPage9.Controls.Add(Me.b_ioBrowse1)
        Me.TabPage9.Controls.Add(Me.t_ioFileDst)
        Me.TabPage9.Controls.Add(Me.t_ioFileSrc)
        Me.TabPage9.Controls.Add(Me.t_ioRegDst)
        Me.TabPage9.Controls.Add(Me.t_ioRegSrc)
        Me.TabPage9.Controls.Add(Me.label33)
        Me.TabPage9.Controls.Add(Me.label34)
        Me.TabPage9.Controls.Add(Me.label32)
        Me.TabPage9.Controls.Add(Me.label31)
        Me.TabPage9.Controls.Add(Me.rb_IOFile)
        Me.TabPage9.Controls.Add(Me.rb_IORegistry)
        Me.TabPage9.Controls.Add(Me.label30)
        Me.TabPage9.Location = New System.Drawing.Point(4, 40)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(419, 368)
        Me.TabPage9.TabIndex = 9
        Me.TabPage9.Text = "Settings I/O"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'b_IOSave
        '
        Me.b_IOSave.Location = New System.Drawing.Point(282, 306)
        Me.b_IOSave.Name = "b_IOSave"
        Me.b_IOSave.Size = New System.Drawing.Size(97, 23)
        Me.b_IOSave.TabIndex = 29
        Me.b_IOSave.Text = "Save Settings"
        Me.b_IOSave.UseVisualStyleBackColor = True
        '
        'b_IOLoad
        '
        Me.b_IOLoad.Location = New System.Drawing.Point(169, 306)
        Me.b_IOLoad.Name = "b_IOLoad"
        Me.b_IOLoad.Size = New System.Drawing.Size(97, 23)
        Me.b_IOLoad.TabIndex = 28
        Me.b_IOLoad.Text = "Load Settings"
        Me.b_IOLoad.UseVisualStyleBackColor = True
        '
        'b_ioBrowse2
        '
        Me.b_ioBrowse2.Enabled = False
        Me.b_ioBrowse2.Location = New System.Drawing.Point(304, 255)
        Me.b_ioBrowse2.Name = "b_ioBrowse2"
        Me.b_ioBrowse2.Size = New System.Drawing.Size(75, 23)
        Me.b_ioBrowse2.TabIndex = 27
        Me.b_ioBrowse2.Text = "Browse..."
        Me.b_ioBrowse2.UseVisualStyleBackColor = True
        '
        'b_ioBrowse1
        '
        Me.b_ioBrowse1.Enabled = False
        Me.b_ioBrowse1.Location = New System.Drawing.Point(304, 217)
        Me.b_ioBrowse1.Name = "b_ioBrowse1"
        Me.b_ioBrowse1.Size = New System.Drawing.Size(75, 23)
        Me.b_ioBrowse1.TabIndex = 26
        Me.b_ioBrowse1.Text = "Browse..."
        Me.b_ioBrowse1.UseVisualStyleBackColor = True
        '
        't_ioFileDst
        '
        Me.t_ioFileDst.Enabled = False
        Me.t_ioFileDst.Location = New System.Drawing.Point(42, 258)
        Me.t_ioFileDst.Name = "t_ioFileDst"
        Me.t_ioFileDst.Size = New System.Drawing.Size(256, 20)
        Me.t_ioFileDst.TabIndex = 25
        Me.t_ioFileDst.Text = "C:\MyApp\CtrlSettings.dat"
        '
        't_ioFileSrc
        '
        Me.t_ioFileSrc.Enabled = False
        Me.t_ioFileSrc.Location = New System.Drawing.Point(43, 219)
        Me.t_ioFileSrc.Name = "t_ioFileSrc"
        Me.t_ioFileSrc.Size = New System.Drawing.Size(255, 20)
        Me.t_ioFileSrc.TabIndex = 24
        Me.t_ioFileSrc.Text = "C:\MyApp\CtrlSettings.dat"
        '
        't_ioRegDst
        '
        Me.t_ioRegDst.Location = New System.Drawing.Point(42, 142)
        Me.t_ioRegDst.Name = "t_ioRegDst"
        Me.t_ioRegDst.Size = New System.Drawing.Size(337, 20)
        Me.t_ioRegDst.TabIndex = 23
        Me.t_ioRegDst.Text = "HKCU\Software\MyApp\CtrlSettings"
        '
        't_ioRegSrc
        '
        Me.t_ioRegSrc.Location = New System.Drawing.Point(43, 103)
        Me.t_ioRegSrc.Name = "t_ioRegSrc"
        Me.t_ioRegSrc.Size = New System.Drawing.Size(336, 20)
        Me.t_ioRegSrc.TabIndex = 22
        Me.t_ioRegSrc.Text = "HKCU\Software\MyApp\CtrlSettings"
        '
        'label33
        '
        Me.label33.AutoSize = True
        Me.label33.Location = New System.Drawing.Point(40, 242)
        Me.label33.Name = "label33"
        Me.label33.Size = New System.Drawing.Size(63, 13)
        Me.label33.TabIndex = 21
        Me.label33.Text = "Destination:"
        '
        'label34
        '
        Me.label34.AutoSize = True
        Me.label34.Location = New System.Drawing.Point(40, 203)
        Me.label34.Name = "label34"
        Me.label34.Size = New System.Drawing.Size(44, 13)
        Me.label34.TabIndex = 20
        Me.label34.Text = "Source:"
        '
        'label32
        '
        Me.label32.AutoSize = True
        Me.label32.Location = New System.Drawing.Point(40, 126)
        Me.label32.Name = "label32"
        Me.label32.Size = New System.Drawing.Size(63, 13)
        Me.label32.TabIndex = 19
        Me.label32.Text = "Destination:"
        '
        'label31
        '
        Me.label31.AutoSize = True
        Me.label31.Location = New System.Drawing.Point(40, 87)
        Me.label31.Name = "label31"
        Me.label31.Size = New System.Drawing.Size(44, 13)
        Me.label31.TabIndex = 18
        Me.label31.Text = "Source:"
        '
        'rb_IOFile
        '
        Me.rb_IOFile.AutoSize = True
        Me.rb_IOFile.Location = New System.Drawing.Point(20, 183)
        Me.rb_IOFile.Name = "rb_IOFile"
        Me.rb_IOFile.Size = New System.Drawing.Size(63, 17)
        Me.rb_IOFile.TabIndex = 17
        Me.rb_IOFile.Text = "Use File"
        Me.rb_IOFile.UseVisualStyleBackColor = True
        '
        'rb_IORegistry
        '
        Me.rb_IORegistry.AutoSize = True
        Me.rb_IORegistry.Checked = True
        Me.rb_IORegistry.Location = New System.Drawing.Point(20, 67)
        Me.rb_IORegistry.Name = "rb_IORegistry"
        Me.rb_IORegistry.Size = New System.Drawing.Size(85, 17)
        Me.rb_IORegistry.TabIndex = 16
        Me.rb_IORegistry.TabStop = True
        Me.rb_IORegistry.Text = "Use Registry"
        Me.rb_IORegistry.UseVisualStyleBackColor = True
        '
        'label30
        '
        Me.label30.AutoSize = True
        Me.label30.Location = New System.Drawing.Point(6, 16)
        Me.label30.Name = "label30"
        Me.label30.Size = New System.Drawing.Size(349, 39)
        Me.label30.TabIndex = 15
        Me.label30.Text = "Please specify source/destination for settings of the control." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The specified source/des" & _
            "tination name can be a name of file or name of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "registry key."
        '
        'openFileDialog1
        '
        Me.openFileDialog1.Filter = "PDF files (*.pdf)|*.pdf"
        '
        'AxCoPDFXCview1
        '
        Me.AxCoPDFXCview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxCoPDFXCview1.Enabled = True
        Me.AxCoPDFXCview1.Location = New System.Drawing.Point(0, 0)
        Me.AxCoPDFXCview1.Name = "AxCoPDFXCview1"
        Me.AxCoPDFXCview1.OcxState = CType(resources.GetObject("AxCoPDFXCview1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxCoPDFXCview1.Size = New System.Drawing.Size(688, 653)
        Me.AxCoPDFXCview1.TabIndex = 7
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = False
        Me.ClientSize = New System.Drawing.Size(688, 653)
        Me.Controls.Add(Me.tabControl1)
        Me.Controls.Add(Me.AxCoPDFXCview1)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PDF Form Filler"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tabControl1.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        Me.tabPage1.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.tabPage2.ResumeLayout(False)
        Me.tabPage2.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.nud_GoToPage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        CType(Me.tb_ActiveDocs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPage3.ResumeLayout(False)
        Me.groupBox4.ResumeLayout(False)
        Me.groupBox4.PerformLayout()
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox3.PerformLayout()
        Me.tabPage4.ResumeLayout(False)
        Me.tabPage4.PerformLayout()
        Me.tabPage5.ResumeLayout(False)
        Me.tabPage5.PerformLayout()
        Me.groupBox5.ResumeLayout(False)
        Me.groupBox5.PerformLayout()
        Me.groupBox6.ResumeLayout(False)
        Me.groupBox6.PerformLayout()
        Me.tabPage6.ResumeLayout(False)
        Me.tabPage6.PerformLayout()
        Me.groupBox8.ResumeLayout(False)
        Me.groupBox8.PerformLayout()
        Me.gb_exportRange.ResumeLayout(False)
        Me.gb_exportRange.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.tabPage8.ResumeLayout(False)
        Me.tabPage8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        CType(Me.AxCoPDFXCview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
