/*
 * Supplies the Office2010TP colours and background glyphs that the inherited base class uses to
 * paint the items of a navigation bar group. Text colours are fixed per item state, and the
 * container itself gets no background. Each item background glyph is built once, on the first read
 * of its property, and then cached in a field. The selected, hovered and selected-hovered
 * backgrounds come from embedded texture resources, while the normal state uses a transparent
 * glyph.
 */
namespace Elegant.Ui.NavigationBar.Theme.Office2010TP
{
    using System.Drawing;
    using System.Windows.Forms;

    public class NavigationBarGroupItemsContainerPaintManager : NavigationBarGroupItemsContainerPaintManagerOffice2007ThemeBase
    {
        /// <summary>
        /// Cache for the item background glyphs: each stays null until its property is first read,
        /// and from then on the same instance is returned every time.
        /// </summary>
        private Glyph _itemNormalBackgroundGlyph;
        private Glyph _itemHoveredBackgroundGlyph;
        private Glyph _itemSelectedBackgroundGlyph;
        private Glyph _itemSelectedHoveredBackgroundGlyph;

        protected override Color ItemDisabledTextColor
        {
            get { return Color.FromArgb(163, 171, 181); }
        }

        /// <summary>
        /// Equal to the normal text colour, so hovering an item changes its background but not its
        /// text.
        /// </summary>
        protected override Color ItemHoveredTextColor
        {
            get { return Color.FromArgb(59, 59, 59); }
        }

        protected override Color ItemNormalTextColor
        {
            get { return Color.FromArgb(59, 59, 59); }
        }

        protected override Color ItemSelectedTextColor
        {
            get { return Color.FromArgb(33, 39, 45); }
        }

        protected override Glyph ContainerBackgroundGlyph
        {
            // Glyph.Empty is returned here, so this theme provides no background for the container
            // itself.
            get { return Glyph.Empty; }
        }

        protected override Glyph ItemHoveredBackgroundGlyph
        {
            get
            {
                if (this._itemHoveredBackgroundGlyph == null)
                {
                    // All three texture glyphs pair their bitmap with the same Padding(1, 2, 1,
                    // 1).
                    this._itemHoveredBackgroundGlyph = new TextureGlyph(Properties.Resources.NavigationBarGroupItemBackgroundHovered, new Padding(1, 2, 1, 1));
                }
                return this._itemHoveredBackgroundGlyph;
            }
        }

        protected override Glyph ItemNormalBackgroundGlyph
        {
            get
            {
                if (this._itemNormalBackgroundGlyph == null)
                {
                    this._itemNormalBackgroundGlyph = new Glyph(Color.Transparent, "");
                }
                return this._itemNormalBackgroundGlyph;
            }
        }

        protected override Glyph ItemSelectedBackgroundGlyph
        {
            get
            {
                if (this._itemSelectedBackgroundGlyph == null)
                {
                    this._itemSelectedBackgroundGlyph = new TextureGlyph(Properties.Resources.NavigationBarGroupItemBackgroundPressed, new Padding(1, 2, 1, 1));
                }
                return this._itemSelectedBackgroundGlyph;
            }
        }

        protected override Glyph ItemSelectedHoveredBackgroundGlyph
        {
            get
            {
                if (this._itemSelectedHoveredBackgroundGlyph == null)
                {
                    this._itemSelectedHoveredBackgroundGlyph = new TextureGlyph(Properties.Resources.NavigationBarGroupItemBackgroundPressedHovered, new Padding(1, 2, 1, 1));
                }
                return this._itemSelectedHoveredBackgroundGlyph;
            }
        }
    }
}
