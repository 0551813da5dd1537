Option Explicit On
Imports App.Crypto

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditorForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The return is a Short. Its high-order bit is set while the key is down, and its low-order
    ''' bit shows the toggle state, as for Caps Lock.
    ''' </summary>
    Declare Function GetKeyState Lib "user32" Alias "GetKeyState" _
     (ByVal virtualKey As Integer) As Short

    Private _components As System.ComponentModel.IContainer
    Friend WithEvents _emoticon4Button As System.Windows.Forms.Button
    Friend WithEvents _emoticon9Button As System.Windows.Forms.Button
    Friend WithEvents _emoticon8Button As System.Windows.Forms.Button
    Friend WithEvents _emoticon7Button As System.Windows.Forms.Button
    Friend WithEvents _emoticon6Button As System.Windows.Forms.Button
    Friend WithEvents _emoticon5Button As System.Windows.Forms.Button
    Friend WithEvents _emoticonsButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _emoticon10Button As System.Windows.Forms.Button
    Friend WithEvents _emoticon11Button As System.Windows.Forms.Button
    Friend WithEvents _emoticon12Button As System.Windows.Forms.Button
    Friend WithEvents _frameSkinner As Elegant.Ui.FormFrameSkinner
    Friend WithEvents _mainPanel As System.Windows.Forms.Panel
    Friend WithEvents _copyParsiDropDown As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents _copyParsiMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _copyHtmlParsiMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _settingsButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _separator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _editorPanel As Elegant.Ui.Panel
    Friend WithEvents _deleteButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _undoButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _thirdToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents _helpButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _separator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _hintButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _sendToWindowDropDown As System.Windows.Forms.ToolStripDropDownButton

    ''' <summary>
    ''' These helpers are also created by field initializers, so they exist before
    ''' InitializeComponent runs. Handlers raised during designer setup can use them.
    ''' </summary>
    Private _converter As ScriptHelpers = New ScriptHelpers
    Private _historyManager As HistoryStore = New HistoryStore
    Private Const _maxItems As Integer = 20
    Public _pageText As String
    Private _dataStore As StringEncryptor = New StringEncryptor
    ''' <summary>
    ''' The bound 17 is the upper index, so this array holds 18 chars, indexes 0 through 17.
    ''' </summary>
    Dim _charBuffer(17) As Char
    ''' <summary>
    ''' These flags are public fields that start as False. Other code can read and set them
    ''' directly.
    ''' </summary>
    Public _isModified, _isReady, _isLoaded, _isLocked As Boolean
    Private _clipboard As ClipboardHelper = New ClipboardHelper
    ''' <summary>
    ''' These are field initializers, so they run before the body of New. Every caption text is
    ''' therefore already set when InitializeComponent builds the controls.
    ''' </summary>
    Dim _titleText As String = CipherKeyLoader.DecodeString(10528)
    Dim _saveText As String = CipherKeyLoader.DecodeString(10532)
    Dim _copyText As String = CipherKeyLoader.DecodeString(10536)
    Dim _pasteText As String = CipherKeyLoader.DecodeString(10540)
    Dim _deleteText As String = CipherKeyLoader.DecodeString(10544)
    Dim _undoText As String = CipherKeyLoader.DecodeString(10548)
    Dim _topmostText As String = CipherKeyLoader.DecodeString(10552)
    Dim _helpText As String = CipherKeyLoader.DecodeString(10556)
    Dim _emoticonsText As String = CipherKeyLoader.DecodeString(10560)
    Dim _settingsText As String = CipherKeyLoader.DecodeString(10564)
    Dim _hintText As String = CipherKeyLoader.DecodeString(10568)
    Dim _sendText As String = CipherKeyLoader.DecodeString(10572)
    Dim _closeText As String = CipherKeyLoader.DecodeString(10576)
    Dim _copyHtmlText As String = CipherKeyLoader.DecodeString(10580)
    Dim _fontText As String = CipherKeyLoader.DecodeString(10584)
    Dim _fontSizeText As String = CipherKeyLoader.DecodeString(10588)
    Dim _windowText As String = CipherKeyLoader.DecodeString(10592)
    Dim _pinglishText As String = CipherKeyLoader.DecodeString(10596)
    Dim _persianText As String = CipherKeyLoader.DecodeString(10600)
    Dim _captionText As String = CipherKeyLoader.DecodeString(10604)
    Private _emoticonIndex As EmoticonIndex = New EmoticonIndex
    Private _emoticonImages As ImageList = New ImageList


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub


    ''' <summary>
    ''' The components container is released only when disposing is True. On the finalizer path the
    ''' managed objects it holds may already have been finalized.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(
ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (_components Is Nothing) Then
                    _components.Dispose()
                End If
            End If
        Finally
            ' This sits in Finally so the base form's cleanup still runs if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
