/*
 * Hands out the Office 2007 Black paint managers for the grouped navigation bar and for its group
 * item containers. Each getter creates its manager on first read, then returns that same instance,
 * so all callers of one factory share them.
 */
namespace Elegant.Ui.NavigationBar.Theme.Office2007Black
{
  public class NavigationBarPaintManagerFactory : INavigationBarPaintManagerFactory
  {
    #region Properties

    private GroupedNavigationBarPaintManager _groupedNavigationBarPaintManager;

    public IGroupedNavigationBarPaintManager GroupedNavigationBarPaintManager
    {
      get
      {
        if (_groupedNavigationBarPaintManager == null)
          _groupedNavigationBarPaintManager = new GroupedNavigationBarPaintManager();
        return _groupedNavigationBarPaintManager;
      }
    }


    private INavigationBarGroupItemsContainerPaintManager _navigationBarGroupItemsContainerPaintManager;

    public INavigationBarGroupItemsContainerPaintManager NavigationBarGroupItemsContainerPaintManager
    {
      get
      {
        if (_navigationBarGroupItemsContainerPaintManager == null)
          _navigationBarGroupItemsContainerPaintManager = new NavigationBarGroupItemsContainerPaintManager();
        return _navigationBarGroupItemsContainerPaintManager;
      }
    }
    #endregion Properties

    #region Methods
    /// <summary>
    /// Does nothing, so the cached managers stay referenced by this factory.
    /// </summary>
    public void Dispose()
    {
    }
    #endregion Methods
  }
}
