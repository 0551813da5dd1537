/*
 * Draws a group's item list. The container background is one glyph over its bounds. Each item is a
 * state background glyph, followed by its text in that state's colour. A theme supplies the five
 * glyphs and four colours, and disabled items differ from normal ones only in their text colour.
 */
using System.Drawing;
using System.Windows.Forms;

namespace Elegant.Ui.NavigationBar
{
    /// <summary>
    /// Paints the group items container with the glyphs and text colours a theme supplies.
    /// </summary>
    public abstract class NavigationBarGroupItemsContainerPaintManagerOffice2007ThemeBase : INavigationBarGroupItemsContainerPaintManager
    {
        #region Theme properties

        protected abstract Color ItemNormalTextColor { get; }

        /// <summary>
        /// Also the text colour of a selected item under the mouse.
        /// </summary>
        protected abstract Color ItemSelectedTextColor { get; }

        protected abstract Color ItemHoveredTextColor { get; }

        protected abstract Color ItemDisabledTextColor { get; }

        /// <summary>
        /// Also the background of a disabled item.
        /// </summary>
        protected abstract Glyph ItemNormalBackgroundGlyph { get; }

        protected abstract Glyph ItemHoveredBackgroundGlyph { get; }

        protected abstract Glyph ItemSelectedBackgroundGlyph { get; }

        protected abstract Glyph ItemSelectedHoveredBackgroundGlyph { get; }

        protected abstract Glyph ContainerBackgroundGlyph { get; }

        #endregion

        #region Painting

        public void DrawBackground(Control control, Graphics g, Rectangle bounds)
        {
            ContainerBackgroundGlyph.Render(control, g, bounds, false);
        }

        public void DrawItem(Control control, Graphics g, Rectangle bounds, string text, bool selected, bool hovered, bool enabled)
        {
            Glyph background;
            Color textColor;
            // Example: an item that is disabled, selected and hovered takes this first branch and
            // gets the disabled colour. An enabled, selected, hovered item gets the
            // selected-hovered background with ItemSelectedTextColor.
            if (!enabled)
            {
                background = ItemNormalBackgroundGlyph;
                textColor = ItemDisabledTextColor;
            }
            else if (selected)
            {
                background = hovered ? ItemSelectedHoveredBackgroundGlyph : ItemSelectedBackgroundGlyph;
                textColor = ItemSelectedTextColor;
            }
            else if (hovered)
            {
                background = ItemHoveredBackgroundGlyph;
                textColor = ItemHoveredTextColor;
            }
            else
            {
                background = ItemNormalBackgroundGlyph;
                textColor = ItemNormalTextColor;
            }
            background.Render(control, g, bounds, false);
            // The text uses the whole item bounds with no padding, through the grouped manager's
            // shared DrawText. It starts at the item's near edge and is centred vertically.
            GroupedNavigationBarPaintManagerOffice2007ThemeBase.DrawText(control, g, text, textColor, bounds);
        }

        #endregion
    }
}
