' Runs the main ribbon window, whose many control fields are wired to events through WithEvents,
' and keeps a mode value, _formState, in step with the selected ribbon tab. Choosing a tab closes
' the backstage view, sets the mode, and then refreshes captions, item visibility, layout and the
' status bar, in that order. Start-up helpers copy shared handlers, fonts, colours and the first
' data set into fields. The Load handler lays out the panels and applies right-to-left layout.
' Tray menu items call back into the form to show it, close it or open the editor form. The GDI
' declarations let the form read a device's resolution into a shared value.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

Imports KBHook

Imports RegistryUtils


<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits Form

    Private Shared _weakReferences As List(Of WeakReference)
    Private _components As IContainer

    ''' <summary>
    ''' Declaring a field WithEvents is what lets the Handles clauses below attach to it, and
    ''' assigning a new control to such a field unhooks those handlers from the old instance and
    ''' hooks them to the new one.
    ''' </summary>
    Friend WithEvents ParsRibbon As Elegant.Ui.Ribbon
    Friend WithEvents Ribbon_Home As Elegant.Ui.RibbonTabPage
    Friend WithEvents Group_Clipboard As Elegant.Ui.RibbonGroup
    Friend WithEvents formFrameSkinner As Elegant.Ui.FormFrameSkinner
    Friend WithEvents ApplicationMenu1 As Elegant.Ui.ApplicationMenu
    Friend WithEvents Button2 As Elegant.Ui.Button
    Friend WithEvents btnsave As Elegant.Ui.Button
    Friend WithEvents Group_Tools As Elegant.Ui.RibbonGroup
    Friend WithEvents Button4 As Elegant.Ui.Button
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnguess As Elegant.Ui.Button
    Friend WithEvents ToggleButton2 As Elegant.Ui.ToggleButton
    Friend WithEvents AddToPrintBasketToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panelkeyboadparent As System.Windows.Forms.Panel
    Friend WithEvents Button34 As Elegant.Ui.Button
    Friend WithEvents btnback As Elegant.Ui.Button
    Friend WithEvents Button10 As Elegant.Ui.Button
    Friend WithEvents btnspace As Elegant.Ui.Button
    Friend WithEvents btnenter As Elegant.Ui.Button
    Friend WithEvents Button33 As Elegant.Ui.Button
    Friend WithEvents Button31 As Elegant.Ui.Button
    Friend WithEvents Button32 As Elegant.Ui.Button
    Friend WithEvents Button30 As Elegant.Ui.Button
    Friend WithEvents Button3 As Elegant.Ui.Button
    Friend WithEvents Button29 As Elegant.Ui.Button
    Friend WithEvents Button6 As Elegant.Ui.Button
    Friend WithEvents Button21 As Elegant.Ui.Button
    Friend WithEvents Button5 As Elegant.Ui.Button
    Friend WithEvents Button22 As Elegant.Ui.Button
    Friend WithEvents Button1 As Elegant.Ui.Button
    Friend WithEvents Button23 As Elegant.Ui.Button
    Friend WithEvents Button7 As Elegant.Ui.Button
    Friend WithEvents Button24 As Elegant.Ui.Button
    Friend WithEvents Button9 As Elegant.Ui.Button
    Friend WithEvents Button25 As Elegant.Ui.Button
    Friend WithEvents Button8 As Elegant.Ui.Button
    Friend WithEvents Button26 As Elegant.Ui.Button
    Friend WithEvents Button20 As Elegant.Ui.Button
    Friend WithEvents Button27 As Elegant.Ui.Button
    Friend WithEvents Button19 As Elegant.Ui.Button
    Friend WithEvents Button28 As Elegant.Ui.Button
    Friend WithEvents Button18 As Elegant.Ui.Button
    Friend WithEvents Button11 As Elegant.Ui.Button
    Friend WithEvents Button17 As Elegant.Ui.Button
    Friend WithEvents Button12 As Elegant.Ui.Button
    Friend WithEvents Button16 As Elegant.Ui.Button
    Friend WithEvents Button13 As Elegant.Ui.Button
    Friend WithEvents Button15 As Elegant.Ui.Button
    Friend WithEvents Button14 As Elegant.Ui.Button
    Friend WithEvents Button35 As Elegant.Ui.Button
    Friend WithEvents Button38 As Elegant.Ui.Button
    Friend WithEvents Button37 As Elegant.Ui.Button
    Friend WithEvents Button36 As Elegant.Ui.Button
    Friend WithEvents btnkeyboard As Elegant.Ui.ToggleButton
    ''' <summary>
    ''' Made visible with the form's icon in InitializeTrayIcon and hidden again in
    ''' MainForm_FormClosed.
    ''' </summary>
    Friend WithEvents TrayNotify As NotifyIcon
    Friend WithEvents ContextMenuExtenderProvider1 As Elegant.Ui.ContextMenuExtenderProvider
    Friend WithEvents btnfasttranslate As Elegant.Ui.ToggleButton
    Friend WithEvents btntextanalyse As Elegant.Ui.Button
    Friend WithEvents Button40 As Elegant.Ui.Button
    Friend WithEvents Button39 As Elegant.Ui.Button
    Friend WithEvents Separator1 As Elegant.Ui.Separator
    Friend WithEvents Separator2 As Elegant.Ui.Separator
    Friend WithEvents Button41 As Elegant.Ui.Button
    Friend WithEvents Separator3 As Elegant.Ui.Separator
    Friend WithEvents Separator4 As Elegant.Ui.Separator
    Friend WithEvents Button43 As Elegant.Ui.Button
    Friend WithEvents Gallery2 As Elegant.Ui.Gallery
    Friend WithEvents appprint As Elegant.Ui.DropDown
    Friend WithEvents ApplicationMenuRightPanePopupMenu1 As Elegant.Ui.ApplicationMenuRightPanePopupMenu
    Friend WithEvents appprintpreview As Elegant.Ui.Button
    Friend WithEvents appprintbasket As Elegant.Ui.Button
    Friend WithEvents PrntDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents apppersiancalender As Elegant.Ui.Button
    Friend WithEvents DropDown1 As Elegant.Ui.DropDown
    Friend WithEvents PopupMenu3 As Elegant.Ui.PopupMenu
    Friend WithEvents supporters As Elegant.Ui.DropDown
    Friend WithEvents ApplicationMenuRightPanePopupMenu2 As Elegant.Ui.ApplicationMenuRightPanePopupMenu
    Friend WithEvents sepratormaker As Elegant.Ui.Separator
    Friend WithEvents appbtnpride As Elegant.Ui.Button
    Friend WithEvents sepratorother As Elegant.Ui.Separator
    Friend WithEvents btnfans As Elegant.Ui.Button
    Friend WithEvents appbtntextanalyse As Elegant.Ui.Button
    Friend WithEvents appbtnnames As Elegant.Ui.DropDown
    Friend WithEvents ApplicationMenuRightPanePopupMenu3 As Elegant.Ui.ApplicationMenuRightPanePopupMenu
    Friend WithEvents BTnappboys As Elegant.Ui.Button
    Friend WithEvents btnappgirls As Elegant.Ui.Button
    Friend WithEvents Separator8 As Elegant.Ui.Separator
    Friend WithEvents btntest As Elegant.Ui.Button
    Friend WithEvents Separator9 As Elegant.Ui.Separator
    Friend WithEvents btnsaveasphoto As Elegant.Ui.Button
    Friend WithEvents tratimer As System.Windows.Forms.Timer
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hiddenhelpbtn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ribbon_Dictionaries As Elegant.Ui.RibbonTabPage
    Friend WithEvents Group_DicTools As Elegant.Ui.RibbonGroup
    Friend WithEvents btnadd As Elegant.Ui.Button
    Friend WithEvents btnedit As Elegant.Ui.Button
    Friend WithEvents Group_ExImDic As Elegant.Ui.RibbonGroup
    Friend WithEvents BTNIMPORT As Elegant.Ui.Button
    Friend WithEvents BTNEXPORT As Elegant.Ui.Button
    Friend WithEvents appbtnhelp As Elegant.Ui.Button
    Friend WithEvents Separator10 As Elegant.Ui.Separator
    Friend WithEvents btnmydictionary As Elegant.Ui.Button
    Friend WithEvents btnlock As Elegant.Ui.DropDown
    Friend WithEvents PopupMenu5 As Elegant.Ui.PopupMenu
    Friend WithEvents btnlocksettings As Elegant.Ui.Button
    Friend WithEvents btnwhatislock As Elegant.Ui.Button
    Friend WithEvents btnaddnewdictionary As Elegant.Ui.Button
    Friend WithEvents btnremovedictionary As Elegant.Ui.Button
    Friend WithEvents drppersiandays As Elegant.Ui.DropDown
    Friend WithEvents appbtnnoruz As Elegant.Ui.Button
    Friend WithEvents btncountdown As Elegant.Ui.Button
    Friend WithEvents Button44 As Elegant.Ui.Button
    Friend WithEvents btnpersiancalender As Elegant.Ui.Button
    Friend WithEvents PopupMenu6 As Elegant.Ui.PopupMenu
    Friend WithEvents Button45 As Elegant.Ui.Button
    Friend WithEvents btncopydrop As Elegant.Ui.DropDown
    Friend WithEvents Button46 As Elegant.Ui.Button
    Friend WithEvents lblsearchresults As Elegant.Ui.Label
    Friend WithEvents btnmikhiwriter As Elegant.Ui.Button
    Friend WithEvents ShortcutsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnmikhi As Elegant.Ui.Button
    Friend WithEvents btnaboutappbutton As Elegant.Ui.Button
    Friend WithEvents shadowpanel As System.Windows.Forms.Panel
    Friend WithEvents RibbonContext_Addon As Elegant.Ui.RibbonContextualTabGroup
    Friend WithEvents Group_Subtools As Elegant.Ui.RibbonGroup
    Friend WithEvents RibbonContext_Knowledge As Elegant.Ui.RibbonContextualTabGroup
    Friend WithEvents Ribbon_Knowledge As Elegant.Ui.RibbonTabPage
    Friend WithEvents Group_Kurosh As Elegant.Ui.RibbonGroup
    Friend WithEvents BTNKURUSHWILLING As Elegant.Ui.Button
    Friend WithEvents BTNKURUSHKINGSHIP As Elegant.Ui.Button
    Friend WithEvents BTNKURUSHABOUT As Elegant.Ui.Button
    Friend WithEvents BTNKURUSHIMAGE As Elegant.Ui.Button
    Friend WithEvents BTNKURUSHIRANIMAGE As Elegant.Ui.Button
    Friend WithEvents BTNKURUSHTOMBIMAGE As Elegant.Ui.Button
    Friend WithEvents BTNKURUSHCOMMANDIMAGE As Elegant.Ui.Button
    Friend WithEvents Backstage_Ribbon As Elegant.Ui.BackstageView
    Friend WithEvents BACKSTAGEPAGE_PRINT As Elegant.Ui.BackstageViewPage
    Friend WithEvents BACKSTAGEBUTTON_EXIT As Elegant.Ui.BackstageViewButton
    Friend WithEvents BACKSTAGEBUTTON_OPTIONS As Elegant.Ui.BackstageViewButton
    Friend WithEvents StatusBar1 As Elegant.Ui.StatusBar
    Friend WithEvents StatusBarNotificationsArea1 As Elegant.Ui.StatusBarNotificationsArea
    Friend WithEvents StatusBarControlsArea1 As Elegant.Ui.StatusBarControlsArea
    Friend WithEvents BACKWSTAGEPAGE_HELP As Elegant.Ui.BackstageViewPage
    Friend WithEvents StatusPane As Elegant.Ui.StatusBarPane
    Friend WithEvents StatusBarPane3 As Elegant.Ui.StatusBarPane
    Friend WithEvents NavigationBarGroup3 As Elegant.Ui.NavigationBarGroup
    Friend WithEvents btnhalfspace As Elegant.Ui.Button
    Friend WithEvents Group_Font As Elegant.Ui.RibbonGroup
    ''' <summary>
    ''' ApplyFontSettings writes the text font's name into this box, so the box shows the font in
    ''' use at start-up.
    ''' </summary>
    Friend WithEvents cmbfonts As FontComboBox
    Friend WithEvents ButtonGroup1 As Elegant.Ui.ButtonGroup
    Friend WithEvents btnleftalign As Elegant.Ui.ToggleButton
    Friend WithEvents btnbold As Elegant.Ui.ToggleButton
    Friend WithEvents btnrightalign As Elegant.Ui.ToggleButton
    ''' <summary>
    ''' Receives the font size as text from ApplyFontSettings, for example "12" for a 12-point font.
    ''' </summary>
    Friend WithEvents cmbsize As Elegant.Ui.ComboBox
    Friend WithEvents BackstageViewSeparator1 As Elegant.Ui.BackstageViewSeparator
    Friend WithEvents BackstageViewButton1 As Elegant.Ui.BackstageViewButton
    Friend WithEvents ButtonGroup2 As Elegant.Ui.ButtonGroup
    Friend WithEvents btnitalic As Elegant.Ui.ToggleButton
    Friend WithEvents btnunderline As Elegant.Ui.ToggleButton
    Friend WithEvents StatusBarPane4 As Elegant.Ui.StatusBarPane
    Friend WithEvents btnprintfontcolor As Elegant.Ui.Button
    Friend WithEvents Ribbon_Palayeshgar As Elegant.Ui.RibbonTabPage
    Friend WithEvents RibbonContext_Tools As Elegant.Ui.RibbonContextualTabGroup
    Friend WithEvents Group_PalayeshgarClipboard As Elegant.Ui.RibbonGroup
    Friend WithEvents Group_PalayeshgarFile As Elegant.Ui.RibbonGroup
    Friend WithEvents Editor_btnnew As Elegant.Ui.Button
    Friend WithEvents Editor_btnopen As Elegant.Ui.Button
    Friend WithEvents Editor_btnclose As Elegant.Ui.Button
    Friend WithEvents ToggleButton1 As Elegant.Ui.ToggleButton
    Friend WithEvents Editor_btnclear As Elegant.Ui.Button
    Friend WithEvents Editor_btncut As Elegant.Ui.Button
    Friend WithEvents Editor_btncopy As Elegant.Ui.Button
    Friend WithEvents Group_PalayeshgarTools As Elegant.Ui.RibbonGroup
    Friend WithEvents Editor_btnPalayesh As Elegant.Ui.Button
    Friend WithEvents Button62 As Elegant.Ui.Button
    Friend WithEvents Palayesh_Lblprogress As Elegant.Ui.Label
    Friend WithEvents Palayesh_Progress As Elegant.Ui.ProgressBar
    Friend WithEvents StatusBarPane2 As Elegant.Ui.StatusBarPane
    Friend WithEvents StatusBarPane5 As Elegant.Ui.StatusBarPane
    Friend WithEvents Separator18 As Elegant.Ui.Separator
    Friend WithEvents btnshahnameh As Elegant.Ui.Button
    Friend WithEvents Editor_btnpaste As Elegant.Ui.Button
    Friend WithEvents TrialTimer As System.Windows.Forms.Timer
    Friend WithEvents btncities As Elegant.Ui.Button
    Friend WithEvents lnksite As LinkLabel
    Friend WithEvents Editor_BtnPresets As Elegant.Ui.Button
    Friend WithEvents Separator20 As Elegant.Ui.Separator
    Friend WithEvents Group_Daryoosh As Elegant.Ui.RibbonGroup
    Friend WithEvents btndaryooshsangneveshte As Elegant.Ui.Button
    Friend WithEvents btndaryooshtomb As Elegant.Ui.Button
    Friend WithEvents btndaryushabout As Elegant.Ui.Button
    Friend WithEvents Separator21 As Elegant.Ui.Separator
    Friend WithEvents BTNDARYOOSHSANGIMAGE As Elegant.Ui.Button
    Friend WithEvents BTNDARYOOSHNIAYESHIMAGE As Elegant.Ui.Button
    Friend WithEvents BTNDARYOOSHIMAGE As Elegant.Ui.Button
    Friend WithEvents btncheckforupdates As Elegant.Ui.Button
    Friend WithEvents lblyear As Elegant.Ui.Label
    Friend WithEvents TrayContextMenu As ContextMenuStrip
    Friend WithEvents Tray_ShowMain As ToolStripMenuItem
    Friend WithEvents Tray_Exit As ToolStripMenuItem
    Friend WithEvents Tray_TranslateQ As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Tray_Settings As ToolStripMenuItem
    Friend WithEvents Tray_Pinglish As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents Tray_CheckUpdates As ToolStripMenuItem
    Friend WithEvents btnupdatehistory As Elegant.Ui.Button
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents Tray_Help As ToolStripMenuItem
    Friend WithEvents Tray_About As ToolStripMenuItem
    Friend WithEvents Separator22 As Elegant.Ui.Separator
    Friend WithEvents lblowner As Elegant.Ui.Label
    Friend WithEvents EditorUndo As Elegant.Ui.Button
    Friend WithEvents Editor_Redo As Elegant.Ui.Button
    Friend WithEvents lblpalayeshstatus As Elegant.Ui.Label
    Friend WithEvents Group_Sareh As Elegant.Ui.RibbonGroup
    Friend WithEvents btnhonaresaregui As Elegant.Ui.Button
    Friend WithEvents btnrahnamsareh As Elegant.Ui.Button
    Friend WithEvents btncherasare As Elegant.Ui.Button
    Friend WithEvents btnnoktesare As Elegant.Ui.Button
    Friend WithEvents ScreenTip1 As Elegant.Ui.ScreenTip
    Friend WithEvents PopupMenu14 As Elegant.Ui.PopupMenu
    Friend WithEvents Group_PalayeshgarEdit As Elegant.Ui.RibbonGroup
    Friend WithEvents Editor_btnFind As Elegant.Ui.Button
    Friend WithEvents Editor_btnreplace As Elegant.Ui.Button
    Friend WithEvents Editor_DrpSelect As Elegant.Ui.DropDown
    Friend WithEvents PopupMenu11 As Elegant.Ui.PopupMenu
    Friend WithEvents Editor_btnselectall As Elegant.Ui.Button
    Friend WithEvents Editor_btndeselectall As Elegant.Ui.Button
    Friend WithEvents Button58 As Elegant.Ui.Button
    Friend WithEvents Button57 As Elegant.Ui.Button
    Friend WithEvents Button56 As Elegant.Ui.Button
    Friend WithEvents Button61 As Elegant.Ui.Button
    Friend WithEvents Button55 As Elegant.Ui.Button
    Friend WithEvents Button59 As Elegant.Ui.Button
    Friend WithEvents Button60 As Elegant.Ui.Button
    Friend WithEvents Ribbon_Shahnameh As Elegant.Ui.RibbonTabPage
    Friend WithEvents Group_ShahnamehSearch As Elegant.Ui.RibbonGroup
    Friend WithEvents Shahnameh_Btnfind As Elegant.Ui.Button
    Friend WithEvents Shahnameh_Btnadvanedfind As Elegant.Ui.Button
    Friend WithEvents Group_ShahnamehFile As Elegant.Ui.RibbonGroup
    Friend WithEvents Shahnameh_Close As Elegant.Ui.Button
    Friend WithEvents Group_ShahnamehFavs As Elegant.Ui.RibbonGroup
    Friend WithEvents Shahnameh_BtnManageFavs As Elegant.Ui.Button
    Friend WithEvents Shahnameh_DrpFavs As Elegant.Ui.DropDown
    Friend WithEvents Separator23 As Elegant.Ui.Separator
    Friend WithEvents Shahnameh_AddFav As Elegant.Ui.Button
    Friend WithEvents PopupMenu15 As Elegant.Ui.PopupMenu
    Friend WithEvents Editor_BtnSave As Elegant.Ui.SplitButton
    Friend WithEvents PopupMenu16 As Elegant.Ui.PopupMenu
    Friend WithEvents Editor_BtnSaveAs As Elegant.Ui.Button
    Friend WithEvents lblhintsearchsimple As Elegant.Ui.Label
    Friend WithEvents BACKSTAGEPAGE_OTHER As Elegant.Ui.BackstageViewPage
    Friend WithEvents SplitContainer1 As Elegant.Ui.SplitContainer
    Friend WithEvents btnforjava As Elegant.Ui.Button
    Friend WithEvents BTNFORANDROID As Elegant.Ui.Button
    Friend WithEvents Separator24 As Elegant.Ui.Separator
    Friend WithEvents btnsoftware_addonmaker As Elegant.Ui.Button
    Friend WithEvents Separator15 As Elegant.Ui.Separator
    Friend WithEvents Main_Container As Elegant.Ui.Panel
    Friend WithEvents Second_Container As Elegant.Ui.Panel
    Friend WithEvents Ribbon_Names As Elegant.Ui.RibbonTabPage
    Friend WithEvents RibbonGroup1 As Elegant.Ui.RibbonGroup
    Friend WithEvents Names_BtnFavs As Elegant.Ui.Button
    Friend WithEvents Names_btnAddtoFav As Elegant.Ui.Button
    Friend WithEvents RibbonGroup2 As Elegant.Ui.RibbonGroup
    Friend WithEvents Names_Copy As Elegant.Ui.Button
    Friend WithEvents RibbonGroup3 As Elegant.Ui.RibbonGroup
    Friend WithEvents Names_BtnBoys As Elegant.Ui.ToggleButton
    Friend WithEvents Names_BtnGirls As Elegant.Ui.ToggleButton
    Friend WithEvents Separator6 As Elegant.Ui.Separator
    Friend WithEvents BtnSoftwareSalnamehAriai As Elegant.Ui.Button
    Friend WithEvents BtnSoftwareSalnamehEslami As Elegant.Ui.Button
    Friend WithEvents BtnAdvancedCopy As Elegant.Ui.Button

    ''' <summary>
    ''' Set from the start-up value in RestoreWindowState and from the selected tab in
    ''' ParsRibbon_CurrentTabPageChanged. The Home, Palayeshgar, Shahnameh and Names tabs map to
    ''' Home, Refiner, Viewer and Names, and any other tab leaves the value as it was.
    ''' </summary>
    Private _formState As FormState

    Private _stateFlag As Boolean

    Private _lines() As String
    ''' <summary>
    ''' Set in InitializeTrayIcon to the same object as the tray menu handler field, so both names
    ''' refer to one object.
    ''' </summary>
    Private _trayMenu As TrayMenuHandler
    Public Scripts As ScriptHelpers


    ''' <summary>
    ''' Win32 call that stops one window from painting until it is called again with zero; only one
    ''' window can be locked at a time.
    ''' </summary>
    Private Declare Function LockWindowUpdate Lib "user32" (ByVal hwndLock As Int32) As Int32
    Private _primaryColor As Color
    Private _secondaryColor As Color
    Private _counter As Integer
    Private _toggleState As Boolean
    Private _entries As EntryItem()

    ''' <summary>
    ''' Not declared WithEvents, so no Handles clause can attach to it; any event wiring for it has
    ''' to use AddHandler.
    ''' </summary>
    Friend ListBox1 As Elegant.Ui.ListBox

    Private Const EncryptionKey As String = "ARMANARMANENCRYPT"

#Region "System Hook Variables"
#End Region

    Public TextAnalysis As TextAnalysisHandler

    Public Const MaxDataSets As Integer = 20
    Public Gallery As GalleryHandler
    Public SelectedIndex As Integer
    Public CurrentText As String
    Public ClipboardManager As ClipboardHelper
    Public _layoutManager As LayoutManager
    Public FontOptions As FontSettings
    Public IsActive As Boolean
    Public IsModified As Boolean
    Public IsPending As Boolean
    Public SourceText As String
    Public ResultText As String
    Public Items() As RibbonItem
    Private _printText As String
    Private _hasMorePages As Boolean
    Private _isPreview As Boolean
    Private _printIndex As Integer
    Private _currentPage As Integer
    Private _printFlag As Boolean
    ''' <summary>
    ''' ApplyFontSettings and ApplyColors set this font and the colour below from the current text
    ''' font and text colour.
    ''' </summary>
    Private _printFont As Font
    Private _printColor As Color
    Friend WithEvents SearchUtility As PopupHandler
    Friend WithEvents ShahnamehControl1 As PrintPreviewHandler
    ''' <summary>
    ''' Its Chapters list is filled by LoadDataSets. The Shahnameh button makes it visible and
    ''' brings it in front of its sibling controls.
    ''' </summary>
    Friend WithEvents DocumentControl As ProjectHost
    Friend WithEvents NamesListUtil As MenuHandler

    ''' <summary>
    ''' Releases a device context made by CreateDC, and each such handle needs exactly one release
    ''' or a GDI handle leaks. SetLastError lets Marshal.GetLastWin32Error report why a call failed.
    ''' </summary>
    <DllImport("gdi32.dll", EntryPoint:="DeleteDC", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function DeleteDC(ByVal hdc As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Returns one capability of a device context, picked by the index argument; with LOGPIXELSX it
    ''' returns the horizontal logical pixels per inch.
    ''' </summary>
    <DllImport("gdi32.dll", EntryPoint:="GetDeviceCaps", SetLastError:=True)> _
    Private Shared Function GetDeviceCaps(ByVal hdc As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    ''' <summary>
    ''' Returns a device context handle, or zero on failure, so a caller must check for zero before
    ''' passing the handle to GetDeviceCaps. CharSet.Auto picks the Unicode entry point on current
    ''' Windows.
    ''' </summary>
    <DllImport("gdi32.dll", EntryPoint:="CreateDC", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function CreateDC(ByVal lpszDriver As String, ByVal lpszDevice As String, ByVal lpszOutput As String, ByVal lpInitData As IntPtr) As IntPtr
    End Function

    ''' <summary>
    ''' Index for GetDeviceCaps that selects horizontal pixels per logical inch; the value is fixed
    ''' by the Windows headers.
    ''' </summary>
    Private Const LOGPIXELSX As Integer = 88

    ''' <summary>
    ''' Shared, so one value serves every MainForm instance. It stays -1 until queried, and any
    ''' point-to-pixel conversion must not run before then. Example: at 96 dpi a 12 pt font is 12 *
    ''' 96 / 72 = 16 pixels, and at 144 dpi it is 24 pixels.
    ''' </summary>
    Private Shared _dotsPerInch As Integer = -1

    Public Translation As TranslationState



    ''' <summary>
    ''' Returns the mode boxed as Object, so a reader must convert it back. RestoreWindowState does
    ''' this with CType, and a stored value that cannot convert to FormState would throw there.
    ''' </summary>
    Private Function GetStartupState() As Object
        ' The window opens in the mode of its first tab.
        Return FormState.Home
    End Function

    ''' <summary>
    ''' Runs the two search routines and then ApplyUserSettings. Because ApplyUserSettings runs
    ''' last, anything it sets on the same controls overrides what the search routines set.
    ''' </summary>
    Private Sub LoadSettings()
        sp_SearchButtonSelection()
        sp_Can_Search_with_Keyboard()
        ApplyUserSettings()
    End Sub

    ''' <summary>
    ''' The Select is lazy, so BuildEntries' list is wrapped only when ToArray runs. Each RibbonItem
    ''' shows the entry's Title and carries the entry itself in Value; three entries give an array
    ''' of three items.
    ''' </summary>
    Private Sub LoadDataSets()
        ' The Shahnameh chapters are the first data set; the document host lists them.
        _dataSets(0) = New StoryLibrary().BuildEntries().Select(Function(entry) New RibbonItem With {.Text = entry.Title, .Value = entry}).ToArray()
        ' AddRange appends the same RibbonItem objects held in slot 0, so a change to one item
        ' shows in both places. Running this method twice would list every chapter twice, because
        ' the existing items are never cleared.
        DocumentControl.Chapters.Items.AddRange(_dataSets(0))
    End Sub

    ''' <summary>
    ''' Afterwards Gallery and the handler field point to one object, so state changed through
    ''' either name is shared.
    ''' </summary>
    Private Sub InitializeGalleries()
        Gallery = _galleryHandler
    End Sub

    Private Sub InitializeTrayIcon()
        _trayMenu = _trayMenuHandler
        ' The icon is set before Visible because a NotifyIcon with no Icon does not appear in the
        ' notification area even when visible.
        TrayNotify.Icon = Icon
        TrayNotify.Visible = True
    End Sub

    ''' <summary>
    ''' The progress display is hidden first, so the status bar opens showing only the version.
    ''' Application.ProductVersion comes from the assembly's version attributes.
    ''' </summary>
    Private Sub InitializeStatusBar()
        sp_HideProgress()
        lblversion.Text = Application.ProductVersion
    End Sub

    Private Sub ApplyFontSettings()
        FontOptions = _fontSettings
        ' Font is a reference type, so the print font and the text font are the same object, and
        ' disposing one leaves the other unusable.
        _printFont = _textFont
        cmbfonts.Text = _textFont.Name
        ' CStr formats with the current culture, so 10.5 points shows as "10.5" under one culture
        ' and "10,5" under another; anything that parses this text back must use the same culture.
        cmbsize.Text = CStr(_textFont.SizeInPoints)
    End Sub

    Private Sub ApplyColors()
        ' Color is a structure, so the print colour is a copy and later changes to the text colour
        ' do not reach it.
        _printColor = _textColor
        BackColor = _backgroundColor
    End Sub

    ''' <summary>
    ''' Sets the mode from the stored start-up value while selecting the Home tab. The two agree
    ''' only when that value is FormState.Home, which is what GetStartupState returns.
    ''' </summary>
    Private Sub RestoreWindowState()
        _formState = CType(_startupState, FormState)
        ParsRibbon.CurrentTabPage = Ribbon_Home
    End Sub

    ''' <summary>
    ''' The panels are laid out before right-to-left layout is applied, and later layout steps work
    ''' on that result.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ApplyPanelLayout()
        ApplyRightToLeft()
    End Sub

    Private Sub MainForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Hiding the icon on close removes it from the notification area at once, instead of
        ' leaving it there until the pointer passes over it.
        TrayNotify.Visible = False
    End Sub

    ''' <summary>
    ''' The window's mode follows the selected tab, and the routines that depend on the mode run
    ''' on each change.
    ''' </summary>
    Private Sub ParsRibbon_CurrentTabPageChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ParsRibbon.CurrentTabPageChanged
        ' Closing the backstage view first brings Main_Container back before the new tab's layout
        ' is built.
        ShowBackstage(False)
        ' Only four tabs change the mode. Selecting Dictionaries or Knowledge keeps the previous
        ' mode, so the refresh steps below run with that older mode.
        If ParsRibbon.CurrentTabPage Is Ribbon_Home Then
            _formState = FormState.Home
        ElseIf ParsRibbon.CurrentTabPage Is Ribbon_Palayeshgar Then
            _formState = FormState.Refiner
        ElseIf ParsRibbon.CurrentTabPage Is Ribbon_Shahnameh Then
            _formState = FormState.Viewer
        ElseIf ParsRibbon.CurrentTabPage Is Ribbon_Names Then
            _formState = FormState.Names
        End If
        ' These four steps run after the mode is set because they act on the new mode. They run on
        ' every tab change, including tabs that leave the mode unchanged.
        UpdateRibbonCaptions()
        UpdateItemVisibility()
        InitializeLayout()
        RefreshStatusBar()
    End Sub

    ''' <summary>
    ''' Any click on the ribbon hides the backstage view, including clicks on the tab already
    ''' selected, which do not raise CurrentTabPageChanged.
    ''' </summary>
    Private Sub ParsRibbon_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles ParsRibbon.MouseClick
        ShowBackstage(False)
    End Sub

    ''' <summary>
    ''' Keeps the main container and the backstage view mutually exclusive. True hides
    ''' Main_Container and shows the backstage view, and False does the reverse.
    ''' </summary>
    Private Sub ShowBackstage(ByVal visible As Boolean)
        Main_Container.Visible = Not visible
        Backstage_Ribbon.Visible = visible
    End Sub

    ''' <summary>
    ''' Opens the print page of the backstage view. The slider is set up only on the first visit:
    ''' the flag is set before InitializeSlider runs, so later visits skip it even if that first
    ''' call threw.
    ''' </summary>
    Private Sub appprintpreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles appprintpreview.Click
        ShowBackstage(True)
        Backstage_Ribbon.CurrentPage = BACKSTAGEPAGE_PRINT
        If Not _isInitialized Then
            _isInitialized = True
            InitializeSlider()
        End If
    End Sub

    ''' <summary>
    ''' Serves both the ribbon button and the tray menu item. My.Forms returns the default
    ''' EditorForm instance, making a new one only if none exists or the last one was disposed, so
    ''' repeated clicks show the same window.
    ''' </summary>
    Private Sub btnpinglish_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnpinglish.Click, Tray_Pinglish.Click
        My.Forms.EditorForm.Show()
    End Sub

    ''' <summary>
    ''' Selecting the tab goes through the CurrentTabPage property, so any tab-change handling,
    ''' including the mode switch to Viewer, runs before the host is shown and raised above its
    ''' sibling controls.
    ''' </summary>
    Private Sub btnshahnameh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnshahnameh.Click
        ParsRibbon.CurrentTabPage = Ribbon_Shahnameh
        DocumentControl.Visible = True
        DocumentControl.BringToFront()
    End Sub

    ''' <summary>
    ''' Show makes a hidden form visible, setting Normal restores it from minimized, and Activate
    ''' moves input focus to it, so the order takes the window from hidden to focused.
    ''' </summary>
    Private Sub Tray_ShowMain_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Tray_ShowMain.Click
        Show()
        WindowState = FormWindowState.Normal
        Activate()
    End Sub

    ''' <summary>
    ''' Close raises FormClosed, whose handler hides the tray icon, so the icon does not outlive the
    ''' window.
    ''' </summary>
    Private Sub Tray_Exit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Tray_Exit.Click
        Close()
    End Sub

End Class
