Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnshrinkfont As Elegant.Ui.Button
    Friend WithEvents btngrowfont As Elegant.Ui.Button
    Friend WithEvents Button42 As Elegant.Ui.Button
    Friend WithEvents DropDown2 As Elegant.Ui.DropDown
    Friend WithEvents PopupMenu2 As Elegant.Ui.PopupMenu
    Friend WithEvents Button51 As Elegant.Ui.Button
    Friend WithEvents BackstageViewSeparator2 As Elegant.Ui.BackstageViewSeparator
    Friend WithEvents BACKSTAGE_PRINT As Elegant.Ui.Button
    Friend WithEvents Separator11 As Elegant.Ui.Separator
    Friend WithEvents Separator12 As Elegant.Ui.Separator
    Friend WithEvents btnpinglish As Elegant.Ui.Button
    Friend WithEvents Button50 As Elegant.Ui.Button
    Friend WithEvents SPLITCONTAINER_PRINT As Elegant.Ui.SplitContainer
    Friend WithEvents BackstageViewPage2 As Elegant.Ui.BackstageViewPage
    Friend WithEvents NumberOfCopies As Elegant.Ui.NumericUpDown
    Private WithEvents lblstatus As Elegant.Ui.Label
    Friend WithEvents dropdownorientation As Elegant.Ui.DropDown
    Friend WithEvents PopupMenu7 As Elegant.Ui.PopupMenu
    Friend WithEvents btnlandscape As Elegant.Ui.ToggleButton
    Friend WithEvents btnportrait As Elegant.Ui.ToggleButton
    Friend WithEvents PrintPreviewContainer As System.Windows.Forms.Panel
    Friend WithEvents dropdownpapersize As Elegant.Ui.DropDown
    Friend WithEvents PopupMenu8 As Elegant.Ui.PopupMenu
    Friend WithEvents Separator13 As Elegant.Ui.Separator
    Friend WithEvents dropdownprinter As Elegant.Ui.DropDown
    Friend WithEvents PopupMenu9 As Elegant.Ui.PopupMenu
    Friend WithEvents btneditprintbasket As Elegant.Ui.Button
    Friend WithEvents DropDownpagecolors As Elegant.Ui.DropDown
    Friend WithEvents PopupMenu10 As Elegant.Ui.PopupMenu
    Friend WithEvents DropDownStandardColors As Elegant.Ui.DropDownColorPicker

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.ParsRibbon = New Elegant.Ui.Ribbon()
        Me.Ribbon_Home = New Elegant.Ui.RibbonTabPage()
        Me.Group_Clipboard = New Elegant.Ui.RibbonGroup()
        Me.appprintpreview = New Elegant.Ui.Button()
        Me.Group_Tools = New Elegant.Ui.RibbonGroup()
        Me.btnfasttranslate = New Elegant.Ui.ToggleButton()
        Me.btntextanalyse = New Elegant.Ui.Button()
        Me.btnpinglish = New Elegant.Ui.Button()
        Me.btnshahnameh = New Elegant.Ui.Button()
        Me.btnkeyboard = New Elegant.Ui.ToggleButton()
        Me.Group_Font = New Elegant.Ui.RibbonGroup()
        Me.cmbfonts = New FontComboBox()
        Me.cmbsize = New Elegant.Ui.ComboBox()
        Me.Ribbon_Dictionaries = New Elegant.Ui.RibbonTabPage()
        Me.Group_DicTools = New Elegant.Ui.RibbonGroup()
        Me.Group_ExImDic = New Elegant.Ui.RibbonGroup()
        Me.Ribbon_Knowledge = New Elegant.Ui.RibbonTabPage()
        Me.Group_Kurosh = New Elegant.Ui.RibbonGroup()
        Me.Group_Daryoosh = New Elegant.Ui.RibbonGroup()
        Me.Group_Sareh = New Elegant.Ui.RibbonGroup()
        Me.Ribbon_Palayeshgar = New Elegant.Ui.RibbonTabPage()
        Me.Group_PalayeshgarClipboard = New Elegant.Ui.RibbonGroup()
        Me.Group_PalayeshgarFile = New Elegant.Ui.RibbonGroup()
        Me.Group_PalayeshgarTools = New Elegant.Ui.RibbonGroup()
        Me.Editor_btnPalayesh = New Elegant.Ui.Button()
        Me.Group_PalayeshgarEdit = New Elegant.Ui.RibbonGroup()
        Me.Ribbon_Shahnameh = New Elegant.Ui.RibbonTabPage()
        Me.Group_ShahnamehSearch = New Elegant.Ui.RibbonGroup()
        Me.Group_ShahnamehFile = New Elegant.Ui.RibbonGroup()
        Me.Group_ShahnamehFavs = New Elegant.Ui.RibbonGroup()
        Me.Ribbon_Names = New Elegant.Ui.RibbonTabPage()
        Me.RibbonGroup1 = New Elegant.Ui.RibbonGroup()
        Me.RibbonGroup2 = New Elegant.Ui.RibbonGroup()
        Me.RibbonGroup3 = New Elegant.Ui.RibbonGroup()
        Me.Backstage_Ribbon = New Elegant.Ui.BackstageView()
        Me.BACKSTAGEPAGE_PRINT = New Elegant.Ui.BackstageViewPage()
        Me.SPLITCONTAINER_PRINT = New Elegant.Ui.SplitContainer()
        Me.BACKSTAGE_PRINT = New Elegant.Ui.Button()
        Me.NumberOfCopies = New Elegant.Ui.NumericUpDown()
        Me.dropdownorientation = New Elegant.Ui.DropDown()
        Me.dropdownpapersize = New Elegant.Ui.DropDown()
        Me.dropdownprinter = New Elegant.Ui.DropDown()
        Me.btnpagesetup = New Elegant.Ui.Button()
        Me.btneditprintbasket = New Elegant.Ui.Button()
        Me.lblstatus = New Elegant.Ui.Label()
        Me.PopupMenu7 = New Elegant.Ui.PopupMenu()
        Me.PopupMenu8 = New Elegant.Ui.PopupMenu()
        Me.PopupMenu9 = New Elegant.Ui.PopupMenu()
        Me.btnlandscape = New Elegant.Ui.ToggleButton()
        Me.btnportrait = New Elegant.Ui.ToggleButton()
        Me.PreviewPanel = New Elegant.Ui.Panel()
        Me.PrintPreviewContainer = New System.Windows.Forms.Panel()
        Me.PrintPreviewZoomSlider = New Elegant.Ui.Slider()
        Me.lblzoom = New Elegant.Ui.Label()
        Me.Main_Container = New Elegant.Ui.Panel()
        Me.shadowpanel = New System.Windows.Forms.Panel()
        Me.Second_Container = New Elegant.Ui.Panel()
        Me.SplitContainer1 = New Elegant.Ui.SplitContainer()
        Me.SplitContainer2 = New Elegant.Ui.SplitContainer()
        Me.DocumentControl = New ProjectHost()
        Me.Panelkeyboadparent = New System.Windows.Forms.Panel()
        Me.StatusBar1 = New Elegant.Ui.StatusBar()
        Me.StatusBarNotificationsArea1 = New Elegant.Ui.StatusBarNotificationsArea()
        Me.StatusPane = New Elegant.Ui.StatusBarPane()
        Me.StatusBarPane2 = New Elegant.Ui.StatusBarPane()
        Me.lblversion = New Elegant.Ui.Label()
        Me.Palayesh_Lblprogress = New Elegant.Ui.Label()
        Me.Palayesh_Progress = New Elegant.Ui.ProgressBar()
        Me.ListBox1 = New Elegant.Ui.ListBox()
        Me.PrntDoc = New System.Drawing.Printing.PrintDocument()
        Me.TrayContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.Tray_ShowMain = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tray_TranslateQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tray_Settings = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tray_Pinglish = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tray_CheckUpdates = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tray_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tray_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tray_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayNotify = New System.Windows.Forms.NotifyIcon(Me._components)
        Me.tratimer = New System.Windows.Forms.Timer(Me._components)
        Me.TrialTimer = New System.Windows.Forms.Timer(Me._components)
        Me.ParsRibbon.SuspendLayout()
        Me.Ribbon_Home.SuspendLayout()
        Me.Group_Clipboard.SuspendLayout()
        Me.Group_Tools.SuspendLayout()
        Me.Group_Font.SuspendLayout()
        Me.Ribbon_Dictionaries.SuspendLayout()
        Me.Ribbon_Knowledge.SuspendLayout()
        Me.Ribbon_Palayeshgar.SuspendLayout()
        Me.Group_PalayeshgarTools.SuspendLayout()
        Me.Ribbon_Shahnameh.SuspendLayout()
        Me.Ribbon_Names.SuspendLayout()
        Me.Backstage_Ribbon.SuspendLayout()
        Me.BACKSTAGEPAGE_PRINT.SuspendLayout()
        Me.PreviewPanel.SuspendLayout()
        Me.Second_Container.SuspendLayout()
        Me.StatusBar1.SuspendLayout()
        Me.StatusBarNotificationsArea1.SuspendLayout()
        Me.StatusPane.SuspendLayout()
        Me.StatusBarPane2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ParsRibbon
        '
        Me.ParsRibbon.Controls.AddRange(New System.Windows.Forms.Control() {Me.Ribbon_Home, Me.Ribbon_Dictionaries, Me.Ribbon_Knowledge, Me.Ribbon_Palayeshgar, Me.Ribbon_Shahnameh, Me.Ribbon_Names})
        Me.ParsRibbon.Dock = System.Windows.Forms.DockStyle.Top
        Me.ParsRibbon.Location = New System.Drawing.Point(0, 0)
        Me.ParsRibbon.Size = New System.Drawing.Size(984, 130)
        Me.ParsRibbon.Name = "ParsRibbon"
        Me.ParsRibbon.TabIndex = 0
        '
        'Ribbon_Home
        '
        Me.Ribbon_Home.Controls.Add(Me.Group_Clipboard)
        Me.Ribbon_Home.Controls.Add(Me.Group_Tools)
        Me.Ribbon_Home.Controls.Add(Me.Group_Font)
        Me.Ribbon_Home.Location = New System.Drawing.Point(4, 22)
        Me.Ribbon_Home.Size = New System.Drawing.Size(976, 104)
        Me.Ribbon_Home.Name = "Ribbon_Home"
        Me.Ribbon_Home.TabIndex = 1
        Me.Ribbon_Home.Text = "Home"
        '
        'Group_Clipboard
        '
        Me.Group_Clipboard.Controls.Add(Me.appprintpreview)
        Me.Group_Clipboard.Location = New System.Drawing.Point(3, 3)
        Me.Group_Clipboard.Size = New System.Drawing.Size(96, 98)
        Me.Group_Clipboard.Name = "Group_Clipboard"
        Me.Group_Clipboard.TabIndex = 2
        Me.Group_Clipboard.Text = ""
        '
        'appprintpreview
        '
        Me.appprintpreview.Location = New System.Drawing.Point(8, 20)
        Me.appprintpreview.Size = New System.Drawing.Size(78, 70)
        Me.appprintpreview.Name = "appprintpreview"
        Me.appprintpreview.TabIndex = 3
        Me.appprintpreview.Text = "print"
        '
        'Group_Tools
        '
        Me.Group_Tools.Controls.Add(Me.btnfasttranslate)
        Me.Group_Tools.Controls.Add(Me.btntextanalyse)
        Me.Group_Tools.Controls.Add(Me.btnpinglish)
        Me.Group_Tools.Controls.Add(Me.btnshahnameh)
        Me.Group_Tools.Controls.Add(Me.btnkeyboard)
        Me.Group_Tools.Location = New System.Drawing.Point(105, 3)
        Me.Group_Tools.Size = New System.Drawing.Size(432, 98)
        Me.Group_Tools.Name = "Group_Tools"
        Me.Group_Tools.TabIndex = 4
        Me.Group_Tools.Text = ""
        '
        'btnfasttranslate
        '
        Me.btnfasttranslate.Location = New System.Drawing.Point(8, 20)
        Me.btnfasttranslate.Size = New System.Drawing.Size(78, 70)
        Me.btnfasttranslate.Name = "btnfasttranslate"
        Me.btnfasttranslate.TabIndex = 5
        Me.btnfasttranslate.Text = ""
        '
        'btntextanalyse
        '
        Me.btntextanalyse.Location = New System.Drawing.Point(92, 20)
        Me.btntextanalyse.Size = New System.Drawing.Size(78, 70)
        Me.btntextanalyse.Name = "btntextanalyse"
        Me.btntextanalyse.TabIndex = 6
        Me.btntextanalyse.Text = ""
        '
        'btnpinglish
        '
        Me.btnpinglish.Location = New System.Drawing.Point(176, 20)
        Me.btnpinglish.Size = New System.Drawing.Size(78, 70)
        Me.btnpinglish.Name = "btnpinglish"
        Me.btnpinglish.TabIndex = 7
        Me.btnpinglish.Text = "pinglish"
        '
        'btnshahnameh
        '
        Me.btnshahnameh.Location = New System.Drawing.Point(260, 20)
        Me.btnshahnameh.Size = New System.Drawing.Size(78, 70)
        Me.btnshahnameh.Name = "btnshahnameh"
        Me.btnshahnameh.TabIndex = 8
        Me.btnshahnameh.Text = "shahnameh"
        '
        'btnkeyboard
        '
        Me.btnkeyboard.Location = New System.Drawing.Point(344, 20)
        Me.btnkeyboard.Size = New System.Drawing.Size(78, 70)
        Me.btnkeyboard.Name = "btnkeyboard"
        Me.btnkeyboard.TabIndex = 9
        Me.btnkeyboard.Text = "keyboard"
        '
        'Group_Font
        '
        Me.Group_Font.Controls.Add(Me.cmbfonts)
        Me.Group_Font.Controls.Add(Me.cmbsize)
        Me.Group_Font.Location = New System.Drawing.Point(543, 3)
        Me.Group_Font.Size = New System.Drawing.Size(180, 98)
        Me.Group_Font.Name = "Group_Font"
        Me.Group_Font.TabIndex = 10
        Me.Group_Font.Text = ""
        '
        'cmbfonts
        '
        Me.cmbfonts.Location = New System.Drawing.Point(8, 20)
        Me.cmbfonts.Size = New System.Drawing.Size(78, 70)
        Me.cmbfonts.Name = "cmbfonts"
        Me.cmbfonts.TabIndex = 11
        Me.cmbfonts.Text = ""
        '
        'cmbsize
        '
        Me.cmbsize.Location = New System.Drawing.Point(92, 20)
        Me.cmbsize.Size = New System.Drawing.Size(78, 70)
        Me.cmbsize.Name = "cmbsize"
        Me.cmbsize.TabIndex = 12
        Me.cmbsize.Text = ""
        '
        'Ribbon_Dictionaries
        '
        Me.Ribbon_Dictionaries.Controls.Add(Me.Group_DicTools)
        Me.Ribbon_Dictionaries.Controls.Add(Me.Group_ExImDic)
        Me.Ribbon_Dictionaries.Location = New System.Drawing.Point(4, 22)
        Me.Ribbon_Dictionaries.Size = New System.Drawing.Size(976, 104)
        Me.Ribbon_Dictionaries.Name = "Ribbon_Dictionaries"
        Me.Ribbon_Dictionaries.TabIndex = 13
        Me.Ribbon_Dictionaries.Text = "Dictionaries"
        '
        'Group_DicTools
        '
        Me.Group_DicTools.Location = New System.Drawing.Point(3, 3)
        Me.Group_DicTools.Size = New System.Drawing.Size(96, 98)
        Me.Group_DicTools.Name = "Group_DicTools"
        Me.Group_DicTools.TabIndex = 14
        Me.Group_DicTools.Text = ""
        '
        'Group_ExImDic
        '
        Me.Group_ExImDic.Location = New System.Drawing.Point(105, 3)
        Me.Group_ExImDic.Size = New System.Drawing.Size(96, 98)
        Me.Group_ExImDic.Name = "Group_ExImDic"
        Me.Group_ExImDic.TabIndex = 15
        Me.Group_ExImDic.Text = ""
        '
        'Ribbon_Knowledge
        '
        Me.Ribbon_Knowledge.Controls.Add(Me.Group_Kurosh)
        Me.Ribbon_Knowledge.Controls.Add(Me.Group_Daryoosh)
        Me.Ribbon_Knowledge.Controls.Add(Me.Group_Sareh)
        Me.Ribbon_Knowledge.Location = New System.Drawing.Point(4, 22)
        Me.Ribbon_Knowledge.Size = New System.Drawing.Size(976, 104)
        Me.Ribbon_Knowledge.Name = "Ribbon_Knowledge"
        Me.Ribbon_Knowledge.TabIndex = 16
        Me.Ribbon_Knowledge.Text = "Knowledge"
        '
        'Group_Kurosh
        '
        Me.Group_Kurosh.Location = New System.Drawing.Point(3, 3)
        Me.Group_Kurosh.Size = New System.Drawing.Size(96, 98)
        Me.Group_Kurosh.Name = "Group_Kurosh"
        Me.Group_Kurosh.TabIndex = 17
        Me.Group_Kurosh.Text = ""
        '
        'Group_Daryoosh
        '
        Me.Group_Daryoosh.Location = New System.Drawing.Point(105, 3)
        Me.Group_Daryoosh.Size = New System.Drawing.Size(96, 98)
        Me.Group_Daryoosh.Name = "Group_Daryoosh"
        Me.Group_Daryoosh.TabIndex = 18
        Me.Group_Daryoosh.Text = ""
        '
        'Group_Sareh
        '
        Me.Group_Sareh.Location = New System.Drawing.Point(207, 3)
        Me.Group_Sareh.Size = New System.Drawing.Size(96, 98)
        Me.Group_Sareh.Name = "Group_Sareh"
        Me.Group_Sareh.TabIndex = 19
        Me.Group_Sareh.Text = ""
        '
        'Ribbon_Palayeshgar
        '
        Me.Ribbon_Palayeshgar.Controls.Add(Me.Group_PalayeshgarClipboard)
        Me.Ribbon_Palayeshgar.Controls.Add(Me.Group_PalayeshgarFile)
        Me.Ribbon_Palayeshgar.Controls.Add(Me.Group_PalayeshgarTools)
        Me.Ribbon_Palayeshgar.Controls.Add(Me.Group_PalayeshgarEdit)
        Me.Ribbon_Palayeshgar.Location = New System.Drawing.Point(4, 22)
        Me.Ribbon_Palayeshgar.Size = New System.Drawing.Size(976, 104)
        Me.Ribbon_Palayeshgar.Name = "Ribbon_Palayeshgar"
        Me.Ribbon_Palayeshgar.TabIndex = 20
        Me.Ribbon_Palayeshgar.Text = "Palayeshgar"
        '
        'Group_PalayeshgarClipboard
        '
        Me.Group_PalayeshgarClipboard.Location = New System.Drawing.Point(3, 3)
        Me.Group_PalayeshgarClipboard.Size = New System.Drawing.Size(96, 98)
        Me.Group_PalayeshgarClipboard.Name = "Group_PalayeshgarClipboard"
        Me.Group_PalayeshgarClipboard.TabIndex = 21
        Me.Group_PalayeshgarClipboard.Text = ""
        '
        'Group_PalayeshgarFile
        '
        Me.Group_PalayeshgarFile.Location = New System.Drawing.Point(105, 3)
        Me.Group_PalayeshgarFile.Size = New System.Drawing.Size(96, 98)
        Me.Group_PalayeshgarFile.Name = "Group_PalayeshgarFile"
        Me.Group_PalayeshgarFile.TabIndex = 22
        Me.Group_PalayeshgarFile.Text = ""
        '
        'Group_PalayeshgarTools
        '
        Me.Group_PalayeshgarTools.Controls.Add(Me.Editor_btnPalayesh)
        Me.Group_PalayeshgarTools.Location = New System.Drawing.Point(207, 3)
        Me.Group_PalayeshgarTools.Size = New System.Drawing.Size(96, 98)
        Me.Group_PalayeshgarTools.Name = "Group_PalayeshgarTools"
        Me.Group_PalayeshgarTools.TabIndex = 23
        Me.Group_PalayeshgarTools.Text = ""
        '
        'Editor_btnPalayesh
        '
        Me.Editor_btnPalayesh.Location = New System.Drawing.Point(8, 20)
        Me.Editor_btnPalayesh.Size = New System.Drawing.Size(78, 70)
        Me.Editor_btnPalayesh.Name = "Editor_btnPalayesh"
        Me.Editor_btnPalayesh.TabIndex = 24
        Me.Editor_btnPalayesh.Text = ""
        '
        'Group_PalayeshgarEdit
        '
        Me.Group_PalayeshgarEdit.Location = New System.Drawing.Point(309, 3)
        Me.Group_PalayeshgarEdit.Size = New System.Drawing.Size(96, 98)
        Me.Group_PalayeshgarEdit.Name = "Group_PalayeshgarEdit"
        Me.Group_PalayeshgarEdit.TabIndex = 25
        Me.Group_PalayeshgarEdit.Text = ""
        '
        'Ribbon_Shahnameh
        '
        Me.Ribbon_Shahnameh.Controls.Add(Me.Group_ShahnamehSearch)
        Me.Ribbon_Shahnameh.Controls.Add(Me.Group_ShahnamehFile)
        Me.Ribbon_Shahnameh.Controls.Add(Me.Group_ShahnamehFavs)
        Me.Ribbon_Shahnameh.Location = New System.Drawing.Point(4, 22)
        Me.Ribbon_Shahnameh.Size = New System.Drawing.Size(976, 104)
        Me.Ribbon_Shahnameh.Name = "Ribbon_Shahnameh"
        Me.Ribbon_Shahnameh.TabIndex = 26
        Me.Ribbon_Shahnameh.Text = "Shahnameh"
        '
        'Group_ShahnamehSearch
        '
        Me.Group_ShahnamehSearch.Location = New System.Drawing.Point(3, 3)
        Me.Group_ShahnamehSearch.Size = New System.Drawing.Size(96, 98)
        Me.Group_ShahnamehSearch.Name = "Group_ShahnamehSearch"
        Me.Group_ShahnamehSearch.TabIndex = 27
        Me.Group_ShahnamehSearch.Text = ""
        '
        'Group_ShahnamehFile
        '
        Me.Group_ShahnamehFile.Location = New System.Drawing.Point(105, 3)
        Me.Group_ShahnamehFile.Size = New System.Drawing.Size(96, 98)
        Me.Group_ShahnamehFile.Name = "Group_ShahnamehFile"
        Me.Group_ShahnamehFile.TabIndex = 28
        Me.Group_ShahnamehFile.Text = ""
        '
        'Group_ShahnamehFavs
        '
        Me.Group_ShahnamehFavs.Location = New System.Drawing.Point(207, 3)
        Me.Group_ShahnamehFavs.Size = New System.Drawing.Size(96, 98)
        Me.Group_ShahnamehFavs.Name = "Group_ShahnamehFavs"
        Me.Group_ShahnamehFavs.TabIndex = 29
        Me.Group_ShahnamehFavs.Text = ""
        '
        'Ribbon_Names
        '
        Me.Ribbon_Names.Controls.Add(Me.RibbonGroup1)
        Me.Ribbon_Names.Controls.Add(Me.RibbonGroup2)
        Me.Ribbon_Names.Controls.Add(Me.RibbonGroup3)
        Me.Ribbon_Names.Location = New System.Drawing.Point(4, 22)
        Me.Ribbon_Names.Size = New System.Drawing.Size(976, 104)
        Me.Ribbon_Names.Name = "Ribbon_Names"
        Me.Ribbon_Names.TabIndex = 30
        Me.Ribbon_Names.Text = "Names"
        '
        'RibbonGroup1
        '
        Me.RibbonGroup1.Location = New System.Drawing.Point(3, 3)
        Me.RibbonGroup1.Size = New System.Drawing.Size(96, 98)
        Me.RibbonGroup1.Name = "RibbonGroup1"
        Me.RibbonGroup1.TabIndex = 31
        Me.RibbonGroup1.Text = ""
        '
        'RibbonGroup2
        '
        Me.RibbonGroup2.Location = New System.Drawing.Point(105, 3)
        Me.RibbonGroup2.Size = New System.Drawing.Size(96, 98)
        Me.RibbonGroup2.Name = "RibbonGroup2"
        Me.RibbonGroup2.TabIndex = 32
        Me.RibbonGroup2.Text = ""
        '
        'RibbonGroup3
        '
        Me.RibbonGroup3.Location = New System.Drawing.Point(207, 3)
        Me.RibbonGroup3.Size = New System.Drawing.Size(96, 98)
        Me.RibbonGroup3.Name = "RibbonGroup3"
        Me.RibbonGroup3.TabIndex = 33
        Me.RibbonGroup3.Text = ""
        '
        'Backstage_Ribbon
        '
        Me.Backstage_Ribbon.Controls.Add(Me.BACKSTAGEPAGE_PRINT)
        Me.Backstage_Ribbon.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.Backstage_Ribbon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Backstage_Ribbon.Location = New System.Drawing.Point(0, 130)
        Me.Backstage_Ribbon.Multiline = True
        Me.Backstage_Ribbon.Size = New System.Drawing.Size(984, 405)
        Me.Backstage_Ribbon.Visible = False
        Me.Backstage_Ribbon.Name = "Backstage_Ribbon"
        Me.Backstage_Ribbon.TabIndex = 34
        '
        'BACKSTAGEPAGE_PRINT
        '
        Me.BACKSTAGEPAGE_PRINT.Controls.Add(Me.SPLITCONTAINER_PRINT)
        Me.BACKSTAGEPAGE_PRINT.Location = New System.Drawing.Point(4, 4)
        Me.BACKSTAGEPAGE_PRINT.Size = New System.Drawing.Size(900, 397)
        Me.BACKSTAGEPAGE_PRINT.Name = "BACKSTAGEPAGE_PRINT"
        Me.BACKSTAGEPAGE_PRINT.TabIndex = 35
        Me.BACKSTAGEPAGE_PRINT.Text = "print"
        '
        'SPLITCONTAINER_PRINT
        '
        Me.SPLITCONTAINER_PRINT.Panel1.Controls.Add(Me.BACKSTAGE_PRINT)
        Me.SPLITCONTAINER_PRINT.Panel1.Controls.Add(Me.NumberOfCopies)
        Me.SPLITCONTAINER_PRINT.Panel1.Controls.Add(Me.dropdownorientation)
        Me.SPLITCONTAINER_PRINT.Panel1.Controls.Add(Me.dropdownpapersize)
        Me.SPLITCONTAINER_PRINT.Panel1.Controls.Add(Me.dropdownprinter)
        Me.SPLITCONTAINER_PRINT.Panel1.Controls.Add(Me.btnpagesetup)
        Me.SPLITCONTAINER_PRINT.Panel1.Controls.Add(Me.btneditprintbasket)
        Me.SPLITCONTAINER_PRINT.Panel1.Controls.Add(Me.lblstatus)
        Me.SPLITCONTAINER_PRINT.Panel2.Controls.Add(Me.PreviewPanel)
        Me.SPLITCONTAINER_PRINT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SPLITCONTAINER_PRINT.Location = New System.Drawing.Point(0, 0)
        Me.SPLITCONTAINER_PRINT.Size = New System.Drawing.Size(900, 397)
        Me.SPLITCONTAINER_PRINT.SplitterDistance = 280
        Me.SPLITCONTAINER_PRINT.Name = "SPLITCONTAINER_PRINT"
        Me.SPLITCONTAINER_PRINT.TabIndex = 36
        '
        'BACKSTAGE_PRINT
        '
        Me.BACKSTAGE_PRINT.Location = New System.Drawing.Point(8, 8)
        Me.BACKSTAGE_PRINT.Size = New System.Drawing.Size(260, 48)
        Me.BACKSTAGE_PRINT.Name = "BACKSTAGE_PRINT"
        Me.BACKSTAGE_PRINT.TabIndex = 37
        Me.BACKSTAGE_PRINT.Text = "print"
        '
        'NumberOfCopies
        '
        Me.NumberOfCopies.Location = New System.Drawing.Point(8, 64)
        Me.NumberOfCopies.Size = New System.Drawing.Size(260, 23)
        Me.NumberOfCopies.Name = "NumberOfCopies"
        Me.NumberOfCopies.TabIndex = 38
        '
        'dropdownorientation
        '
        Me.dropdownorientation.Location = New System.Drawing.Point(8, 95)
        Me.dropdownorientation.Popup = Me.PopupMenu7
        Me.dropdownorientation.Size = New System.Drawing.Size(260, 40)
        Me.dropdownorientation.Name = "dropdownorientation"
        Me.dropdownorientation.TabIndex = 39
        Me.dropdownorientation.Text = ""
        '
        'dropdownpapersize
        '
        Me.dropdownpapersize.Location = New System.Drawing.Point(8, 143)
        Me.dropdownpapersize.Popup = Me.PopupMenu8
        Me.dropdownpapersize.Size = New System.Drawing.Size(260, 40)
        Me.dropdownpapersize.Name = "dropdownpapersize"
        Me.dropdownpapersize.TabIndex = 40
        Me.dropdownpapersize.Text = ""
        '
        'dropdownprinter
        '
        Me.dropdownprinter.Location = New System.Drawing.Point(8, 191)
        Me.dropdownprinter.Popup = Me.PopupMenu9
        Me.dropdownprinter.Size = New System.Drawing.Size(260, 40)
        Me.dropdownprinter.Name = "dropdownprinter"
        Me.dropdownprinter.TabIndex = 41
        Me.dropdownprinter.Text = ""
        '
        'btnpagesetup
        '
        Me.btnpagesetup.Location = New System.Drawing.Point(8, 239)
        Me.btnpagesetup.Size = New System.Drawing.Size(260, 30)
        Me.btnpagesetup.Name = "btnpagesetup"
        Me.btnpagesetup.TabIndex = 42
        Me.btnpagesetup.Text = "page setup"
        '
        'btneditprintbasket
        '
        Me.btneditprintbasket.Location = New System.Drawing.Point(8, 277)
        Me.btneditprintbasket.Size = New System.Drawing.Size(260, 30)
        Me.btneditprintbasket.Name = "btneditprintbasket"
        Me.btneditprintbasket.TabIndex = 43
        Me.btneditprintbasket.Text = "print basket"
        '
        'lblstatus
        '
        Me.lblstatus.Location = New System.Drawing.Point(8, 315)
        Me.lblstatus.Size = New System.Drawing.Size(260, 20)
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.TabIndex = 44
        Me.lblstatus.Text = ""
        '
        'PopupMenu7
        '
        Me.PopupMenu7.Items.Add(Me.btnlandscape)
        Me.PopupMenu7.Items.Add(Me.btnportrait)
        Me.PopupMenu7.Name = "PopupMenu7"
        '
        'PopupMenu8
        '
        Me.PopupMenu8.Name = "PopupMenu8"
        '
        'PopupMenu9
        '
        Me.PopupMenu9.Name = "PopupMenu9"
        '
        'btnlandscape
        '
        Me.btnlandscape.Size = New System.Drawing.Size(160, 30)
        Me.btnlandscape.Name = "btnlandscape"
        Me.btnlandscape.TabIndex = 45
        Me.btnlandscape.Text = "landscape"
        '
        'btnportrait
        '
        Me.btnportrait.Size = New System.Drawing.Size(160, 30)
        Me.btnportrait.Name = "btnportrait"
        Me.btnportrait.TabIndex = 46
        Me.btnportrait.Text = "portrait"
        '
        'PreviewPanel
        '
        Me.PreviewPanel.Controls.Add(Me.PrintPreviewContainer)
        Me.PreviewPanel.Controls.Add(Me.PrintPreviewZoomSlider)
        Me.PreviewPanel.Controls.Add(Me.lblzoom)
        Me.PreviewPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreviewPanel.Location = New System.Drawing.Point(0, 0)
        Me.PreviewPanel.Size = New System.Drawing.Size(616, 397)
        Me.PreviewPanel.Name = "PreviewPanel"
        Me.PreviewPanel.TabIndex = 47
        '
        'PrintPreviewContainer
        '
        Me.PrintPreviewContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintPreviewContainer.Location = New System.Drawing.Point(0, 0)
        Me.PrintPreviewContainer.Size = New System.Drawing.Size(616, 349)
        Me.PrintPreviewContainer.Name = "PrintPreviewContainer"
        Me.PrintPreviewContainer.TabIndex = 48
        '
        'PrintPreviewZoomSlider
        '
        Me.PrintPreviewZoomSlider.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PrintPreviewZoomSlider.Location = New System.Drawing.Point(0, 349)
        Me.PrintPreviewZoomSlider.Maximum = 500
        Me.PrintPreviewZoomSlider.Minimum = 10
        Me.PrintPreviewZoomSlider.Size = New System.Drawing.Size(616, 30)
        Me.PrintPreviewZoomSlider.TickStyle = System.Windows.Forms.TickStyle.None
        Me.PrintPreviewZoomSlider.Value = 100
        Me.PrintPreviewDialog1.PrintPreviewControl.Zoom = 1.0R
        Me.PrintPreviewZoomSlider.Name = "PrintPreviewZoomSlider"
        Me.PrintPreviewZoomSlider.TabIndex = 49
        '
        'lblzoom
        '
        Me.lblzoom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblzoom.Location = New System.Drawing.Point(0, 379)
        Me.lblzoom.Size = New System.Drawing.Size(616, 18)
        Me.lblzoom.Name = "lblzoom"
        Me.lblzoom.TabIndex = 50
        Me.lblzoom.Text = ""
        '
        'Main_Container
        '
        Me.Main_Container.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Main_Container.Location = New System.Drawing.Point(0, 130)
        Me.Main_Container.Size = New System.Drawing.Size(984, 405)
        Me.Main_Container.Name = "Main_Container"
        Me.Main_Container.TabIndex = 51
        '
        'shadowpanel
        '
        Me.shadowpanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.shadowpanel.Size = New System.Drawing.Size(984, 2)
        Me.shadowpanel.Name = "shadowpanel"
        Me.shadowpanel.TabIndex = 52
        '
        'Second_Container
        '
        Me.Second_Container.Controls.Add(Me.SplitContainer1)
        Me.Second_Container.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Second_Container.Size = New System.Drawing.Size(984, 403)
        Me.Second_Container.Name = "Second_Container"
        Me.Second_Container.TabIndex = 53
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Size = New System.Drawing.Size(984, 403)
        Me.SplitContainer1.SplitterDistance = 600
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.TabIndex = 54
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer2.Size = New System.Drawing.Size(380, 403)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.TabIndex = 55
        '
        'DocumentControl
        '
        Me.DocumentControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentControl.Size = New System.Drawing.Size(984, 403)
        Me.DocumentControl.Visible = False
        Me.DocumentControl.Name = "DocumentControl"
        Me.DocumentControl.TabIndex = 56
        '
        'Panelkeyboadparent
        '
        Me.Panelkeyboadparent.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panelkeyboadparent.Size = New System.Drawing.Size(984, 0)
        Me.Panelkeyboadparent.Name = "Panelkeyboadparent"
        Me.Panelkeyboadparent.TabIndex = 57
        '
        'StatusBar1
        '
        Me.StatusBar1.Controls.Add(Me.StatusBarNotificationsArea1)
        Me.StatusBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBar1.Location = New System.Drawing.Point(0, 535)
        Me.StatusBar1.Size = New System.Drawing.Size(984, 26)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.TabIndex = 58
        '
        'StatusBarNotificationsArea1
        '
        Me.StatusBarNotificationsArea1.Controls.Add(Me.StatusPane)
        Me.StatusBarNotificationsArea1.Controls.Add(Me.StatusBarPane2)
        Me.StatusBarNotificationsArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatusBarNotificationsArea1.Location = New System.Drawing.Point(0, 0)
        Me.StatusBarNotificationsArea1.Size = New System.Drawing.Size(984, 26)
        Me.StatusBarNotificationsArea1.Name = "StatusBarNotificationsArea1"
        Me.StatusBarNotificationsArea1.TabIndex = 59
        '
        'StatusPane
        '
        Me.StatusPane.Controls.Add(Me.lblversion)
        Me.StatusPane.Size = New System.Drawing.Size(200, 22)
        Me.StatusPane.Name = "StatusPane"
        Me.StatusPane.TabIndex = 60
        '
        'StatusBarPane2
        '
        Me.StatusBarPane2.Controls.Add(Me.Palayesh_Lblprogress)
        Me.StatusBarPane2.Controls.Add(Me.Palayesh_Progress)
        Me.StatusBarPane2.Size = New System.Drawing.Size(330, 22)
        Me.StatusBarPane2.Name = "StatusBarPane2"
        Me.StatusBarPane2.TabIndex = 61
        '
        'lblversion
        '
        Me.lblversion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblversion.Size = New System.Drawing.Size(200, 22)
        Me.lblversion.Name = "lblversion"
        Me.lblversion.TabIndex = 62
        Me.lblversion.Text = ""
        '
        'Palayesh_Lblprogress
        '
        Me.Palayesh_Lblprogress.Location = New System.Drawing.Point(0, 3)
        Me.Palayesh_Lblprogress.Size = New System.Drawing.Size(120, 18)
        Me.Palayesh_Lblprogress.Name = "Palayesh_Lblprogress"
        Me.Palayesh_Lblprogress.TabIndex = 63
        Me.Palayesh_Lblprogress.Text = ""
        '
        'Palayesh_Progress
        '
        Me.Palayesh_Progress.Location = New System.Drawing.Point(124, 3)
        Me.Palayesh_Progress.Size = New System.Drawing.Size(200, 16)
        Me.Palayesh_Progress.Name = "Palayesh_Progress"
        Me.Palayesh_Progress.TabIndex = 64
        '
        'ListBox1
        '
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.TabIndex = 65
        '
        'PrntDoc
        '
        '
        'TrayContextMenu
        '
        Me.TrayContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tray_ShowMain, Me.Tray_TranslateQ, Me.ToolStripSeparator1, Me.Tray_Settings, Me.Tray_Pinglish, Me.ToolStripSeparator2, Me.Tray_CheckUpdates, Me.ToolStripSeparator3, Me.Tray_Help, Me.Tray_About, Me.Tray_Exit})
        Me.TrayContextMenu.Name = "TrayContextMenu"
        '
        'Tray_ShowMain
        '
        Me.Tray_ShowMain.Name = "Tray_ShowMain"
        Me.Tray_ShowMain.Text = "show main"
        '
        'Tray_TranslateQ
        '
        Me.Tray_TranslateQ.Name = "Tray_TranslateQ"
        Me.Tray_TranslateQ.Text = ""
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'Tray_Settings
        '
        Me.Tray_Settings.Name = "Tray_Settings"
        Me.Tray_Settings.Text = ""
        '
        'Tray_Pinglish
        '
        Me.Tray_Pinglish.Name = "Tray_Pinglish"
        Me.Tray_Pinglish.Text = "pinglish"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'Tray_CheckUpdates
        '
        Me.Tray_CheckUpdates.Name = "Tray_CheckUpdates"
        Me.Tray_CheckUpdates.Text = ""
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'Tray_Help
        '
        Me.Tray_Help.Name = "Tray_Help"
        Me.Tray_Help.Text = ""
        '
        'Tray_About
        '
        Me.Tray_About.Name = "Tray_About"
        Me.Tray_About.Text = ""
        '
        'Tray_Exit
        '
        Me.Tray_Exit.Name = "Tray_Exit"
        Me.Tray_Exit.Text = "exit"
        '
        'TrayNotify
        '
        Me.TrayNotify.ContextMenuStrip = Me.TrayContextMenu
        '
        'tratimer
        '
        '
        'TrialTimer
        '
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.Main_Container)
        Me.Controls.Add(Me.Backstage_Ribbon)
        Me.Controls.Add(Me.ParsRibbon)
        Me.Controls.Add(Me.StatusBar1)
        Me.Name = "MainForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.Ribbon_Home.ResumeLayout(False)
        Me.Group_Clipboard.ResumeLayout(False)
        Me.Group_Tools.ResumeLayout(False)
        Me.Group_Font.ResumeLayout(False)
        Me.Ribbon_Dictionaries.ResumeLayout(False)
        Me.Ribbon_Knowledge.ResumeLayout(False)
        Me.Ribbon_Palayeshgar.ResumeLayout(False)
        Me.Group_PalayeshgarTools.ResumeLayout(False)
        Me.Ribbon_Shahnameh.ResumeLayout(False)
        Me.Ribbon_Names.ResumeLayout(False)
        Me.Backstage_Ribbon.ResumeLayout(False)
        Me.BACKSTAGEPAGE_PRINT.ResumeLayout(False)
        Me.PreviewPanel.ResumeLayout(False)
        Me.Second_Container.ResumeLayout(False)
        Me.StatusBar1.ResumeLayout(False)
        Me.StatusBarNotificationsArea1.ResumeLayout(False)
        Me.StatusPane.ResumeLayout(False)
        Me.StatusBarPane2.ResumeLayout(False)
        Me.ParsRibbon.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
