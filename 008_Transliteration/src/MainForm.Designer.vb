Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnshrinkfont As Elegant.Ui.Button
    Friend WithEvents btngrowfont As Elegant.Ui.Button
    Friend WithEvents Button42 As Elegant.Ui.Button
    Friend WithEvents DropDown2 As Elegant.Ui.DropDown
    Friend WithEvents PopupMenu2 As Elegant.Ui.PopupMenu
    Friend WithEvents Button51 As Elegant.Ui.Button
    Friend WithEvents BackstageViewSeparator2 As Elegant.Ui.BackstageViewSeparator
    Friend WithEvents BACKSTAGE_PRINT As Elegant.Ui.Button
    Friend WithEvents Separator11 As Elegant.Ui.Separator
    Friend WithEvents Separator12 As Elegant.Ui.Separator
    Friend WithEvents btnpinglish As Elegant.Ui.Button
    Friend WithEvents Button50 As Elegant.Ui.Button
    Friend WithEvents SPLITCONTAINER_PRINT As Elegant.Ui.SplitContainer
    Friend WithEvents BackstageViewPage2 As Elegant.Ui.BackstageViewPage
    Friend WithEvents NumberOfCopies As Elegant.Ui.NumericUpDown
    Private WithEvents label1 As Elegant.Ui.Label
    Friend WithEvents dropdownorientation As Elegant.Ui.DropDown
    Friend WithEvents PopupMenu7 As Elegant.Ui.PopupMenu
    Friend WithEvents btnlandscape As Elegant.Ui.ToggleButton
    Friend WithEvents btnvertical As Elegant.Ui.ToggleButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents dropdownpapersize As Elegant.Ui.DropDown
    Friend WithEvents PopupMenu8 As Elegant.Ui.PopupMenu
    Friend WithEvents Separator13 As Elegant.Ui.Separator
    Friend WithEvents dropdownprinters As Elegant.Ui.DropDown
    Friend WithEvents PopupMenu9 As Elegant.Ui.PopupMenu
    Friend WithEvents btneditprintbasket As Elegant.Ui.Button
    Friend WithEvents DropDownpagecolors As Elegant.Ui.DropDown
    Friend WithEvents PopupMenu10 As Elegant.Ui.PopupMenu
    Friend WithEvents DropDownStandardColors As Elegant.Ui.DropDownColorPicker
End Class
