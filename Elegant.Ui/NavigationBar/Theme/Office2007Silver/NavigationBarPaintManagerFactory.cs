/*
 * Hands out the Silver theme's two navigation bar paint managers. Each one is created on first
 * request and cached, so every later read of the same property on this factory returns the same
 * instance.
 */
namespace Elegant.Ui.NavigationBar.Theme.Office2007Silver
{
    public class NavigationBarPaintManagerFactory : INavigationBarPaintManagerFactory
    {
        #region Private Variables

        /// <summary>
        /// This field holds the concrete class, while the property exposes it only through the
        /// IGroupedNavigationBarPaintManager interface.
        /// </summary>
        private GroupedNavigationBarPaintManager _groupedNavigationBarPaintManager;

        private INavigationBarGroupItemsContainerPaintManager _navigationBarGroupItemsContainerPaintManager;

        #endregion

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
                    // Creates the Silver items container manager from this namespace, so its
                    // lazily cached glyphs are shared by every caller of this factory instance.
                    _navigationBarGroupItemsContainerPaintManager = new NavigationBarGroupItemsContainerPaintManager();
                }
                return _navigationBarGroupItemsContainerPaintManager;
            }
        }

        public void Dispose()
        {
        }
    }
}
