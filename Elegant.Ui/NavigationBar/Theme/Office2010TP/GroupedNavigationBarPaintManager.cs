using System.Drawing;
using System.Windows.Forms;
using Elegant.Ui.Properties;

namespace Elegant.Ui.NavigationBar.Theme.Office2010TP
{
    /// <summary>
    /// Provides Office2010 theme painting operations for the grouped navigation bar.
    /// </summary>
    public class GroupedNavigationBarPaintManager : GroupedNavigationBarPaintManagerOffice2007ThemeBase
    {
        /// <summary>
        /// Returns images used when drawing NavigationBar's control caption's minimize button.
        /// </summary>
        protected override Image MinimizeButtonLeftImage
        {
            get
            {
                return Resources.NavBarMinimizeButtonLeft;
            }
        }

        /// <summary>
        /// Returns images used when drawing NavigationBar's control caption's minimize button.
        /// </summary>
        protected override Image MinimizeButtonRightImage
        {
            get
            {
                return Resources.NavBarMinimizeButtonRight;
            }
        }

        /// <summary>
        /// Returns control caption's minimize button's padding.
        /// </summary>
        protected override Padding MinimizeButtonPadding
        {
            get
            {
                return new Padding(4);
            }
        }

        /// <summary>
        /// Returns images used when drawing NavigationBar's control caption's close button.
        /// </summary>
        protected override Image CloseButtonImage
        {
            get
            {
                return Resources.NavBarCloseButton;
            }
        }

        /// <summary>
        /// Returns control caption's close button's padding.
        /// </summary>
        protected override Padding CloseButtonPadding
        {
            get
            {
                return new Padding(4);
            }
        }

        /// <summary>
        /// Always returns glyph.Empty; 
        /// override it in a derived class if you need to draw outlook iconbar's background.
        /// </summary>
        protected override Glyph OutlookIconBarBackgroundGlyph
        {
            get
            {
                return Glyph.Empty;
            }
        }

        /// <summary>
        /// Returns header button padding (distance between icon/text and header button's border).
        /// </summary>
        public override Padding GetOutlookIconBarHeaderButtonPadding(NavigationBarOutlookIconBar control)
        {
            // Small header images get a wider margin (6 left and right, 7 top and bottom, so 12
            // extra pixels across and 14 down); large images already fill the button, so only 2
            // pixels per side (4 per axis) are added.
            if (!control.UseLargeGroupHeaderImage)
            { return new Padding(6, 7, 6, 7); }
            else
            { return new Padding(2); }
        }

        /// <summary>
        /// Returns header button padding (distance between icon/text and header drop down button's border).
        /// </summary>
        public override Padding GetOutlookIconBarDropDownPadding(NavigationBarOutlookIconBarDropDown control)
        {
            // A fixed margin for every drop-down, whatever the control's settings: 6 pixels per
            // side, 12 added to each axis.
            return new Padding(6, 6, 6, 6);
        }

        /// <summary>
        /// Padding order is left, top, right, bottom; the extra bottom pixel makes the header 11
        /// pixels taller than its text and 10 wider.
        /// </summary>
        private readonly Padding _groupHeaderPadding = new Padding(5, 5, 5, 6);

        /// <summary>
        /// Returns GroupHeader's padding (distance between text and 
        /// GroupHeader's border) depending on active theme manager.
        /// </summary>
        protected override Padding GroupHeaderPadding
        {
            get
            {
                return _groupHeaderPadding;
            }
        }

        /// <summary>
        /// One pixel less per side than the expanded header padding, with the same extra bottom
        /// pixel: 8 added across and 9 down around the image.
        /// </summary>
        private readonly Padding _groupHeaderMinimizedPadding = new Padding(4, 4, 4, 5);

        /// <summary>
        /// Returns GroupHeader's minimized state padding (distance between image and 
        /// GroupHeader's border) depending on active theme manager.
        /// </summary>
        protected override Padding GroupHeaderMinimizedPadding
        {
            get
            {
                return _groupHeaderMinimizedPadding;
            }
        }

        /// <summary>
        /// The texture margin that stays unstretched when the header background is scaled. The
        /// hovered, pressed and pressed-hovered header glyphs below share it, so changing it
        /// changes all four states.
        /// </summary>
        private readonly Padding GroupHeaderBackgroundNormalGlyphPadding = new Padding(4, 3, 4, 5);

        private Glyph _GroupHeaderBackgroundNormalGlyph;

        /// <summary>
        /// Returns glyph used for group header normal background.
        /// </summary>
        protected override Glyph GroupHeaderBackgroundNormalGlyph 
        {
            get
            {
                // Built on first use and then kept for the life of this paint manager, so the
                // texture is wrapped only once and every paint reuses the same glyph.
                if (_GroupHeaderBackgroundNormalGlyph == null)
                {
                    _GroupHeaderBackgroundNormalGlyph = new TextureGlyph(Resources.NavigationBarGroupHeaderBackgroundNormal,
                        GroupHeaderBackgroundNormalGlyphPadding);
                }

                return _GroupHeaderBackgroundNormalGlyph;
            }
        }

        private Glyph _GroupHeaderBackgroundHoveredGlyph;

        /// <summary>
        /// Returns glyph used for group header hovered background.
        /// </summary>
        protected override Glyph GroupHeaderBackgroundHoveredGlyph
        {
            get
            {
                if (_GroupHeaderBackgroundHoveredGlyph == null)
                {
                    _GroupHeaderBackgroundHoveredGlyph = new TextureGlyph(Resources.NavigationBarGroupHeaderBackgroundHovered,
                        GroupHeaderBackgroundNormalGlyphPadding);
                }

                return _GroupHeaderBackgroundHoveredGlyph;
            }
        }

        private Glyph _GroupHeaderBackgroundPressedGlyph;

        /// <summary>
        /// Returns the glyph used for group header pressed background.
        /// </summary>
        protected override Glyph GroupHeaderBackgroundPressedGlyph
        {
            get
            {
                if (_GroupHeaderBackgroundPressedGlyph == null)
                {
                    _GroupHeaderBackgroundPressedGlyph = new TextureGlyph(Resources.NavigationBarGroupHeaderBackgroundHovered,
                        GroupHeaderBackgroundNormalGlyphPadding);
                }

                return _GroupHeaderBackgroundPressedGlyph;
            }
        }

        private Glyph _GroupHeaderBackgroundPressedHoveredGlyph;

        /// <summary>
        /// Returns the glyph used for group header pressed-hovered background.
        /// </summary>
        protected override Glyph GroupHeaderBackgroundPressedHoveredGlyph
        {
            get
            {
                if (_GroupHeaderBackgroundPressedHoveredGlyph == null)
                {
                    _GroupHeaderBackgroundPressedHoveredGlyph = new TextureGlyph(Resources.NavigationBarGroupHeaderBackgroundHovered,
                        GroupHeaderBackgroundNormalGlyphPadding);
                }

                return _GroupHeaderBackgroundPressedHoveredGlyph;
            }
        }

        /// <summary>
        /// Fixed texture margin shared by the hovered, pressed and pressed-hovered outlook group
        /// header glyphs. The normal state draws nothing, so it never uses this value.
        /// </summary>
        private readonly Padding OutlookGroupHeaderBackgroundNormalGlyphPadding = new Padding(4, 3, 4, 5);

        /// <summary>
        /// Returns the glyph used for group header normal background.
        /// </summary>
        protected override Glyph OutlookGroupHeaderBackgroundNormalGlyph
        {
            get
            {
                // The normal outlook group header has no background, so only the hovered and
                // pressed states draw one.
                return Glyph.Empty;
            }
        }

        private Glyph _OutlookGroupHeaderBackgroundHoveredGlyph;

        /// <summary>
        /// Returns the glyph used for outlook group header hovered background.
        /// </summary>
        protected override Glyph OutlookGroupHeaderBackgroundHoveredGlyph
        {
            get
            {
                if (_OutlookGroupHeaderBackgroundHoveredGlyph == null)
                {
                    _OutlookGroupHeaderBackgroundHoveredGlyph = new TextureGlyph(Resources.NavigationBarOutlookGroupHeaderBackgroundHovered,
                        OutlookGroupHeaderBackgroundNormalGlyphPadding);
                }

                return _OutlookGroupHeaderBackgroundHoveredGlyph;
            }
        }

        private Glyph _OutlookGroupHeaderBackgroundPressedGlyph;

        /// <summary>
        /// Returns the glyph used for outlook group header pressed background.
        /// </summary>
        protected override Glyph OutlookGroupHeaderBackgroundPressedGlyph
        {
            get
            {
                if (_OutlookGroupHeaderBackgroundPressedGlyph == null)
                {
                    _OutlookGroupHeaderBackgroundPressedGlyph = new TextureGlyph(Resources.NavigationBarOutlookGroupHeaderBackgroundPressed,
                        OutlookGroupHeaderBackgroundNormalGlyphPadding);
                }

                return _OutlookGroupHeaderBackgroundPressedGlyph;
            }
        }

        private Glyph _OutlookGroupHeaderBackgroundPressedHoveredGlyph;

        /// <summary>
        /// Returns the glyph used for outlook group header pressed-hovered background.
        /// </summary>
        protected override Glyph OutlookGroupHeaderBackgroundPressedHoveredGlyph
        {
            get
            {
                if (_OutlookGroupHeaderBackgroundPressedHoveredGlyph == null)
                {
                    _OutlookGroupHeaderBackgroundPressedHoveredGlyph = new TextureGlyph(Resources.NavigationBarOutlookGroupHeaderBackgroundPressedHovered,
                        OutlookGroupHeaderBackgroundNormalGlyphPadding);
                }

                return _OutlookGroupHeaderBackgroundPressedHoveredGlyph;
            }
        }

        private Glyph _GroupHeaderExpandButtonCollapsedGlyph;

        /// <summary>
        /// Returns group header expand button glyph for collapsed state.
        /// </summary>
        protected override Glyph GroupHeaderExpandButtonCollapsedGlyph
        {
            get
            {
                if (_GroupHeaderExpandButtonCollapsedGlyph == null)
                {
                    // Padding.Empty with DockStyle.Fill scales the whole image to the glyph's
                    // bounds, with no fixed margin.
                    _GroupHeaderExpandButtonCollapsedGlyph = new TextureGlyph(Resources.NavigationBarGroupHeaderExpandButtonCollapsed,
                        Padding.Empty, DockStyle.Fill);
                }

                return _GroupHeaderExpandButtonCollapsedGlyph;
            }
        }

        private Glyph _GroupHeaderExpandButtonExpandedGlyph;

        /// <summary>
        /// Returns group header expand button glyph for expanded state.
        /// </summary>
        protected override Glyph GroupHeaderExpandButtonExpandedGlyph
        {
            get
            {
                if (_GroupHeaderExpandButtonExpandedGlyph == null)
                {
                    // Same fill layout as the collapsed glyph, so switching states does not move
                    // the button.
                    _GroupHeaderExpandButtonExpandedGlyph = new TextureGlyph(Resources.NavigationBarGroupHeaderExpandButtonExpanded,
                        Padding.Empty, DockStyle.Fill);
                }

                return _GroupHeaderExpandButtonExpandedGlyph;
            }
        }

        private Glyph _OutlookHeadersSplitterBackgroundGlyph;

        /// <summary>
        /// Returns glyph used for groupedNavigationBar's outlook headers splitter background.
        /// </summary>
        protected override Glyph OutlookHeadersSplitterBackgroundGlyph
        {
            get
            {
                if (_OutlookHeadersSplitterBackgroundGlyph == null)
                {
                    // One fixed pixel at each side and three at top and bottom; only the inner
                    // part of the texture stretches with the splitter.
                    _OutlookHeadersSplitterBackgroundGlyph = new TextureGlyph(Resources.NavigationBarOutlookHeadersSplitterBackground,
                        new Padding(1, 3, 1, 3));
                }
                return _OutlookHeadersSplitterBackgroundGlyph;
            }
        }

        /// <summary>
        /// Always returns glyph.Empty; 
        /// override it in a derived class if you need to draw groupedNavigationBar's outlook headers splitter background gripper.
        /// </summary>
        protected override Glyph OutlookHeadersSplitterGripperGlyph
        {
            get
            {
                return Glyph.Empty;
            }
        }

        /// <summary>
        /// Returns outlook headers splitter's height.
        /// </summary>
        public override int MeasureOutlookHeadersSplitterHeight(GroupedNavigationBar control)
        {
            // Fixed 9-pixel height, whatever the control's state. It should stay tall enough for
            // the 3-pixel top and bottom margins of the splitter texture (6 in total).
            return 9;
        }

        private Glyph _CaptionBackgroundGlyph;

        /// <summary>
        /// Returns glyph used for caption background.
        /// </summary>
        protected override Glyph CaptionBackgroundGlyph
        {
            get
            {
                if (_CaptionBackgroundGlyph == null)
                {
                    // Only the bottom pixel row is kept fixed, so the caption's lower edge stays
                    // one pixel thick at any width.
                    _CaptionBackgroundGlyph = new TextureGlyph(Resources.NavigationBarCaptionBackground,
                        new Padding(0, 0, 0, 1));
                }

                return _CaptionBackgroundGlyph;
            }
        }

        /// <summary>
        /// Shared by the hovered, pressed and pressed-hovered header button glyphs; the normal
        /// state draws nothing.
        /// </summary>
        private readonly Padding _outlookIconBarHeaderButtonBackgroundNormalGlyphPadding = new Padding(4, 3, 4, 5);

        /// <summary>
        /// Always returns glyph.Empty; 
        /// override it in a derived class if you need to draw outlook iconbar's header button normal background.
        /// </summary>
        protected override Glyph OutlookIconBarHeaderButtonBackgroundNormalGlyph
        {
            get
            {
                // Header buttons get a background only once they are hovered or pressed.
                return Glyph.Empty;
            }
        }

        private Glyph _OutlookIconBarHeaderButtonBackgroundHoveredGlyph;

        /// <summary>
        /// Returns glyph used for outlook iconbar header button hovered background.
        /// </summary>
        protected override Glyph OutlookIconBarHeaderButtonBackgroundHoveredGlyph
        {
            get
            {
                if (_OutlookIconBarHeaderButtonBackgroundHoveredGlyph == null)
                {
                    _OutlookIconBarHeaderButtonBackgroundHoveredGlyph = new TextureGlyph(Resources.NavigationBarOutlookIconBarHeaderButtonBackgroundHovered,
                        _outlookIconBarHeaderButtonBackgroundNormalGlyphPadding);
                }

                return _OutlookIconBarHeaderButtonBackgroundHoveredGlyph;
            }
        }

        private Glyph _OutlookIconBarHeaderButtonBackgroundPressedGlyph;

        /// <summary>
        /// Returns glyph used for outlook iconbar header button pressed background.
        /// </summary>
        protected override Glyph OutlookIconBarHeaderButtonBackgroundPressedGlyph
        {
            get
            {
                if (_OutlookIconBarHeaderButtonBackgroundPressedGlyph == null)
                {
                    _OutlookIconBarHeaderButtonBackgroundPressedGlyph = new TextureGlyph(Resources.NavigationBarOutlookIconBarHeaderButtonBackgroundPressed,
                        _outlookIconBarHeaderButtonBackgroundNormalGlyphPadding);
                }

                return _OutlookIconBarHeaderButtonBackgroundPressedGlyph;
            }
        }

        private Glyph _OutlookIconBarHeaderButtonBackgroundPressedHoveredGlyph;

        /// <summary>
        /// Returns glyph used for outlook iconbar header button pressed-hovered background.
        /// </summary>
        protected override Glyph OutlookIconBarHeaderButtonBackgroundPressedHoveredGlyph
        {
            get
            {
                if (_OutlookIconBarHeaderButtonBackgroundPressedHoveredGlyph == null)
                {
                    _OutlookIconBarHeaderButtonBackgroundPressedHoveredGlyph = new TextureGlyph(Resources.NavigationBarOutlookIconBarHeaderButtonBackgroundPressedHovered,
                        _outlookIconBarHeaderButtonBackgroundNormalGlyphPadding);
                }

                return _OutlookIconBarHeaderButtonBackgroundPressedHoveredGlyph;
            }
        }

        private Glyph _NavigationBarBackgroundGlyph;

        /// <summary>
        /// Returns glyph used for background outside of the caption.
        /// </summary>
        protected override Glyph NavigationBarBackgroundGlyph
        {
            get
            {
                if (_NavigationBarBackgroundGlyph == null)
                {
                    // A one-pixel fixed frame on every side keeps the outer border sharp while the
                    // inside stretches to the bar's size.
                    _NavigationBarBackgroundGlyph = new TextureGlyph(Resources.NavigationBarBackground, new Padding(1));
                }

                return _NavigationBarBackgroundGlyph;
            }
        }

        /// <summary>
        /// Shared by the hovered and pressed drop-down glyphs; the normal state draws nothing.
        /// </summary>
        private readonly Padding _outlookIconBarDropDownBackgroundNormalGlyphPadding = new Padding(4, 3, 4, 5);

        /// <summary>
        /// Always returns glyph.Empty;
        /// override it in a derived class if you need to draw outlook iconbar drop down button's normal background.
        /// </summary>
        protected override Glyph OutlookIconBarDropDownBackgroundNormalGlyph
        {
            get
            {
                return Glyph.Empty;
            }
        }

        private Glyph _OutlookIconBarDropDownBackgroundHoveredGlyph;

        /// <summary>
        /// Returns glyph used for outlook iconbar drop down button's hovered background.
        /// </summary>
        protected override Glyph OutlookIconBarDropDownBackgroundHoveredGlyph
        {
            get
            {
                if (_OutlookIconBarDropDownBackgroundHoveredGlyph == null)
                {
                    _OutlookIconBarDropDownBackgroundHoveredGlyph = new TextureGlyph(Resources.NavigationBarOutlookIconBarDropDownBackgroundHovered,
                        _outlookIconBarDropDownBackgroundNormalGlyphPadding);
                }

                return _OutlookIconBarDropDownBackgroundHoveredGlyph;
            }
        }

        private Glyph _OutlookIconBarDropDownBackgroundPressedGlyph;

        /// <summary>
        /// Returns glyph used for outlook iconbar drop down button's pressed background.
        /// </summary>
        protected override Glyph OutlookIconBarDropDownBackgroundPressedGlyph
        {
            get
            {
                if (_OutlookIconBarDropDownBackgroundPressedGlyph == null)
                {
                    _OutlookIconBarDropDownBackgroundPressedGlyph = new TextureGlyph(Resources.NavigationBarOutlookIconBarDropDownBackgroundPressed,
                        _outlookIconBarDropDownBackgroundNormalGlyphPadding);
                }

                return _OutlookIconBarDropDownBackgroundPressedGlyph;
            }
        }

        private Glyph _NavigationBarOutlookIconBarDropDownForegroundGlyph;

        /// <summary>
        /// Returns glyph used for outlook iconbar drop down button's foreground.
        /// </summary>
        protected override Glyph NavigationBarOutlookIconBarDropDownForegroundGlyph
        {
            get
            {
                if (_NavigationBarOutlookIconBarDropDownForegroundGlyph == null)
                {
                    // Filled to the button bounds with no fixed margin, like the expand button
                    // glyphs.
                    _NavigationBarOutlookIconBarDropDownForegroundGlyph = new TextureGlyph(Resources.NavigationBarOutlookIconBarDropDownForeground,
                        Padding.Empty, DockStyle.Fill);
                }

                return _NavigationBarOutlookIconBarDropDownForegroundGlyph;
            }
        }

        private Glyph _MinimizeButtonBackgroundNormalGlyph;

        /// <summary>
        /// Returns glyph used for caption minimize button's normal background.
        /// </summary>
        protected override Glyph MinimizeButtonBackgroundNormalGlyph
        {
            get
            {
                if (_MinimizeButtonBackgroundNormalGlyph == null)
                {
                    // A transparent glyph rather than Glyph.Empty. Created once and cached like
                    // the texture glyphs.
                    _MinimizeButtonBackgroundNormalGlyph = new Glyph(Color.Transparent, "");
                }
                return _MinimizeButtonBackgroundNormalGlyph;
            }
        }

        private Glyph _MinimizeButtonBackgroundHoveredGlyph;

        /// <summary>
        /// Returns glyph used for caption minimize button's hovered background.
        /// </summary>
        protected override Glyph MinimizeButtonBackgroundHoveredGlyph
        {
            get
            {
                if (_MinimizeButtonBackgroundHoveredGlyph == null)
                {
                    // The minimize and close buttons share one hovered texture, so both look the
                    // same under the mouse.
                    _MinimizeButtonBackgroundHoveredGlyph = new TextureGlyph(Resources.NavigationBarCaptionButtonBackgroundHovered,
                        Padding.Empty);
                }
                return _MinimizeButtonBackgroundHoveredGlyph;
            }
        }

        private Glyph _CloseButtonBackgroundNormalGlyph;

        /// <summary>
        /// Returns glyph used for caption close button's normal background.
        /// </summary>
        protected override Glyph CloseButtonBackgroundNormalGlyph
        {
            get
            {
                if (_CloseButtonBackgroundNormalGlyph == null)
                {
                    // Transparent in the normal state, like the minimize button; only hovering
                    // shows a background.
                    _CloseButtonBackgroundNormalGlyph = new Glyph(Color.Transparent, "");
                }
                return _CloseButtonBackgroundNormalGlyph;
            }
        }

        private Glyph _CloseButtonBackgroundHoveredGlyph;
        
        /// <summary>
        /// Returns glyph used for caption close button's hovered background.
        /// </summary>
        protected override Glyph CloseButtonBackgroundHoveredGlyph
        {
            get
            {
                if (_CloseButtonBackgroundHoveredGlyph == null)
                {
                    // Same resource and padding as the minimize button's hovered glyph.
                    _CloseButtonBackgroundHoveredGlyph = new TextureGlyph(Resources.NavigationBarCaptionButtonBackgroundHovered,
                        Padding.Empty);
                }
                return _CloseButtonBackgroundHoveredGlyph;
            }
        }

        /// <summary>
        /// Left, top, right, bottom: 3, 4, 5, 4. Unlike the other 4, 3, 4, 5 margins, the wider
        /// side here is the right edge, not the bottom. Shared by the hovered and pressed drop-down
        /// glyphs.
        /// </summary>
        private readonly Padding _minimizedContentDropDownBackgroundNormalGlyphPadding = new Padding(3, 4, 5, 4);

        /// <summary>
        /// Always returns glyph.Empty.
        /// </summary>
        protected override Glyph MinimizedContentDropDownBackgroundNormalGlyph
        {
            get
            {
                // The minimized content drop-down has a background only when hovered or pressed.
                return Glyph.Empty;
            }
        }

        private Glyph _MinimizedContentDropDownBackgroundHoveredGlyph;

        /// <summary>
        /// Returns glyph used for minimized content drop down button's hovered background.
        /// </summary>
        protected override Glyph MinimizedContentDropDownBackgroundHoveredGlyph
        {
            get
            {
                if (_MinimizedContentDropDownBackgroundHoveredGlyph == null)
                {
                    _MinimizedContentDropDownBackgroundHoveredGlyph = new TextureGlyph(Resources.NavigationBarMinimizedContentDropDownBackgroundHovered,
                        _minimizedContentDropDownBackgroundNormalGlyphPadding);
                }

                return _MinimizedContentDropDownBackgroundHoveredGlyph;
            }
        }

        private Glyph _MinimizedContentDropDownBackgroundPressedGlyph;

        /// <summary>
        /// Returns glyph used for minimized content drop down button's pressed background.
        /// </summary>
        protected override Glyph MinimizedContentDropDownBackgroundPressedGlyph
        {
            get
            {
                if (_MinimizedContentDropDownBackgroundPressedGlyph == null)
                {
                    _MinimizedContentDropDownBackgroundPressedGlyph = new TextureGlyph(Resources.NavigationBarMinimizedContentDropDownBackgroundPressed,
                        _minimizedContentDropDownBackgroundNormalGlyphPadding);
                }

                return _MinimizedContentDropDownBackgroundPressedGlyph;
            }
        }

        private Glyph _MinimizedContentPopupChildControlBackgroundGlyph;

        /// <summary>
        /// Returns glyph used for minimized content's child control in popup window.
        /// </summary>
        protected override Glyph MinimizedContentPopupChildControlBackgroundGlyph
        {
            get
            {
                if (_MinimizedContentPopupChildControlBackgroundGlyph == null)
                {
                    // 4 pixels fixed at left and right and 5 at top and bottom, so the popup
                    // child's frame keeps its thickness when resized.
                    _MinimizedContentPopupChildControlBackgroundGlyph = new TextureGlyph(Resources.NavigationBarMinimizedContentPopupChildControlBackground,
                        new Padding(4, 5, 4, 5));
                }
                return _MinimizedContentPopupChildControlBackgroundGlyph;
            }
        }

        private Glyph _MinimizedContentPopupHResizerBackgroundGlyph;

        /// <summary>
        /// Returns glyph used for minimized content popup hresizer background.
        /// </summary>
        protected override Glyph MinimizedContentPopupHResizerBackgroundGlyph
        {
            get
            {
                if (_MinimizedContentPopupHResizerBackgroundGlyph == null)
                {
                    // The resizer draws only a transparent fill, with no texture.
                    _MinimizedContentPopupHResizerBackgroundGlyph = new Glyph(Color.Transparent, "");
                }
                return _MinimizedContentPopupHResizerBackgroundGlyph;
            }
        }

        /// <summary>
        /// Always returns 0; 
        /// override it in a derived class if you need to draw groupHeader's upper border line.
        /// </summary>
        public override int MeasureGroupHeaderUpperBorderLineHeight(GroupedNavigationBar control)
        {
            // Returning 0 reserves no height for the upper border line. This matches the empty
            // glyph below, so nothing is drawn and no space is left for it.
            return 0;
        }

        /// <summary>
        /// Always returns glyph.Empty; 
        /// override it in a derived class if you need to draw groupHeader's upper border line.
        /// </summary>
        protected override Glyph GroupHeaderUpperBorderLineGlyph
        {
            get
            {
                return Glyph.Empty;
            }
        }

        /// <summary>
        /// Returns caption text's color.
        /// </summary>
        protected override Color CaptionTextColor
        {
            get
            {
                // One dark grey (59, 59, 59) for caption, group header and drop-down text, so all
                // three read alike. Changing it in one place only breaks that match.
                return Color.FromArgb(59, 59, 59);
            }
        }

        /// <summary>
        /// Returns group header text's color.
        /// </summary>
        protected override Color GroupHeaderTextColor
        {
            get
            {
                return Color.FromArgb(59, 59, 59);
            }
        }

        /// <summary>
        /// Returns caption minimized content's drop down's text color.
        /// </summary>
        protected override Color CaptionMinimizedContentDropDownTextColor
        {
            get
            {
                return Color.FromArgb(59, 59, 59);
            }
        }
    }
}
