Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnmorecolor As Elegant.Ui.Button
    Friend WithEvents Button47 As Elegant.Ui.Button
    Friend WithEvents lblzoom As Elegant.Ui.Label
    Friend WithEvents PrintPreviewZoomSlider As Elegant.Ui.Slider
    Friend WithEvents PreviewPanel As Elegant.Ui.Panel
    Friend WithEvents txtcurrentpage As Elegant.Ui.TextBox
    Private WithEvents btnnextpage As Elegant.Ui.Button
    Private WithEvents btnpreviouspage As Elegant.Ui.Button
    Private WithEvents btnpagesetup As Elegant.Ui.Button
    Friend WithEvents lbltotalpages As Elegant.Ui.Label
    Friend WithEvents btnstyles As Elegant.Ui.DropDown
    Friend WithEvents SplitContainer2 As Elegant.Ui.SplitContainer
    Friend WithEvents btnhelp As Elegant.Ui.Button
    Friend WithEvents Separator14 As Elegant.Ui.Separator
    Friend WithEvents btnconactus As Elegant.Ui.DropDown
    Friend WithEvents PopupMenu12 As Elegant.Ui.PopupMenu
    Friend WithEvents btnyahoo As Elegant.Ui.Button
    Friend WithEvents Separator16 As Elegant.Ui.Separator
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btntermsofuse As System.Windows.Forms.LinkLabel
    Friend WithEvents lblversion As Elegant.Ui.Label
    Private WithEvents Label4 As Elegant.Ui.Label
    Friend WithEvents btnmail As Elegant.Ui.Button
    Friend WithEvents btnreadabout As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Private WithEvents Label3 As Elegant.Ui.Label
    Friend WithEvents Separator5 As Elegant.Ui.Separator
    Friend WithEvents PopupMenu13 As Elegant.Ui.PopupMenu
    Friend WithEvents btnprintfont As Elegant.Ui.Button
End Class
