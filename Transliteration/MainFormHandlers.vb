''' <summary>
''' Helpers that the main window creates for itself. Each keeps the window it serves.
''' </summary>
Public Class KeyboardHookHandler
    Private ReadOnly _owner As MainForm

    Public Sub New(ByVal owner As MainForm)
        _owner = owner
    End Sub
End Class

Public Class TrayMenuHandler
    Private ReadOnly _owner As MainForm

    Public Sub New(ByVal owner As MainForm)
        _owner = owner
    End Sub
End Class

Public Class SettingsProvider
    Private ReadOnly _owner As MainForm

    Public Sub New(ByVal owner As MainForm)
        _owner = owner
    End Sub

    ''' <summary>
    ''' True when the settings are locked by the provider, so the user-settings dialog is not shown.
    ''' </summary>
    Public Property Locked As Boolean
End Class

Public Class TextAnalysisHandler
    Private ReadOnly _owner As MainForm

    Public Sub New(ByVal owner As MainForm)
        _owner = owner
    End Sub
End Class

''' <summary>
''' Repaints the main window's status bar.
''' </summary>
Public Class StatusBarControl
    Private ReadOnly _owner As MainForm

    Public Sub New(ByVal owner As MainForm)
        _owner = owner
    End Sub

    Public Sub Refresh()
        _owner.StatusBar1.Refresh()
    End Sub
End Class

Public Class DataSourceBinder
    Private ReadOnly _owner As MainForm

    Public Sub New(ByVal owner As MainForm)
        _owner = owner
    End Sub

    ''' <summary>
    ''' True while the binder is loading data, so no dialog may open over it.
    ''' </summary>
    Public Property IsBusy As Boolean
End Class

Public Class MenuHandler
    Private ReadOnly _owner As MainForm

    Public Sub New(ByVal owner As MainForm)
        _owner = owner
    End Sub
End Class

Public Class GalleryHandler
End Class

Public Class ColorPicker
End Class

Public Class FontSettings
End Class

Public Class EntryItem
End Class

Public Class PrintPreviewHandler
End Class

''' <summary>
''' Keeps the window that owns a popup.
''' </summary>
Public Class PopupHandler
    Public Property OwnerForm As Form
End Class

''' <summary>
''' Lays out the document host from the data sets for the window's Editor and Refiner modes.
''' </summary>
Public Class LayoutManager
    Private ReadOnly _host As ProjectHost
    Private ReadOnly _dataSets()() As RibbonItem
    Private ReadOnly _owner As MainForm

    Public Sub New(ByVal host As ProjectHost, ByVal dataSets()() As RibbonItem, ByVal owner As MainForm)
        _host = host
        _dataSets = dataSets
        _owner = owner
    End Sub
End Class

''' <summary>
''' Whether the text is translated as it is typed.
''' </summary>
Public Class TranslationState
    Public Property Enabled As Boolean

    ''' <summary>
    ''' Nothing is pending when the window starts: the state holds only whether translation is on.
    ''' </summary>
    Public Sub Initialize()
    End Sub
End Class

''' <summary>
''' One item of a data set: its text as shown, and the value behind it.
''' </summary>
Public Class RibbonItem
    Public Property Text As String
    Public Property Value As Object

    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class
