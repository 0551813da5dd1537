/*
 * Overrides base-class properties to give the Office 2007 Black text colors and background glyphs
 * for the items of a navigation bar group and for their container. Text is black in the normal,
 * selected and hovered states and gray when disabled. Each glyph property builds its glyph on
 * first read, stores it in its field and returns that same instance afterwards. Hovered, selected
 * and selected-hovered items get bitmap textures with a padding of one pixel on each side, while
 * normal items and the container get plain color glyphs.
 */
using System.Drawing;
using System.Windows.Forms;
using Elegant.Ui.Properties;

namespace Elegant.Ui.NavigationBar.Theme.Office2007Black
{
  public class NavigationBarGroupItemsContainerPaintManager : NavigationBarGroupItemsContainerPaintManagerOffice2007ThemeBase
  {
    #region Overriden base properties
    protected override Color ItemNormalTextColor
    {
      // Normal, selected and hovered text all share this black, so the states differ here only
      // through their background glyphs.
      get { return Color.FromArgb(0, 0, 0); }
    }

    protected override Color ItemSelectedTextColor
    {
      get { return Color.FromArgb(0, 0, 0); }
    }

    protected override Color ItemHoveredTextColor
    {
      get { return Color.FromArgb(0, 0, 0); }
    }

    protected override Color ItemDisabledTextColor
    {
      get { return Color.Gray; }
    }

    private Glyph _itemNormalBackgroundGlyph;

    protected override Glyph ItemNormalBackgroundGlyph
    {
      get
      {
        // A normal item gets a transparent plain glyph, so the white container background shows
        // through it.
        if (_itemNormalBackgroundGlyph == null)
          _itemNormalBackgroundGlyph = new Glyph(Color.Transparent, "");
        return _itemNormalBackgroundGlyph;
      }
    }

    private Glyph _itemHoveredBackgroundGlyph;

    protected override Glyph ItemHoveredBackgroundGlyph
    {
      get
      {
        if (_itemHoveredBackgroundGlyph == null)
          _itemHoveredBackgroundGlyph = new TextureGlyph(
            Resources.NavigationBarGroupItemBackgroundHovered,
            new Padding(1));
        return _itemHoveredBackgroundGlyph;
      }
    }

    private Glyph _itemSelectedBackgroundGlyph;

    protected override Glyph ItemSelectedBackgroundGlyph
    {
      get
      {
        if (_itemSelectedBackgroundGlyph == null)
          _itemSelectedBackgroundGlyph = new TextureGlyph(
            Resources.NavigationBarGroupItemBackgroundPressed,
            new Padding(1));
        return _itemSelectedBackgroundGlyph;
      }
    }

    private Glyph _itemSelectedHoveredBackgroundGlyph;

    protected override Glyph ItemSelectedHoveredBackgroundGlyph
    {
      get
      {
        // Selected-hovered uses its own pressed-hovered texture rather than reusing the selected
        // or hovered one.
        if (_itemSelectedHoveredBackgroundGlyph == null)
          _itemSelectedHoveredBackgroundGlyph = new TextureGlyph(
            Resources.NavigationBarGroupItemBackgroundPressedHovered,
            new Padding(1));
        return _itemSelectedHoveredBackgroundGlyph;
      }
    }

    private Glyph _containerBackgroundGlyph;

    protected override Glyph ContainerBackgroundGlyph
    {
      get
      {
        if (_containerBackgroundGlyph == null)
          _containerBackgroundGlyph = new Glyph(Color.White, "");
        return _containerBackgroundGlyph;
      }
    }
    #endregion Overriden base properties
  }
}
