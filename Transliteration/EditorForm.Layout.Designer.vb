Partial Public Class EditorForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditorForm))
        Me.txtparsi = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnsaveparsi = New System.Windows.Forms.ToolStripButton()
        Me.drpcopyparsi = New System.Windows.Forms.ToolStripDropDownButton()
        Me.btncopyparsi = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnpastelinglish = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.btnsave = New System.Windows.Forms.ToolStripButton()
        Me.btncopypinglish = New System.Windows.Forms.ToolStripButton()
        Me.btnpaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnclearpinglish = New System.Windows.Forms.ToolStripButton()
        Me.btnundo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.btnemoticon = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btntopmost = New System.Windows.Forms.ToolStripButton()
        Me.btnsettings = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.txtpinglish = New System.Windows.Forms.TextBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.pnlemoticons = New System.Windows.Forms.Panel()
        Me.emoticon12 = New System.Windows.Forms.Button()
        Me.emoticon11 = New System.Windows.Forms.Button()
        Me.emoticon10 = New System.Windows.Forms.Button()
        Me.emoticon9 = New System.Windows.Forms.Button()
        Me.emoticon8 = New System.Windows.Forms.Button()
        Me.emoticon7 = New System.Windows.Forms.Button()
        Me.emoticon6 = New System.Windows.Forms.Button()
        Me.emoticon5 = New System.Windows.Forms.Button()
        Me.emoticon4 = New System.Windows.Forms.Button()
        Me.emoticon3 = New System.Windows.Forms.Button()
        Me.emoticon2 = New System.Windows.Forms.Button()
        Me.emoticon1 = New System.Windows.Forms.Button()
        Me.btncloseemoticons = New System.Windows.Forms.Button()
        Me.FormFrameSkinner1 = New Elegant.Ui.FormFrameSkinner()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New Elegant.Ui.Panel()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.btnon = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.pnlhint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.pnlemoticons.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtparsi
        '
        Me.txtparsi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtparsi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtparsi.Font = New System.Drawing.Font("", 12.0!)
        Me.txtparsi.Location = New System.Drawing.Point(12, 38)
        Me.txtparsi.Multiline = True
        Me.txtparsi.Name = "txtparsi"
        Me.txtparsi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtparsi.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtparsi.Size = New System.Drawing.Size(587, 218)
        Me.txtparsi.TabIndex = 4
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnsaveparsi, Me.drpcopyparsi, Me.btnpastelinglish})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStrip1.Size = New System.Drawing.Size(611, 25)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = ""
        '
        'btnsaveparsi
        '
        Me.btnsaveparsi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnsaveparsi.Enabled = False
        Me.btnsaveparsi.Image = My.Resources.Resources.save_icon
        Me.btnsaveparsi.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnsaveparsi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnsaveparsi.Name = "btnsaveparsi"
        Me.btnsaveparsi.Size = New System.Drawing.Size(23, 22)
        Me.btnsaveparsi.Text = ""
        '
        'drpcopyparsi
        '
        Me.drpcopyparsi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.drpcopyparsi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btncopyparsi, Me.ToolStripMenuItem3})
        Me.drpcopyparsi.Enabled = False
        Me.drpcopyparsi.Image = My.Resources.Resources.icon_copy
        Me.drpcopyparsi.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.drpcopyparsi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.drpcopyparsi.Name = "drpcopyparsi"
        Me.drpcopyparsi.Size = New System.Drawing.Size(30, 22)
        Me.drpcopyparsi.Text = ""
        '
        'btncopyparsi
        '
        Me.btncopyparsi.Font = New System.Drawing.Font("", 10.0!)
        Me.btncopyparsi.Image = My.Resources.Resources.copy_icon
        Me.btncopyparsi.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btncopyparsi.Name = "btncopyparsi"
        Me.btncopyparsi.Size = New System.Drawing.Size(162, 24)
        Me.btncopyparsi.Text = ""
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Font = New System.Drawing.Font("", 10.0!)
        Me.ToolStripMenuItem3.Image = My.Resources.Resources.vcard
        Me.ToolStripMenuItem3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(162, 24)
        Me.ToolStripMenuItem3.Text = ""
        '
        'btnpastelinglish
        '
        Me.btnpastelinglish.Enabled = False
        Me.btnpastelinglish.Font = New System.Drawing.Font("", 9.0!)
        Me.btnpastelinglish.Image = My.Resources.Resources.language16
        Me.btnpastelinglish.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnpastelinglish.Name = "btnpastelinglish"
        Me.btnpastelinglish.Size = New System.Drawing.Size(146, 22)
        Me.btnpastelinglish.Text = ""
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnsave, Me.btncopypinglish, Me.btnpaste, Me.ToolStripSeparator2, Me.btnclearpinglish, Me.btnundo, Me.ToolStripSeparator1, Me.ToolStripLabel2, Me.btnemoticon, Me.ToolStripSeparator4, Me.btntopmost, Me.btnsettings, Me.ToolStripSeparator3, Me.ToolStripLabel3})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStrip2.Size = New System.Drawing.Size(611, 25)
        Me.ToolStrip2.TabIndex = 6
        Me.ToolStrip2.Text = ""
        '
        'btnsave
        '
        Me.btnsave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnsave.Enabled = False
        Me.btnsave.Image = CType(resources.GetObject("btnsave.Image"), System.Drawing.Image)
        Me.btnsave.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnsave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(23, 22)
        Me.btnsave.Text = ""
        '
        'btncopypinglish
        '
        Me.btncopypinglish.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btncopypinglish.Enabled = False
        Me.btncopypinglish.Image = My.Resources.Resources.icon_copy
        Me.btncopypinglish.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btncopypinglish.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btncopypinglish.Name = "btncopypinglish"
        Me.btncopypinglish.Size = New System.Drawing.Size(23, 22)
        Me.btncopypinglish.Text = ""
        '
        'btnpaste
        '
        Me.btnpaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnpaste.Image = My.Resources.Resources.icon_paste
        Me.btnpaste.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnpaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnpaste.Name = "btnpaste"
        Me.btnpaste.Size = New System.Drawing.Size(24, 22)
        Me.btnpaste.Text = ""
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnclearpinglish
        '
        Me.btnclearpinglish.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnclearpinglish.Enabled = False
        Me.btnclearpinglish.Image = My.Resources.Resources.close
        Me.btnclearpinglish.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnclearpinglish.Name = "btnclearpinglish"
        Me.btnclearpinglish.Size = New System.Drawing.Size(23, 22)
        Me.btnclearpinglish.Text = ""
        '
        'btnundo
        '
        Me.btnundo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnundo.Enabled = False
        Me.btnundo.Image = My.Resources.Resources.undo24
        Me.btnundo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnundo.Name = "btnundo"
        Me.btnundo.Size = New System.Drawing.Size(23, 22)
        Me.btnundo.Text = ""
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel2.Font = New System.Drawing.Font("", 9.0!)
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripLabel2.Text = ""
        '
        'btnemoticon
        '
        Me.btnemoticon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnemoticon.Image = My.Resources.Resources.GreenSmiley
        Me.btnemoticon.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnemoticon.Name = "btnemoticon"
        Me.btnemoticon.Size = New System.Drawing.Size(23, 22)
        Me.btnemoticon.Text = ""
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'btntopmost
        '
        Me.btntopmost.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btntopmost.Image = My.Resources.Resources.toomost
        Me.btntopmost.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btntopmost.Name = "btntopmost"
        Me.btntopmost.Size = New System.Drawing.Size(23, 22)
        Me.btntopmost.Text = ""
        '
        'btnsettings
        '
        Me.btnsettings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnsettings.Image = My.Resources.Resources.icon_wrench_24
        Me.btnsettings.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnsettings.Name = "btnsettings"
        Me.btnsettings.Size = New System.Drawing.Size(23, 22)
        Me.btnsettings.Text = ""
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Font = New System.Drawing.Font("", 9.0!)
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(15, 22)
        Me.ToolStripLabel3.Text = ""
        '
        'txtpinglish
        '
        Me.txtpinglish.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtpinglish.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpinglish.Font = New System.Drawing.Font("", 12.0!)
        Me.txtpinglish.Location = New System.Drawing.Point(12, 42)
        Me.txtpinglish.MaxLength = 2000
        Me.txtpinglish.Multiline = True
        Me.txtpinglish.Name = "txtpinglish"
        Me.txtpinglish.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtpinglish.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtpinglish.Size = New System.Drawing.Size(587, 219)
        Me.txtpinglish.TabIndex = 3
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 39)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.pnlemoticons)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ToolStrip2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtpinglish)
        Me.SplitContainer1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplitContainer1.Panel1MinSize = 100
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtparsi)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStrip1)
        Me.SplitContainer1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplitContainer1.Panel2MinSize = 100
        Me.SplitContainer1.Size = New System.Drawing.Size(611, 540)
        Me.SplitContainer1.SplitterDistance = 264
        Me.SplitContainer1.SplitterIncrement = 5
        Me.SplitContainer1.SplitterWidth = 8
        Me.SplitContainer1.TabIndex = 7
        '
        'pnlemoticons
        '
        Me.pnlemoticons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlemoticons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlemoticons.Controls.Add(Me.emoticon12)
        Me.pnlemoticons.Controls.Add(Me.emoticon11)
        Me.pnlemoticons.Controls.Add(Me.emoticon10)
        Me.pnlemoticons.Controls.Add(Me.emoticon9)
        Me.pnlemoticons.Controls.Add(Me.emoticon8)
        Me.pnlemoticons.Controls.Add(Me.emoticon7)
        Me.pnlemoticons.Controls.Add(Me.emoticon6)
        Me.pnlemoticons.Controls.Add(Me.emoticon5)
        Me.pnlemoticons.Controls.Add(Me.emoticon4)
        Me.pnlemoticons.Controls.Add(Me.emoticon3)
        Me.pnlemoticons.Controls.Add(Me.emoticon2)
        Me.pnlemoticons.Controls.Add(Me.emoticon1)
        Me.pnlemoticons.Controls.Add(Me.btncloseemoticons)
        Me.pnlemoticons.Location = New System.Drawing.Point(307, 28)
        Me.pnlemoticons.Name = "pnlemoticons"
        Me.pnlemoticons.Size = New System.Drawing.Size(166, 87)
        Me.pnlemoticons.TabIndex = 8
        Me.pnlemoticons.Visible = False
        '
        'emoticon12
        '
        Me.emoticon12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.emoticon12.FlatAppearance.BorderSize = 0
        Me.emoticon12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.emoticon12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.emoticon12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.emoticon12.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emoticon12.ForeColor = System.Drawing.Color.White
        Me.emoticon12.Image = My.Resources.Resources._10
        Me.emoticon12.Location = New System.Drawing.Point(107, 51)
        Me.emoticon12.Name = "emoticon12"
        Me.emoticon12.Size = New System.Drawing.Size(33, 29)
        Me.emoticon12.TabIndex = 13
        Me.emoticon12.Tag = ""
        Me.emoticon12.UseVisualStyleBackColor = True
        '
        'emoticon11
        '
        Me.emoticon11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.emoticon11.FlatAppearance.BorderSize = 0
        Me.emoticon11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.emoticon11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.emoticon11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.emoticon11.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emoticon11.ForeColor = System.Drawing.Color.White
        Me.emoticon11.Image = My.Resources.Resources._9
        Me.emoticon11.Location = New System.Drawing.Point(71, 51)
        Me.emoticon11.Name = "emoticon11"
        Me.emoticon11.Size = New System.Drawing.Size(33, 29)
        Me.emoticon11.TabIndex = 12
        Me.emoticon11.Text = ""
        Me.emoticon11.UseVisualStyleBackColor = True
        '
        'emoticon10
        '
        Me.emoticon10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.emoticon10.FlatAppearance.BorderSize = 0
        Me.emoticon10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.emoticon10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.emoticon10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.emoticon10.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emoticon10.ForeColor = System.Drawing.Color.White
        Me.emoticon10.Image = My.Resources.Resources._8
        Me.emoticon10.Location = New System.Drawing.Point(107, 3)
        Me.emoticon10.Name = "emoticon10"
        Me.emoticon10.Size = New System.Drawing.Size(33, 29)
        Me.emoticon10.TabIndex = 11
        Me.emoticon10.Text = ""
        Me.emoticon10.UseVisualStyleBackColor = True
        '
        'emoticon9
        '
        Me.emoticon9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.emoticon9.FlatAppearance.BorderSize = 0
        Me.emoticon9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.emoticon9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.emoticon9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.emoticon9.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emoticon9.ForeColor = System.Drawing.Color.White
        Me.emoticon9.Image = My.Resources.Resources.copy_icon
        Me.emoticon9.Location = New System.Drawing.Point(71, 3)
        Me.emoticon9.Name = "emoticon9"
        Me.emoticon9.Size = New System.Drawing.Size(33, 29)
        Me.emoticon9.TabIndex = 10
        Me.emoticon9.Text = ""
        Me.emoticon9.UseVisualStyleBackColor = True
        '
        'emoticon8
        '
        Me.emoticon8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.emoticon8.FlatAppearance.BorderSize = 0
        Me.emoticon8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.emoticon8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.emoticon8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.emoticon8.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emoticon8.ForeColor = System.Drawing.Color.White
        Me.emoticon8.Image = My.Resources.Resources.sm_plus
        Me.emoticon8.Location = New System.Drawing.Point(38, 3)
        Me.emoticon8.Name = "emoticon8"
        Me.emoticon8.Size = New System.Drawing.Size(33, 29)
        Me.emoticon8.TabIndex = 9
        Me.emoticon8.Text = ""
        Me.emoticon8.UseVisualStyleBackColor = True
        '
        'emoticon7
        '
        Me.emoticon7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.emoticon7.FlatAppearance.BorderSize = 0
        Me.emoticon7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.emoticon7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.emoticon7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.emoticon7.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emoticon7.ForeColor = System.Drawing.Color.White
        Me.emoticon7.Image = My.Resources.Resources._5
        Me.emoticon7.Location = New System.Drawing.Point(3, 3)
        Me.emoticon7.Name = "emoticon7"
        Me.emoticon7.Size = New System.Drawing.Size(33, 29)
        Me.emoticon7.TabIndex = 8
        Me.emoticon7.Text = ""
        Me.emoticon7.UseVisualStyleBackColor = True
        '
        'emoticon6
        '
        Me.emoticon6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.emoticon6.FlatAppearance.BorderSize = 0
        Me.emoticon6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.emoticon6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.emoticon6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.emoticon6.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emoticon6.ForeColor = System.Drawing.Color.White
        Me.emoticon6.Image = My.Resources.Resources._1387240374_smile_big_cool
        Me.emoticon6.Location = New System.Drawing.Point(3, 27)
        Me.emoticon6.Name = "emoticon6"
        Me.emoticon6.Size = New System.Drawing.Size(33, 29)
        Me.emoticon6.TabIndex = 7
        Me.emoticon6.Text = ""
        Me.emoticon6.UseVisualStyleBackColor = True
        '
        'emoticon5
        '
        Me.emoticon5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.emoticon5.FlatAppearance.BorderSize = 0
        Me.emoticon5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.emoticon5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.emoticon5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.emoticon5.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emoticon5.ForeColor = System.Drawing.Color.White
        Me.emoticon5.Image = My.Resources.Resources.cup_24
        Me.emoticon5.Location = New System.Drawing.Point(3, 51)
        Me.emoticon5.Name = "emoticon5"
        Me.emoticon5.Size = New System.Drawing.Size(33, 29)
        Me.emoticon5.TabIndex = 6
        Me.emoticon5.Text = ""
        Me.emoticon5.UseVisualStyleBackColor = True
        '
        'emoticon4
        '
        Me.emoticon4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.emoticon4.FlatAppearance.BorderSize = 0
        Me.emoticon4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.emoticon4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.emoticon4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.emoticon4.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emoticon4.ForeColor = System.Drawing.Color.White
        Me.emoticon4.Image = My.Resources.Resources._1387238601_arrow_left_16
        Me.emoticon4.Location = New System.Drawing.Point(38, 51)
        Me.emoticon4.Name = "emoticon4"
        Me.emoticon4.Size = New System.Drawing.Size(33, 29)
        Me.emoticon4.TabIndex = 5
        Me.emoticon4.Text = ""
        Me.emoticon4.UseVisualStyleBackColor = True
        '
        'emoticon3
        '
        Me.emoticon3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.emoticon3.FlatAppearance.BorderSize = 0
        Me.emoticon3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.emoticon3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.emoticon3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.emoticon3.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emoticon3.ForeColor = System.Drawing.Color.White
        Me.emoticon3.Image = My.Resources.Resources.arrow24
        Me.emoticon3.Location = New System.Drawing.Point(38, 27)
        Me.emoticon3.Name = "emoticon3"
        Me.emoticon3.Size = New System.Drawing.Size(33, 29)
        Me.emoticon3.TabIndex = 4
        Me.emoticon3.Text = ""
        Me.emoticon3.UseVisualStyleBackColor = True
        '
        'emoticon2
        '
        Me.emoticon2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.emoticon2.FlatAppearance.BorderSize = 0
        Me.emoticon2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.emoticon2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.emoticon2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.emoticon2.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emoticon2.ForeColor = System.Drawing.Color.White
        Me.emoticon2.Image = My.Resources.Resources.smile_32
        Me.emoticon2.Location = New System.Drawing.Point(71, 25)
        Me.emoticon2.Name = "emoticon2"
        Me.emoticon2.Size = New System.Drawing.Size(33, 29)
        Me.emoticon2.TabIndex = 3
        Me.emoticon2.Text = ""
        Me.emoticon2.UseVisualStyleBackColor = True
        '
        'emoticon1
        '
        Me.emoticon1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.emoticon1.FlatAppearance.BorderSize = 0
        Me.emoticon1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.emoticon1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.emoticon1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.emoticon1.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emoticon1.ForeColor = System.Drawing.Color.White
        Me.emoticon1.Image = My.Resources.Resources.GreenSmiley
        Me.emoticon1.Location = New System.Drawing.Point(107, 27)
        Me.emoticon1.Name = "emoticon1"
        Me.emoticon1.Size = New System.Drawing.Size(33, 29)
        Me.emoticon1.TabIndex = 2
        Me.emoticon1.Text = ""
        Me.emoticon1.UseVisualStyleBackColor = True
        '
        'btncloseemoticons
        '
        Me.btncloseemoticons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btncloseemoticons.BackColor = System.Drawing.Color.Transparent
        Me.btncloseemoticons.FlatAppearance.BorderSize = 0
        Me.btncloseemoticons.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btncloseemoticons.Location = New System.Drawing.Point(146, -6)
        Me.btncloseemoticons.Name = "btncloseemoticons"
        Me.btncloseemoticons.Size = New System.Drawing.Size(21, 95)
        Me.btncloseemoticons.TabIndex = 1
        Me.btncloseemoticons.Text = ""
        Me.btncloseemoticons.UseVisualStyleBackColor = False
        '
        'FormFrameSkinner1
        '
        Me.FormFrameSkinner1.Form = Me
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(611, 39)
        Me.Panel1.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.SplitContainer1)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(611, 579)
        Me.Panel2.TabIndex = 9
        Me.Panel2.Text = ""
        '
        'ToolStrip3
        '
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnon, Me.ToolStripSeparator5, Me.pnlhint})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(611, 39)
        Me.ToolStrip3.TabIndex = 10
        Me.ToolStrip3.Text = ""
        '
        'btnon
        '
        Me.btnon.Font = New System.Drawing.Font("", 9.0!)
        Me.btnon.Image = My.Resources.Resources.on_off
        Me.btnon.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnon.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnon.Name = "btnon"
        Me.btnon.Size = New System.Drawing.Size(133, 36)
        Me.btnon.Text = ""
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 39)
        '
        'pnlhint
        '
        Me.pnlhint.Font = New System.Drawing.Font("", 9.0!)
        Me.pnlhint.Image = My.Resources.Resources.arrowleft
        Me.pnlhint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.pnlhint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.pnlhint.Name = "pnlhint"
        Me.pnlhint.Size = New System.Drawing.Size(127, 36)
        Me.pnlhint.Text = ""
        Me.pnlhint.ToolTipText = ""
        Me.pnlhint.Visible = False
        '
        'EditorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(611, 579)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(300, 400)
        Me.Name = "EditorForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PARSI RA PAS BEDARIM"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.pnlemoticons.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
