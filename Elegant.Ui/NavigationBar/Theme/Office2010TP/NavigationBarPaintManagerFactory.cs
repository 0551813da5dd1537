/*
 * Hands out the two Office2010TP navigation bar paint managers. Each property creates its manager
 * on the first read and returns that same cached instance afterwards, so every caller of one
 * factory shares it.
 */
namespace Elegant.Ui.NavigationBar.Theme.Office2010TP
{
    using System;

    public class NavigationBarPaintManagerFactory : INavigationBarPaintManagerFactory, IPaintManagerFactory, IDisposable
    {
        private GroupedNavigationBarPaintManager _groupedNavigationBarPaintManager;
        private INavigationBarGroupItemsContainerPaintManager _navigationBarGroupItemsContainerPaintManager;

        public IGroupedNavigationBarPaintManager GroupedNavigationBarPaintManager
        {
            get
            {
                if (this._groupedNavigationBarPaintManager == null)
                {
                    this._groupedNavigationBarPaintManager = new GroupedNavigationBarPaintManager();
                }
                return this._groupedNavigationBarPaintManager;
            }
        }

        public INavigationBarGroupItemsContainerPaintManager NavigationBarGroupItemsContainerPaintManager
        {
            get
            {
                if (this._navigationBarGroupItemsContainerPaintManager == null)
                {
                    this._navigationBarGroupItemsContainerPaintManager = new NavigationBarGroupItemsContainerPaintManager();
                }
                return this._navigationBarGroupItemsContainerPaintManager;
            }
        }

        /// <summary>
        /// Does nothing: the cached paint managers are not released or cleared, and the properties
        /// keep returning them after this call.
        /// </summary>
        public void Dispose()
        {
        }
    }
}
