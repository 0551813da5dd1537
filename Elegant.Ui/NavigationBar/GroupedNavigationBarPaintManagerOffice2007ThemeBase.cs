/*
 * Turns a grouped navigation bar's paint requests into glyph renders and text. Each Draw method
 * picks the theme's glyph for the part's state and renders it across the whole bounds. It then
 * draws any image, foreground glyph or text inside the bounds shrunk by a padding. A subclass
 * supplies every glyph, image, padding and colour through the abstract properties, and may
 * override the virtual measures. The public Get and Measure methods return those same values, so
 * the sizes a caller lays out with match what is drawn. PickGlyph, Deflate and DrawText serve
 * every Draw method, and the items container manager also calls DrawText.
 */
using System.Drawing;
using System.Windows.Forms;

namespace Elegant.Ui.NavigationBar
{
    /// <summary>
    /// Does the painting for the grouped navigation bar themes: each part's glyph for its state
    /// and, where the part has text, the text in the theme's colour inside the theme's padding.
    /// The themes supply the images, glyphs, paddings and colours; the measures that only some
    /// themes change are virtual, with Office 2007 defaults.
    /// </summary>
    public abstract class GroupedNavigationBarPaintManagerOffice2007ThemeBase : IGroupedNavigationBarPaintManager
    {
        #region Theme properties

        /// <summary>
        /// MeasureMinimizeButton and DrawMinimizeButton both pick between this and the right image
        /// with the same left flag, so the measured size and the drawn image come from one picture.
        /// </summary>
        protected abstract Image MinimizeButtonLeftImage { get; }

        protected abstract Image MinimizeButtonRightImage { get; }

        /// <summary>
        /// Added to the image size when measuring and taken off the bounds when drawing, so the
        /// image lands at its own size inside measured bounds.
        /// </summary>
        protected abstract Padding MinimizeButtonPadding { get; }

        protected abstract Image CloseButtonImage { get; }

        protected abstract Padding CloseButtonPadding { get; }

        protected abstract Glyph NavigationBarBackgroundGlyph { get; }

        protected abstract Glyph CaptionBackgroundGlyph { get; }

        /// <summary>
        /// Only the caption text uses this. Group headers take GroupHeaderTextColor, and the
        /// minimized drop-down takes CaptionMinimizedContentDropDownTextColor.
        /// </summary>
        protected abstract Color CaptionTextColor { get; }

        /// <summary>
        /// The minimize and close buttons have no pressed state. Their Draw methods take only
        /// hovered, so these two glyphs are all a theme can vary.
        /// </summary>
        protected abstract Glyph MinimizeButtonBackgroundNormalGlyph { get; }

        protected abstract Glyph MinimizeButtonBackgroundHoveredGlyph { get; }

        protected abstract Glyph CloseButtonBackgroundNormalGlyph { get; }

        protected abstract Glyph CloseButtonBackgroundHoveredGlyph { get; }

        /// <summary>
        /// The four group header states go through PickGlyph, so a theme must return a glyph for
        /// each of them, even when some of them look alike.
        /// </summary>
        protected abstract Glyph GroupHeaderBackgroundNormalGlyph { get; }

        protected abstract Glyph GroupHeaderBackgroundHoveredGlyph { get; }

        protected abstract Glyph GroupHeaderBackgroundPressedGlyph { get; }

        protected abstract Glyph GroupHeaderBackgroundPressedHoveredGlyph { get; }

        /// <summary>
        /// DrawGroupHeader renders the expand button as a square whose side is the padded content's
        /// height, at the content's right end.
        /// </summary>
        protected abstract Glyph GroupHeaderExpandButtonCollapsedGlyph { get; }

        protected abstract Glyph GroupHeaderExpandButtonExpandedGlyph { get; }

        /// <summary>
        /// DrawGroupHeader renders this across the header's full width, at the top, as high as
        /// MeasureGroupHeaderUpperBorderLineHeight.
        /// </summary>
        protected abstract Glyph GroupHeaderUpperBorderLineGlyph { get; }

        protected abstract Color GroupHeaderTextColor { get; }

        protected abstract Glyph OutlookGroupHeaderBackgroundNormalGlyph { get; }

        protected abstract Glyph OutlookGroupHeaderBackgroundHoveredGlyph { get; }

        protected abstract Glyph OutlookGroupHeaderBackgroundPressedGlyph { get; }

        protected abstract Glyph OutlookGroupHeaderBackgroundPressedHoveredGlyph { get; }

        protected abstract Glyph OutlookHeadersSplitterBackgroundGlyph { get; }

        protected abstract Glyph OutlookHeadersSplitterGripperGlyph { get; }

        protected abstract Glyph OutlookIconBarBackgroundGlyph { get; }

        protected abstract Glyph OutlookIconBarHeaderButtonBackgroundNormalGlyph { get; }

        protected abstract Glyph OutlookIconBarHeaderButtonBackgroundHoveredGlyph { get; }

        protected abstract Glyph OutlookIconBarHeaderButtonBackgroundPressedGlyph { get; }

        protected abstract Glyph OutlookIconBarHeaderButtonBackgroundPressedHoveredGlyph { get; }

        /// <summary>
        /// The drop-down has only three states. DrawOutlookIconBarDropDown passes the pressed glyph
        /// for pressed-hovered as well.
        /// </summary>
        protected abstract Glyph OutlookIconBarDropDownBackgroundNormalGlyph { get; }

        protected abstract Glyph OutlookIconBarDropDownBackgroundHoveredGlyph { get; }

        protected abstract Glyph OutlookIconBarDropDownBackgroundPressedGlyph { get; }

        /// <summary>
        /// Rendered inside the bounds shrunk by GetOutlookIconBarDropDownPadding, so a theme that
        /// overrides that padding also moves this glyph.
        /// </summary>
        protected abstract Glyph NavigationBarOutlookIconBarDropDownForegroundGlyph { get; }

        protected abstract Color CaptionMinimizedContentDropDownTextColor { get; }

        protected abstract Glyph MinimizedContentDropDownBackgroundNormalGlyph { get; }

        protected abstract Glyph MinimizedContentDropDownBackgroundHoveredGlyph { get; }

        /// <summary>
        /// DrawMinimizedContentDropDown uses this for both pressed and pressed-hovered.
        /// </summary>
        protected abstract Glyph MinimizedContentDropDownBackgroundPressedGlyph { get; }

        protected abstract Glyph MinimizedContentPopupChildControlBackgroundGlyph { get; }

        protected abstract Glyph MinimizedContentPopupHResizerBackgroundGlyph { get; }

        /// <summary>
        /// Distance between a group header's text and its border; the caption and the minimized
        /// content drop-down, which have no padding of their own, keep their text inside it too.
        /// </summary>
        protected virtual Padding GroupHeaderPadding
        {
            // Example: a 100×30 header keeps a content area of 88×22, offset by (6,4) from the
            // bounds' corner.
            get { return new Padding(6, 4, 6, 4); }
        }

        /// <summary>
        /// Distance between a minimized group header's image and its border.
        /// </summary>
        protected virtual Padding GroupHeaderMinimizedPadding
        {
            // GetGroupHeaderMinimizedPadding returns this to the caller; none of this class's Draw
            // methods applies it.
            get { return new Padding(3); }
        }

        #endregion

        #region Measures

        /// <summary>
        /// This method is not virtual, so a theme changes the value by overriding
        /// GroupHeaderPadding. That keeps the reported padding equal to the one the text drawing
        /// uses. The control argument is not read.
        /// </summary>
        public Padding GetGroupHeaderPadding(GroupedNavigationBar control)
        {
            return GroupHeaderPadding;
        }

        public Padding GetGroupHeaderMinimizedPadding(GroupedNavigationBar control)
        {
            return GroupHeaderMinimizedPadding;
        }

        /// <summary>
        /// A constant four pixels on each side. DrawOutlookIconBarHeaderButton paints only the
        /// background over the whole bounds and does not apply this padding.
        /// </summary>
        public virtual Padding GetOutlookIconBarHeaderButtonPadding(NavigationBarOutlookIconBar control)
        {
            return new Padding(4);
        }

        /// <summary>
        /// DrawOutlookIconBarDropDown reads this too, so an override changes both the reported
        /// padding and where the foreground glyph is drawn.
        /// </summary>
        public virtual Padding GetOutlookIconBarDropDownPadding(NavigationBarOutlookIconBarDropDown control)
        {
            return new Padding(4);
        }

        /// <summary>
        /// Seven pixels unless overridden. DrawOutlookHeadersSplitter draws into whatever bounds it
        /// receives and does not read this value.
        /// </summary>
        public virtual int MeasureOutlookHeadersSplitterHeight(GroupedNavigationBar control)
        {
            return 7;
        }

        /// <summary>
        /// DrawGroupHeader uses this value for the height of the border line it draws, so an
        /// override changes the drawing as well as the reported height.
        /// </summary>
        public virtual int MeasureGroupHeaderUpperBorderLineHeight(GroupedNavigationBar control)
        {
            return 1;
        }

        /// <summary>
        /// The button is its image with the padding around it.
        /// </summary>
        public Size MeasureMinimizeButton(GroupedNavigationBar control, bool left)
        {
            // Padding.Size is the padding's Horizontal by Vertical total. For example, a 16×16
            // image with Padding(4) measures 24×24.
            return (left ? MinimizeButtonLeftImage : MinimizeButtonRightImage).Size + MinimizeButtonPadding.Size;
        }

        public Size MeasureCloseButton(GroupedNavigationBar control)
        {
            // Same rule as the minimize button: the image size plus the close padding's horizontal
            // and vertical totals.
            return CloseButtonImage.Size + CloseButtonPadding.Size;
        }

        #endregion

        #region Painting

        public void DrawBackground(GroupedNavigationBar control, Graphics g, Rectangle bounds)
        {
            // Every Render call in this class passes false for rtlCorrection, whatever the
            // control's right-to-left setting.
            NavigationBarBackgroundGlyph.Render(control, g, bounds, false);
        }

        public void DrawCaption(GroupedNavigationBar control, Graphics g, Rectangle bounds, string text)
        {
            // The background fills the whole bounds first, so the text drawn next stays on top of
            // it.
            CaptionBackgroundGlyph.Render(control, g, bounds, false);
            DrawText(control, g, text, CaptionTextColor, Deflate(bounds, GroupHeaderPadding));
        }

        public void DrawMinimizeButton(GroupedNavigationBar control, Graphics g, Rectangle bounds, bool left, bool hovered)
        {
            (hovered ? MinimizeButtonBackgroundHoveredGlyph : MinimizeButtonBackgroundNormalGlyph).Render(control, g, bounds, false);
            // The image is scaled into the bounds minus the padding. For bounds from
            // MeasureMinimizeButton that area equals the image size. When the padding exceeds the
            // bounds the area is empty or negative, and DrawImage skips it.
            DrawImage(g, left ? MinimizeButtonLeftImage : MinimizeButtonRightImage, Deflate(bounds, MinimizeButtonPadding));
        }

        public void DrawCloseButton(GroupedNavigationBar control, Graphics g, Rectangle bounds, bool hovered)
        {
            (hovered ? CloseButtonBackgroundHoveredGlyph : CloseButtonBackgroundNormalGlyph).Render(control, g, bounds, false);
            DrawImage(g, CloseButtonImage, Deflate(bounds, CloseButtonPadding));
        }

        /// <summary>
        /// The upper border line runs along the top, as high as MeasureGroupHeaderUpperBorderLineHeight;
        /// inside the padding the expand button is a square as high as the content at its right
        /// end, and the text takes the rest.
        /// </summary>
        public void DrawGroupHeader(GroupedNavigationBar control, Graphics g, Rectangle bounds, string text, bool hovered, bool pressed, bool expanded)
        {
            // The state background fills the whole bounds before the border line, the button and
            // the text are drawn over it.
            PickGlyph(hovered, pressed, GroupHeaderBackgroundNormalGlyph, GroupHeaderBackgroundHoveredGlyph,
                GroupHeaderBackgroundPressedGlyph, GroupHeaderBackgroundPressedHoveredGlyph).Render(control, g, bounds, false);
            // The line is not taken out of the content area. With the default top padding of 4,
            // the 1-pixel line sits above the text.
            GroupHeaderUpperBorderLineGlyph.Render(control, g,
                new Rectangle(bounds.X, bounds.Y, bounds.Width, MeasureGroupHeaderUpperBorderLineHeight(control)), false);
            Rectangle content = Deflate(bounds, GroupHeaderPadding);
            // Example: bounds (0,0,100,30) with the default padding give content (6,4,88,22). The
            // button is then 22×22 at (72,4), and the text gets (6,4,66,22). If the content is
            // narrower than it is high, the text width goes negative and DrawText draws nothing.
            int buttonSize = content.Height;
            (expanded ? GroupHeaderExpandButtonExpandedGlyph : GroupHeaderExpandButtonCollapsedGlyph).Render(control, g,
                new Rectangle(content.Right - buttonSize, content.Y, buttonSize, buttonSize), false);
            DrawText(control, g, text, GroupHeaderTextColor,
                new Rectangle(content.X, content.Y, content.Width - buttonSize, content.Height));
        }

        public void DrawOutlookGroupHeader(GroupedNavigationBar control, Graphics g, Rectangle bounds, string text, bool hovered, bool pressed)
        {
            // Unlike DrawGroupHeader, this draws no border line and no expand button, so the text
            // gets the full padded area.
            PickGlyph(hovered, pressed, OutlookGroupHeaderBackgroundNormalGlyph, OutlookGroupHeaderBackgroundHoveredGlyph,
                OutlookGroupHeaderBackgroundPressedGlyph, OutlookGroupHeaderBackgroundPressedHoveredGlyph).Render(control, g, bounds, false);
            DrawText(control, g, text, GroupHeaderTextColor, Deflate(bounds, GroupHeaderPadding));
        }

        /// <summary>
        /// The gripper is drawn over the background, on the same bounds.
        /// </summary>
        public void DrawOutlookHeadersSplitter(GroupedNavigationBar control, Graphics g, Rectangle bounds)
        {
            OutlookHeadersSplitterBackgroundGlyph.Render(control, g, bounds, false);
            OutlookHeadersSplitterGripperGlyph.Render(control, g, bounds, false);
        }

        public void DrawOutlookIconBar(NavigationBarOutlookIconBar control, Graphics g, Rectangle bounds)
        {
            OutlookIconBarBackgroundGlyph.Render(control, g, bounds, false);
        }

        public void DrawOutlookIconBarHeaderButton(NavigationBarOutlookIconBar control, Graphics g, Rectangle bounds, bool hovered, bool pressed)
        {
            // Only the background is drawn here; this method draws no image and no text for the
            // header button.
            PickGlyph(hovered, pressed, OutlookIconBarHeaderButtonBackgroundNormalGlyph, OutlookIconBarHeaderButtonBackgroundHoveredGlyph,
                OutlookIconBarHeaderButtonBackgroundPressedGlyph, OutlookIconBarHeaderButtonBackgroundPressedHoveredGlyph).Render(control, g, bounds, false);
        }

        /// <summary>
        /// Pressed wins over hovered; the foreground is drawn inside the drop-down's padding.
        /// </summary>
        public void DrawOutlookIconBarDropDown(NavigationBarOutlookIconBarDropDown control, Graphics g, Rectangle bounds, bool hovered, bool pressed)
        {
            PickGlyph(hovered, pressed, OutlookIconBarDropDownBackgroundNormalGlyph, OutlookIconBarDropDownBackgroundHoveredGlyph,
                OutlookIconBarDropDownBackgroundPressedGlyph, OutlookIconBarDropDownBackgroundPressedGlyph).Render(control, g, bounds, false);
            // The foreground glyph is rendered after the background, inside the bounds shrunk by
            // the virtual drop-down padding. That is four pixels on each side by default.
            NavigationBarOutlookIconBarDropDownForegroundGlyph.Render(control, g, Deflate(bounds, GetOutlookIconBarDropDownPadding(control)), false);
        }

        public void DrawMinimizedContentDropDown(GroupedNavigationBar control, Graphics g, Rectangle bounds, string text, bool hovered, bool pressed)
        {
            // As with the icon bar drop-down, the pressed glyph also stands for pressed-hovered.
            // The text then goes inside GroupHeaderPadding in the drop-down's own colour.
            PickGlyph(hovered, pressed, MinimizedContentDropDownBackgroundNormalGlyph, MinimizedContentDropDownBackgroundHoveredGlyph,
                MinimizedContentDropDownBackgroundPressedGlyph, MinimizedContentDropDownBackgroundPressedGlyph).Render(control, g, bounds, false);
            DrawText(control, g, text, CaptionMinimizedContentDropDownTextColor, Deflate(bounds, GroupHeaderPadding));
        }

        public void DrawMinimizedContentPopupChildControlBackground(GroupedNavigationBar control, Graphics g, Rectangle bounds)
        {
            MinimizedContentPopupChildControlBackgroundGlyph.Render(control, g, bounds, false);
        }

        public void DrawMinimizedContentPopupHResizer(GroupedNavigationBar control, Graphics g, Rectangle bounds)
        {
            MinimizedContentPopupHResizerBackgroundGlyph.Render(control, g, bounds, false);
        }

        #endregion

        #region Helpers

        /// <summary>
        /// Pressed and hovered together give pressedHoveredGlyph, pressed alone gives pressedGlyph,
        /// hovered alone gives hoveredGlyph, and neither gives normal. Callers pass the same glyph
        /// twice where a part has fewer states.
        /// </summary>
        private static Glyph PickGlyph(bool hovered, bool pressed, Glyph normal, Glyph hoveredGlyph, Glyph pressedGlyph, Glyph pressedHoveredGlyph)
        {
            if (pressed)
                return hovered ? pressedHoveredGlyph : pressedGlyph;
            return hovered ? hoveredGlyph : normal;
        }

        private static Rectangle Deflate(Rectangle bounds, Padding padding)
        {
            // Shrinks each side by its own padding value. Width or height can go negative when the
            // padding exceeds the bounds: width 10 with Horizontal 12 gives −2. DrawImage and
            // DrawText check for this, while glyphs receive such rectangles unchanged.
            return new Rectangle(bounds.X + padding.Left, bounds.Y + padding.Top,
                bounds.Width - padding.Horizontal, bounds.Height - padding.Vertical);
        }

        private static void DrawImage(Graphics g, Image image, Rectangle bounds)
        {
            // Graphics.DrawImage with a rectangle scales the image to that rectangle, so an area
            // that differs from the image size stretches or squeezes it.
            if (bounds.Width > 0 && bounds.Height > 0)
                g.DrawImage(image, bounds);
        }

        /// <summary>
        /// One line in the control's font, vertically centred, cut with an ellipsis where it does
        /// not fit; nothing is drawn outside the bounds.
        /// </summary>
        internal static void DrawText(Control control, Graphics g, string text, Color color, Rectangle bounds)
        {
            // Returns on the zero or negative sizes that Deflate can produce, before any brush or
            // format is created.
            if (bounds.Width <= 0 || bounds.Height <= 0)
                return;
            using (SolidBrush brush = new SolidBrush(color))
            using (StringFormat format = new StringFormat(StringFormatFlags.NoWrap))
            {
                // Only the vertical alignment is set. The horizontal Alignment stays at its
                // default, Near, so the text starts at the near edge of the bounds.
                format.LineAlignment = StringAlignment.Center;
                format.Trimming = StringTrimming.EllipsisCharacter;
                // The font comes from the control, so unlike Glyph.Render this call needs a
                // non-null control.
                g.DrawString(text, control.Font, brush, bounds, format);
            }
        }

        #endregion
    }
}
