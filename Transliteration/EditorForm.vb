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
    Friend WithEvents emoticon4 As System.Windows.Forms.Button
    Friend WithEvents emoticon9 As System.Windows.Forms.Button
    Friend WithEvents emoticon8 As System.Windows.Forms.Button
    Friend WithEvents emoticon7 As System.Windows.Forms.Button
    Friend WithEvents emoticon6 As System.Windows.Forms.Button
    Friend WithEvents emoticon5 As System.Windows.Forms.Button
    Friend WithEvents btnemoticon As System.Windows.Forms.ToolStripButton
    Friend WithEvents emoticon10 As System.Windows.Forms.Button
    Friend WithEvents emoticon11 As System.Windows.Forms.Button
    Friend WithEvents emoticon12 As System.Windows.Forms.Button
    Friend WithEvents FormFrameSkinner1 As Elegant.Ui.FormFrameSkinner
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents drpcopyparsi As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents btncopyparsi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnsettings As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel2 As Elegant.Ui.Panel
    Friend WithEvents btnclearpinglish As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnundo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnon As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnlhint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnpastelinglish As System.Windows.Forms.ToolStripDropDownButton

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
    ''' The editor's value: the Persian text it holds.
    ''' </summary>
    Public Function GetValue() As String
        Return txtparsi.Text
    End Function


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
