' Supplies three fixed colour schemes for Windows Forms tool strips, each a ProfessionalColorTable
' subclass nested inside the ThemedToolStrip control. Each scheme overrides a chosen set of colour
' properties, and any property it leaves alone keeps the value computed by the base
' ProfessionalColorTable. A ToolStripProfessionalRenderer built with one of these tables reads the
' properties while it paints, so choosing a table is the only step needed to switch schemes. No
' fields or shared state exist: every getter builds a fresh opaque Color from three RGB bytes, so
' reads can happen in any order and any number of times.
Imports System.Management
Partial Public Class ThemedToolStrip
    Inherits System.Windows.Forms.ToolStrip

#Region " Custom Renderer Class "
    Partial Public Class SilverColorTable
        Inherits System.Windows.Forms.ProfessionalColorTable

        ''' <summary>
        ''' Silver scheme, with properties read by the renderer while painting. Button, check, grip,
        ''' image-margin, menu-strip and menu-item selection colours are not overridden here, so
        ''' those parts keep the base table's colours. The three MenuItemPressed stops darken from
        ''' top to bottom, going from (232,233,242) through (184,185,202) to (172,170,194).
        ''' </summary>
        Overrides ReadOnly Property MenuItemPressedGradientBegin() As System.Drawing.Color
            Get
                ' The three-argument FromArgb sets alpha to 255, so every colour in these tables
                ' is fully opaque and nothing underneath shows through.
                Return Color.FromArgb(232, 233, 242)
            End Get
        End Property

        Overrides ReadOnly Property MenuItemPressedGradientMiddle() As System.Drawing.Color
            Get
                Return Color.FromArgb(184, 185, 202)
            End Get
        End Property

        Overrides ReadOnly Property MenuItemPressedGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(172, 170, 194)
            End Get
        End Property

        ''' <summary>
        ''' The rafting container, status strip, content panel and tool strip panel all use the same
        ''' pair, (215,215,229) to (243,243,247). Keeping them identical makes neighbouring
        ''' container surfaces blend, so changing one pair alone leaves a visible seam.
        ''' </summary>
        Overrides ReadOnly Property RaftingContainerGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(215, 215, 229)
            End Get
        End Property

        Overrides ReadOnly Property RaftingContainerGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(243, 243, 247)
            End Get
        End Property

        ''' <summary>
        ''' The renderer uses the dark and light separator colours together. Pure white
        ''' (255,255,255) against (110,109,143) gives a strong contrast between the two lines.
        ''' </summary>
        Overrides ReadOnly Property SeparatorDark() As System.Drawing.Color
            Get
                Return Color.FromArgb(110, 109, 143)
            End Get
        End Property

        Overrides ReadOnly Property SeparatorLight() As System.Drawing.Color
            Get
                Return Color.FromArgb(255, 255, 255)
            End Get
        End Property

        Overrides ReadOnly Property StatusStripGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(215, 215, 229)
            End Get
        End Property

        Overrides ReadOnly Property StatusStripGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(243, 243, 247)
            End Get
        End Property

        ''' <summary>
        ''' The border (124,124,148) sits between the middle and end stops of the overflow button
        ''' gradient, which tints it to match the strip edge.
        ''' </summary>
        Overrides ReadOnly Property ToolStripBorder() As System.Drawing.Color
            Get
                Return Color.FromArgb(124, 124, 148)
            End Get
        End Property

        ''' <summary>
        ''' Dropdown background, not a gradient. It is near white with a slight violet tint,
        ''' (253,250,255), so menus stand apart from the grey-blue strip.
        ''' </summary>
        Overrides ReadOnly Property ToolStripDropDownBackground() As System.Drawing.Color
            Get
                Return Color.FromArgb(253, 250, 255)
            End Get
        End Property

        ''' <summary>
        ''' Three-stop strip gradient that darkens sharply near the end, going from (249,249,255)
        ''' through (225,226,236) to (147,145,176). The end stop is darker than the border colour
        ''' (124,124,148) in green and blue but lighter in red.
        ''' </summary>
        Overrides ReadOnly Property ToolStripGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(249, 249, 255)
            End Get
        End Property

        Overrides ReadOnly Property ToolStripGradientMiddle() As System.Drawing.Color
            Get
                Return Color.FromArgb(225, 226, 236)
            End Get
        End Property

        Overrides ReadOnly Property ToolStripGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(147, 145, 176)
            End Get
        End Property

        ''' <summary>
        ''' This content panel pair repeats the rafting and status strip values above. Edit all four
        ''' pairs together to keep them aligned.
        ''' </summary>
        Overrides ReadOnly Property ToolStripContentPanelGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(215, 215, 229)
            End Get
        End Property

        Overrides ReadOnly Property ToolStripContentPanelGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(243, 243, 247)
            End Get
        End Property

        Overrides ReadOnly Property ToolStripPanelGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(215, 215, 229)
            End Get
        End Property

        Overrides ReadOnly Property ToolStripPanelGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(243, 243, 247)
            End Get
        End Property

        ''' <summary>
        ''' The overflow button runs from (186,185,206) down to (118,116,146), darker than the
        ''' strip's own gradient, so the overflow chevron area stands out at the end of the strip.
        ''' </summary>
        Overrides ReadOnly Property OverflowButtonGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(186, 185, 206)
            End Get
        End Property

        Overrides ReadOnly Property OverflowButtonGradientMiddle() As System.Drawing.Color
            Get
                Return Color.FromArgb(156, 155, 180)
            End Get
        End Property

        Overrides ReadOnly Property OverflowButtonGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(118, 116, 146)
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Olive scheme. It overrides button, check, grip, image-margin and menu colours as well as the
    ''' container colours, so little here falls back to the base table. Button and check states use
    ''' warm orange tones, while borders and strip surfaces use greens.
    ''' </summary>
    Public Class OliveColorTable
        Inherits System.Windows.Forms.ProfessionalColorTable

        ''' <summary>
        ''' Selected-highlight and checked-highlight share (223,227,213), so a hovered button and a
        ''' checked button get the same highlight fill. They differ only in their borders: selected
        ''' uses (63,93,56), checked uses (147,160,112).
        ''' </summary>
        Overrides ReadOnly Property ButtonSelectedHighlight() As System.Drawing.Color
            Get
                Return Color.FromArgb(223, 227, 213)
            End Get
        End Property

        Overrides ReadOnly Property ButtonSelectedHighlightBorder() As System.Drawing.Color
            Get
                Return Color.FromArgb(63, 93, 56)
            End Get
        End Property

        Overrides ReadOnly Property ButtonPressedHighlight() As System.Drawing.Color
            Get
                Return Color.FromArgb(200, 206, 182)
            End Get
        End Property

        Overrides ReadOnly Property ButtonPressedHighlightBorder() As System.Drawing.Color
            Get
                Return Color.FromArgb(147, 160, 112)
            End Get
        End Property

        Overrides ReadOnly Property ButtonCheckedHighlight() As System.Drawing.Color
            Get
                Return Color.FromArgb(223, 227, 213)
            End Get
        End Property

        Overrides ReadOnly Property ButtonCheckedHighlightBorder() As System.Drawing.Color
            Get
                Return Color.FromArgb(147, 160, 112)
            End Get
        End Property

        ''' <summary>
        ''' The pressed, selected and menu-item borders all share the dark green (63,93,56). Change
        ''' them together to keep outlines consistent across states.
        ''' </summary>
        Overrides ReadOnly Property ButtonPressedBorder() As System.Drawing.Color
            Get
                Return Color.FromArgb(63, 93, 56)
            End Get
        End Property

        Overrides ReadOnly Property ButtonSelectedBorder() As System.Drawing.Color
            Get
                Return Color.FromArgb(63, 93, 56)
            End Get
        End Property

        ''' <summary>
        ''' Checked gradient runs from (255,223,154) to (255,166,76). Its begin stop equals
        ''' ButtonPressedGradientEnd below, so the pressed gradient ends on the colour where the
        ''' checked gradient starts.
        ''' </summary>
        Overrides ReadOnly Property ButtonCheckedGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(255, 223, 154)
            End Get
        End Property

        Overrides ReadOnly Property ButtonCheckedGradientMiddle() As System.Drawing.Color
            Get
                Return Color.FromArgb(255, 195, 116)
            End Get
        End Property

        Overrides ReadOnly Property ButtonCheckedGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(255, 166, 76)
            End Get
        End Property

        ''' <summary>
        ''' Selected gradient (255,255,222) to (255,203,136). MenuItemSelectedGradientBegin and End
        ''' reuse exactly these two end stops, so hovered buttons and hovered menu items look alike.
        ''' </summary>
        Overrides ReadOnly Property ButtonSelectedGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(255, 255, 222)
            End Get
        End Property

        Overrides ReadOnly Property ButtonSelectedGradientMiddle() As System.Drawing.Color
            Get
                Return Color.FromArgb(255, 225, 172)
            End Get
        End Property

        Overrides ReadOnly Property ButtonSelectedGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(255, 203, 136)
            End Get
        End Property

        ''' <summary>
        ''' The pressed gradient runs the opposite way to the others: it starts at the darkest
        ''' orange, (254,128,62), and lightens to (255,223,154).
        ''' </summary>
        Overrides ReadOnly Property ButtonPressedGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(254, 128, 62)
            End Get
        End Property

        Overrides ReadOnly Property ButtonPressedGradientMiddle() As System.Drawing.Color
            Get
                Return Color.FromArgb(255, 177, 109)
            End Get
        End Property

        Overrides ReadOnly Property ButtonPressedGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(255, 223, 154)
            End Get
        End Property

        ''' <summary>
        ''' Check backgrounds get darker by state. Plain is (255,192,111), while selected and
        ''' pressed both use (254,128,62), which is the same value as ButtonPressedGradientBegin.
        ''' </summary>
        Overrides ReadOnly Property CheckBackground() As System.Drawing.Color
            Get
                Return Color.FromArgb(255, 192, 111)
            End Get
        End Property

        Overrides ReadOnly Property CheckSelectedBackground() As System.Drawing.Color
            Get
                Return Color.FromArgb(254, 128, 62)
            End Get
        End Property

        Overrides ReadOnly Property CheckPressedBackground() As System.Drawing.Color
            Get
                Return Color.FromArgb(254, 128, 62)
            End Get
        End Property

        ''' <summary>
        ''' Grip dots are painted with the dark and light colours together. Here dark green
        ''' (81,94,51) is paired with white.
        ''' </summary>
        Overrides ReadOnly Property GripDark() As System.Drawing.Color
            Get
                Return Color.FromArgb(81, 94, 51)
            End Get
        End Property

        Overrides ReadOnly Property GripLight() As System.Drawing.Color
            Get
                Return Color.FromArgb(255, 255, 255)
            End Get
        End Property

        ''' <summary>
        ''' The image margin gradient (255,255,237), (206,220,167), (181,196,143) is identical to
        ''' the ToolStripGradient triplet further down. Editing one without the other makes dropdown
        ''' margins stop matching the strip.
        ''' </summary>
        Overrides ReadOnly Property ImageMarginGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(255, 255, 237)
            End Get
        End Property

        Overrides ReadOnly Property ImageMarginGradientMiddle() As System.Drawing.Color
            Get
                Return Color.FromArgb(206, 220, 167)
            End Get
        End Property

        Overrides ReadOnly Property ImageMarginGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(181, 196, 143)
            End Get
        End Property

        ''' <summary>
        ''' When the margin is revealed it uses a slightly darker variant. Its middle stop
        ''' (186,201,143) also serves as MenuItemPressedGradientMiddle.
        ''' </summary>
        Overrides ReadOnly Property ImageMarginRevealedGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(230, 230, 209)
            End Get
        End Property

        Overrides ReadOnly Property ImageMarginRevealedGradientMiddle() As System.Drawing.Color
            Get
                Return Color.FromArgb(186, 201, 143)
            End Get
        End Property

        Overrides ReadOnly Property ImageMarginRevealedGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(160, 177, 116)
            End Get
        End Property

        ''' <summary>
        ''' The menu strip uses the same two-colour pair as the rafting container, status strip and
        ''' panels below, (217,217,167) to (242,241,228).
        ''' </summary>
        Overrides ReadOnly Property MenuStripGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(217, 217, 167)
            End Get
        End Property

        Overrides ReadOnly Property MenuStripGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(242, 241, 228)
            End Get
        End Property

        ''' <summary>
        ''' A single colour, used where the renderer needs a flat selection fill for a menu item.
        ''' Its value (255,238,194) lies between the two selected-gradient stops.
        ''' </summary>
        Overrides ReadOnly Property MenuItemSelected() As System.Drawing.Color
            Get
                Return Color.FromArgb(255, 238, 194)
            End Get
        End Property

        Overrides ReadOnly Property MenuItemBorder() As System.Drawing.Color
            Get
                Return Color.FromArgb(63, 93, 56)
            End Get
        End Property

        ''' <summary>
        ''' The menu border (117,141,94) is lighter than the item border (63,93,56), so the outline
        ''' of a selected item stands out against the dropdown edge.
        ''' </summary>
        Overrides ReadOnly Property MenuBorder() As System.Drawing.Color
            Get
                Return Color.FromArgb(117, 141, 94)
            End Get
        End Property

        Overrides ReadOnly Property MenuItemSelectedGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(255, 255, 222)
            End Get
        End Property

        Overrides ReadOnly Property MenuItemSelectedGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(255, 203, 136)
            End Get
        End Property

        ''' <summary>
        ''' Pressed top-level menu item, starting at (237,240,214). Its end stop (181,196,143)
        ''' matches ToolStripGradientEnd and ImageMarginGradientEnd.
        ''' </summary>
        Overrides ReadOnly Property MenuItemPressedGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(237, 240, 214)
            End Get
        End Property

        Overrides ReadOnly Property MenuItemPressedGradientMiddle() As System.Drawing.Color
            Get
                Return Color.FromArgb(186, 201, 143)
            End Get
        End Property

        Overrides ReadOnly Property MenuItemPressedGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(181, 196, 143)
            End Get
        End Property

        Overrides ReadOnly Property RaftingContainerGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(217, 217, 167)
            End Get
        End Property

        Overrides ReadOnly Property RaftingContainerGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(242, 241, 228)
            End Get
        End Property

        ''' <summary>
        ''' The separator dark colour doubles as ToolStripBorder, (96,128,88). Its light partner
        ''' (244,247,222) is a pale green rather than white.
        ''' </summary>
        Overrides ReadOnly Property SeparatorDark() As System.Drawing.Color
            Get
                Return Color.FromArgb(96, 128, 88)
            End Get
        End Property

        Overrides ReadOnly Property SeparatorLight() As System.Drawing.Color
            Get
                Return Color.FromArgb(244, 247, 222)
            End Get
        End Property

        Overrides ReadOnly Property StatusStripGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(217, 217, 167)
            End Get
        End Property

        Overrides ReadOnly Property StatusStripGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(242, 241, 228)
            End Get
        End Property

        Overrides ReadOnly Property ToolStripBorder() As System.Drawing.Color
            Get
                Return Color.FromArgb(96, 128, 88)
            End Get
        End Property

        ''' <summary>
        ''' The dropdown background (244,244,238) is a flat neutral tone. It is not part of any
        ''' gradient.
        ''' </summary>
        Overrides ReadOnly Property ToolStripDropDownBackground() As System.Drawing.Color
            Get
                Return Color.FromArgb(244, 244, 238)
            End Get
        End Property

        Overrides ReadOnly Property ToolStripGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(255, 255, 237)
            End Get
        End Property

        Overrides ReadOnly Property ToolStripGradientMiddle() As System.Drawing.Color
            Get
                Return Color.FromArgb(206, 220, 167)
            End Get
        End Property

        Overrides ReadOnly Property ToolStripGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(181, 196, 143)
            End Get
        End Property

        ''' <summary>
        ''' The content panel and panel pairs repeat the menu strip and status strip values. Keep
        ''' all of them equal so container surfaces blend.
        ''' </summary>
        Overrides ReadOnly Property ToolStripContentPanelGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(217, 217, 167)
            End Get
        End Property

        Overrides ReadOnly Property ToolStripContentPanelGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(242, 241, 228)
            End Get
        End Property

        Overrides ReadOnly Property ToolStripPanelGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(217, 217, 167)
            End Get
        End Property

        Overrides ReadOnly Property ToolStripPanelGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(242, 241, 228)
            End Get
        End Property

        ''' <summary>
        ''' The overflow button darkens from (186,204,150) to (96,119,107). Its end stop is the only
        ''' bluish-green colour in this scheme.
        ''' </summary>
        Overrides ReadOnly Property OverflowButtonGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(186, 204, 150)
            End Get
        End Property

        Overrides ReadOnly Property OverflowButtonGradientMiddle() As System.Drawing.Color
            Get
                Return Color.FromArgb(141, 160, 107)
            End Get
        End Property

        Overrides ReadOnly Property OverflowButtonGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(96, 119, 107)
            End Get
        End Property

    End Class

    Partial Public Class BlueColorTable
        Inherits System.Windows.Forms.ProfessionalColorTable

        ''' <summary>
        ''' Blue scheme. For most button and menu-item gradients, the Begin, Middle and End stops
        ''' are given the same colour, so the renderer paints them as flat fills. For example, every
        ''' selected-gradient stop is (194,207,229). The only container colour overridden is
        ''' RaftingContainerGradientBegin, so every other strip and panel background comes from the
        ''' base table.
        ''' </summary>
        Overrides ReadOnly Property ButtonSelectedHighlight() As System.Drawing.Color
            Get

                Return Color.FromArgb(196, 208, 229)
            End Get
        End Property

        ''' <summary>
        ''' A single accent blue, (51,94,168), is shared by every highlight border, pressed border,
        ''' selected border, menu item border, and the selected and pressed check backgrounds.
        ''' Changing the accent means editing each of these getters.
        ''' </summary>
        Overrides ReadOnly Property ButtonSelectedHighlightBorder() As System.Drawing.Color
            Get
                Return Color.FromArgb(51, 94, 168)
            End Get
        End Property

        ''' <summary>
        ''' The pressed highlight (152,173,210) is nearly the same as the pressed gradient stops
        ''' (153,175,212). The two pressed-state paths therefore look almost identical.
        ''' </summary>
        Overrides ReadOnly Property ButtonPressedHighlight() As System.Drawing.Color
            Get
                Return Color.FromArgb(152, 173, 210)
            End Get
        End Property

        Overrides ReadOnly Property ButtonPressedHighlightBorder() As System.Drawing.Color
            Get

                Return Color.FromArgb(51, 94, 168)
            End Get
        End Property

        Overrides ReadOnly Property ButtonCheckedHighlight() As System.Drawing.Color
            Get

                Return Color.FromArgb(196, 208, 229)
            End Get
        End Property

        Overrides ReadOnly Property ButtonCheckedHighlightBorder() As System.Drawing.Color
            Get
                Return Color.FromArgb(51, 94, 168)
            End Get
        End Property

        Overrides ReadOnly Property ButtonPressedBorder() As System.Drawing.Color
            Get

                Return Color.FromArgb(51, 94, 168)
            End Get
        End Property

        Overrides ReadOnly Property ButtonSelectedBorder() As System.Drawing.Color
            Get
                Return Color.FromArgb(51, 94, 168)
            End Get
        End Property

        ''' <summary>
        ''' All three checked stops are (226,229,238), which is also the CheckBackground value. A
        ''' checked button and a check mark's backing therefore share one fill.
        ''' </summary>
        Overrides ReadOnly Property ButtonCheckedGradientBegin() As System.Drawing.Color
            Get

                Return Color.FromArgb(226, 229, 238)
            End Get
        End Property

        Overrides ReadOnly Property ButtonCheckedGradientMiddle() As System.Drawing.Color
            Get
                Return Color.FromArgb(226, 229, 238)
            End Get
        End Property

        Overrides ReadOnly Property ButtonCheckedGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(226, 229, 238)
            End Get
        End Property

        ''' <summary>
        ''' Selected is (194,207,229), the same value as MenuItemSelected and both
        ''' MenuItemSelectedGradient stops, so hover looks the same on buttons and on menu items.
        ''' </summary>
        Overrides ReadOnly Property ButtonSelectedGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(194, 207, 229)
            End Get
        End Property

        Overrides ReadOnly Property ButtonSelectedGradientMiddle() As System.Drawing.Color
            Get
                Return Color.FromArgb(194, 207, 229)
            End Get
        End Property

        Overrides ReadOnly Property ButtonSelectedGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(194, 207, 229)
            End Get
        End Property

        ''' <summary>
        ''' Pressed is a darker flat fill than selected: (153,175,212) against (194,207,229).
        ''' </summary>
        Overrides ReadOnly Property ButtonPressedGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(153, 175, 212)
            End Get
        End Property

        Overrides ReadOnly Property ButtonPressedGradientMiddle() As System.Drawing.Color
            Get
                Return Color.FromArgb(153, 175, 212)
            End Get
        End Property

        Overrides ReadOnly Property ButtonPressedGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(153, 175, 212)
            End Get
        End Property

        Overrides ReadOnly Property CheckBackground() As System.Drawing.Color
            Get

                Return Color.FromArgb(226, 229, 238)
            End Get
        End Property

        ''' <summary>
        ''' Selected and pressed check backgrounds use the accent blue rather than a light tint,
        ''' which is a much stronger contrast than CheckBackground (226,229,238).
        ''' </summary>
        Overrides ReadOnly Property CheckSelectedBackground() As System.Drawing.Color
            Get

                Return Color.FromArgb(51, 94, 168)
            End Get
        End Property

        Overrides ReadOnly Property CheckPressedBackground() As System.Drawing.Color
            Get

                Return Color.FromArgb(51, 94, 168)
            End Get
        End Property

        ''' <summary>
        ''' The grip pairs a light grey (189,188,191) with white, which gives lower contrast than
        ''' the Olive grip's dark green.
        ''' </summary>
        Overrides ReadOnly Property GripDark() As System.Drawing.Color
            Get
                Return Color.FromArgb(189, 188, 191)
            End Get
        End Property

        Overrides ReadOnly Property GripLight() As System.Drawing.Color
            Get
                Return Color.FromArgb(255, 255, 255)
            End Get
        End Property

        ''' <summary>
        ''' The image margin uses near-greys that darken slightly, from (252,252,252) through
        ''' (245,244,246) to (235,233,237). The end stop equals MenuStripGradientBegin and
        ''' RaftingContainerGradientBegin.
        ''' </summary>
        Overrides ReadOnly Property ImageMarginGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(252, 252, 252)
            End Get
        End Property

        Overrides ReadOnly Property ImageMarginGradientMiddle() As System.Drawing.Color
            Get
                Return Color.FromArgb(245, 244, 246)
            End Get
        End Property

        Overrides ReadOnly Property ImageMarginGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(235, 233, 237)
            End Get
        End Property

        ''' <summary>
        ''' The revealed margin is a slightly darker grey triplet, ending at (228,226,230). Its
        ''' middle (241,240,242) is reused as MenuItemPressedGradientMiddle.
        ''' </summary>
        Overrides ReadOnly Property ImageMarginRevealedGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(247, 246, 248)
            End Get
        End Property

        Overrides ReadOnly Property ImageMarginRevealedGradientMiddle() As System.Drawing.Color
            Get
                Return Color.FromArgb(241, 240, 242)
            End Get
        End Property

        Overrides ReadOnly Property ImageMarginRevealedGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(228, 226, 230)
            End Get
        End Property

        ''' <summary>
        ''' The menu strip goes from (235,233,237) to a lighter (251,250,251). This is a light grey
        ''' gradient, not a blue one.
        ''' </summary>
        Overrides ReadOnly Property MenuStripGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(235, 233, 237)
            End Get
        End Property

        Overrides ReadOnly Property MenuStripGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(251, 250, 251)
            End Get
        End Property

        Overrides ReadOnly Property MenuItemSelected() As System.Drawing.Color
            Get
                Return Color.FromArgb(194, 207, 229)
            End Get
        End Property

        Overrides ReadOnly Property MenuItemBorder() As System.Drawing.Color
            Get
                Return Color.FromArgb(51, 94, 168)
            End Get
        End Property

        ''' <summary>
        ''' The menu border (134,133,136) is a neutral grey, unlike the accent blue used for item
        ''' borders.
        ''' </summary>
        Overrides ReadOnly Property MenuBorder() As System.Drawing.Color
            Get
                Return Color.FromArgb(134, 133, 136)
            End Get
        End Property

        Overrides ReadOnly Property MenuItemSelectedGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(194, 207, 229)
            End Get
        End Property

        Overrides ReadOnly Property MenuItemSelectedGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(194, 207, 229)
            End Get
        End Property

        ''' <summary>
        ''' The pressed menu item stops are taken from the image margin colours: begin
        ''' (252,252,252), middle (241,240,242), end (245,244,246). The middle is darker than both
        ''' ends, so the fill dips and then lightens.
        ''' </summary>
        Overrides ReadOnly Property MenuItemPressedGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(252, 252, 252)
            End Get
        End Property

        Overrides ReadOnly Property MenuItemPressedGradientMiddle() As System.Drawing.Color
            Get
                Return Color.FromArgb(241, 240, 242)
            End Get
        End Property

        Overrides ReadOnly Property MenuItemPressedGradientEnd() As System.Drawing.Color
            Get
                Return Color.FromArgb(245, 244, 246)
            End Get
        End Property

        ''' <summary>
        ''' Only the begin stop of the rafting container is set here, (235,233,237), matching
        ''' MenuStripGradientBegin. The end stop stays at whatever the base table provides.
        ''' </summary>
        Overrides ReadOnly Property RaftingContainerGradientBegin() As System.Drawing.Color
            Get
                Return Color.FromArgb(235, 233, 237)
            End Get
        End Property

    End Class

#End Region
End Class
