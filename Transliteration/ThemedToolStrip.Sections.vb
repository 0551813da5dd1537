Partial Public Class ThemedToolStrip
    Inherits System.Windows.Forms.ToolStrip

    ''' <summary>
    ''' The colour groups that ThemedColorTable reads. A change to any of them shows the next
    ''' time the strip paints.
    ''' </summary>
    Public Property Sections As ColorSections

    ''' <summary>
    ''' Starts from the DefaultColorTable colours and renders through a ThemedColorTable that reads
    ''' them from this strip.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Sections = New ColorSections(New DefaultColorTable())
        Renderer = New ToolStripProfessionalRenderer(New ThemedColorTable(Me))
    End Sub

    Partial Public Class ThemedColorTable
        Public Sub New(ByVal owner As ThemedToolStrip)
            _owner = owner
        End Sub
    End Class

    Partial Public Class DefaultColorTable
        ''' <summary>
        ''' Color.FromArgb with red, green and blue, fully opaque.
        ''' </summary>
        Private Shared Function RgbColor(ByVal red As Integer, ByVal green As Integer, ByVal blue As Integer) As Color
            Return Color.FromArgb(red, green, blue)
        End Function

        ''' <summary>
        ''' The selected and pressed highlight, the pressed and checked highlight borders and the
        ''' grip light: the pale blue of the blue scheme's selected highlight.
        ''' </summary>
        Private Shared Function HighlightColor() As Color
            Return RgbColor(195, 211, 237)
        End Function

        ''' <summary>
        ''' A check under the mouse or pressed matches a pressed button, as in the sibling tables.
        ''' </summary>
        Private Shared Function SelectedCheckColor(ByVal table As DefaultColorTable) As Color
            Return table.ButtonPressedGradientBegin
        End Function

        Private Shared Function PressedCheckColor(ByVal table As DefaultColorTable) As Color
            Return table.ButtonPressedGradientBegin
        End Function

        ''' <summary>
        ''' The margin's middle and end meet the pressed menu item's end, and the revealed margin's
        ''' middle and end its middle, as in the sibling tables.
        ''' </summary>
        Private Shared Function MarginColor(ByVal table As DefaultColorTable) As Color
            Return table.MenuItemPressedGradientEnd
        End Function

        Private Shared Function RevealedMarginColor(ByVal table As DefaultColorTable) As Color
            Return table.MenuItemPressedGradientMiddle
        End Function

        ''' <summary>
        ''' The selected menu item shades like a selected button, as ForwardingColorTable does.
        ''' </summary>
        Private Shared Function SelectedMenuBeginColor(ByVal table As DefaultColorTable) As Color
            Return table.ButtonSelectedGradientBegin
        End Function

        Private Shared Function SelectedMenuEndColor(ByVal table As DefaultColorTable) As Color
            Return table.ButtonSelectedGradientEnd
        End Function
    End Class

    Public Class GradientPair
        Public Property GradientBegin As Color
        Public Property GradientEnd As Color
    End Class

    Public Class GradientColors
        Inherits GradientPair
        Public Property GradientMiddle As Color
    End Class

    Public Class PairColors
        Public Property Dark As Color
        Public Property Light As Color
    End Class

    Public Class CheckColors
        Public Property Background As Color
        Public Property SelectedBackground As Color
        Public Property PressedBackground As Color
    End Class

    Public Class ButtonSections
        Public ReadOnly Property Button As New GradientColors
        Public ReadOnly Property Check As New CheckColors
    End Class

    Public Class MarginSections
        Public ReadOnly Property Normal As New GradientColors
        Public ReadOnly Property Revealed As New GradientColors
    End Class

    Public Class MenuColors
        Inherits GradientPair
        Public Property Border As Color
    End Class

    Public Class MenuItemColors
        Public Property Selected As Color
        Public Property Border As Color
        Public Property SelectedGradientBegin As Color
        Public Property SelectedGradientEnd As Color
        Public Property PressedGradientBegin As Color
        Public Property PressedGradientMiddle As Color
        Public Property PressedGradientEnd As Color
    End Class

    Public Class StripColors
        Inherits GradientColors
        Public Property Border As Color
        Public Property DropDownBackground As Color
        Public Property ContentPanelGradientBegin As Color
        Public Property ContentPanelGradientEnd As Color
        Public Property PanelGradientBegin As Color
        Public Property PanelGradientEnd As Color
    End Class

    Public Class ColorSections
        Public ReadOnly Property Buttons As New ButtonSections
        Public ReadOnly Property Grip As New PairColors
        Public ReadOnly Property ImageMargin As New MarginSections
        Public ReadOnly Property Menu As New MenuColors
        Public ReadOnly Property MenuItem As New MenuItemColors
        Public ReadOnly Property Rafting As New GradientPair
        Public ReadOnly Property Separator As New PairColors
        Public ReadOnly Property ToolStripColors As New StripColors
        Public ReadOnly Property Overflow As New GradientColors

        ''' <summary>
        ''' Copies into each group the colours of the table that the group stands for.
        ''' </summary>
        Public Sub New(ByVal table As ProfessionalColorTable)
            Fill(Buttons.Button, table.ButtonPressedGradientBegin, table.ButtonPressedGradientMiddle, table.ButtonPressedGradientEnd)
            Buttons.Check.Background = table.CheckBackground
            Buttons.Check.SelectedBackground = table.CheckSelectedBackground
            Buttons.Check.PressedBackground = table.CheckPressedBackground
            Grip.Dark = table.GripDark
            Grip.Light = table.GripLight
            Fill(ImageMargin.Normal, table.ImageMarginGradientBegin, table.ImageMarginGradientMiddle, table.ImageMarginGradientEnd)
            Fill(ImageMargin.Revealed, table.ImageMarginRevealedGradientBegin, table.ImageMarginRevealedGradientMiddle, table.ImageMarginRevealedGradientEnd)
            Menu.GradientBegin = table.MenuStripGradientBegin
            Menu.GradientEnd = table.MenuStripGradientEnd
            Menu.Border = table.MenuBorder
            MenuItem.Selected = table.MenuItemSelected
            MenuItem.Border = table.MenuItemBorder
            MenuItem.SelectedGradientBegin = table.MenuItemSelectedGradientBegin
            MenuItem.SelectedGradientEnd = table.MenuItemSelectedGradientEnd
            MenuItem.PressedGradientBegin = table.MenuItemPressedGradientBegin
            MenuItem.PressedGradientMiddle = table.MenuItemPressedGradientMiddle
            MenuItem.PressedGradientEnd = table.MenuItemPressedGradientEnd
            Rafting.GradientBegin = table.RaftingContainerGradientBegin
            Rafting.GradientEnd = table.RaftingContainerGradientEnd
            Separator.Dark = table.SeparatorDark
            Separator.Light = table.SeparatorLight
            Fill(ToolStripColors, table.ToolStripGradientBegin, table.ToolStripGradientMiddle, table.ToolStripGradientEnd)
            ToolStripColors.Border = table.ToolStripBorder
            ToolStripColors.DropDownBackground = table.ToolStripDropDownBackground
            ToolStripColors.ContentPanelGradientBegin = table.ToolStripContentPanelGradientBegin
            ToolStripColors.ContentPanelGradientEnd = table.ToolStripContentPanelGradientEnd
            ToolStripColors.PanelGradientBegin = table.ToolStripPanelGradientBegin
            ToolStripColors.PanelGradientEnd = table.ToolStripPanelGradientEnd
            Fill(Overflow, table.OverflowButtonGradientBegin, table.OverflowButtonGradientMiddle, table.OverflowButtonGradientEnd)
        End Sub

        Private Shared Sub Fill(ByVal group As GradientColors, ByVal first As Color, ByVal middle As Color, ByVal last As Color)
            group.GradientBegin = first
            group.GradientMiddle = middle
            group.GradientEnd = last
        End Sub
    End Class
End Class
