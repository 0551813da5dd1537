/*
 * Supplies the blue Office 2007 look for a navigation bar's lists of group items. One paint
 * manager gives fixed text colors and a background glyph for each item state, and a factory hands
 * out the paint managers. Each glyph and each paint manager is built on the first read of its
 * property and stored in a field. The same instance is returned on every later read. Hovered,
 * selected and selected-hovered backgrounds come from textures in the project resources, while the
 * normal item background is transparent and the container background is white.
 */
using System.Drawing;
using System.Windows.Forms;

using Elegant.Ui.Properties;

namespace Elegant.Ui.NavigationBar.Theme.Office2007Blue
{
    public class NavigationBarGroupItemsContainerPaintManager : NavigationBarGroupItemsContainerPaintManagerOffice2007ThemeBase
    {
        /// <summary>
        /// Normal, selected and hovered text all share one dark blue, so in this theme those item
        /// states differ only by their background glyph; only disabled text changes color, to gray.
        /// </summary>
        protected override Color ItemNormalTextColor
        {
            get
            {
                return Color.FromArgb(21, 66, 139);
            }
        }

        protected override Color ItemSelectedTextColor
        {
            get
            {
                return Color.FromArgb(21, 66, 139);
            }
        }

        protected override Color ItemHoveredTextColor
        {
            get
            {
                return Color.FromArgb(21, 66, 139);
            }
        }

        protected override Color ItemDisabledTextColor
        {
            get
            {
                return Color.Gray;
            }
        }

        /// <summary>
        /// Built from a transparent color, so an item that is neither hovered nor selected shows
        /// the container's white background beneath it.
        /// </summary>
        protected override Glyph ItemNormalBackgroundGlyph
        {
            get
            {
                if (_itemNormalBackgroundGlyph == null)
                {
                    _itemNormalBackgroundGlyph = new Glyph(Color.Transparent, string.Empty);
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
                    // Padding(1) sets each of the four edges to 1 for the texture glyph.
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

        /// <summary>
        /// Used for an item that is both selected and under the mouse, with its own pressed-hovered
        /// texture rather than either single-state texture.
        /// </summary>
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

        /// <summary>
        /// A plain white glyph painted behind all items of the container.
        /// </summary>
        protected override Glyph ContainerBackgroundGlyph
        {
            get
            {
                if (_containerBackgroundGlyph == null)
                {
                    _containerBackgroundGlyph = new Glyph(Color.White, string.Empty);
                }

                return _containerBackgroundGlyph;
            }
        }

        private Glyph _itemNormalBackgroundGlyph;
        private Glyph _itemHoveredBackgroundGlyph;
        private Glyph _itemSelectedBackgroundGlyph;
        private Glyph _itemSelectedHoveredBackgroundGlyph;
        private Glyph _containerBackgroundGlyph;
    }

    /// <summary>
    /// Keeps at most one instance of each paint manager per factory, so every caller of a given
    /// factory shares the same paint managers and their cached glyphs.
    /// </summary>
    public class NavigationBarPaintManagerFactory : INavigationBarPaintManagerFactory
    {
        public IGroupedNavigationBarPaintManager GroupedNavigationBarPaintManager
        {
            get
            {
                if (_groupedNavigationBarPaintManager == null)
                {
                    _groupedNavigationBarPaintManager = new GroupedNavigationBarPaintManager();
                }

                return _groupedNavigationBarPaintManager;
            }
        }

        public INavigationBarGroupItemsContainerPaintManager NavigationBarGroupItemsContainerPaintManager
        {
            get
            {
                if (_navigationBarGroupItemsContainerPaintManager == null)
                {
                    _navigationBarGroupItemsContainerPaintManager = new NavigationBarGroupItemsContainerPaintManager();
                }

                return _navigationBarGroupItemsContainerPaintManager;
            }
        }

        /// <summary>
        /// Empty: the cached paint managers and their glyphs are left as they are when the factory
        /// is disposed.
        /// </summary>
        public void Dispose()
        {
        }

        /// <summary>
        /// Declared as the concrete class, while the property hands it out through the interface
        /// type.
        /// </summary>
        private GroupedNavigationBarPaintManager _groupedNavigationBarPaintManager;
        private INavigationBarGroupItemsContainerPaintManager _navigationBarGroupItemsContainerPaintManager;
    }
}
