Partial Class EditorForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtparsi As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnsaveparsi As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnsave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btncopypinglish As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnpaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtpinglish As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btntopmost As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents pnlemoticons As System.Windows.Forms.Panel
    Friend WithEvents btncloseemoticons As System.Windows.Forms.Button
    Friend WithEvents emoticon1 As System.Windows.Forms.Button
    Friend WithEvents emoticon3 As System.Windows.Forms.Button
    Friend WithEvents emoticon2 As System.Windows.Forms.Button
End Class
