''' <summary>
''' The main window's document host: the chapters of a data set on one side, the chosen one's text
''' beside them.
''' </summary>
Public Class ProjectHost
    Inherits UserControl

    Public ReadOnly Chapters As New System.Windows.Forms.ListBox()
    Public ReadOnly Viewer As New System.Windows.Forms.TextBox()

    Public Sub New()
        Chapters.Dock = DockStyle.Right
        Chapters.Width = 220
        Viewer.Dock = DockStyle.Fill
        Viewer.Multiline = True
        Viewer.ReadOnly = True
        Viewer.ScrollBars = ScrollBars.Vertical
        Viewer.RightToLeft = RightToLeft.Yes
        Controls.Add(Viewer)
        Controls.Add(Chapters)
        AddHandler Chapters.SelectedIndexChanged, AddressOf OnChapterChanged
    End Sub

    Private Sub OnChapterChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim item As RibbonItem = CType(Chapters.SelectedItem, RibbonItem)
        Viewer.Text = CType(item.Value, StoryLibrary.StoryEntry).Body
    End Sub
End Class
