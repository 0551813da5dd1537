using System.Drawing;

namespace Elegant.Ui.NavigationBar.Theme.Office2007Black
{
  /// <summary>
  /// The black theme's grouped bar manager: the silver theme's glyphs with the black text that
  /// this theme's items manager uses.
  /// </summary>
  public class GroupedNavigationBarPaintManager : Office2007Silver.GroupedNavigationBarPaintManager
  {
    #region Overriden base properties
    protected override Color CaptionTextColor
    {
      get { return Color.FromArgb(0, 0, 0); }
    }

    protected override Color GroupHeaderTextColor
    {
      get { return Color.FromArgb(0, 0, 0); }
    }

    protected override Color CaptionMinimizedContentDropDownTextColor
    {
      get { return Color.FromArgb(0, 0, 0); }
    }
    #endregion Overriden base properties
  }
}
