' A ToolStrip subclass whose two nested color tables supply the colors a professional-style
' renderer asks for. ThemedColorTable keeps no colors of its own: each overridden property reads
' the matching value from its owning strip's Sections tree at the moment it is asked, so an edit
' to that tree shows up on the next repaint. DefaultColorTable returns a fixed palette built from
' literal red, green and blue values and from helper functions, several of which are handed the
' table itself. Any color that neither table overrides falls back to the ProfessionalColorTable
' base value.
Partial Public Class ThemedToolStrip
    Inherits System.Windows.Forms.ToolStrip
    Partial Public Class ThemedColorTable
        Inherits System.Windows.Forms.ProfessionalColorTable
        ''' <summary>
        ''' Every getter in this class dereferences this field, so it has to refer to a strip before
        ''' the renderer queries any color. While it is Nothing, each getter throws
        ''' NullReferenceException.
        ''' </summary>
        Private _owner As ThemedToolStrip
        ''' <summary>
        ''' Only the end stop of the pressed-button gradient is themed here.
        ''' ButtonPressedGradientBegin and Middle are not overridden in this class, so they keep the
        ''' base table's values.
        ''' </summary>
        Public Overrides ReadOnly Property ButtonPressedGradientEnd() As Color
            Get
                Return _owner.Sections.Buttons.Button.GradientEnd
            End Get
        End Property
        ''' <summary>
        ''' The three check-mark background states (normal, selected, pressed) map one-to-one onto
        ''' fields of Sections.Buttons.Check.
        ''' </summary>
        Public Overrides ReadOnly Property CheckBackground() As Color
            Get
                Return _owner.Sections.Buttons.Check.Background
            End Get
        End Property
        Public Overrides ReadOnly Property CheckSelectedBackground() As Color
            Get
                Return _owner.Sections.Buttons.Check.SelectedBackground
            End Get
        End Property
        Public Overrides ReadOnly Property CheckPressedBackground() As Color
            Get
                Return _owner.Sections.Buttons.Check.PressedBackground
            End Get
        End Property
        ''' <summary>
        ''' The grip's dark and light colors come as a pair from Sections.Grip.
        ''' </summary>
        Public Overrides ReadOnly Property GripDark() As Color
            Get
                Return _owner.Sections.Grip.Dark
            End Get
        End Property
        Public Overrides ReadOnly Property GripLight() As Color
            Get
                Return _owner.Sections.Grip.Light
            End Get
        End Property
        ''' <summary>
        ''' The normal image-margin gradient takes all three of its stops from
        ''' Sections.ImageMargin.Normal. The revealed variant below reads the same stop names from
        ''' Sections.ImageMargin.Revealed.
        ''' </summary>
        Public Overrides ReadOnly Property ImageMarginGradientBegin() As Color
            Get
                Return _owner.Sections.ImageMargin.Normal.GradientBegin
            End Get
        End Property
        Public Overrides ReadOnly Property ImageMarginGradientMiddle() As Color
            Get
                ' The local only holds the Normal group. The result is the same as reading the
                ' property inline, as the neighbouring getters do.
                Dim marginColors = _owner.Sections.ImageMargin.Normal
                Return marginColors.GradientMiddle
            End Get
        End Property
        Public Overrides ReadOnly Property ImageMarginGradientEnd() As Color
            Get
                Return _owner.Sections.ImageMargin.Normal.GradientEnd
            End Get
        End Property
        ''' <summary>
        ''' The revealed image-margin stops come from a separate Revealed group, so they can differ
        ''' from the normal margin colors.
        ''' </summary>
        Public Overrides ReadOnly Property ImageMarginRevealedGradientBegin() As Color
            Get
                Return _owner.Sections.ImageMargin.Revealed.GradientBegin
            End Get
        End Property
        Public Overrides ReadOnly Property ImageMarginRevealedGradientMiddle() As Color
            Get
                Return _owner.Sections.ImageMargin.Revealed.GradientMiddle
            End Get
        End Property
        Public Overrides ReadOnly Property ImageMarginRevealedGradientEnd() As Color
            Get
                Return _owner.Sections.ImageMargin.Revealed.GradientEnd
            End Get
        End Property
        ''' <summary>
        ''' Sections.Menu supplies the menu strip's gradient begin and end, and also MenuBorder
        ''' further down.
        ''' </summary>
        Public Overrides ReadOnly Property MenuStripGradientBegin() As Color
            Get
                Return _owner.Sections.Menu.GradientBegin
            End Get
        End Property
        Public Overrides ReadOnly Property MenuStripGradientEnd() As Color
            Get
                Return _owner.Sections.Menu.GradientEnd
            End Get
        End Property
        ''' <summary>
        ''' Sections.MenuItem supplies the selected fill, the item border, the selected gradient
        ''' pair and the three pressed stops.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemSelected() As Color
            Get
                Return _owner.Sections.MenuItem.Selected
            End Get
        End Property
        Public Overrides ReadOnly Property MenuItemBorder() As Color
            Get
                Return _owner.Sections.MenuItem.Border
            End Get
        End Property
        Public Overrides ReadOnly Property MenuBorder() As Color
            Get
                Return _owner.Sections.Menu.Border
            End Get
        End Property
        Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As Color
            Get
                Return _owner.Sections.MenuItem.SelectedGradientBegin
            End Get
        End Property
        Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As Color
            Get
                Return _owner.Sections.MenuItem.SelectedGradientEnd
            End Get
        End Property
        ''' <summary>
        ''' The pressed menu-item gradient has three stops here, while the selected gradient above
        ''' has only two.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemPressedGradientBegin() As Color
            Get
                Return _owner.Sections.MenuItem.PressedGradientBegin
            End Get
        End Property
        Public Overrides ReadOnly Property MenuItemPressedGradientMiddle() As Color
            Get
                Return _owner.Sections.MenuItem.PressedGradientMiddle
            End Get
        End Property
        Public Overrides ReadOnly Property MenuItemPressedGradientEnd() As Color
            Get
                Return _owner.Sections.MenuItem.PressedGradientEnd
            End Get
        End Property
        ''' <summary>
        ''' The rafting container's gradient pair comes from Sections.Rafting.
        ''' </summary>
        Public Overrides ReadOnly Property RaftingContainerGradientBegin() As Color
            Get
                Return _owner.Sections.Rafting.GradientBegin
            End Get
        End Property
        Public Overrides ReadOnly Property RaftingContainerGradientEnd() As Color
            Get
                Return _owner.Sections.Rafting.GradientEnd
            End Get
        End Property
        ''' <summary>
        ''' The separator's dark and light lines come from Sections.Separator.
        ''' </summary>
        Public Overrides ReadOnly Property SeparatorDark() As Color
            Get
                Return _owner.Sections.Separator.Dark
            End Get
        End Property
        Public Overrides ReadOnly Property SeparatorLight() As Color
            Get
                Return _owner.Sections.Separator.Light
            End Get
        End Property
        ''' <summary>
        ''' Sections.ToolStripColors feeds the strip border, the drop-down background, the three
        ''' strip gradient stops, and the begin/end pairs for both the content panel and the panel.
        ''' </summary>
        Public Overrides ReadOnly Property ToolStripBorder() As Color
            Get
                Return _owner.Sections.ToolStripColors.Border
            End Get
        End Property
        Public Overrides ReadOnly Property ToolStripDropDownBackground() As Color
            Get
                Return _owner.Sections.ToolStripColors.DropDownBackground
            End Get
        End Property
        Public Overrides ReadOnly Property ToolStripGradientBegin() As Color
            Get
                Return _owner.Sections.ToolStripColors.GradientBegin
            End Get
        End Property
        Public Overrides ReadOnly Property ToolStripGradientMiddle() As Color
            Get
                Return _owner.Sections.ToolStripColors.GradientMiddle
            End Get
        End Property
        Public Overrides ReadOnly Property ToolStripGradientEnd() As Color
            Get
                Return _owner.Sections.ToolStripColors.GradientEnd
            End Get
        End Property
        Public Overrides ReadOnly Property ToolStripContentPanelGradientBegin() As Color
            Get
                Return _owner.Sections.ToolStripColors.ContentPanelGradientBegin
            End Get
        End Property
        Public Overrides ReadOnly Property ToolStripContentPanelGradientEnd() As Color
            Get
                Return _owner.Sections.ToolStripColors.ContentPanelGradientEnd
            End Get
        End Property
        Public Overrides ReadOnly Property ToolStripPanelGradientBegin() As Color
            Get
                Return _owner.Sections.ToolStripColors.PanelGradientBegin
            End Get
        End Property
        Public Overrides ReadOnly Property ToolStripPanelGradientEnd() As Color
            Get
                Return _owner.Sections.ToolStripColors.PanelGradientEnd
            End Get
        End Property
        ''' <summary>
        ''' The overflow button's three gradient stops come from Sections.Overflow.
        ''' </summary>
        Public Overrides ReadOnly Property OverflowButtonGradientBegin() As Color
            Get
                Return _owner.Sections.Overflow.GradientBegin
            End Get
        End Property
        Public Overrides ReadOnly Property OverflowButtonGradientMiddle() As Color
            Get
                Return _owner.Sections.Overflow.GradientMiddle
            End Get
        End Property
        Public Overrides ReadOnly Property OverflowButtonGradientEnd() As Color
            Get
                Return _owner.Sections.Overflow.GradientEnd
            End Get
        End Property
    End Class

    Partial Public Class DefaultColorTable
        Inherits ProfessionalColorTable
        ''' <summary>
        ''' The constructor does no setup. Every color below is computed inside its getter on each
        ''' read, so the table holds no state.
        ''' </summary>
        Public Sub New()

        End Sub
        ''' <summary>
        ''' HighlightColor() also feeds ButtonPressedHighlight, ButtonPressedHighlightBorder,
        ''' ButtonCheckedHighlightBorder and GripLight. Changing that helper recolors all of these
        ''' together.
        ''' </summary>
        Public Overrides ReadOnly Property ButtonSelectedHighlight() As Color
            Get
                Return HighlightColor()
            End Get
        End Property
        ''' <summary>
        ''' Color.White is returned both for the selected-highlight border and for the checked
        ''' highlight.
        ''' </summary>
        Public Overrides ReadOnly Property ButtonSelectedHighlightBorder() As Color
            Get
                Return Color.White
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonPressedHighlight() As Color
            Get
                Return HighlightColor()
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonPressedHighlightBorder() As Color
            Get
                Return HighlightColor()
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonCheckedHighlight() As Color
            Get
                Return Color.White
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonCheckedHighlightBorder() As Color
            Get
                Return HighlightColor()
            End Get
        End Property
        ''' <summary>
        ''' The pressed-button border is a literal color, built by passing three components to
        ''' RgbColor.
        ''' </summary>
        Public Overrides ReadOnly Property ButtonPressedBorder() As Color
            Get
                Return RgbColor(251, 140, 60)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonSelectedBorder() As Color
            Get
                Return RgbColor(255, 189, 105)
            End Get
        End Property
        ''' <summary>
        ''' The checked gradient runs through three literal stops. Its middle stop uses the same
        ''' components (255, 189, 105) as ButtonSelectedBorder and MenuItemBorder.
        ''' </summary>
        Public Overrides ReadOnly Property ButtonCheckedGradientBegin() As Color
            Get
                Return RgbColor(255, 207, 146)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonCheckedGradientMiddle() As Color
            Get
                Return RgbColor(255, 189, 105)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonCheckedGradientEnd() As Color
            Get
                Return RgbColor(255, 175, 73)
            End Get
        End Property
        ''' <summary>
        ''' The selected-button gradient goes from begin (255, 245, 204) through middle to end (255,
        ''' 218, 117).
        ''' </summary>
        Public Overrides ReadOnly Property ButtonSelectedGradientBegin() As Color
            Get
                Return RgbColor(255, 245, 204)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonSelectedGradientMiddle() As Color
            Get
                ' Color.FromArgb with three arguments treats them as red, green and blue and fixes
                ' alpha at 255.
                Return Color.FromArgb(255, 230, 162)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonSelectedGradientEnd() As Color
            Get
                Return RgbColor(255, 218, 117)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonPressedGradientBegin() As Color
            Get
                ' The pressed-button gradient starts here. Its middle and end stops below are
                ' built through RgbColor rather than Color.FromArgb.
                Return Color.FromArgb(252, 151, 61)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonPressedGradientMiddle() As Color
            Get
                Return RgbColor(255, 171, 63)
            End Get
        End Property
        Public Overrides ReadOnly Property ButtonPressedGradientEnd() As Color
            Get
                Return RgbColor(255, 184, 94)
            End Get
        End Property
        ''' <summary>
        ''' These are the same components (255, 171, 63) as ButtonPressedGradientMiddle, built here
        ''' through Color.FromArgb with alpha fixed at 255.
        ''' </summary>
        Public Overrides ReadOnly Property CheckBackground() As Color
            Get
                Return Color.FromArgb(255, 171, 63)
            End Get
        End Property
        Public Overrides ReadOnly Property CheckSelectedBackground() As Color
            Get
                ' SelectedCheckColor receives this table as its argument, so its result can depend
                ' on the table's other properties. PressedCheckColor below works the same way.
                Return SelectedCheckColor(Me)
            End Get
        End Property
        Public Overrides ReadOnly Property CheckPressedBackground() As Color
            Get
                Return PressedCheckColor(Me)
            End Get
        End Property
        ''' <summary>
        ''' GripDark is a literal color. GripLight reuses the shared HighlightColor() value.
        ''' </summary>
        Public Overrides ReadOnly Property GripDark() As Color
            Get
                Return Color.FromArgb(111, 157, 217)
            End Get
        End Property
        Public Overrides ReadOnly Property GripLight() As Color
            Get
                Return HighlightColor()
            End Get
        End Property
        ''' <summary>
        ''' The normal margin gradient begins at a literal color. Its middle and end stops both call
        ''' MarginColor with this table.
        ''' </summary>
        Public Overrides ReadOnly Property ImageMarginGradientBegin() As Color
            Get
                Return RgbColor(233, 238, 238)
            End Get
        End Property
        Public Overrides ReadOnly Property ImageMarginGradientMiddle() As Color
            Get
                Return MarginColor(Me)
            End Get
        End Property
        Public Overrides ReadOnly Property ImageMarginGradientEnd() As Color
            Get
                Return MarginColor(Me)
            End Get
        End Property
        ''' <summary>
        ''' The revealed margin's begin stop uses the same MarginColor call as the normal margin's
        ''' middle and end. Its middle and end stops use RevealedMarginColor instead.
        ''' </summary>
        Public Overrides ReadOnly Property ImageMarginRevealedGradientBegin() As Color
            Get
                Return MarginColor(Me)
            End Get
        End Property
        Public Overrides ReadOnly Property ImageMarginRevealedGradientMiddle() As Color
            Get
                Return RevealedMarginColor(Me)
            End Get
        End Property
        Public Overrides ReadOnly Property ImageMarginRevealedGradientEnd() As Color
            Get
                Return RevealedMarginColor(Me)
            End Get
        End Property
        ''' <summary>
        ''' The menu strip begins at (191, 219, 255), passed as red, green and blue with alpha 255.
        ''' </summary>
        Public Overrides ReadOnly Property MenuStripGradientBegin() As Color
            Get
                Return Color.FromArgb(191, 219, 255)
            End Get
        End Property
        Public Overrides ReadOnly Property MenuStripGradientEnd() As Color
            Get
                ' Returning the begin property makes begin and end identical, so the menu strip is
                ' filled with one flat color. A subclass that overrides MenuStripGradientBegin
                ' changes both ends.
                Return MenuStripGradientBegin
            End Get
        End Property
        Public Overrides ReadOnly Property MenuItemSelected() As Color
            Get
                ' The selected menu item uses (255, 231, 162), while ButtonSelectedGradientMiddle
                ' uses (255, 230, 162).
                Return RgbColor(255, 231, 162)
            End Get
        End Property
        Public Overrides ReadOnly Property MenuItemBorder() As Color
            Get
                Return RgbColor(255, 189, 105)
            End Get
        End Property
        ''' <summary>
        ''' The menu border is a literal color, independent of the menu strip fill above.
        ''' </summary>
        Public Overrides ReadOnly Property MenuBorder() As Color
            Get
                Return RgbColor(101, 147, 207)
            End Get
        End Property
        ''' <summary>
        ''' The selected menu-item gradient gets both of its stops from helpers that are given this
        ''' table, SelectedMenuBeginColor here and SelectedMenuEndColor below.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As Color
            Get
                Return SelectedMenuBeginColor(Me)
            End Get
        End Property
        Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As Color
            Get
                Return SelectedMenuEndColor(Me)
            End Get
        End Property
        ''' <summary>
        ''' Only the begin and middle stops of the pressed menu-item gradient are set here.
        ''' MenuItemPressedGradientEnd is not overridden in this class, so it keeps the
        ''' ProfessionalColorTable value.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemPressedGradientBegin() As Color
            Get
                Return RgbColor(226, 239, 255)
            End Get
        End Property
        Public Overrides ReadOnly Property MenuItemPressedGradientMiddle() As Color
            Get
                Return RgbColor(190, 215, 247)
            End Get
        End Property

    End Class

End Class
