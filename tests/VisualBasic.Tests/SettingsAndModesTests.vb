Imports System.Configuration
Imports System.Reflection
Imports System.Windows.Forms
Imports Transliteration
Imports Settings = Transliteration.My.MySettings

' The main window's settings and modes. Mono's settings provider puts user.config under
' LocalApplicationData, which is XDG_DATA_HOME when set, so this run keeps it in a temporary folder
' that each test empties. A provider fixes its folder when first used, so the settings get a new one.
Public Class SettingsAndModesTests
    Implements IDisposable

    ''' <summary>
    ''' The process id in the folder name keeps concurrent test runs from sharing one settings file.
    ''' </summary>
    Private Shared ReadOnly UserFolder As String = Path.Combine(Path.GetTempPath(), "transliteration-settings-" & Process.GetCurrentProcess().Id)

    Shared Sub New()
        ' XDG_DATA_HOME must be set before the provider is created and used, since the provider
        ' fixes its folder on first use.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", UserFolder)
        Dim provider As New LocalFileSettingsProvider()
        provider.Initialize("LocalFileSettingsProvider", New Specialized.NameValueCollection())
        ' The new provider replaces any existing ones, and every property is pointed at it, so
        ' each save and reload goes through the temporary folder.
        Settings.Default.Providers.Clear()
        Settings.Default.Providers.Add(provider)
        For Each setting As SettingsProperty In Settings.Default.Properties
            setting.Provider = provider
        Next
    End Sub

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with the folder removed and
    ''' the in-memory values reloaded, which drops anything an earlier test set.
    ''' </summary>
    Public Sub New()
        Dispose()
        Settings.Default.Reload()
    End Sub

    ''' <summary>
    ''' Also run by xUnit after each test, so no settings file outlives the test that wrote it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Directory.Exists(UserFolder) Then Directory.Delete(UserFolder, True)
    End Sub

    ' The index as saved: the value in memory is spoiled first, so only the file can bring it back.
    Private Shared Function SavedIndex() As Integer
        Settings.Default.SearchButtonIndex = -99
        Settings.Default.Reload()
        Return Settings.Default.SearchButtonIndex
    End Function

    Private Shared Function Field(form As MainForm, name As String) As Object
        ' The field is read by name; if it is renamed, GetField returns Nothing and the call
        ' throws.
        Return GetType(MainForm).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
    End Function

    ' A control's own Visible flag (Mono's field); the Visible property also asks the parents.
    Private Shared Function OwnVisible(item As Control) As Boolean
        Return CBool(GetType(Control).GetField("is_visible", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(item))
    End Function

    <Fact>
    Public Sub SearchFieldChoiceIsKeptAcrossARestart()
        Using form As New MainForm()
            form.Show()
            form.sup_BtnTextEdit(FormState.AUTHOR)
        End Using
        ' Disposing the form must already have saved the setting to disk.
        Assert.NotEmpty(Directory.GetFiles(UserFolder, "user.config", SearchOption.AllDirectories))
        ' The value in memory is changed and then reloaded, so the second form can only find
        ' AUTHOR through the saved file.
        Settings.Default.SearchButtonIndex = 1
        Settings.Default.Reload()
        Using form As New MainForm()
            form.Show()
            Assert.Equal(FormState.AUTHOR, form.fup_BtnTextEdit())
            ' 5 is AUTHOR's index, as the next test's data shows.
            Assert.Equal(5, form.fp_SearchButtonSelection())
        End Using
    End Sub

    <Theory>
    <InlineData(FormState.TITLE, 1), InlineData(FormState.ACCURACY, 2), InlineData(FormState.DOMAIN, 3)>
    <InlineData(FormState.WORDS, 4), InlineData(FormState.AUTHOR, 5), InlineData(FormState.TOPIC, 6)>
    <InlineData(FormState.Names, 0)>
    Public Sub EachSearchFieldStoresItsIndex(state As FormState, index As Integer)
        Using form As New MainForm()
            form.Show()
            form.sup_BtnTextEdit(state)
            Assert.Equal(index, SavedIndex())
        End Using
    End Sub

    ' The form starts on DOMAIN (3); reading the stored value again gives the field and the file.
    <Theory>
    <InlineData(9, FormState.TITLE, 1), InlineData(-3, FormState.TITLE, 1), InlineData(0, FormState.DOMAIN, 0)>
    Public Sub StoredIndexOutOfRangeIsResetAndZeroKeepsTheField(stored As Integer, field As FormState, saved As Integer)
        ' Index 3 is DOMAIN, the field the form starts on before the stored value is replaced.
        Settings.Default.SearchButtonIndex = 3
        Using form As New MainForm()
            form.Show()
            Settings.Default.SearchButtonIndex = stored
            Settings.Default.Save()
            ' The method is private and takes an optional parameter, so it is invoked by
            ' reflection with Type.Missing.
            GetType(MainForm).GetMethod("sp_SearchButtonSelection", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {Type.Missing})
            Assert.Equal(field, form.fup_BtnTextEdit())
            ' Out of range, 9 and -3 both reset the field to TITLE and save 1; 0 leaves the field
            ' on DOMAIN and keeps 0 as the saved value.
            Assert.Equal(saved, SavedIndex())
        End Using
    End Sub

    <Theory>
    <InlineData(True), InlineData(False)>
    Public Sub KeyboardToggleFollowsTheStoredSetting(keyboardOn As Boolean)
        Settings.Default.Keyboard = keyboardOn
        Settings.Default.Save()
        ' The in-memory value is set the other way and then reloaded, so the form can only take
        ' its value from the file.
        Settings.Default.Keyboard = Not keyboardOn
        Settings.Default.Reload()
        Using form As New MainForm()
            form.Show()
            Assert.Equal(keyboardOn, form.btnkeyboard.Checked)
            form.btnkeyboard.Checked = Not keyboardOn
            ' Asking whether searching by keyboard is allowed applies the stored setting again,
            ' putting the button back after the manual toggle.
            Assert.Equal(keyboardOn, form.sp_Can_Search_with_Keyboard())
            Assert.Equal(keyboardOn, form.btnkeyboard.Checked)
        End Using
    End Sub

    ' Nothing deletes the value; a text value fails to read.
    <Theory>
    <InlineData(7, True), InlineData(0, False), InlineData(Nothing, False), InlineData("checked", False)>
    Public Sub StoredCheckStateComesFromTheUserRegistryKey(value As Object, expected As Boolean)
        Dim key = Application.UserAppDataRegistry
        Try
            ' 7 reads as checked and 0 as unchecked.
            If value Is Nothing Then key.DeleteValue("AsnadTarikhi", False) Else key.SetValue("AsnadTarikhi", value)
            Using form As New MainForm()
                form.Show()
                Assert.Equal(expected, form.fp_Reg_AsnadTarikhiCheckState())
            End Using
        Finally
            ' The registry value is deleted in Finally so later tests and runs start without it.
            key.DeleteValue("AsnadTarikhi", False)
        End Try
    End Sub

    ' Switching to each tab sets the mode, puts the caption (the string id, from the stand-in) on
    ' the mode's tab, hides or keeps the two tool items, builds a layout manager for Refiner only,
    ' marks the host ready and refreshes the status bar except in Home.
    <Theory>
    <InlineData("Ribbon_Home", FormState.Home, "Ribbon_Home", True, False)>
    <InlineData("Ribbon_Palayeshgar", FormState.Refiner, "Ribbon_Palayeshgar", True, True)>
    <InlineData("Ribbon_Shahnameh", FormState.Viewer, "", True, True)>
    <InlineData("Ribbon_Names", FormState.Names, "Ribbon_Names", False, True)>
    Public Sub EachTabSetsItsMode(tabName As String, mode As FormState, captionTab As String, hidden As Boolean, refreshed As Boolean)
        Using form As New MainForm()
            form.Show()
            Dim tab = form.ParsRibbon.TabPages(tabName)
            ' Another tab is selected first so that selecting the target tab below is a real
            ' change; for Home, Names is used.
            form.ParsRibbon.SelectedTab = If(tab Is form.Ribbon_Home, form.Ribbon_Names, form.Ribbon_Home)
            For Each page As TabPage In form.ParsRibbon.TabPages
                ' Captions are reset to the tab names so that a caption changed by the switch can
                ' be told apart.
                page.Text = page.Name
            Next
            form.btnfasttranslate.Visible = True
            form.btntextanalyse.Visible = True
            form.DocumentControl.Enabled = False
            ' The current layout manager is kept so its identity can be compared after the switch.
            Dim layout = form._layoutManager
            Dim refreshes = 0
            ' Each Invalidated event on the status bar counts as one refresh.
            AddHandler form.StatusBar1.Invalidated, Sub(s, e) refreshes += 1
            form.ParsRibbon.SelectedTab = tab
            Assert.Equal(mode, CType(Field(form, "_formState"), FormState))
            For Each page As TabPage In form.ParsRibbon.TabPages
                ' In Viewer mode captionTab is empty, so every tab keeps its name as its caption.
                Assert.Equal(If(page.Name = captionTab, "20400", page.Name), page.Text)
            Next
            Assert.Equal({Not hidden, Not hidden}, {OwnVisible(form.btnfasttranslate), OwnVisible(form.btntextanalyse)})
            Assert.Equal(mode = FormState.Refiner, layout IsNot form._layoutManager)
            Assert.True(form.DocumentControl.Enabled)
            Assert.Equal(refreshed, refreshes > 0)
        End Using
    End Sub

    <Fact>
    Public Sub TabQueriesProgressAndBottomPages()
        Using form As New MainForm()
            form.Show()
            For Each page As TabPage In form.ParsRibbon.TabPages
                form.ParsRibbon.SelectedTab = page
                ' For each selected tab, exactly the query for that tab reports true.
                Assert.Equal(page Is form.Ribbon_Home, form.fp_Is_MainTab_Visible())
                Assert.Equal(page Is form.Ribbon_Dictionaries OrElse page Is form.Ribbon_Knowledge, form.fp_Is_Knowledge_Visible())
                Assert.Equal(page Is form.Ribbon_Shahnameh, form.fp_Is_Bookmarktab_Visible())
                Assert.Equal(page Is form.Ribbon_Names, form.fp_Is_Ariz_Visible())
            Next
            Assert.False(OwnVisible(form.StatusBarPane2) Or OwnVisible(form.Palayesh_Lblprogress) Or OwnVisible(form.Palayesh_Progress))
            form.Ribbon_Shahnameh.Visible = False
            ' With the bottom pages hidden, SplitContainer2 moves into the second panel of
            ' SplitContainer1, and the Shahnameh tab, hidden just before, is shown again with no
            ' docking.
            form.sp_SetBottomPages_Control_Visible(False)
            Assert.Same(form.SplitContainer1.Panel2, form.SplitContainer2.Parent)
            Assert.True(OwnVisible(form.Ribbon_Shahnameh))
            Assert.Equal(DockStyle.None, form.Ribbon_Shahnameh.Dock)
        End Using
    End Sub

    <Fact>
    Public Sub LoadLaysOutThePanelsRightToLeft()
        Using form As New MainForm()
            form.Show()
            Dim parts As Control() = {form.shadowpanel, form.Second_Container, form.DocumentControl, form.Panelkeyboadparent}
            Assert.All(parts, Sub(c) Assert.Same(form.Main_Container, c.Parent))
            Dim order = parts.Select(Function(c) form.Main_Container.Controls.GetChildIndex(c)).ToArray()
            ' The panels must sit in Main_Container in the same order as the array, lowest child
            ' index first.
            Assert.Equal(order.OrderBy(Function(i) i), order)
            Assert.Equal(RightToLeft.Yes, form.Second_Container.Controls(0).RightToLeft)
        End Using
    End Sub

    ' The stand-in loads no cipher, so the dialog never opens and no setting changes.
    <Fact>
    Public Sub UserSettingsDialogStaysBehindItsGate()
        Using form As New MainForm()
            form.Show()
            form.ApplyUserSettings()
            Assert.Empty(Application.OpenForms.OfType(Of AuditWindow)())
            ' The active index stays 1 and ShowPrompt stays True, and since nothing was saved, the
            ' settings folder removed by the constructor does not come back.
            Assert.Equal(1, CInt(Field(form, "_activeIndex")))
            Assert.True(Settings.Default.ShowPrompt)
            Assert.False(Directory.Exists(UserFolder))
        End Using
    End Sub
End Class
