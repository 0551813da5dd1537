' Supplies color tables for drawing a MenuStrip and related tool strips through
' ProfessionalColorTable, the palette that the professional tool-strip renderer reads when it
' paints gradients, borders, check marks, grips and separators. Each nested table overrides a
' subset of the color properties, and any property a table leaves alone falls back to the
' ProfessionalColorTable default. ForwardingColorTable mixes fixed colors with getters that
' forward to other properties of the same instance. BlueColorTable and SilverColorTable return
' only fixed opaque RGB values built with three-argument Color.FromArgb. The tables keep no state
' and need no particular call order.
Partial Public Class ThemedMenuStrip
    Inherits MenuStrip

#Region "Classes"
    Partial Public Class ForwardingColorTable
        Inherits ProfessionalColorTable

        ''' <summary>
        ''' Makes a virtual call to ButtonSelectedGradientBegin, so the selected menu-item gradient
        ''' starts with whatever color this instance gives a selected button; a derived table that
        ''' overrides that one property changes buttons and menu items together.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemSelectedGradientBegin As Color
            Get
                Return Me.ButtonSelectedGradientBegin()
            End Get
        End Property

        ''' <summary>
        ''' Mirrors the begin color: the selected menu-item gradient ends at
        ''' ButtonSelectedGradientEnd, so a selected button and a selected menu item share both
        ''' endpoints. ButtonSelectedGradientMiddle has no menu-item counterpart here, so the menu
        ''' gradient runs straight from begin to end.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemSelectedGradientEnd As Color
            Get
                Return Me.ButtonSelectedGradientEnd()
            End Get
        End Property

        ''' <summary>
        ''' Unlike the selected colors, the pressed menu-item gradient uses fixed stops, so it does
        ''' not follow the button pressed colors; it runs from 226,239,255 down to 153,191,240, with
        ''' the red channel falling by 73 over the ramp.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemPressedGradientBegin As Color
            Get
                Return Color.FromArgb(226, 239, 255)
            End Get
        End Property

        ''' <summary>
        ''' The middle stop lies between the begin and end stops in every channel: 190 is between
        ''' 226 and 153, 215 is between 239 and 191, and 247 is between 255 and 240.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemPressedGradientMiddle As Color
            Get
                Return Color.FromArgb(190, 215, 247)
            End Get
        End Property

        ''' <summary>
        ''' This is the darkest of the three pressed stops, so a pressed menu item darkens toward
        ''' its far edge.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemPressedGradientEnd As Color
            Get
                Return Color.FromArgb(153, 191, 240)
            End Get
        End Property

        ''' <summary>
        ''' Begin and end are both white, so the rafting container gradient paints as a flat fill.
        ''' </summary>
        Public Overrides ReadOnly Property RaftingContainerGradientBegin As Color
            Get
                Return Color.White
            End Get
        End Property

        ''' <summary>
        ''' Must stay equal to RaftingContainerGradientBegin to keep that area a solid fill rather
        ''' than a ramp.
        ''' </summary>
        Public Overrides ReadOnly Property RaftingContainerGradientEnd As Color
            Get
                Return Color.White
            End Get
        End Property

        ''' <summary>
        ''' The dark separator line is drawn beside SeparatorLight; the pair gives the separator its
        ''' two-tone edge.
        ''' </summary>
        Public Overrides ReadOnly Property SeparatorDark As Color
            Get
                Return Color.FromArgb(154, 198, 255)
            End Get
        End Property

        ''' <summary>
        ''' White light half of the separator pair, matching the white rafting container fill.
        ''' </summary>
        Public Overrides ReadOnly Property SeparatorLight As Color
            Get
                Return Color.White
            End Get
        End Property

        ''' <summary>
        ''' Same value as ToolStripContentPanelGradientEnd and OverflowButtonGradientEnd
        ''' (111,157,217), so the strip border, the end of the content panel ramp and the end of the
        ''' overflow button ramp line up in one color.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripBorder As Color
            Get
                Return Color.FromArgb(111, 157, 217)
            End Get
        End Property

        ''' <summary>
        ''' Same 246,246,246 that BlueColorTable uses for its drop-down background.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripDropDownBackground As Color
            Get
                Return Color.FromArgb(246, 246, 246)
            End Get
        End Property

        ''' <summary>
        ''' First of three tool-strip gradient stops; the stops darken from 227,239,255 through
        ''' 218,234,255 to 177,211,255.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripGradientBegin As Color
            Get
                Return Color.FromArgb(227, 239, 255)
            End Get
        End Property

        ''' <summary>
        ''' The middle stop keeps the first part of the ramp close to the begin color, since it
        ''' differs by at most 9 per channel.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripGradientMiddle As Color
            Get
                Return Color.FromArgb(218, 234, 255)
            End Get
        End Property

        ''' <summary>
        ''' Most of the darkening happens between the middle stop and this end stop, with red
        ''' dropping from 218 to 177.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripGradientEnd As Color
            Get
                Return Color.FromArgb(177, 211, 255)
            End Get
        End Property

        ''' <summary>
        ''' Same value as OverflowButtonGradientBegin (215,232,255).
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripContentPanelGradientBegin As Color
            Get
                Return Color.FromArgb(215, 232, 255)
            End Get
        End Property

        ''' <summary>
        ''' Ends on the ToolStripBorder color, so the content panel fades into the border shade.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripContentPanelGradientEnd As Color
            Get
                Return Color.FromArgb(111, 157, 217)
            End Get
        End Property

        ''' <summary>
        ''' Forwards to MenuStripGradientBegin, so the panel behind tool strips starts in the same
        ''' color as the menu strip; overriding MenuStripGradientBegin in a derived table moves
        ''' both.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripPanelGradientBegin As Color
            Get
                Return Me.MenuStripGradientBegin()
            End Get
        End Property

        ''' <summary>
        ''' Forwards to MenuStripGradientEnd for the same reason, keeping the panel ramp and the
        ''' menu strip ramp identical end to end.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripPanelGradientEnd As Color
            Get
                Return Me.MenuStripGradientEnd()
            End Get
        End Property

        ''' <summary>
        ''' The overflow button ramp starts on the content panel's begin color.
        ''' </summary>
        Public Overrides ReadOnly Property OverflowButtonGradientBegin As Color
            Get
                Return Color.FromArgb(215, 232, 255)
            End Get
        End Property

        ''' <summary>
        ''' The middle stop, 167,204,251, lies between the begin and end stops in each channel.
        ''' </summary>
        Public Overrides ReadOnly Property OverflowButtonGradientMiddle As Color
            Get
                Return Color.FromArgb(167, 204, 251)
            End Get
        End Property

        Public Overrides ReadOnly Property OverflowButtonGradientEnd As Color
            Get
                ' Ends on the ToolStripBorder color, matching ToolStripContentPanelGradientEnd.
                Return Color.FromArgb(111, 157, 217)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Fixed palette that overrides a wider set of properties than the other tables, including
    ''' status strip, rafting container and panel colors. The menu strip, rafting container, status
    ''' strip, content panel and tool-strip panel gradients all use the same two stops, 158,190,245
    ''' to 196,218,250, so neighbouring areas meet without a visible change of color.
    ''' </summary>
    Public Class BlueColorTable
        Inherits ProfessionalColorTable

        ''' <summary>
        ''' Does nothing beyond base construction; every color comes from the property getters
        ''' below.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Overrides ReadOnly Property ButtonSelectedHighlight As Color
            Get
                ' Same value as ButtonCheckedHighlight, so selected and checked highlights look
                ' alike.
                Return Color.FromArgb(195, 211, 237)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedHighlightBorder As Color
            Get
                ' 0,0,128 is shared by ButtonPressedBorder, ButtonSelectedBorder and
                ' MenuItemBorder.
                Return Color.FromArgb(0, 0, 128)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedHighlight As Color
            Get
                ' Darker than ButtonSelectedHighlight in every channel (150 against 195 red), so a
                ' pressed button reads as deeper than a hovered one.
                Return Color.FromArgb(150, 179, 225)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedHighlightBorder As Color
            Get
                ' Same border as ButtonCheckedHighlightBorder.
                Return Color.FromArgb(49, 106, 197)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedHighlight As Color
            Get
                Return Color.FromArgb(195, 211, 237)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedHighlightBorder As Color
            Get
                Return Color.FromArgb(49, 106, 197)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedBorder As Color
            Get
                Return Color.FromArgb(0, 0, 128)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedBorder As Color
            Get
                Return Color.FromArgb(0, 0, 128)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedGradientBegin As Color
            Get
                ' The checked ramp darkens from 255,223,154 to 255,166,76, with red held at 255
                ' across all three stops.
                Return Color.FromArgb(255, 223, 154)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedGradientMiddle As Color
            Get
                ' The middle stop lies between begin and end in the green and blue channels.
                Return Color.FromArgb(255, 195, 116)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedGradientEnd As Color
            Get
                Return Color.FromArgb(255, 166, 76)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedGradientBegin As Color
            Get
                ' MenuItemSelectedGradientBegin repeats this literal, so the two stay equal only
                ' if both are edited together.
                Return Color.FromArgb(255, 255, 222)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedGradientMiddle As Color
            Get
                Return Color.FromArgb(255, 225, 172)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedGradientEnd As Color
            Get
                ' MenuItemSelectedGradientEnd repeats this literal as well.
                Return Color.FromArgb(255, 203, 136)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedGradientBegin As Color
            Get
                ' Same value as CheckSelectedBackground and CheckPressedBackground.
                Return Color.FromArgb(254, 128, 62)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedGradientMiddle As Color
            Get
                Return Color.FromArgb(255, 177, 109)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedGradientEnd As Color
            Get
                ' Equals ButtonCheckedGradientBegin, so the pressed ramp ends where the checked
                ' ramp starts.
                Return Color.FromArgb(255, 223, 154)
            End Get
        End Property

        Public Overrides ReadOnly Property CheckBackground As Color
            Get
                ' Lies between ButtonCheckedGradientBegin and ButtonCheckedGradientEnd in each
                ' channel.
                Return Color.FromArgb(255, 192, 111)
            End Get
        End Property

        Public Overrides ReadOnly Property CheckSelectedBackground As Color
            Get
                ' Shares 254,128,62 with ButtonPressedGradientBegin and CheckPressedBackground, so
                ' a selected check and a pressed check look the same.
                Return Color.FromArgb(254, 128, 62)
            End Get
        End Property

        Public Overrides ReadOnly Property CheckPressedBackground As Color
            Get
                Return Color.FromArgb(254, 128, 62)
            End Get
        End Property

        Public Overrides ReadOnly Property GripDark As Color
            Get
                ' The dark grip dots are drawn against GripLight, which is plain white here.
                Return Color.FromArgb(39, 65, 118)
            End Get
        End Property

        Public Overrides ReadOnly Property GripLight As Color
            Get
                Return Color.FromArgb(255, 255, 255)
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientBegin As Color
            Get
                ' The image margin ramp uses the same three stops as the ToolStripGradient
                ' properties below.
                Return Color.FromArgb(227, 239, 255)
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientMiddle As Color
            Get
                Return Color.FromArgb(203, 225, 252)
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientEnd As Color
            Get
                Return Color.FromArgb(123, 164, 224)
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginRevealedGradientBegin As Color
            Get
                ' The revealed margin ramp is darker than the normal margin ramp at every stop.
                Return Color.FromArgb(203, 221, 246)
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginRevealedGradientMiddle As Color
            Get
                ' Reused as MenuItemPressedGradientMiddle.
                Return Color.FromArgb(161, 197, 249)
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginRevealedGradientEnd As Color
            Get
                Return Color.FromArgb(114, 155, 215)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuStripGradientBegin As Color
            Get
                ' First of the two stops that the rafting container, status strip, content panel
                ' and panel gradients repeat.
                Return Color.FromArgb(158, 190, 245)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuStripGradientEnd As Color
            Get
                Return Color.FromArgb(196, 218, 250)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemSelected As Color
            Get
                ' Solid fill that sits close to the selected-item gradient stops.
                Return Color.FromArgb(255, 238, 194)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemBorder As Color
            Get
                Return Color.FromArgb(0, 0, 128)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuBorder As Color
            Get
                ' Differs from MenuItemBorder (0,0,128) in green and blue, so the menu outline and
                ' the item border are drawn in different blues.
                Return Color.FromArgb(0, 45, 150)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemSelectedGradientBegin As Color
            Get
                ' Uses a literal where ForwardingColorTable forwards to
                ' ButtonSelectedGradientBegin; the value matches that property here.
                Return Color.FromArgb(255, 255, 222)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemSelectedGradientEnd As Color
            Get
                ' Literal copy of ButtonSelectedGradientEnd.
                Return Color.FromArgb(255, 203, 136)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemPressedGradientBegin As Color
            Get
                ' The pressed menu ramp starts on ToolStripGradientBegin, passes through
                ' ImageMarginRevealedGradientMiddle and ends on ToolStripGradientEnd.
                Return Color.FromArgb(227, 239, 255)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemPressedGradientMiddle As Color
            Get
                Return Color.FromArgb(161, 197, 249)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemPressedGradientEnd As Color
            Get
                Return Color.FromArgb(123, 164, 224)
            End Get
        End Property

        Public Overrides ReadOnly Property RaftingContainerGradientBegin As Color
            Get
                ' Same stops as MenuStripGradientBegin and MenuStripGradientEnd.
                Return Color.FromArgb(158, 190, 245)
            End Get
        End Property

        Public Overrides ReadOnly Property RaftingContainerGradientEnd As Color
            Get
                Return Color.FromArgb(196, 218, 250)
            End Get
        End Property

        Public Overrides ReadOnly Property SeparatorDark As Color
            Get
                ' Darker half of the separator pair; SeparatorLight is nearly white.
                Return Color.FromArgb(106, 140, 203)
            End Get
        End Property

        Public Overrides ReadOnly Property SeparatorLight As Color
            Get
                Return Color.FromArgb(241, 249, 255)
            End Get
        End Property

        Public Overrides ReadOnly Property StatusStripGradientBegin As Color
            Get
                ' The status strip repeats the menu strip stops, so the strips at the top and
                ' bottom match.
                Return Color.FromArgb(158, 190, 245)
            End Get
        End Property

        Public Overrides ReadOnly Property StatusStripGradientEnd As Color
            Get
                Return Color.FromArgb(196, 218, 250)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripBorder As Color
            Get
                ' Darker than both ends of the tool-strip gradient, so the border stands out
                ' against the fill.
                Return Color.FromArgb(59, 97, 156)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripDropDownBackground As Color
            Get
                Return Color.FromArgb(246, 246, 246)
            End Get
        End Property

        ''' <summary>
        ''' Same three stops as the ImageMargin gradient.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripGradientBegin As Color
            Get
                Return Color.FromArgb(227, 239, 255)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripGradientMiddle As Color
            Get
                Return Color.FromArgb(203, 225, 252)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripGradientEnd As Color
            Get
                Return Color.FromArgb(123, 164, 224)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripContentPanelGradientBegin As Color
            Get
                ' Content panel and tool-strip panel repeat the menu strip stops.
                Return Color.FromArgb(158, 190, 245)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripContentPanelGradientEnd As Color
            Get
                Return Color.FromArgb(196, 218, 250)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripPanelGradientBegin As Color
            Get
                Return Color.FromArgb(158, 190, 245)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripPanelGradientEnd As Color
            Get
                Return Color.FromArgb(196, 218, 250)
            End Get
        End Property

        Public Overrides ReadOnly Property OverflowButtonGradientBegin As Color
            Get
                ' The overflow ramp darkens at each stop, with red going from 127 to 82 to 0.
                Return Color.FromArgb(127, 177, 250)
            End Get
        End Property

        Public Overrides ReadOnly Property OverflowButtonGradientMiddle As Color
            Get
                Return Color.FromArgb(82, 127, 208)
            End Get
        End Property

        Public Overrides ReadOnly Property OverflowButtonGradientEnd As Color
            Get
                ' This is the darkest color in the table.
                Return Color.FromArgb(0, 53, 145)
            End Get
        End Property

    End Class


    Partial Public Class SilverColorTable
        Inherits ProfessionalColorTable

        ''' <summary>
        ''' Silver scheme. MenuBorder and the selected-item gradient come from
        ''' ProfessionalColorTable, so they do not follow this palette.
        ''' </summary>
        Public Sub New()
        End Sub


        ''' <summary>
        ''' Same as ButtonCheckedHighlight; the highlights and borders in this table use values
        ''' whose three channels are close together, unlike BlueColorTable.
        ''' </summary>
        Public Overrides ReadOnly Property ButtonSelectedHighlight As Color
            Get
                Return Color.FromArgb(231, 232, 235)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedHighlightBorder As Color
            Get
                ' 75,75,111 is shared by ButtonPressedBorder, ButtonSelectedBorder and
                ' MenuItemBorder.
                Return Color.FromArgb(75, 75, 111)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedHighlight As Color
            Get
                ' Darker than ButtonSelectedHighlight in each channel, so a pressed button looks
                ' deeper.
                Return Color.FromArgb(215, 216, 222)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedHighlightBorder As Color
            Get
                ' Same border as ButtonCheckedHighlightBorder.
                Return Color.FromArgb(178, 180, 191)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedHighlight As Color
            Get
                Return Color.FromArgb(231, 232, 235)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedHighlightBorder As Color
            Get
                Return Color.FromArgb(178, 180, 191)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedBorder As Color
            Get
                Return Color.FromArgb(75, 75, 111)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedBorder As Color
            Get
                Return Color.FromArgb(75, 75, 111)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedGradientBegin As Color
            Get
                ' The checked, selected and pressed button gradients from here to
                ' ButtonPressedGradientEnd repeat BlueColorTable's values exactly, so both schemes
                ' highlight buttons the same way.
                Return Color.FromArgb(255, 223, 154)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedGradientMiddle As Color
            Get
                Return Color.FromArgb(255, 195, 116)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedGradientEnd As Color
            Get
                Return Color.FromArgb(255, 166, 76)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedGradientBegin As Color
            Get
                ' Same begin color as BlueColorTable's selected button gradient.
                Return Color.FromArgb(255, 255, 222)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedGradientMiddle As Color
            Get
                Return Color.FromArgb(255, 225, 172)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedGradientEnd As Color
            Get
                Return Color.FromArgb(255, 203, 136)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedGradientBegin As Color
            Get
                ' Shared with CheckSelectedBackground and CheckPressedBackground.
                Return Color.FromArgb(254, 128, 62)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedGradientMiddle As Color
            Get
                Return Color.FromArgb(255, 177, 109)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedGradientEnd As Color
            Get
                ' Equals ButtonCheckedGradientBegin, so the pressed ramp ends where the checked
                ' ramp starts.
                Return Color.FromArgb(255, 223, 154)
            End Get
        End Property

        Public Overrides ReadOnly Property CheckBackground As Color
            Get
                ' Same check background as BlueColorTable.
                Return Color.FromArgb(255, 192, 111)
            End Get
        End Property

        Public Overrides ReadOnly Property CheckSelectedBackground As Color
            Get
                Return Color.FromArgb(254, 128, 62)
            End Get
        End Property

        Public Overrides ReadOnly Property CheckPressedBackground As Color
            Get
                Return Color.FromArgb(254, 128, 62)
            End Get
        End Property

        Public Overrides ReadOnly Property GripDark As Color
            Get
                ' Differs from BlueColorTable's GripDark while GripLight stays white.
                Return Color.FromArgb(84, 84, 117)
            End Get
        End Property

        Public Overrides ReadOnly Property GripLight As Color
            Get
                Return Color.FromArgb(255, 255, 255)
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientBegin As Color
            Get
                ' The margin ramp darkens from 249,249,255 through 225,226,236 to 147,145,176.
                Return Color.FromArgb(249, 249, 255)
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientMiddle As Color
            Get
                Return Color.FromArgb(225, 226, 236)
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientEnd As Color
            Get
                Return Color.FromArgb(147, 145, 176)
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginRevealedGradientBegin As Color
            Get
                ' The revealed margin ramp is darker than the normal margin ramp at each stop.
                Return Color.FromArgb(215, 215, 226)
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginRevealedGradientMiddle As Color
            Get
                Return Color.FromArgb(184, 185, 202)
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginRevealedGradientEnd As Color
            Get
                Return Color.FromArgb(118, 116, 151)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuStripGradientBegin As Color
            Get
                ' The menu strip ramp lightens from 215,215,229 to 243,243,247.
                Return Color.FromArgb(215, 215, 229)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuStripGradientEnd As Color
            Get
                Return Color.FromArgb(243, 243, 247)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemSelected As Color
            Get
                ' Same solid selected-item fill as BlueColorTable.
                Return Color.FromArgb(255, 238, 194)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemBorder As Color
            Get
                ' Matches ButtonSelectedBorder and ButtonPressedBorder, so menu items and buttons
                ' share one outline color.
                Return Color.FromArgb(75, 75, 111)
            End Get
        End Property

    End Class
#End Region
End Class
