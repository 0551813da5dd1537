using System.Drawing;
using System.Windows.Forms;

namespace Elegant.Ui.NavigationBar
{
    /// <summary>
    /// Paints the items of an expanded group and the container behind them.
    /// </summary>
    public interface INavigationBarGroupItemsContainerPaintManager
    {
        void DrawBackground(Control control, Graphics g, Rectangle bounds);

        /// <summary>
        /// Draws an item: disabled wins over the other states, then selected (hovered or not),
        /// then hovered.
        /// </summary>
        void DrawItem(Control control, Graphics g, Rectangle bounds, string text, bool selected, bool hovered, bool enabled);
    }
}
