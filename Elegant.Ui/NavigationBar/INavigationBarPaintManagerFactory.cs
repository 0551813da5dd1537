using System;

namespace Elegant.Ui.NavigationBar
{
    /// <summary>
    /// A theme's source of navigation-bar paint managers.
    /// </summary>
    public interface INavigationBarPaintManagerFactory : IDisposable
    {
        IGroupedNavigationBarPaintManager GroupedNavigationBarPaintManager
        {
            get;
        }

        INavigationBarGroupItemsContainerPaintManager NavigationBarGroupItemsContainerPaintManager
        {
            get;
        }
    }
}
