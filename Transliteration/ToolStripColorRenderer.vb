' Paints ToolStrips and ToolStripPanels with stacked vertical gradient bands, a horizontal tint
' overlay and a one-pixel border, using public color fields that callers can reassign before the
' next repaint. Initialize fixes the strip at 32 pixels high, and the background band rectangles
' are hard-coded to that height. Text, item background and border painting go unchanged to the
' system renderer. A module supplies a shared palette and a copy of the rounded-outline routine
' that needs no renderer instance.
Imports System.Drawing.Drawing2D

Imports System.Windows.Forms

Public Class ToolStripColorRenderer
    Inherits ToolStripSystemRenderer

    ''' <summary>
    ''' These colors are read on every background paint, so changing a field takes effect at the
    ''' next repaint.
    ''' </summary>
    Public GradientLightStart As Color = Color.FromArgb(255, 127, 166, 191)
    Public GradientDarkStart As Color = Color.FromArgb(255, 4, 72, 117)
    Public GradientLightEnd As Color = Color.FromArgb(255, 57, 117, 156)
    ''' <summary>
    ''' Alpha 150 makes this a translucent white, so the lower half of the middle band blends with
    ''' the solid base fill painted beneath it.
    ''' </summary>
    Public GradientDarkEnd As Color = Color.FromArgb(150, 255, 255, 255)
    Public BorderColor As Color = Color.FromArgb(200, 176, 200, 216)
    Public SeparatorGradientEnd As Color = Color.FromArgb(100, 57, 161, 133)
    Public DarkBlueAccent As Color = Color.FromArgb(200, 3, 50, 81)
    Public HighlightColor As Color = Color.FromArgb(200, 216, 228, 236)

    ''' <summary>
    ''' Draws a quarter arc in a radius-by-radius square at each corner and joins them with edges
    ''' inset by half the radius. Example: x=0, y=0, width=100, height=40, radius=10 puts the
    ''' top-left arc in (0,0,10,10), the top edge from x=5 to 95, and the right edge at x=100 from
    ''' y=5 to 35.
    ''' </summary>
    Public Sub DrawRoundedOutline(g As Graphics, x As Integer, y As Integer, width As Integer, height As Integer, radius As Integer, lineColor As Color)
        Dim arcRect As RectangleF
        Dim bounds As RectangleF
        Dim pen As Pen
        Dim arcSize As SizeF

        pen = New Pen(lineColor)
        bounds = New RectangleF(x, y, width, height)
        Dim location As PointF = bounds.Location
        arcSize = New SizeF(radius, radius)
        arcRect = New RectangleF(location, arcSize)
        g.DrawArc(pen, arcRect, 180.0F, 90.0F)
        g.DrawLine(pen, x + CInt(radius / 2), y, x + width - CInt(radius / 2), y)
        ' The same arc rectangle is moved one coordinate at a time, so the order of these
        ' assignments selects the corners: top-right, then bottom-right, then bottom-left.
        arcRect.X = bounds.Right - radius
        g.DrawArc(pen, arcRect, 270.0F, 90.0F)
        g.DrawLine(pen, x + width, y + CInt(radius / 2), x + width, y + height - CInt(radius / 2))
        arcRect.Y = bounds.Bottom - radius
        g.DrawArc(pen, arcRect, 0.0F, 90.0F)
        g.DrawLine(pen, x + CInt(radius / 2), y + height, x + width - CInt(radius / 2), y + height)
        arcRect.X = bounds.Left
        g.DrawArc(pen, arcRect, 90.0F, 90.0F)
        g.DrawLine(pen, x, y + CInt(radius / 2), x, y + height - CInt(radius / 2))
        pen.Dispose()
    End Sub

    ''' <summary>
    ''' AutoSize is turned off so the fixed height of 32 holds; the background paint assumes this
    ''' height.
    ''' </summary>
    Protected Overrides Sub Initialize(toolStrip As ToolStrip)
        MyBase.Initialize(toolStrip)
        toolStrip.AutoSize = False
        toolStrip.Height = 32
        toolStrip.ForeColor = Color.White
        With toolStrip
            .Padding = New Padding(5, 2, 5, 2)
        End With
    End Sub

    ''' <summary>
    ''' These three overrides add nothing and keep the system renderer's behavior.
    ''' </summary>
    Protected Overrides Sub OnRenderToolStripBorder(e As ToolStripRenderEventArgs)
        MyBase.OnRenderToolStripBorder(e)
    End Sub

    Protected Overrides Sub OnRenderItemText(e As ToolStripItemTextRenderEventArgs)
        MyBase.OnRenderItemText(e)
    End Sub

    Protected Overrides Sub OnRenderItemBackground(e As ToolStripItemRenderEventArgs)
        MyBase.OnRenderItemBackground(e)
    End Sub

    Protected Overrides Sub OnRenderToolStripBackground(e As ToolStripRenderEventArgs)
        MyBase.OnRenderToolStripBackground(e)

        ' The top band covers y 0 to 16 and the middle band y 16 to 32, together filling the
        ' 32-pixel strip. Each extends two pixels past the strip width.
        Dim topRect As New Rectangle(0, 0, e.ToolStrip.Width + 2, 16)
        Dim middleRect As New Rectangle(0, 16, e.ToolStrip.Width + 2, 16)
        Dim bottomRect As New Rectangle(0, 23, e.ToolStrip.Width + 2, 7)

        Dim topBrush As New LinearGradientBrush(topRect, GradientLightStart, GradientLightEnd, LinearGradientMode.Vertical)
        Dim middleBrush As New LinearGradientBrush(middleRect, GradientDarkStart, GradientDarkEnd, LinearGradientMode.Vertical)
        Dim bottomBrush As New LinearGradientBrush(bottomRect, GradientDarkStart, GradientDarkEnd, LinearGradientMode.Vertical)
        ' The overlay fades from transparent at the left to the separator tint at the right and is
        ' painted last, so it tints every band.
        Dim overlayBrush As New LinearGradientBrush(e.AffectedBounds, Color.Transparent, SeparatorGradientEnd, LinearGradientMode.Horizontal)

        ' The solid fill goes first so any area the bands do not cover, and the translucent end of
        ' the middle band, shows the dark start color.
        Using baseBrush As New SolidBrush(GradientDarkStart)
            e.Graphics.FillRectangle(baseBrush, e.AffectedBounds)
        End Using
        e.Graphics.FillRectangle(topBrush, topRect)
        e.Graphics.FillRectangle(middleBrush, middleRect)
        e.Graphics.FillRectangle(overlayBrush, e.AffectedBounds)

        Dim g As Graphics = e.Graphics
        Dim borderPen As New Pen(BorderColor, 1)
        ' At the default height of 32 this outline runs from y=1 to y=29, because DrawRectangle
        ' draws one pixel beyond the given height.
        Dim borderRect As New Rectangle(0, 1, e.ToolStrip.Width - 1, e.ToolStrip.Height - 4)
        g.DrawRectangle(borderPen, borderRect)
        borderPen.Dispose()
        topBrush.Dispose()
        middleBrush.Dispose()
        bottomBrush.Dispose()
        overlayBrush.Dispose()
    End Sub

    ''' <summary>
    ''' Two 15-pixel gradient bands cover the top 30 pixels of the panel. Anything below them keeps
    ''' the base renderer's painting.
    ''' </summary>
    Protected Overrides Sub OnRenderToolStripPanelBackground(e As ToolStripPanelRenderEventArgs)
        MyBase.OnRenderToolStripPanelBackground(e)

        Dim topRect As New Rectangle(0, 0, e.ToolStripPanel.Width, 15)
        Dim bottomRect As New Rectangle(0, 15, e.ToolStripPanel.Width, 15)
        Dim topBrush As New LinearGradientBrush(topRect, GradientLightStart, GradientLightEnd, LinearGradientMode.Vertical)
        Dim bottomBrush As New LinearGradientBrush(bottomRect, GradientDarkStart, GradientDarkEnd, LinearGradientMode.Vertical)

        e.Graphics.FillRectangle(topBrush, topRect)
        e.Graphics.FillRectangle(bottomBrush, bottomRect)
        topBrush.Dispose()
        bottomBrush.Dispose()
    End Sub
End Class

''' <summary>
''' These palette colors are public mutable module fields, so one assignment changes the value for
''' every reader in the project.
''' </summary>
Friend Module ThemeColors
    Public PaleBlue As Color = Color.FromArgb(255, 233, 236, 250)
    Public IceWhite As Color = Color.FromArgb(255, 244, 247, 252)
    Public LightGray As Color = Color.FromArgb(255, 240, 240, 240)
    Public SoftLavender As Color = Color.FromArgb(255, 212, 216, 230)
    Public PaleBlueGray As Color = Color.FromArgb(255, 244, 247, 252)
    Public DustyLavender As Color = Color.FromArgb(255, 160, 160, 180)
    Public SkyBlueLight As Color = Color.FromArgb(255, 186, 228, 246)
    Public SkyBlueMid As Color = Color.FromArgb(255, 146, 202, 230)
    Public MintWhite As Color = Color.FromArgb(255, 241, 248, 251)
    Public AquaLight As Color = Color.FromArgb(255, 150, 217, 249)
    Public OceanBlue As Color = Color.FromArgb(255, 139, 195, 225)
    Public DeepBlue As Color = Color.FromArgb(255, 48, 127, 177)
    Public MediumGray As Color = Color.FromArgb(255, 160, 160, 160)
    Public PaleCyan As Color = Color.FromArgb(255, 206, 237, 250)
    Public GrayBlue As Color = Color.FromArgb(255, 196, 203, 219)
    Public NearWhite As Color = Color.FromArgb(255, 250, 250, 253)
    Public MistBlue As Color = Color.FromArgb(255, 181, 190, 206)
    Public SkyBlue As Color = Color.FromArgb(255, 129, 192, 224)
    Public FrostWhite As Color = Color.FromArgb(255, 237, 248, 253)
    Public BrightBlue As Color = Color.FromArgb(255, 41, 153, 255)
    Public SteelBlue As Color = Color.FromArgb(255, 124, 177, 204)
    Public IceBlue As Color = Color.FromArgb(255, 228, 245, 252)

    ''' <summary>
    ''' Uses the same corner-arc and inset-edge construction as the renderer's DrawRoundedOutline,
    ''' but can be called without a renderer instance. It creates and disposes its own pen on each
    ''' call.
    ''' </summary>
    Public Sub DrawRoundedOutlineStatic(g As Graphics, x As Integer, y As Integer, width As Integer, height As Integer, radius As Integer, lineColor As Color)
        Dim arcRect As RectangleF
        Dim bounds As RectangleF
        Dim pen As Pen
        Dim arcSize As SizeF

        pen = New Pen(lineColor)
        bounds = New RectangleF(x, y, width, height)
        Dim location As PointF = bounds.Location
        arcSize = New SizeF(radius, radius)
        arcRect = New RectangleF(location, arcSize)
        g.DrawArc(pen, arcRect, 180.0F, 90.0F)
        g.DrawLine(pen, x + CInt(radius / 2), y, x + width - CInt(radius / 2), y)
        arcRect.X = bounds.Right - radius
        g.DrawArc(pen, arcRect, 270.0F, 90.0F)
        g.DrawLine(pen, x + width, y + CInt(radius / 2), x + width, y + height - CInt(radius / 2))
        arcRect.Y = bounds.Bottom - radius
        g.DrawArc(pen, arcRect, 0.0F, 90.0F)
        g.DrawLine(pen, x + CInt(radius / 2), y + height, x + width - CInt(radius / 2), y + height)
        arcRect.X = bounds.Left
        g.DrawArc(pen, arcRect, 90.0F, 90.0F)
        g.DrawLine(pen, x, y + CInt(radius / 2), x, y + height - CInt(radius / 2))
        pen.Dispose()
    End Sub
End Module
