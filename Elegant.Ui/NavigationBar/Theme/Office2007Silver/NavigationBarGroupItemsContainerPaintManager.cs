/*
 * Supplies the Silver theme's text colors and background glyphs for the items in a navigation bar
 * group, and the background of their container, by overriding base-class properties. Normal,
 * selected and hovered text share one color, and disabled text is gray. Each glyph is built the
 * first time its property is read and then cached in a private field, so later reads return that
 * same instance. The normal item and container backgrounds are solid colors, and the hovered,
 * selected and selected-hovered backgrounds are resource images.
 */
using Elegant.Ui.Properties;
using System.Drawing;
using System.Windows.Forms;

namespace Elegant.Ui.NavigationBar.Theme.Office2007Silver
{
    public class NavigationBarGroupItemsContainerPaintManager : NavigationBarGroupItemsContainerPaintManagerOffice2007ThemeBase
    {
        #region Private Variables

        /// <summary>
        /// These fields start null, and each property getter below fills one on first access and
        /// reuses it afterwards, so there is one glyph per state for the lifetime of this paint
        /// manager.
        /// </summary>
        private Glyph _itemNormalBackgroundGlyph;

        private Glyph _itemHoveredBackgroundGlyph;

        private Glyph _itemSelectedBackgroundGlyph;

        private Glyph _itemSelectedHoveredBackgroundGlyph;

        private Glyph _containerBackgroundGlyph;

        #endregion

        #region Properties

        protected override Color ItemNormalTextColor
        {
            get
            {
                // Normal, selected and hovered text all use RGB (76, 83, 92), so in this theme the
                // background glyph is what tells these three item states apart.
                return Color.FromArgb(76, 83, 92);
            }
        }

        protected override Color ItemSelectedTextColor
        {
            get
            {
                return Color.FromArgb(76, 83, 92);
            }
        }

        protected override Color ItemHoveredTextColor
        {
            get
            {
                return Color.FromArgb(76, 83, 92);
            }
        }

        protected override Color ItemDisabledTextColor
        {
            get
            {
                // Disabled is the only item state whose text color differs from the others.
                return Color.Gray;
            }
        }

        protected override Glyph ItemNormalBackgroundGlyph
        {
            get
            {
                if (_itemNormalBackgroundGlyph == null)
                {
                    // Normal items get a transparent solid-color glyph rather than a texture,
                    // unlike the other three item states.
                    _itemNormalBackgroundGlyph = new Glyph(Color.Transparent, "");
                }
                return _itemNormalBackgroundGlyph;
            }
        }

        protected override Glyph ItemHoveredBackgroundGlyph
        {
            get
            {
                if (_itemHoveredBackgroundGlyph == null)
                {
                    // The hovered, selected and selected-hovered states each wrap their own
                    // resource image with a Padding of 1 on all four sides.
                    _itemHoveredBackgroundGlyph = new TextureGlyph(Resources.NavigationBarGroupItemBackgroundHovered, new Padding(1));
                }
                return _itemHoveredBackgroundGlyph;
            }
        }

        protected override Glyph ItemSelectedBackgroundGlyph
        {
            get
            {
                if (_itemSelectedBackgroundGlyph == null)
                {
                    _itemSelectedBackgroundGlyph = new TextureGlyph(Resources.NavigationBarGroupItemBackgroundPressed, new Padding(1));
                }
                return _itemSelectedBackgroundGlyph;
            }
        }

        protected override Glyph ItemSelectedHoveredBackgroundGlyph
        {
            get
            {
                if (_itemSelectedHoveredBackgroundGlyph == null)
                {
                    _itemSelectedHoveredBackgroundGlyph = new TextureGlyph(Resources.NavigationBarGroupItemBackgroundPressedHovered, new Padding(1));
                }
                return _itemSelectedHoveredBackgroundGlyph;
            }
        }

        protected override Glyph ContainerBackgroundGlyph
        {
            get
            {
                if (_containerBackgroundGlyph == null)
                {
                    // The container background is a solid white glyph, created lazily and cached
                    // like the item glyphs.
                    _containerBackgroundGlyph = new Glyph(Color.White, "");
                }
                return _containerBackgroundGlyph;
            }
        }

        #endregion
    }
}
