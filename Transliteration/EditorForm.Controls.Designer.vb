Partial Class EditorForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents emoticon4Button As System.Windows.Forms.Button
    Friend WithEvents emoticon9Button As System.Windows.Forms.Button
    Friend WithEvents emoticon8Button As System.Windows.Forms.Button
    Friend WithEvents emoticon7Button As System.Windows.Forms.Button
    Friend WithEvents emoticon6Button As System.Windows.Forms.Button
    Friend WithEvents emoticon5Button As System.Windows.Forms.Button
    Friend WithEvents emoticonsButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents emoticon10Button As System.Windows.Forms.Button
    Friend WithEvents emoticon11Button As System.Windows.Forms.Button
    Friend WithEvents emoticon12Button As System.Windows.Forms.Button
    Friend WithEvents frameSkinner As Elegant.Ui.FormFrameSkinner
    Friend WithEvents mainPanel As System.Windows.Forms.Panel
    Friend WithEvents copyParsiDropDown As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents copyParsiMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents copyHtmlParsiMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents settingsButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents separator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents editorPanel As Elegant.Ui.Panel
End Class
