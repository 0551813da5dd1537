Imports System.Math
Imports System.Runtime.InteropServices.Marshal
Imports System.Array
Imports Elegant.Ui
Imports Elegant.Ui.Common

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private _isInitialized As Boolean = False
    ''' <summary>
    ''' The handlers built here receive this form before InitializeComponent has created its
    ''' controls.
    ''' </summary>
    Private _keyboardHookHandler As New KeyboardHookHandler(Me)
    Private _colorPicker As New ColorPicker()
    Private _trayMenuHandler As New TrayMenuHandler(Me)
    Private _settingsProvider As New SettingsProvider(Me)
    Private _scriptHelpers As New ScriptHelpers()
    ''' <summary>
    ''' GetStartupState runs as a field initializer, before the constructor body and
    ''' InitializeComponent, so the designer controls are still Nothing when it is called.
    ''' </summary>
    Private _startupState As Object = GetStartupState()
    Private _backgroundColor As Color = Color.White
    Private _activeIndex As Integer = 1
    Private _isDirty As Boolean = False
    Private _suggestionList As New Elegant.Ui.ListBox()
    ''' <summary>
    ''' Assigning a New object to a WithEvents field at declaration wires its Handles methods during
    ''' field initialization, before the constructor body runs.
    ''' </summary>
    Friend WithEvents KeyboardHook As New KBHook.KeyboardLowLevelHook()
    Private _textAnalysisHandler As New TextAnalysisHandler(Me)
    ''' <summary>
    ''' The bound 40 gives 41 slots, indices 0 to 40. Each slot is an inner RibbonItem array that
    ''' stays Nothing until it is filled.
    ''' </summary>
    Private _dataSets(40)() As RibbonItem
    Private _galleryHandler As New GalleryHandler()
    ''' <summary>
    ''' This matches the upper bound of _dataSets, not its length of 41.
    ''' </summary>
    Private _maxItems As Integer = 40
    Private _defaultText As String = ""
    Private _clipboardHelper As New ClipboardHelper()
    Private _fontSettings As New FontSettings()
    Private _statusBarControl As New StatusBarControl(Me)
    Private _dataSourceBinder As New DataSourceBinder(Me)
    Private _isTranslating As Boolean = False
    Private _isPrinting As Boolean = False
    Private _isPreviewing As Boolean = False
    Private _sourceText As String = ""
    Private _targetText As String = ""
    Private _viewMode As ViewMode = ViewMode.Normal
    Private PrinterConfig As New PrintSettings()
    Private _printTitle As String = ""
    Private _printHeader As Boolean = False
    Private _printFooter As Boolean = True
    Private _printMargin As Integer = 5
    Private _printDocument As New System.Drawing.Printing.PrintDocument()
    Private _pageCounter As Integer = 0
    Private PrintPreviewDialog1 As New System.Windows.Forms.PrintPreviewDialog()
    Private CurrentLine As Integer = 0
    Private _autoTranslate As Boolean = True
    Private _colorDialog As New Elegant.Ui.ColorDialog()
    Private _textFont As New Font("", 12.0!, FontStyle.Regular, GraphicsUnit.Point)
    Private _textColor As Color = Color.Black
    Friend WithEvents PopupEvents As New PopupHandler()
    Friend WithEvents PrintPreviewEvents As New PrintPreviewHandler()
    Friend WithEvents ProjectEvents As New ProjectHost()
    Friend WithEvents MenuEvents As New MenuHandler(Me)
    Private _translationState As New TranslationState()

    Public Sub New()
        Elegant.Ui.RibbonLicenser.LicenseKey = ""
        InitializeComponent()
        With _translationState
            .Enabled = True
        End With
        _translationState.Initialize()
        ' The public names hold the same helpers as the private fields.
        Scripts = _scriptHelpers
        ClipboardManager = _clipboardHelper
        TextAnalysis = _textAnalysisHandler
        Translation = _translationState
        ' These steps run after InitializeComponent, so the designer controls exist by the time
        ' the settings, galleries, tray icon and status bar are set up.
        LoadSettings()
        LoadDataSets()
        InitializeGalleries()
        InitializeTrayIcon()
        InitializeStatusBar()
        ApplyFontSettings()
        ApplyColors()
        RestoreWindowState()
    End Sub
End Class
