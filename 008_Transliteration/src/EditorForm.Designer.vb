Partial Class EditorForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents _persianTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _mainToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents _savePersianButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _secondToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents _saveButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _copyButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _pasteButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _pinglishTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _menuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _captionLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents _topmostButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _mainSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents _headerLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents _emoticonsPanel As System.Windows.Forms.Panel
    Friend WithEvents _closeEmoticonsButton As System.Windows.Forms.Button
    Friend WithEvents _emoticon1Button As System.Windows.Forms.Button
    Friend WithEvents _emoticon3Button As System.Windows.Forms.Button
    Friend WithEvents _emoticon2Button As System.Windows.Forms.Button
End Class
