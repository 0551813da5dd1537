/*
 * Gives the shared grouped navigation bar painter its silver look. Most glyph members wrap a
 * resource image in a TextureGlyph with the edge padding that fits it. States that paint nothing
 * use a transparent plain Glyph, and the rest return fixed paddings or text colours. The base
 * class's Draw and Measure methods read these properties each time they run. So the first paint
 * builds the glyphs, and later paints reuse the cached fields. The black subclass keeps all of
 * this and overrides only the three text colours.
 */
using Elegant.Ui.Properties;
using System.Drawing;
using System.Windows.Forms;

namespace Elegant.Ui.NavigationBar.Theme.Office2007Silver
{
    /// <summary>
    /// Silver theme for the grouped navigation bar. Every glyph is built lazily on first read and
    /// cached in its field, so each resource image is wrapped once per manager instance.
    /// </summary>
    public class GroupedNavigationBarPaintManager : GroupedNavigationBarPaintManagerOffice2007ThemeBase
    {
        #region Private Variables

        /// <summary>
        /// Each field stays null until its property is first read, then holds that glyph for the
        /// life of this manager. Nothing here sets one back, and every manager instance builds its
        /// own set.
        /// </summary>
        private Glyph _OutlookIconBarBackgroundGlyph;

        private Glyph _GroupHeaderBackgroundNormalGlyph;

        private Glyph _GroupHeaderBackgroundHoveredGlyph;

        /// <summary>
        /// Pressed and pressed-hovered have their own fields even though they wrap the same image
        /// as hovered, so three separate TextureGlyph objects are built from one resource.
        /// </summary>
        private Glyph _GroupHeaderBackgroundPressedGlyph;

        private Glyph _GroupHeaderBackgroundPressedHoveredGlyph;

        private Glyph _OutlookGroupHeaderBackgroundNormalGlyph;

        private Glyph _OutlookGroupHeaderBackgroundHoveredGlyph;

        private Glyph _OutlookGroupHeaderBackgroundPressedGlyph;

        private Glyph _OutlookGroupHeaderBackgroundPressedHoveredGlyph;

        private Glyph _GroupHeaderExpandButtonCollapsedGlyph;

        private Glyph _GroupHeaderExpandButtonExpandedGlyph;

        private Glyph _OutlookHeadersSplitterBackgroundGlyph;

        private Glyph _OutlookHeadersSplitterGripperGlyph;

        private Glyph _CaptionBackgroundGlyph;

        private Glyph _OutlookIconBarHeaderButtonBackgroundNormalGlyph;

        private Glyph _OutlookIconBarHeaderButtonBackgroundHoveredGlyph;

        private Glyph _OutlookIconBarHeaderButtonBackgroundPressedGlyph;

        private Glyph _OutlookIconBarHeaderButtonBackgroundPressedHoveredGlyph;

        private Glyph _NavigationBarBackgroundGlyph;

        private Glyph _OutlookIconBarDropDownBackgroundNormalGlyph;

        private Glyph _OutlookIconBarDropDownBackgroundHoveredGlyph;

        private Glyph _OutlookIconBarDropDownBackgroundPressedGlyph;

        private Glyph _NavigationBarOutlookIconBarDropDownForegroundGlyph;

        private Glyph _MinimizeButtonBackgroundNormalGlyph;

        private Glyph _MinimizeButtonBackgroundHoveredGlyph;

        private Glyph _CloseButtonBackgroundNormalGlyph;

        private Glyph _CloseButtonBackgroundHoveredGlyph;

        private Glyph _MinimizedContentDropDownBackgroundNormalGlyph;

        private Glyph _MinimizedContentDropDownBackgroundHoveredGlyph;

        private Glyph _MinimizedContentDropDownBackgroundPressedGlyph;

        private Glyph _MinimizedContentPopupChildControlBackgroundGlyph;

        private Glyph _MinimizedContentPopupHResizerBackgroundGlyph;

        /// <summary>
        /// Caches the 1-pixel line that DrawGroupHeader renders along the top of each header.
        /// </summary>
        private Glyph _GroupHeaderUpperBorderLineGlyph;

        /// <summary>
        /// Shared by all four group header states, so their images must keep the same fixed
        /// border.
        /// </summary>
        private readonly Padding GroupHeaderBackgroundNormalGlyphPadding = new Padding(1, 1, 0, 2);

        /// <summary>
        /// Shared by all four Outlook group header states, so their images must keep a matching
        /// one-pixel bottom edge.
        /// </summary>
        private readonly Padding OutlookGroupHeaderBackgroundNormalGlyphPadding = new Padding(0, 0, 0, 1);

        #endregion

        #region Properties

        /// <summary>
        /// These image properties return the resource directly on every read rather than caching
        /// it.
        /// </summary>
        protected override Image MinimizeButtonLeftImage
        {
            get
            {
                // MeasureMinimizeButton and DrawMinimizeButton both read this, so the button's
                // measured size follows this image's size plus the padding.
                return Resources.NavBarMinimizeButtonLeft;
            }
        }

        protected override Image MinimizeButtonRightImage
        {
            get
            {
                return Resources.NavBarMinimizeButtonRight;
            }
        }

        /// <summary>
        /// Uniform four-pixel padding on each side, so the button area is the image size plus 8 in
        /// each direction.
        /// </summary>
        protected override Padding MinimizeButtonPadding
        {
            get
            {
                return new Padding(4);
            }
        }

        protected override Image CloseButtonImage
        {
            get
            {
                // MeasureCloseButton adds CloseButtonPadding to this image's size, and
                // DrawCloseButton draws it inside that padding.
                return Resources.NavBarCloseButton;
            }
        }

        protected override Padding CloseButtonPadding
        {
            get
            {
                // Same four-pixel margin as the minimize button, so a w×h close image measures
                // (w+8)×(h+8).
                return new Padding(4);
            }
        }

        /// <summary>
        /// Padding.Empty means no edge is kept fixed when the texture is stretched.
        /// </summary>
        protected override Glyph OutlookIconBarBackgroundGlyph
        {
            get
            {
                // The null check makes the first read build the glyph, and every later read
                // returns the same object.
                if (_OutlookIconBarBackgroundGlyph == null)
                {
                    _OutlookIconBarBackgroundGlyph = new TextureGlyph(Resources.NavigationBarOutlookIconBarBackground, Padding.Empty);
                }
                return _OutlookIconBarBackgroundGlyph;
            }
        }

        /// <summary>
        /// The base picks this when a group header is neither hovered nor pressed.
        /// </summary>
        protected override Glyph GroupHeaderBackgroundNormalGlyph
        {
            get
            {
                if (_GroupHeaderBackgroundNormalGlyph == null)
                {
                    // Padding's constructor order is left, top, right, bottom, so this keeps 1
                    // pixel at left and top, none at right and 2 at bottom.
                    _GroupHeaderBackgroundNormalGlyph = new TextureGlyph(Resources.NavigationBarGroupHeaderBackgroundNormal, GroupHeaderBackgroundNormalGlyphPadding);
                }
                return _GroupHeaderBackgroundNormalGlyph;
            }
        }

        protected override Glyph GroupHeaderBackgroundHoveredGlyph
        {
            get
            {
                if (_GroupHeaderBackgroundHoveredGlyph == null)
                {
                    // DrawGroupHeader picks this when hovered is true and pressed is false. The
                    // two pressed getters below wrap this same resource.
                    _GroupHeaderBackgroundHoveredGlyph = new TextureGlyph(Resources.NavigationBarGroupHeaderBackgroundHovered, GroupHeaderBackgroundNormalGlyphPadding);
                }
                return _GroupHeaderBackgroundHoveredGlyph;
            }
        }

        /// <summary>
        /// Pressed uses the hovered image, so a pressed header looks the same as a hovered one in
        /// this theme.
        /// </summary>
        protected override Glyph GroupHeaderBackgroundPressedGlyph
        {
            get
            {
                if (_GroupHeaderBackgroundPressedGlyph == null)
                {
                    // Uses the same resource and padding as the hovered glyph, but is a separate
                    // cached object.
                    _GroupHeaderBackgroundPressedGlyph = new TextureGlyph(Resources.NavigationBarGroupHeaderBackgroundHovered, GroupHeaderBackgroundNormalGlyphPadding);
                }
                return _GroupHeaderBackgroundPressedGlyph;
            }
        }

        /// <summary>
        /// Also uses the hovered image, so hovered, pressed and pressed-hovered headers all look
        /// alike.
        /// </summary>
        protected override Glyph GroupHeaderBackgroundPressedHoveredGlyph
        {
            get
            {
                if (_GroupHeaderBackgroundPressedHoveredGlyph == null)
                {
                    _GroupHeaderBackgroundPressedHoveredGlyph = new TextureGlyph(Resources.NavigationBarGroupHeaderBackgroundHovered, GroupHeaderBackgroundNormalGlyphPadding);
                }
                return _GroupHeaderBackgroundPressedHoveredGlyph;
            }
        }

        protected override Glyph OutlookGroupHeaderBackgroundNormalGlyph
        {
            get
            {
                if (_OutlookGroupHeaderBackgroundNormalGlyph == null)
                {
                    // Padding (0,0,0,1) keeps only the bottom row. DrawOutlookGroupHeader renders
                    // it across the whole header before drawing the text over it.
                    _OutlookGroupHeaderBackgroundNormalGlyph = new TextureGlyph(Resources.NavigationBarOutlookGroupHeaderBackgroundNormal, OutlookGroupHeaderBackgroundNormalGlyphPadding);
                }
                return _OutlookGroupHeaderBackgroundNormalGlyph;
            }
        }

        /// <summary>
        /// Reuses the padding named for the normal state; the hovered image must have the same
        /// border layout.
        /// </summary>
        protected override Glyph OutlookGroupHeaderBackgroundHoveredGlyph
        {
            get
            {
                if (_OutlookGroupHeaderBackgroundHoveredGlyph == null)
                {
                    _OutlookGroupHeaderBackgroundHoveredGlyph = new TextureGlyph(Resources.NavigationBarOutlookGroupHeaderBackgroundHovered, OutlookGroupHeaderBackgroundNormalGlyphPadding);
                }
                return _OutlookGroupHeaderBackgroundHoveredGlyph;
            }
        }

        protected override Glyph OutlookGroupHeaderBackgroundPressedGlyph
        {
            get
            {
                if (_OutlookGroupHeaderBackgroundPressedGlyph == null)
                {
                    // Unlike the plain group header, the Outlook header has its own pressed and
                    // pressed-hovered images, so all four of its states can look different.
                    _OutlookGroupHeaderBackgroundPressedGlyph = new TextureGlyph(Resources.NavigationBarOutlookGroupHeaderBackgroundPressed, OutlookGroupHeaderBackgroundNormalGlyphPadding);
                }
                return _OutlookGroupHeaderBackgroundPressedGlyph;
            }
        }

        protected override Glyph OutlookGroupHeaderBackgroundPressedHoveredGlyph
        {
            get
            {
                if (_OutlookGroupHeaderBackgroundPressedHoveredGlyph == null)
                {
                    _OutlookGroupHeaderBackgroundPressedHoveredGlyph = new TextureGlyph(Resources.NavigationBarOutlookGroupHeaderBackgroundPressedHovered, OutlookGroupHeaderBackgroundNormalGlyphPadding);
                }
                return _OutlookGroupHeaderBackgroundPressedHoveredGlyph;
            }
        }

        /// <summary>
        /// DockStyle.Fill is passed here and for the other expand, gripper and drop-down foreground
        /// glyphs, unlike the background glyphs, which use the two-argument constructor.
        /// </summary>
        protected override Glyph GroupHeaderExpandButtonCollapsedGlyph
        {
            get
            {
                if (_GroupHeaderExpandButtonCollapsedGlyph == null)
                {
                    // DrawGroupHeader draws this in a square as high as the padded header content.
                    // On a 30-pixel header with the default padding, that square is 22×22.
                    _GroupHeaderExpandButtonCollapsedGlyph = new TextureGlyph(Resources.NavigationBarGroupHeaderExpandButtonCollapsed, Padding.Empty, DockStyle.Fill);
                }
                return _GroupHeaderExpandButtonCollapsedGlyph;
            }
        }

        protected override Glyph GroupHeaderExpandButtonExpandedGlyph
        {
            get
            {
                if (_GroupHeaderExpandButtonExpandedGlyph == null)
                {
                    // Chosen instead of the collapsed glyph when DrawGroupHeader's expanded flag
                    // is true.
                    _GroupHeaderExpandButtonExpandedGlyph = new TextureGlyph(Resources.NavigationBarGroupHeaderExpandButtonExpanded, Padding.Empty, DockStyle.Fill);
                }
                return _GroupHeaderExpandButtonExpandedGlyph;
            }
        }

        protected override Glyph OutlookHeadersSplitterBackgroundGlyph
        {
            get
            {
                if (_OutlookHeadersSplitterBackgroundGlyph == null)
                {
                    // Only the top two pixels are kept fixed, matching the splitter image's upper
                    // edge.
                    _OutlookHeadersSplitterBackgroundGlyph = new TextureGlyph(Resources.NavigationBarOutlookHeadersSplitterBackground, new Padding(0, 2, 0, 0));
                }
                return _OutlookHeadersSplitterBackgroundGlyph;
            }
        }

        protected override Glyph OutlookHeadersSplitterGripperGlyph
        {
            get
            {
                if (_OutlookHeadersSplitterGripperGlyph == null)
                {
                    // Rendered after the splitter background on the same bounds; the base reports
                    // 7 pixels as the splitter height.
                    _OutlookHeadersSplitterGripperGlyph = new TextureGlyph(Resources.NavigationBarOutlookHeadersSplitterGripperBackground, Padding.Empty, DockStyle.Fill);
                }
                return _OutlookHeadersSplitterGripperGlyph;
            }
        }

        protected override Glyph CaptionBackgroundGlyph
        {
            get
            {
                if (_CaptionBackgroundGlyph == null)
                {
                    // Keeps one pixel on the left, top and bottom but none on the right.
                    _CaptionBackgroundGlyph = new TextureGlyph(Resources.NavigationBarCaptionBackground, new Padding(1, 1, 0, 1));
                }
                return _CaptionBackgroundGlyph;
            }
        }

        protected override Color CaptionTextColor
        {
            get
            {
                // The caption, group header, drop-down caption and item text colours share this
                // grey; change them together to keep the text uniform.
                return Color.FromArgb(76, 83, 92);
            }
        }

        protected override Color GroupHeaderTextColor
        {
            get
            {
                // Same value as CaptionTextColor; the black subclass overrides both, and the
                // drop-down colour, with black.
                return Color.FromArgb(76, 83, 92);
            }
        }

        /// <summary>
        /// Normal-state backgrounds for header buttons, drop-downs, caption buttons and the resizer
        /// use a transparent glyph, so nothing is painted until hover or press.
        /// </summary>
        protected override Glyph OutlookIconBarHeaderButtonBackgroundNormalGlyph
        {
            get
            {
                if (_OutlookIconBarHeaderButtonBackgroundNormalGlyph == null)
                {
                    // Color.Transparent has alpha 0, so Glyph.Render returns before creating a
                    // brush, whatever the bounds.
                    _OutlookIconBarHeaderButtonBackgroundNormalGlyph = new Glyph(Color.Transparent, "");
                }
                return _OutlookIconBarHeaderButtonBackgroundNormalGlyph;
            }
        }

        protected override Glyph OutlookIconBarHeaderButtonBackgroundHoveredGlyph
        {
            get
            {
                if (_OutlookIconBarHeaderButtonBackgroundHoveredGlyph == null)
                {
                    // Hovered, pressed and pressed-hovered each have their own image; only the
                    // normal state is transparent.
                    _OutlookIconBarHeaderButtonBackgroundHoveredGlyph = new TextureGlyph(Resources.NavigationBarOutlookIconBarHeaderButtonBackgroundHovered, Padding.Empty);
                }
                return _OutlookIconBarHeaderButtonBackgroundHoveredGlyph;
            }
        }

        protected override Glyph OutlookIconBarHeaderButtonBackgroundPressedGlyph
        {
            get
            {
                if (_OutlookIconBarHeaderButtonBackgroundPressedGlyph == null)
                {
                    _OutlookIconBarHeaderButtonBackgroundPressedGlyph = new TextureGlyph(Resources.NavigationBarOutlookIconBarHeaderButtonBackgroundPressed, Padding.Empty);
                }
                return _OutlookIconBarHeaderButtonBackgroundPressedGlyph;
            }
        }

        protected override Glyph OutlookIconBarHeaderButtonBackgroundPressedHoveredGlyph
        {
            get
            {
                if (_OutlookIconBarHeaderButtonBackgroundPressedHoveredGlyph == null)
                {
                    _OutlookIconBarHeaderButtonBackgroundPressedHoveredGlyph = new TextureGlyph(Resources.NavigationBarOutlookIconBarHeaderButtonBackgroundPressedHovered, Padding.Empty);
                }
                return _OutlookIconBarHeaderButtonBackgroundPressedHoveredGlyph;
            }
        }

        protected override Glyph NavigationBarBackgroundGlyph
        {
            get
            {
                if (_NavigationBarBackgroundGlyph == null)
                {
                    // One-pixel padding on every side keeps the bar's border from being stretched.
                    _NavigationBarBackgroundGlyph = new TextureGlyph(Resources.NavigationBarBackground, new Padding(1));
                }
                // Rendered by DrawBackground over the whole bar bounds before any other part is
                // drawn on top.
                return _NavigationBarBackgroundGlyph;
            }
        }

        protected override Glyph OutlookIconBarDropDownBackgroundNormalGlyph
        {
            get
            {
                if (_OutlookIconBarDropDownBackgroundNormalGlyph == null)
                {
                    // Only the background is transparent here. DrawOutlookIconBarDropDown still
                    // renders the foreground glyph over it in every state.
                    _OutlookIconBarDropDownBackgroundNormalGlyph = new Glyph(Color.Transparent, "");
                }
                return _OutlookIconBarDropDownBackgroundNormalGlyph;
            }
        }

        protected override Glyph OutlookIconBarDropDownBackgroundHoveredGlyph
        {
            get
            {
                if (_OutlookIconBarDropDownBackgroundHoveredGlyph == null)
                {
                    // The drop-down has only hovered and pressed images; the base reuses the
                    // pressed glyph for pressed-hovered.
                    _OutlookIconBarDropDownBackgroundHoveredGlyph = new TextureGlyph(Resources.NavigationBarOutlookIconBarDropDownBackgroundHovered, Padding.Empty);
                }
                return _OutlookIconBarDropDownBackgroundHoveredGlyph;
            }
        }

        protected override Glyph OutlookIconBarDropDownBackgroundPressedGlyph
        {
            get
            {
                if (_OutlookIconBarDropDownBackgroundPressedGlyph == null)
                {
                    _OutlookIconBarDropDownBackgroundPressedGlyph = new TextureGlyph(Resources.NavigationBarOutlookIconBarDropDownBackgroundPressed, Padding.Empty);
                }
                return _OutlookIconBarDropDownBackgroundPressedGlyph;
            }
        }

        protected override Glyph NavigationBarOutlookIconBarDropDownForegroundGlyph
        {
            get
            {
                if (_NavigationBarOutlookIconBarDropDownForegroundGlyph == null)
                {
                    // Rendered inside the drop-down bounds shrunk by the base's default padding of
                    // four pixels on each side.
                    _NavigationBarOutlookIconBarDropDownForegroundGlyph = new TextureGlyph(Resources.NavigationBarOutlookIconBarDropDownForeground, Padding.Empty, DockStyle.Fill);
                }
                return _NavigationBarOutlookIconBarDropDownForegroundGlyph;
            }
        }

        protected override Glyph MinimizeButtonBackgroundNormalGlyph
        {
            get
            {
                if (_MinimizeButtonBackgroundNormalGlyph == null)
                {
                    _MinimizeButtonBackgroundNormalGlyph = new Glyph(Color.Transparent, "");
                }
                return _MinimizeButtonBackgroundNormalGlyph;
            }
        }

        /// <summary>
        /// The minimize and close buttons share one hovered image, and neither defines a pressed
        /// glyph here.
        /// </summary>
        protected override Glyph MinimizeButtonBackgroundHoveredGlyph
        {
            get
            {
                if (_MinimizeButtonBackgroundHoveredGlyph == null)
                {
                    // Wraps the same resource as CloseButtonBackgroundHoveredGlyph, but in a
                    // separate cached object.
                    _MinimizeButtonBackgroundHoveredGlyph = new TextureGlyph(Resources.NavigationBarCaptionButtonBackgroundHovered, Padding.Empty);
                }
                return _MinimizeButtonBackgroundHoveredGlyph;
            }
        }

        protected override Glyph CloseButtonBackgroundNormalGlyph
        {
            get
            {
                if (_CloseButtonBackgroundNormalGlyph == null)
                {
                    _CloseButtonBackgroundNormalGlyph = new Glyph(Color.Transparent, "");
                }
                return _CloseButtonBackgroundNormalGlyph;
            }
        }

        protected override Glyph CloseButtonBackgroundHoveredGlyph
        {
            get
            {
                if (_CloseButtonBackgroundHoveredGlyph == null)
                {
                    // Same resource as the minimize button's hovered glyph, so both caption
                    // buttons highlight alike.
                    _CloseButtonBackgroundHoveredGlyph = new TextureGlyph(Resources.NavigationBarCaptionButtonBackgroundHovered, Padding.Empty);
                }
                return _CloseButtonBackgroundHoveredGlyph;
            }
        }

        protected override Color CaptionMinimizedContentDropDownTextColor
        {
            get
            {
                // Same value as the caption text. DrawMinimizedContentDropDown draws its text in
                // this colour inside GroupHeaderPadding.
                return Color.FromArgb(76, 83, 92);
            }
        }

        protected override Glyph MinimizedContentDropDownBackgroundNormalGlyph
        {
            get
            {
                if (_MinimizedContentDropDownBackgroundNormalGlyph == null)
                {
                    // Normal drop-down keeps the caption's 1,1,0,1 border, while hovered and
                    // pressed states use no padding.
                    _MinimizedContentDropDownBackgroundNormalGlyph = new TextureGlyph(Resources.NavigationBarMinimizedContentDropDownBackgroundNormal, new Padding(1, 1, 0, 1));
                }
                return _MinimizedContentDropDownBackgroundNormalGlyph;
            }
        }

        protected override Glyph MinimizedContentDropDownBackgroundHoveredGlyph
        {
            get
            {
                if (_MinimizedContentDropDownBackgroundHoveredGlyph == null)
                {
                    // The base renders this when hovered is true and pressed is false.
                    _MinimizedContentDropDownBackgroundHoveredGlyph = new TextureGlyph(Resources.NavigationBarMinimizedContentDropDownBackgroundHovered, Padding.Empty);
                }
                return _MinimizedContentDropDownBackgroundHoveredGlyph;
            }
        }

        protected override Glyph MinimizedContentDropDownBackgroundPressedGlyph
        {
            get
            {
                if (_MinimizedContentDropDownBackgroundPressedGlyph == null)
                {
                    // The base renders this for both pressed and pressed-hovered, since it passes
                    // the pressed glyph in both slots.
                    _MinimizedContentDropDownBackgroundPressedGlyph = new TextureGlyph(Resources.NavigationBarMinimizedContentDropDownBackgroundPressed, Padding.Empty);
                }
                return _MinimizedContentDropDownBackgroundPressedGlyph;
            }
        }

        protected override Glyph MinimizedContentPopupChildControlBackgroundGlyph
        {
            get
            {
                if (_MinimizedContentPopupChildControlBackgroundGlyph == null)
                {
                    // Five-pixel padding keeps the popup's wider frame edges fixed when resized.
                    _MinimizedContentPopupChildControlBackgroundGlyph = new TextureGlyph(Resources.NavigationBarMinimizedContentPopupChildControlBackground, new Padding(5));
                }
                // DrawMinimizedContentPopupChildControlBackground renders this over the whole
                // bounds it receives.
                return _MinimizedContentPopupChildControlBackgroundGlyph;
            }
        }

        protected override Glyph MinimizedContentPopupHResizerBackgroundGlyph
        {
            get
            {
                if (_MinimizedContentPopupHResizerBackgroundGlyph == null)
                {
                    // DrawMinimizedContentPopupHResizer renders only this glyph, so the resizer
                    // itself paints nothing in this theme.
                    _MinimizedContentPopupHResizerBackgroundGlyph = new Glyph(Color.Transparent, "");
                }
                return _MinimizedContentPopupHResizerBackgroundGlyph;
            }
        }

        protected override Glyph GroupHeaderUpperBorderLineGlyph
        {
            get
            {
                if (_GroupHeaderUpperBorderLineGlyph == null)
                {
                    // Drawn by DrawGroupHeader along each header's top edge, as high as
                    // MeasureGroupHeaderUpperBorderLineHeight, which is 1 pixel by default.
                    _GroupHeaderUpperBorderLineGlyph = new TextureGlyph(Resources.NavigationBarGroupHeaderUpperBorderLine, Padding.Empty);
                }
                return _GroupHeaderUpperBorderLineGlyph;
            }
        }

        #endregion
    }
}
