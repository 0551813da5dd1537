' Keeps MainForm's state: fields for the print preview dialog, colour dialog, command font and
' colour, bottom page count, search button choice and bookmark list, each read and written through
' fup_/sup_ pairs. The search button choice is stored in My.Settings as a number from 1 to 6 by
' sup_BtnTextEdit, and sp_SearchButtonSelection turns it back into a FormState; fup_BtnTextEdit
' and fp_SearchButtonSelection reflect a newly stored choice only after that method runs. Other
' methods read a registry flag, match the keyboard toggle to its setting, hide the progress
' display and report which ribbon tab is current. Shared helpers at the end wrap most of the
' control and settings lookups.
Imports KBHook
Imports RegistryUtils

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The FormState behind the search button. It is read by fup_BtnTextEdit and
    ''' fp_SearchButtonSelection, and set here by sp_SearchButtonSelection.
    ''' </summary>
    Private _searchButtonState As FormState
    ''' <summary>
    ''' Searched by fpBookmark_Find_Shahname, which treats Nothing as an empty list.
    ''' </summary>
    Private _shahnameBookmarks() As String

    Private _bottomFormPages As Integer
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this hook's events. Assigning a new object to the
    ''' field moves those handlers to it.
    ''' </summary>
    Private WithEvents KHOOK As KeyboardLowLevelHook
    Private WithEvents RegMonitor_QuickTranslate As RegistryMonitor

    Private _prnPreviewDialog As PrintPreviewDialog

    Public Sub sup_PrnPreviewDialog(ByVal as_PrnPreviewDialog As PrintPreviewDialog)
        _prnPreviewDialog = as_PrnPreviewDialog
    End Sub

    Public Function fup_BottomFormPages() As Integer

        Return _bottomFormPages
    End Function

    Public Sub sup_BottomFormPages(ByVal as_BottomFormPages As Integer)
        _bottomFormPages = as_BottomFormPages
    End Sub

    Private _selectedColorDialog As Elegant.Ui.ColorDialog

    Public Function fup_ColorDialog() As Elegant.Ui.ColorDialog
        Return _selectedColorDialog
    End Function

    Public Sub sup_ColorDialog(ByVal as_ColorDialog As Elegant.Ui.ColorDialog)
        _selectedColorDialog = as_ColorDialog
    End Sub

    Private _commandFont As Font

    Public Function fup_CommandFont() As Font
        Return _commandFont
    End Function

    Public Sub sup_CommandFont(ByVal as_CommandFont As Font)
        _commandFont = as_CommandFont
    End Sub

    Private _commandColor As Color

    Public Function fup_CommandColor() As Color
        Return _commandColor
    End Function

    Public Sub sup_CommandColor(ByVal as_CommandColor As Color)
        _commandColor = as_CommandColor
    End Sub

    ''' <summary>
    ''' Fills in OwnerForm on read if it is still Nothing, so every caller gets a handler owned by
    ''' this form. An owner that is already set is kept.
    ''' </summary>
    Public Function fup_SearchUtility() As PopupHandler
        If Me.SearchUtility.OwnerForm Is Nothing Then
            Me.SearchUtility.OwnerForm = Me
        End If

        Return Me.SearchUtility

    End Function

    ''' <summary>
    ''' OwnerForm is left as it is. A handler with no owner gets this form on the next
    ''' fup_SearchUtility call.
    ''' </summary>
    Public Sub sup_SearchUtility(ByVal as_SearchUtility As PopupHandler)
        Me.SearchUtility = as_SearchUtility
    End Sub


    ''' <summary>
    ''' Returns the value in memory, not the stored setting.
    ''' </summary>
    Public Function fup_BtnTextEdit() As FormState
        Return Me._searchButtonState
    End Function

    ''' <summary>
    ''' Writes 1 to 6 in the same order that sp_SearchButtonSelection reads back, so the two tables
    ''' must stay in step. A FormState not listed stores 0. Only the stored setting changes here;
    ''' _searchButtonState is set from it in sp_SearchButtonSelection.
    ''' </summary>
    Public Sub sup_BtnTextEdit(ByVal as_BtnTextEdit As FormState)
        Dim ButtonIndex As Integer = 0

        Select Case as_BtnTextEdit
            Case FormState.TITLE
                ButtonIndex = 1

            Case FormState.ACCURACY
                ButtonIndex = 2

            Case FormState.DOMAIN
                ButtonIndex = 3

            Case FormState.WORDS
                ButtonIndex = 4

            Case FormState.AUTHOR
                ButtonIndex = 5

            Case FormState.TOPIC
                ButtonIndex = 6

        End Select

        ' For example, FormState.AUTHOR stores 5. The setting is saved at once, so the choice
        ' lasts after the program closes.
        SetSearchButtonIndex(My.Settings, ButtonIndex)
        SaveSettings(My.Settings)
    End Sub

    ''' <summary>
    ''' Same numbering as sup_BtnTextEdit. Returns 0 when _searchButtonState matches none of the
    ''' listed states.
    ''' </summary>
    Public Function fp_SearchButtonSelection() As Integer
        Dim R As Integer = 0

        Select Case Me._searchButtonState

            Case FormState.TITLE
                R = 1
            Case FormState.ACCURACY
                R = 2
            Case FormState.DOMAIN
                R = 3
            Case FormState.WORDS
                R = 4
            Case FormState.AUTHOR
                R = 5
            Case FormState.TOPIC
                R = 6

        End Select


        Return R
    End Function

    ''' <summary>
    ''' A positive Index overrides the stored setting. Any value above 6 or below 0 is reset to 1
    ''' and saved. A value of 0 passes that check but matches no case, so _searchButtonState keeps
    ''' its current value.
    ''' </summary>
    Private Sub sp_SearchButtonSelection(Optional ByVal Index As Integer = -1)
        ' With the default Index of -1, the stored value decides. For example, a stored 4 gives
        ' WORDS.
        Dim ButtonIndex As Integer = GetSearchButtonIndex(My.Settings)

        ' An override from Index is used for this call only. It is not written back unless the
        ' range check below replaces it.
        If Index > 0 Then
            ButtonIndex = Index
        End If

        ' For example, a stored 9 becomes 1, which is saved, and the state becomes TITLE.
        If ButtonIndex < 0 Or ButtonIndex > 6 Then
            ButtonIndex = 1
            SetSearchButtonIndex(My.Settings, ButtonIndex)
            My.Settings.Save()
        End If

        Select Case ButtonIndex

            Case 1
                Me._searchButtonState = FormState.TITLE
            Case 2
                Me._searchButtonState = FormState.ACCURACY
            Case 3
                Me._searchButtonState = FormState.DOMAIN
            Case 4
                Me._searchButtonState = FormState.WORDS
            Case 5
                Me._searchButtonState = FormState.AUTHOR
            Case 6
                Me._searchButtonState = FormState.TOPIC
        End Select


    End Sub

    Public Function fp_Reg_AsnadTarikhiCheckState() As Boolean
        Dim reg As Integer

        Try

            ' A missing AsnadTarikhi value reads as 0 and gives False; any nonzero value gives
            ' True. Any exception, such as a value CInt cannot convert, also gives False.
            reg = GetCheckStateValue(GetRegistrySettings())

            If reg = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns a Boolean despite the sp_ prefix. It copies My.Settings.Keyboard onto btnkeyboard's
    ''' Checked state and returns the same value, so calling it brings the toggle back in line with
    ''' the setting.
    ''' </summary>
    Public Function sp_Can_Search_with_Keyboard() As Boolean
        Dim R As Boolean
        Dim KeyboardOn As Boolean = My.Settings.Keyboard

        If Not KeyboardOn Then
            SetChecked(GetKeyboardButton(Me), False)
            R = False
        Else
            SetChecked(GetKeyboardButton(Me), True)
            R = True
        End If

        Return R
    End Function

    ''' <summary>
    ''' If _shahnameBookmarks is Nothing, reading its Length throws, the exception is caught, and
    ''' the result is False. Nothing entries are skipped.
    ''' </summary>
    Public Function fpBookmark_Find_Shahname(ByVal as_Sender_Text As String) As Boolean
        Dim IsFind As Boolean
        Dim ARR() As String
        Dim li_item As String = Nothing
        Dim I As Integer
        Try
            ARR = Me._shahnameBookmarks
            ' An empty array runs no passes and leads to False.
            For I = 0 To ARR.Length - 1
                li_item = ARR(I)

                If li_item IsNot Nothing Then
                    ' VB string = follows Option Compare: exact under Binary, case-insensitive
                    ' under Text.
                    IsFind = as_Sender_Text = li_item

                    If IsFind Then
                        Return True
                    End If
                End If
            Next I

        Catch ex As Exception
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Hides the status pane, label and bar. The bar's value is left unchanged.
    ''' </summary>
    Public Sub sp_HideProgress()
        SetVisible(GetProgressPanel(Me), False)
        SetVisible(Palayesh_Lblprogress, False)
        SetVisible(GetProgressBar(Me), False)
    End Sub

    Public Function fp_Is_MainTab_Visible() As Boolean
        If GetCurrentTabPage(GetMainRibbon(Me)) Is GetMainTabPage(Me) Then
            Return True
        End If
        Return False
    End Function

    Public Function fp_Is_Knowledge_Visible() As Boolean
        ' All three comparisons read ParsRibbon, because GetMainRibbon returns it. The last two
        ' both test for Ribbon_Knowledge, so the result is True when either Ribbon_Dictionaries or
        ' Ribbon_Knowledge is current. Or evaluates every operand.
        If GetCurrentTabPage(GetMainRibbon(Me)) Is GetSearchTabPage(Me) Or GetCurrentTabPage(ParsRibbon) Is GetKnowledgeTabPage(Me) Or ParsRibbon.CurrentTabPage Is Ribbon_Knowledge Then
            Return True
        End If
        Return False
    End Function

    Public Function fp_Is_Bookmarktab_Visible() As Boolean
        ' The bookmark tab here is Ribbon_Shahnameh.
        Return GetMainRibbon(Me).CurrentTabPage Is GetBookmarkTabPage(Me)
    End Function

    Public Function fp_Is_Ariz_Visible() As Boolean
        ' The Ariz tab here is Ribbon_Names.
        Return GetMainRibbon(Me).CurrentTabPage Is GetArizTabPage(Me)
    End Function

    Public Sub sp_SetBottomPages_Control_Visible(ByVal IsVisible As Boolean)

        ' The Shahnameh tab is shown or hidden only while SplitContainer2 is visible: IsVisible
        ' True hides it and False shows it.
        If IsBottomPagesVisible(Me) Then
            SetVisible(GetBookmarkTabPage(Me), Not IsVisible)
        End If

        ' Runs on every call. Setting Parent takes SplitContainer2 out of its current container
        ' and puts it into SplitContainer1.Panel2.
        GetBottomPagesControl(Me).Parent = GetBottomPagesHost(Me)

        GetBookmarkTabPage(Me).Dock = DockStyle.None

    End Sub


    ''' <summary>
    ''' The helpers below take the form or settings as arguments, so each control or setting name
    ''' appears in one place.
    ''' </summary>
    Private Shared Sub SetSearchButtonIndex(ByVal settings As My.MySettings, ByVal index As Integer)
        settings.SearchButtonIndex = index
    End Sub

    Private Shared Function GetSearchButtonIndex(ByVal settings As My.MySettings) As Integer
        Return settings.SearchButtonIndex
    End Function

    Private Shared Sub SaveSettings(ByVal settings As My.MySettings)
        settings.Save()
    End Sub

    Private Shared Function GetRegistrySettings() As Microsoft.Win32.RegistryKey
        Return Application.UserAppDataRegistry
    End Function

    Private Shared Function GetCheckStateValue(ByVal key As Microsoft.Win32.RegistryKey) As Integer
        ' GetValue returns the default 0 when the value is missing. CInt throws on a value it
        ' cannot convert, and the caller's Catch handles that.
        Return CInt(key.GetValue("AsnadTarikhi", 0))
    End Function

    Private Shared Sub SetChecked(ByVal button As Elegant.Ui.ToggleButton, ByVal value As Boolean)
        button.Checked = value
    End Sub

    Private Shared Function GetKeyboardButton(ByVal form As MainForm) As Elegant.Ui.ToggleButton
        Return form.btnkeyboard
    End Function

    Private Shared Sub SetVisible(ByVal item As Control, ByVal visible As Boolean)
        item.Visible = visible
    End Sub

    ''' <summary>
    ''' StatusBarPane2 is the pane that holds the progress display.
    ''' </summary>
    Private Shared Function GetProgressPanel(ByVal form As MainForm) As Control
        Return form.StatusBarPane2
    End Function

    Private Shared Function GetProgressBar(ByVal form As MainForm) As Control
        Return form.Palayesh_Progress
    End Function

    Private Shared Function GetCurrentTabPage(ByVal ribbon As Elegant.Ui.Ribbon) As Elegant.Ui.RibbonTabPage
        Return ribbon.CurrentTabPage
    End Function

    Private Shared Function GetMainRibbon(ByVal form As MainForm) As Elegant.Ui.Ribbon
        Return form.ParsRibbon
    End Function

    Private Shared Function GetMainTabPage(ByVal form As MainForm) As Elegant.Ui.RibbonTabPage
        Return form.Ribbon_Home
    End Function

    Private Shared Function GetSearchTabPage(ByVal form As MainForm) As Elegant.Ui.RibbonTabPage
        Return form.Ribbon_Dictionaries
    End Function

    Private Shared Function GetKnowledgeTabPage(ByVal form As MainForm) As Elegant.Ui.RibbonTabPage
        Return form.Ribbon_Knowledge
    End Function

    Private Shared Function GetBookmarkTabPage(ByVal form As MainForm) As Elegant.Ui.RibbonTabPage
        Return form.Ribbon_Shahnameh
    End Function

    Private Shared Function GetArizTabPage(ByVal form As MainForm) As Elegant.Ui.RibbonTabPage
        Return form.Ribbon_Names
    End Function

    ''' <summary>
    ''' The visibility of SplitContainer2 is used as the test for whether the bottom pages are
    ''' shown.
    ''' </summary>
    Private Shared Function IsBottomPagesVisible(ByVal form As MainForm) As Boolean
        Return form.SplitContainer2.Visible
    End Function

    Private Shared Function GetBottomPagesControl(ByVal form As MainForm) As Control
        Return form.SplitContainer2
    End Function

    Private Shared Function GetBottomPagesHost(ByVal form As MainForm) As Control
        Return form.SplitContainer1.Panel2
    End Function

End Class
