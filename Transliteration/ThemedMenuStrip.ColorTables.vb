' Supplies two fixed color schemes for tool strip painting: a MenuStrip subclass holds two nested
' ProfessionalColorTable subclasses, and each overridden read-only property returns one constant
' RGB color. A ToolStripProfessionalRenderer built with one of these tables reads the properties
' as it paints, so any member a table does not override keeps the base table's value. Neither
' table stores state. Each getter builds a new Color value on every read, so the order of calls
' does not matter and repeated reads always give equal results.
Partial Public Class ThemedMenuStrip
    Inherits MenuStrip
    Partial Public Class SilverColorTable
        Inherits ProfessionalColorTable
        ''' <summary>
        ''' Every value uses three-argument Color.FromArgb, which makes the color fully opaque and
        ''' throws ArgumentException if a component is outside 0 to 255.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemPressedGradientBegin As Color
            Get
                Return Color.FromArgb(252, 252, 252)
            End Get
        End Property

        ''' <summary>
        ''' The three pressed-menu stops run light, darker, then lighter again (252 to 241,240,242
        ''' to 245,244,246), so a pressed item is darkest in its middle rather than at one edge.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemPressedGradientMiddle As Color
            Get
                Return Color.FromArgb(241, 240, 242)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemPressedGradientEnd As Color
            Get
                Return Color.FromArgb(245, 244, 246)
            End Get
        End Property

        ''' <summary>
        ''' Rafting container, status strip, content panel and panel gradients in this table all
        ''' share the pair 235,233,237 to 251,250,251. Each value is its own literal, so restyling
        ''' one surface means editing every property that should change with it.
        ''' </summary>
        Public Overrides ReadOnly Property RaftingContainerGradientBegin As Color
            Get
                Return Color.FromArgb(235, 233, 237)
            End Get
        End Property

        Public Overrides ReadOnly Property RaftingContainerGradientEnd As Color
            Get
                Return Color.FromArgb(251, 250, 251)
            End Get
        End Property

        ''' <summary>
        ''' The separator pairs a mid gray dark line (193,193,196) with a white light line
        ''' (255,255,255), so the divider reads as an etched groove against the near-white
        ''' backgrounds above.
        ''' </summary>
        Public Overrides ReadOnly Property SeparatorDark As Color
            Get
                Return Color.FromArgb(193, 193, 196)
            End Get
        End Property

        Public Overrides ReadOnly Property SeparatorLight As Color
            Get
                Return Color.FromArgb(255, 255, 255)
            End Get
        End Property

        Public Overrides ReadOnly Property StatusStripGradientBegin As Color
            Get
                Return Color.FromArgb(235, 233, 237)
            End Get
        End Property

        Public Overrides ReadOnly Property StatusStripGradientEnd As Color
            Get
                Return Color.FromArgb(251, 250, 251)
            End Get
        End Property

        ''' <summary>
        ''' The border is only slightly darker than the strip gradient's own colors (238,237,240
        ''' against 252 to 235,233,237), which keeps the outline faint.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripBorder As Color
            Get
                Return Color.FromArgb(238, 237, 240)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripDropDownBackground As Color
            Get
                Return Color.FromArgb(252, 252, 252)
            End Get
        End Property

        ''' <summary>
        ''' The tool strip gradient runs the opposite way from the panel pairs above, from near
        ''' white 252,252,252 down to 235,233,237. That end value is the panel gradients' begin
        ''' color, so a strip sitting on a panel meets it at the same color.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripGradientBegin As Color
            Get
                Return Color.FromArgb(252, 252, 252)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripGradientMiddle As Color
            Get
                Return Color.FromArgb(245, 244, 246)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripGradientEnd As Color
            Get
                Return Color.FromArgb(235, 233, 237)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripContentPanelGradientBegin As Color
            Get
                Return Color.FromArgb(235, 233, 237)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripContentPanelGradientEnd As Color
            Get
                Return Color.FromArgb(251, 250, 251)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripPanelGradientBegin As Color
            Get
                Return Color.FromArgb(235, 233, 237)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripPanelGradientEnd As Color
            Get
                Return Color.FromArgb(251, 250, 251)
            End Get
        End Property

        ''' <summary>
        ''' The overflow button stops darken steadily, from 242 to 224,224,225 and then to
        ''' 167,166,170, so its far end is the darkest color this table returns.
        ''' </summary>
        Public Overrides ReadOnly Property OverflowButtonGradientBegin As Color
            Get
                Return Color.FromArgb(242, 242, 242)
            End Get
        End Property

        Public Overrides ReadOnly Property OverflowButtonGradientMiddle As Color
            Get
                Return Color.FromArgb(224, 224, 225)
            End Get
        End Property

        Public Overrides ReadOnly Property OverflowButtonGradientEnd As Color
            Get
                Return Color.FromArgb(167, 166, 170)
            End Get
        End Property
    End Class
    ''' <summary>
    ''' This one sets button, check, grip, image margin and menu strip colors, so few members are
    ''' left to the ProfessionalColorTable defaults.
    ''' </summary>
    Public Class ClassicColorTable
        Inherits ProfessionalColorTable
        ''' <summary>
        ''' The selected highlight (184,191,211) is only 2,2,1 lighter than the selected gradient
        ''' below (182,189,210), so the two are almost the same color.
        ''' </summary>
        Public Overrides ReadOnly Property ButtonSelectedHighlight As Color
            Get
                Return Color.FromArgb(184, 191, 211)
            End Get
        End Property

        ''' <summary>
        ''' The dark blue 10,36,106 is returned by every border property in this table and by
        ''' CheckBackground. Each getter repeats the literal, so changing the accent means editing
        ''' every one of them.
        ''' </summary>
        Public Overrides ReadOnly Property ButtonSelectedHighlightBorder As Color
            Get
                Return Color.FromArgb(10, 36, 106)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedHighlight As Color
            Get
                Return Color.FromArgb(131, 144, 179)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedHighlightBorder As Color
            Get
                Return Color.FromArgb(10, 36, 106)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedHighlight As Color
            Get
                Return Color.FromArgb(184, 191, 211)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedHighlightBorder As Color
            Get
                Return Color.FromArgb(10, 36, 106)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedBorder As Color
            Get
                Return Color.FromArgb(10, 36, 106)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedBorder As Color
            Get
                Return Color.FromArgb(10, 36, 106)
            End Get
        End Property

        ''' <summary>
        ''' The checked gradient's begin, middle and end are all 0,0,0. With equal stops the
        ''' gradient has no visible blend and paints as a flat black fill.
        ''' </summary>
        Public Overrides ReadOnly Property ButtonCheckedGradientBegin As Color
            Get
                Return Color.FromArgb(0, 0, 0)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedGradientMiddle As Color
            Get
                Return Color.FromArgb(0, 0, 0)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedGradientEnd As Color
            Get
                Return Color.FromArgb(0, 0, 0)
            End Get
        End Property

        ''' <summary>
        ''' Begin, middle and end are all 182,189,210, so selected buttons get a flat fill, not a
        ''' blend. The pressed gradient that follows does the same with 133,146,181.
        ''' </summary>
        Public Overrides ReadOnly Property ButtonSelectedGradientBegin As Color
            Get
                Return Color.FromArgb(182, 189, 210)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedGradientMiddle As Color
            Get
                Return Color.FromArgb(182, 189, 210)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedGradientEnd As Color
            Get
                Return Color.FromArgb(182, 189, 210)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedGradientBegin As Color
            Get
                Return Color.FromArgb(133, 146, 181)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedGradientMiddle As Color
            Get
                Return Color.FromArgb(133, 146, 181)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedGradientEnd As Color
            Get
                Return Color.FromArgb(133, 146, 181)
            End Get
        End Property

        ''' <summary>
        ''' The check colors reuse other button colors: the plain background is the border blue
        ''' 10,36,106. The selected and pressed backgrounds are both 133,146,181, the flat
        ''' pressed-button fill, so a check mark stays the same color whether the item is hovered or
        ''' pressed.
        ''' </summary>
        Public Overrides ReadOnly Property CheckBackground As Color
            Get
                Return Color.FromArgb(10, 36, 106)
            End Get
        End Property

        Public Overrides ReadOnly Property CheckSelectedBackground As Color
            Get
                Return Color.FromArgb(133, 146, 181)
            End Get
        End Property

        Public Overrides ReadOnly Property CheckPressedBackground As Color
            Get
                Return Color.FromArgb(133, 146, 181)
            End Get
        End Property

        ''' <summary>
        ''' The grip pairs a mid gray (160,160,160) with white, the same dark and light scheme the
        ''' separator uses further down.
        ''' </summary>
        Public Overrides ReadOnly Property GripDark As Color
            Get
                Return Color.FromArgb(160, 160, 160)
            End Get
        End Property

        Public Overrides ReadOnly Property GripLight As Color
            Get
                Return Color.FromArgb(255, 255, 255)
            End Get
        End Property

        ''' <summary>
        ''' The image margin darkens from 245,244,242 to 212,208,200. The end value equals
        ''' MenuStripGradientBegin, so the margin's darkest edge matches the menu strip's starting
        ''' color.
        ''' </summary>
        Public Overrides ReadOnly Property ImageMarginGradientBegin As Color
            Get
                Return Color.FromArgb(245, 244, 242)
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientMiddle As Color
            Get
                Return Color.FromArgb(234, 232, 228)
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientEnd As Color
            Get
                Return Color.FromArgb(212, 208, 200)
            End Get
        End Property

        ''' <summary>
        ''' The revealed image margin runs from 238,236,233 to 216,213,206, a narrower range than
        ''' the plain margin's 245,244,242 to 212,208,200.
        ''' </summary>
        Public Overrides ReadOnly Property ImageMarginRevealedGradientBegin As Color
            Get
                Return Color.FromArgb(238, 236, 233)
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginRevealedGradientMiddle As Color
            Get
                Return Color.FromArgb(225, 222, 217)
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginRevealedGradientEnd As Color
            Get
                Return Color.FromArgb(216, 213, 206)
            End Get
        End Property

        ''' <summary>
        ''' The menu strip runs from 212,208,200 up to 246,245,244. Rafting container, status strip,
        ''' content panel and panel gradients further down repeat this exact pair.
        ''' </summary>
        Public Overrides ReadOnly Property MenuStripGradientBegin As Color
            Get
                Return Color.FromArgb(212, 208, 200)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuStripGradientEnd As Color
            Get
                Return Color.FromArgb(246, 245, 244)
            End Get
        End Property

        ''' <summary>
        ''' A white selected color paired with the border blue gives a hovered item a white field
        ''' with a dark outline.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemSelected As Color
            Get
                Return Color.FromArgb(255, 255, 255)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemBorder As Color
            Get
                Return Color.FromArgb(10, 36, 106)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuBorder As Color
            Get
                Return Color.FromArgb(102, 102, 102)
            End Get
        End Property

        ''' <summary>
        ''' Begin and end are both 182,189,210, the same value the selected-button gradient uses, so
        ''' selected menu items and selected buttons get the same flat fill.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemSelectedGradientBegin As Color
            Get
                Return Color.FromArgb(182, 189, 210)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemSelectedGradientEnd As Color
            Get
                Return Color.FromArgb(182, 189, 210)
            End Get
        End Property

        ''' <summary>
        ''' The pressed-menu stops reuse image margin colors: the begin 245,244,242 is
        ''' ImageMarginGradientBegin, the middle 225,222,217 is ImageMarginRevealedGradientMiddle,
        ''' and the end 234,232,228 is ImageMarginGradientMiddle. Editing a margin color leaves
        ''' these unchanged, because each is a separate literal.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemPressedGradientBegin As Color
            Get
                Return Color.FromArgb(245, 244, 242)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemPressedGradientMiddle As Color
            Get
                Return Color.FromArgb(225, 222, 217)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemPressedGradientEnd As Color
            Get
                Return Color.FromArgb(234, 232, 228)
            End Get
        End Property

        Public Overrides ReadOnly Property RaftingContainerGradientBegin As Color
            Get
                Return Color.FromArgb(212, 208, 200)
            End Get
        End Property

        Public Overrides ReadOnly Property RaftingContainerGradientEnd As Color
            Get
                Return Color.FromArgb(246, 245, 244)
            End Get
        End Property

        ''' <summary>
        ''' The separator's dark line here is 166,166,166, a neutral gray, where the silver table
        ''' uses the slightly blue-tinted 193,193,196.
        ''' </summary>
        Public Overrides ReadOnly Property SeparatorDark As Color
            Get
                Return Color.FromArgb(166, 166, 166)
            End Get
        End Property

        Public Overrides ReadOnly Property SeparatorLight As Color
            Get
                Return Color.FromArgb(255, 255, 255)
            End Get
        End Property

        Public Overrides ReadOnly Property StatusStripGradientBegin As Color
            Get
                Return Color.FromArgb(212, 208, 200)
            End Get
        End Property

        Public Overrides ReadOnly Property StatusStripGradientEnd As Color
            Get
                Return Color.FromArgb(246, 245, 244)
            End Get
        End Property

        ''' <summary>
        ''' The border 219,216,209 sits between the strip gradient's end 212,208,200 and its middle
        ''' 234,232,228, so the outline stays low in contrast.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripBorder As Color
            Get
                Return Color.FromArgb(219, 216, 209)
            End Get
        End Property

        ''' <summary>
        ''' The drop-down background 249,248,247 is lighter than any stop of the image margin
        ''' gradient, so the margin stands out as a darker band beside the items.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripDropDownBackground As Color
            Get
                Return Color.FromArgb(249, 248, 247)
            End Get
        End Property

        ''' <summary>
        ''' The tool strip gradient is the image margin gradient repeated: the same begin
        ''' 245,244,242, middle 234,232,228 and end 212,208,200.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripGradientBegin As Color
            Get
                Return Color.FromArgb(245, 244, 242)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripGradientMiddle As Color
            Get
                Return Color.FromArgb(234, 232, 228)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripGradientEnd As Color
            Get
                Return Color.FromArgb(212, 208, 200)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripContentPanelGradientBegin As Color
            Get
                Return Color.FromArgb(212, 208, 200)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripContentPanelGradientEnd As Color
            Get
                Return Color.FromArgb(246, 245, 244)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripPanelGradientBegin As Color
            Get
                Return Color.FromArgb(212, 208, 200)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripPanelGradientEnd As Color
            Get
                Return Color.FromArgb(246, 245, 244)
            End Get
        End Property

        ''' <summary>
        ''' The overflow button starts at the revealed-margin middle and end colors (225,222,217,
        ''' then 216,213,206) and finishes at 128,128,128. That is darker than the 167,166,170 end
        ''' used by the silver table.
        ''' </summary>
        Public Overrides ReadOnly Property OverflowButtonGradientBegin As Color
            Get
                Return Color.FromArgb(225, 222, 217)
            End Get
        End Property

        Public Overrides ReadOnly Property OverflowButtonGradientMiddle As Color
            Get
                Return Color.FromArgb(216, 213, 206)
            End Get
        End Property

        Public Overrides ReadOnly Property OverflowButtonGradientEnd As Color
            Get
                Return Color.FromArgb(128, 128, 128)
            End Get
        End Property
    End Class
End Class
