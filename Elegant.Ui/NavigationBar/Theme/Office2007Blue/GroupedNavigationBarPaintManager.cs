/*
 * Supplies the blue Office 2007 look of a grouped navigation bar by overriding image, padding,
 * glyph and text-colour properties inherited from
 * GroupedNavigationBarPaintManagerOffice2007ThemeBase. The glyph overrides share one pattern: a
 * private field starts as null, the getter builds the glyph on first read, and later reads return
 * that same cached instance for the life of the paint manager. Most glyphs wrap an embedded bitmap
 * from Properties.Resources in a TextureGlyph with a per-element padding. A few idle states use a
 * plain Glyph built from Color.Transparent, so no bitmap is read for them. The image and colour
 * properties are not cached and build their value on every read.
 */
using System.Windows.Forms;
using System.Drawing;

namespace Elegant.Ui.NavigationBar.Theme.Office2007Blue
{
    /// <summary>
    /// Every member is a protected override, so callers reach it only through the base type.
    /// Nothing in this class resets a cache field, so changing the theme images at runtime means
    /// creating a new paint manager instance.
    /// </summary>
    public class GroupedNavigationBarPaintManager : GroupedNavigationBarPaintManagerOffice2007ThemeBase
    {
        //Images
        //MinimizeButton
        protected override Image MinimizeButtonLeftImage
        {
            // Not cached: each read goes through the Resources getter, which calls
            // ResourceManager.GetObject again and casts the result to Bitmap.
            get { return Properties.Resources.NavBarMinimizeButtonLeft; }
        }
        protected override Image MinimizeButtonRightImage
        {
            get { return Properties.Resources.NavBarMinimizeButtonRight; }
        }
        protected override Padding MinimizeButtonPadding
        {
            // new Padding(4) sets all four sides to 4. Padding is a struct, so building a fresh
            // value on each read is cheap and shares no state.
            get { return new Padding(4); }
        }
        //CloseButton
        protected override Image CloseButtonImage
        {
            // Like the minimize images, this goes back to the resource manager on every read
            // instead of keeping a field.
            get { return Properties.Resources.NavBarCloseButton; }
        }
        protected override Padding CloseButtonPadding
        {
            // Uses the same 4-pixel padding on every side as the minimize button.
            get { return new Padding(4); }
        }

        /// <summary>
        /// Backing field for the lazy getter below. Null means "not built yet", and the getter
        /// never stores null back into it.
        /// </summary>
        private Glyph _OutlookIconBarBackgroundGlyph;
        protected override Glyph OutlookIconBarBackgroundGlyph
        {
            get
            {
                // Check-then-assign with no locking. The TextureGlyph is created at most once per
                // instance under normal single-threaded painting. Padding.Empty passes zero on
                // every side.
                if (_OutlookIconBarBackgroundGlyph == null)
                {
                    _OutlookIconBarBackgroundGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarOutlookIconBarBackground, Padding.Empty);
                }

                return _OutlookIconBarBackgroundGlyph;
            }
        }

        private Glyph _GroupHeaderBackgroundNormalGlyph;
        /// <summary>
        /// Padding(left, top, right, bottom), so this is 1 left, 1 top, 0 right and 2 bottom. The
        /// normal, hovered, pressed and pressed-hovered group header glyphs all use this one
        /// readonly field, so editing it changes every one of those states together.
        /// </summary>
        private readonly Padding GroupHeaderBackgroundNormalGlyphPadding = new Padding(1, 1, 0, 2);
        protected override Glyph GroupHeaderBackgroundNormalGlyph
        {
            get
            {
                if (_GroupHeaderBackgroundNormalGlyph == null)
                {
                    // The padding is read when the glyph is first built. A later change to the
                    // field would not reach a glyph that is already cached.
                    _GroupHeaderBackgroundNormalGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarGroupHeaderBackgroundNormal, GroupHeaderBackgroundNormalGlyphPadding);
                }

                return _GroupHeaderBackgroundNormalGlyph;
            }
        }

        private Glyph _GroupHeaderBackgroundHoveredGlyph;
        protected override Glyph GroupHeaderBackgroundHoveredGlyph
        {
            get
            {
                if (_GroupHeaderBackgroundHoveredGlyph == null)
                {
                    // Despite its name, the shared "Normal" padding field is passed here too,
                    // keeping the hovered header the same size as the normal one.
                    _GroupHeaderBackgroundHoveredGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarGroupHeaderBackgroundHovered, GroupHeaderBackgroundNormalGlyphPadding);
                }

                return _GroupHeaderBackgroundHoveredGlyph;
            }
        }

        private Glyph _GroupHeaderBackgroundPressedGlyph;
        protected override Glyph GroupHeaderBackgroundPressedGlyph
        {
            get
            {
                if (_GroupHeaderBackgroundPressedGlyph == null)
                {
                    // Gets its own cache field and TextureGlyph instance, separate from the
                    // hovered glyph's.
                    _GroupHeaderBackgroundPressedGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarGroupHeaderBackgroundHovered, GroupHeaderBackgroundNormalGlyphPadding);
                }

                return _GroupHeaderBackgroundPressedGlyph;
            }
        }

        private Glyph _GroupHeaderBackgroundPressedHoveredGlyph;
        protected override Glyph GroupHeaderBackgroundPressedHoveredGlyph
        {
            get
            {
                if (_GroupHeaderBackgroundPressedHoveredGlyph == null)
                {
                    // Same lazy pattern and shared padding. This property has its own backing
                    // field, so it is built on its first read, separately from the other header
                    // states.
                    _GroupHeaderBackgroundPressedHoveredGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarGroupHeaderBackgroundHovered, GroupHeaderBackgroundNormalGlyphPadding);
                }

                return _GroupHeaderBackgroundPressedHoveredGlyph;
            }
        }

        private Glyph _OutlookGroupHeaderBackgroundNormalGlyph;
        /// <summary>
        /// Padding(0, 0, 0, 1) gives only a 1-pixel bottom inset. It is shared by all four
        /// Outlook-style group header states, while each state has its own bitmap.
        /// </summary>
        private readonly Padding OutlookGroupHeaderBackgroundNormalGlyphPadding = new Padding(0, 0, 0, 1);
        protected override Glyph OutlookGroupHeaderBackgroundNormalGlyph
        {
            get
            {
                if (_OutlookGroupHeaderBackgroundNormalGlyph == null)
                {
                    // The Outlook header family uses separate resources for normal, hovered,
                    // pressed and pressed-hovered, unlike the non-Outlook family above.
                    _OutlookGroupHeaderBackgroundNormalGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarOutlookGroupHeaderBackgroundNormal, 
                        OutlookGroupHeaderBackgroundNormalGlyphPadding);
                }

                return _OutlookGroupHeaderBackgroundNormalGlyph;
            }
        }

        private Glyph _OutlookGroupHeaderBackgroundHoveredGlyph;
        protected override Glyph OutlookGroupHeaderBackgroundHoveredGlyph
        {
            get
            {
                if (_OutlookGroupHeaderBackgroundHoveredGlyph == null)
                {
                    _OutlookGroupHeaderBackgroundHoveredGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarOutlookGroupHeaderBackgroundHovered,
                        OutlookGroupHeaderBackgroundNormalGlyphPadding);
                }

                return _OutlookGroupHeaderBackgroundHoveredGlyph;
            }
        }

        private Glyph _OutlookGroupHeaderBackgroundPressedGlyph;
        protected override Glyph OutlookGroupHeaderBackgroundPressedGlyph
        {
            get
            {
                if (_OutlookGroupHeaderBackgroundPressedGlyph == null)
                {
                    _OutlookGroupHeaderBackgroundPressedGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarOutlookGroupHeaderBackgroundPressed,
                        OutlookGroupHeaderBackgroundNormalGlyphPadding);
                }

                return _OutlookGroupHeaderBackgroundPressedGlyph;
            }
        }

        private Glyph _OutlookGroupHeaderBackgroundPressedHoveredGlyph;
        protected override Glyph OutlookGroupHeaderBackgroundPressedHoveredGlyph
        {
            get
            {
                if (_OutlookGroupHeaderBackgroundPressedHoveredGlyph == null)
                {
                    // This is the last of the four Outlook header states. All four are built with
                    // the identical padding, so their images are expected to share the same edge
                    // layout.
                    _OutlookGroupHeaderBackgroundPressedHoveredGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarOutlookGroupHeaderBackgroundPressedHovered,
                        OutlookGroupHeaderBackgroundNormalGlyphPadding);
                }

                return _OutlookGroupHeaderBackgroundPressedHoveredGlyph;
            }
        }

        private Glyph _GroupHeaderExpandButtonCollapsedGlyph;
        protected override Glyph GroupHeaderExpandButtonCollapsedGlyph
        {
            get
            {
                if (_GroupHeaderExpandButtonCollapsedGlyph == null)
                {
                    // The three-argument form passes DockStyle.Fill. The background glyphs in this
                    // class use the two-argument form with no dock style.
                    _GroupHeaderExpandButtonCollapsedGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarGroupHeaderExpandButtonCollapsed,
                        Padding.Empty, 
                        DockStyle.Fill);
                }

                return _GroupHeaderExpandButtonCollapsedGlyph;
            }
        }

        private Glyph _GroupHeaderExpandButtonExpandedGlyph;
        protected override Glyph GroupHeaderExpandButtonExpandedGlyph
        {
            get
            {
                if (_GroupHeaderExpandButtonExpandedGlyph == null)
                {
                    // Paired with the collapsed glyph above. Both use empty padding and
                    // DockStyle.Fill, so switching between expanded and collapsed changes only the
                    // bitmap.
                    _GroupHeaderExpandButtonExpandedGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarGroupHeaderExpandButtonExpanded,
                        Padding.Empty,
                        DockStyle.Fill);
                }

                return _GroupHeaderExpandButtonExpandedGlyph;
            }
        }

        private Glyph _OutlookHeadersSplitterBackgroundGlyph;
        protected override Glyph OutlookHeadersSplitterBackgroundGlyph
        {
            get
            {
                if (_OutlookHeadersSplitterBackgroundGlyph == null)
                {
                    _OutlookHeadersSplitterBackgroundGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarOutlookHeadersSplitterBackground, new Padding(0, 2, 0, 0));
                }

                return _OutlookHeadersSplitterBackgroundGlyph;
            }
        }

        private Glyph _OutlookHeadersSplitterGripperGlyph;
        protected override Glyph OutlookHeadersSplitterGripperGlyph
        {
            get
            {
                if (_OutlookHeadersSplitterGripperGlyph == null)
                {
                    // The gripper uses DockStyle.Fill like the expand buttons, while the splitter
                    // background beneath it uses a top padding and no dock style.
                    _OutlookHeadersSplitterGripperGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarOutlookHeadersSplitterGripperBackground, 
                        Padding.Empty,
                        DockStyle.Fill);
                }

                return _OutlookHeadersSplitterGripperGlyph;
            }
        }

        private Glyph _CaptionBackgroundGlyph;
        protected override Glyph CaptionBackgroundGlyph
        {
            get
            {
                if (_CaptionBackgroundGlyph == null)
                {
                    // Padding(1, 1, 0, 1) is 1 on the left, top and bottom and 0 on the right. The
                    // minimized-content drop-down normal glyph uses the same values.
                    _CaptionBackgroundGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarCaptionBackground, new Padding(1, 1, 0, 1));
                }

                return _CaptionBackgroundGlyph;
            }
        }

        private Glyph _OutlookIconBarHeaderButtonBackgroundNormalGlyph;
        protected override Glyph OutlookIconBarHeaderButtonBackgroundNormalGlyph
        {
            get
            {
                if (_OutlookIconBarHeaderButtonBackgroundNormalGlyph == null)
                {
                    // The normal state is a Glyph built from Color.Transparent, not a texture, so
                    // no resource is read for it. Only hover and press have bitmaps.
                    _OutlookIconBarHeaderButtonBackgroundNormalGlyph = new Glyph(Color.Transparent, string.Empty);
                }

                return _OutlookIconBarHeaderButtonBackgroundNormalGlyph;
            }
        }

        private Glyph _OutlookIconBarHeaderButtonBackgroundHoveredGlyph;
        protected override Glyph OutlookIconBarHeaderButtonBackgroundHoveredGlyph
        {
            get
            {
                if (_OutlookIconBarHeaderButtonBackgroundHoveredGlyph == null)
                {
                    // The hovered, pressed and pressed-hovered icon-bar header glyphs each load
                    // their own resource, all with empty padding.
                    _OutlookIconBarHeaderButtonBackgroundHoveredGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarOutlookIconBarHeaderButtonBackgroundHovered, Padding.Empty);
                }

                return _OutlookIconBarHeaderButtonBackgroundHoveredGlyph;
            }
        }

        private Glyph _OutlookIconBarHeaderButtonBackgroundPressedGlyph;
        protected override Glyph OutlookIconBarHeaderButtonBackgroundPressedGlyph
        {
            get
            {
                if (_OutlookIconBarHeaderButtonBackgroundPressedGlyph == null)
                {
                    _OutlookIconBarHeaderButtonBackgroundPressedGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarOutlookIconBarHeaderButtonBackgroundPressed, Padding.Empty);
                }

                return _OutlookIconBarHeaderButtonBackgroundPressedGlyph;
            }
        }

        private Glyph _OutlookIconBarHeaderButtonBackgroundPressedHoveredGlyph;
        protected override Glyph OutlookIconBarHeaderButtonBackgroundPressedHoveredGlyph
        {
            get
            {
                if (_OutlookIconBarHeaderButtonBackgroundPressedHoveredGlyph == null)
                {
                    _OutlookIconBarHeaderButtonBackgroundPressedHoveredGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarOutlookIconBarHeaderButtonBackgroundPressedHovered, Padding.Empty);
                }

                return _OutlookIconBarHeaderButtonBackgroundPressedHoveredGlyph;
            }
        }

        private Glyph _NavigationBarBackgroundGlyph;
        protected override Glyph NavigationBarBackgroundGlyph
        {
            get
            {
                if (_NavigationBarBackgroundGlyph == null)
                {
                    // Padding(1) is 1 pixel on every side. This is the only glyph here that uses a
                    // uniform one-pixel inset.
                    _NavigationBarBackgroundGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarBackground, new Padding(1));
                }

                return _NavigationBarBackgroundGlyph;
            }
        }

        private Glyph _OutlookIconBarDropDownBackgroundNormalGlyph;
        protected override Glyph OutlookIconBarDropDownBackgroundNormalGlyph
        {
            get
            {
                if (_OutlookIconBarDropDownBackgroundNormalGlyph == null)
                {
                    // Same transparent idle-state pattern as the icon-bar header buttons. Its
                    // cache field still avoids allocating a new Glyph on each read.
                    _OutlookIconBarDropDownBackgroundNormalGlyph = new Glyph(Color.Transparent, string.Empty);
                }

                return _OutlookIconBarDropDownBackgroundNormalGlyph;
            }
        }

        private Glyph _OutlookIconBarDropDownBackgroundHoveredGlyph;
        protected override Glyph OutlookIconBarDropDownBackgroundHoveredGlyph
        {
            get
            {
                if (_OutlookIconBarDropDownBackgroundHoveredGlyph == null)
                {
                    _OutlookIconBarDropDownBackgroundHoveredGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarOutlookIconBarDropDownBackgroundHovered, Padding.Empty);
                }

                return _OutlookIconBarDropDownBackgroundHoveredGlyph;
            }
        }

        private Glyph _OutlookIconBarDropDownBackgroundPressedGlyph;
        protected override Glyph OutlookIconBarDropDownBackgroundPressedGlyph
        {
            get
            {
                if (_OutlookIconBarDropDownBackgroundPressedGlyph == null)
                {
                    _OutlookIconBarDropDownBackgroundPressedGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarOutlookIconBarDropDownBackgroundPressed, Padding.Empty);
                }

                return _OutlookIconBarDropDownBackgroundPressedGlyph;
            }
        }

        private Glyph _NavigationBarOutlookIconBarDropDownForegroundGlyph;
        protected override Glyph NavigationBarOutlookIconBarDropDownForegroundGlyph
        {
            get
            {
                if (_NavigationBarOutlookIconBarDropDownForegroundGlyph == null)
                {
                    // The drop-down foreground uses DockStyle.Fill, while its hovered and pressed
                    // background glyphs use the two-argument form.
                    _NavigationBarOutlookIconBarDropDownForegroundGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarOutlookIconBarDropDownForeground, 
                        Padding.Empty,
                        DockStyle.Fill);
                }

                return _NavigationBarOutlookIconBarDropDownForegroundGlyph;
            }
        }

        private Glyph _MinimizeButtonBackgroundNormalGlyph;
        protected override Glyph MinimizeButtonBackgroundNormalGlyph
        {
            get
            {
                if (_MinimizeButtonBackgroundNormalGlyph == null)
                {
                    // The minimize button's idle background is transparent, so the button draws
                    // only its left and right images until it is hovered.
                    _MinimizeButtonBackgroundNormalGlyph = new Glyph(Color.Transparent, string.Empty);
                }

                return _MinimizeButtonBackgroundNormalGlyph;
            }
        }

        private Glyph _MinimizeButtonBackgroundHoveredGlyph;
        protected override Glyph MinimizeButtonBackgroundHoveredGlyph
        {
            get
            {
                if (_MinimizeButtonBackgroundHoveredGlyph == null)
                {
                    // Built from the same NavigationBarCaptionButtonBackgroundHovered resource as
                    // the close button's hovered glyph, but cached as a separate TextureGlyph
                    // instance.
                    _MinimizeButtonBackgroundHoveredGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarCaptionButtonBackgroundHovered, Padding.Empty);
                }

                return _MinimizeButtonBackgroundHoveredGlyph;
            }
        }

        private Glyph _CloseButtonBackgroundNormalGlyph;
        protected override Glyph CloseButtonBackgroundNormalGlyph
        {
            get
            {
                if (_CloseButtonBackgroundNormalGlyph == null)
                {
                    // The close button's idle background follows the same transparent pattern as
                    // the minimize button's.
                    _CloseButtonBackgroundNormalGlyph = new Glyph(Color.Transparent, string.Empty);
                }

                return _CloseButtonBackgroundNormalGlyph;
            }
        }

        private Glyph _CloseButtonBackgroundHoveredGlyph;
        protected override Glyph CloseButtonBackgroundHoveredGlyph
        {
            get
            {
                if (_CloseButtonBackgroundHoveredGlyph == null)
                {
                    // Shares its bitmap resource with the minimize hover glyph. Changing that
                    // resource changes both buttons.
                    _CloseButtonBackgroundHoveredGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarCaptionButtonBackgroundHovered, Padding.Empty);
                }

                return _CloseButtonBackgroundHoveredGlyph;
            }
        }

        private Glyph _MinimizedContentDropDownBackgroundNormalGlyph;
        protected override Glyph MinimizedContentDropDownBackgroundNormalGlyph
        {
            get
            {
                if (_MinimizedContentDropDownBackgroundNormalGlyph == null)
                {
                    // Only the normal drop-down state carries Padding(1, 1, 0, 1). The hovered and
                    // pressed states below use Padding.Empty.
                    _MinimizedContentDropDownBackgroundNormalGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarMinimizedContentDropDownBackgroundNormal, new Padding(1, 1, 0, 1));
                }

                return _MinimizedContentDropDownBackgroundNormalGlyph;
            }
        }

        private Glyph _MinimizedContentDropDownBackgroundHoveredGlyph;
        protected override Glyph MinimizedContentDropDownBackgroundHoveredGlyph
        {
            get
            {
                if (_MinimizedContentDropDownBackgroundHoveredGlyph == null)
                {
                    // Empty padding here, unlike the normal state, so this hovered glyph gets no
                    // inset on any side.
                    _MinimizedContentDropDownBackgroundHoveredGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarMinimizedContentDropDownBackgroundHovered, Padding.Empty);
                }

                return _MinimizedContentDropDownBackgroundHoveredGlyph;
            }
        }

        private Glyph _MinimizedContentDropDownBackgroundPressedGlyph;
        protected override Glyph MinimizedContentDropDownBackgroundPressedGlyph
        {
            get
            {
                if (_MinimizedContentDropDownBackgroundPressedGlyph == null)
                {
                    _MinimizedContentDropDownBackgroundPressedGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarMinimizedContentDropDownBackgroundPressed, Padding.Empty);
                }

                return _MinimizedContentDropDownBackgroundPressedGlyph;
            }
        }

        private Glyph _MinimizedContentPopupChildControlBackgroundGlyph;
        protected override Glyph MinimizedContentPopupChildControlBackgroundGlyph
        {
            get
            {
                if (_MinimizedContentPopupChildControlBackgroundGlyph == null)
                {
                    // Padding(5) puts 5 pixels on every side, the largest inset in this class.
                    _MinimizedContentPopupChildControlBackgroundGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarMinimizedContentPopupChildControlBackground, new Padding(5));
                }

                return _MinimizedContentPopupChildControlBackgroundGlyph;
            }
        }

        private Glyph _MinimizedContentPopupHResizerBackgroundGlyph;
        protected override Glyph MinimizedContentPopupHResizerBackgroundGlyph
        {
            get
            {
                if (_MinimizedContentPopupHResizerBackgroundGlyph == null)
                {
                    // The horizontal resizer has no bitmap at all. Its only glyph is the
                    // transparent one built here.
                    _MinimizedContentPopupHResizerBackgroundGlyph = new Glyph(Color.Transparent, string.Empty);
                }

                return _MinimizedContentPopupHResizerBackgroundGlyph;
            }
        }

        private Glyph _GroupHeaderUpperBorderLineGlyph;
        protected override Glyph GroupHeaderUpperBorderLineGlyph
        {
            get
            {
                if (_GroupHeaderUpperBorderLineGlyph == null)
                {
                    // This is the last cached glyph. It loads the upper border line resource with
                    // empty padding.
                    _GroupHeaderUpperBorderLineGlyph = new TextureGlyph(
                        Properties.Resources.NavigationBarGroupHeaderUpperBorderLine, Padding.Empty);
                }

                return _GroupHeaderUpperBorderLineGlyph;
            }
        }

        //Colors
        protected override Color CaptionTextColor
        {
            // Color.FromArgb(r, g, b) yields a fully opaque colour, with alpha 255. The three text
            // colours are separate literals with the same RGB values, so each must be edited on
            // its own.
            get { return Color.FromArgb(21, 66, 139); }
        }
        protected override Color GroupHeaderTextColor
        {
            // Built anew on each read. Color is a struct, so no instance is shared with the
            // caption colour.
            get { return Color.FromArgb(21, 66, 139); }
        }
        protected override Color CaptionMinimizedContentDropDownTextColor
        {
            // Matches the caption and group header colours value for value, but nothing links them
            // in code.
            get { return Color.FromArgb(21, 66, 139); }
        }
    }
}
