Imports System.Windows.Forms
Imports Transliteration

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The main window as the program builds it, shown under the test's display.
Public Class MainWindowTests

    ''' <summary>
    ''' The tests in this assembly run one at a time because they share Application.OpenForms and
    ''' the display.
    ''' </summary>
    <Fact>
    Public Sub MainWindowShowsItsTabsAndSwitchesBetweenThem()
        Using form As New MainForm()
            form.Show()
            ' The tab names are compared in order, so adding, removing or reordering a ribbon tab
            ' changes this expectation.
            Assert.Equal({"Ribbon_Home", "Ribbon_Dictionaries", "Ribbon_Knowledge", "Ribbon_Palayeshgar", "Ribbon_Shahnameh", "Ribbon_Names"},
                         form.ParsRibbon.TabPages.Cast(Of TabPage)().Select(Function(t) t.Name).ToArray())
            Assert.True(form.StatusBar1.Visible)
            Assert.True(form.TrayNotify.Visible)
            ' Setting SelectedTab must also move CurrentTabPage, which the other tests use to tell
            ' which tab is showing.
            form.ParsRibbon.SelectedTab = form.Ribbon_Names
            Assert.Same(form.Ribbon_Names, form.ParsRibbon.CurrentTabPage)
            ' The tray's exit item both disposes the form and hides the tray icon; both are
            ' checked after the click, while the Using block still holds the form.
            form.Tray_Exit.PerformClick()
            Assert.True(form.IsDisposed)
            Assert.False(form.TrayNotify.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub PinglishButtonAndTrayOpenTheEditor()
        Using form As New MainForm()
            form.Show()
            form.btnpinglish.PerformClick()
            ' Single fails if the button opened no editor or more than one.
            Dim editor = Application.OpenForms.OfType(Of EditorForm)().Single()
            Assert.True(editor.txtpinglish.Visible AndAlso editor.txtparsi.Visible)
            Assert.Equal({"ToolStrip1", "ToolStrip2", "ToolStrip3"}.OrderBy(Function(n) n),
                         {editor.ToolStrip1, editor.ToolStrip2, editor.ToolStrip3}.Select(Function(s) s.Name).OrderBy(Function(n) n))
            Assert.False(editor.pnlemoticons.Visible)
            editor.Close()
            ' After the first editor is closed, the tray item must open exactly one new editor.
            form.Tray_Pinglish.PerformClick()
            Assert.Single(Application.OpenForms.OfType(Of EditorForm)())
            ' The editor is closed so that the next test starts with no leftover EditorForm in
            ' Application.OpenForms.
            Application.OpenForms.OfType(Of EditorForm)().Single().Close()
        End Using
    End Sub

    <Fact>
    Public Sub ShahnamehButtonListsTheChaptersAndShowsTheChosenOne()
        Using form As New MainForm()
            form.Show()
            form.btnshahnameh.PerformClick()
            Assert.Same(form.Ribbon_Shahnameh, form.ParsRibbon.CurrentTabPage)
            Assert.True(form.DocumentControl.Visible)
            ' One list item per chapter, 71 in all, the same count that StoryLibrary.BuildEntries
            ' gives.
            Assert.Equal(71, form.DocumentControl.Chapters.Items.Count)
            ' Choosing a chapter must load its text into the viewer without any further call.
            form.DocumentControl.Chapters.SelectedIndex = 3
            Assert.Contains(CStr(ChrW(&H6F1)), form.DocumentControl.Viewer.Text)
            Assert.Contains("Goftarandarafarineshmardom line 1", form.DocumentControl.Viewer.Text)
        End Using
    End Sub
End Class
