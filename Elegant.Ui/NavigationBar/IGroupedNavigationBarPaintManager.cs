/*
 * Declares the paint and measure calls a host makes on a grouped navigation bar theme, with no
 * theme types involved. Draw methods paint a part inside the given bounds for the given state
 * flags. The Get and Measure methods return the paddings, heights and sizes that parts need before
 * they are drawn. Most members take the GroupedNavigationBar, while the Outlook icon bar and its
 * drop-down pass their own control types.
 */
using System.Drawing;
using System.Windows.Forms;

namespace Elegant.Ui.NavigationBar
{
    /// <summary>
    /// Paints the parts of a grouped navigation bar and measures what a host needs to lay them
    /// out; a host talks to any theme through it. Where a part has states, pressed wins over
    /// hovered, and pressed and hovered together is the pressed-hovered state.
    /// </summary>
    public interface IGroupedNavigationBarPaintManager
    {
        void DrawBackground(GroupedNavigationBar control, Graphics g, Rectangle bounds);

        void DrawCaption(GroupedNavigationBar control, Graphics g, Rectangle bounds, string text);

        /// <summary>
        /// left picks between two images, which may differ in size, so pass the same value to
        /// MeasureMinimizeButton when sizing the bounds.
        /// </summary>
        void DrawMinimizeButton(GroupedNavigationBar control, Graphics g, Rectangle bounds, bool left, bool hovered);

        void DrawCloseButton(GroupedNavigationBar control, Graphics g, Rectangle bounds, bool hovered);

        /// <summary>
        /// expanded selects the look of the expand button only; hovered and pressed select the
        /// background.
        /// </summary>
        void DrawGroupHeader(GroupedNavigationBar control, Graphics g, Rectangle bounds, string text, bool hovered, bool pressed, bool expanded);

        void DrawOutlookGroupHeader(GroupedNavigationBar control, Graphics g, Rectangle bounds, string text, bool hovered, bool pressed);

        void DrawOutlookHeadersSplitter(GroupedNavigationBar control, Graphics g, Rectangle bounds);

        void DrawOutlookIconBar(NavigationBarOutlookIconBar control, Graphics g, Rectangle bounds);

        void DrawOutlookIconBarHeaderButton(NavigationBarOutlookIconBar control, Graphics g, Rectangle bounds, bool hovered, bool pressed);

        void DrawOutlookIconBarDropDown(NavigationBarOutlookIconBarDropDown control, Graphics g, Rectangle bounds, bool hovered, bool pressed);

        void DrawMinimizedContentDropDown(GroupedNavigationBar control, Graphics g, Rectangle bounds, string text, bool hovered, bool pressed);

        void DrawMinimizedContentPopupChildControlBackground(GroupedNavigationBar control, Graphics g, Rectangle bounds);

        void DrawMinimizedContentPopupHResizer(GroupedNavigationBar control, Graphics g, Rectangle bounds);

        Padding GetGroupHeaderPadding(GroupedNavigationBar control);

        Padding GetGroupHeaderMinimizedPadding(GroupedNavigationBar control);

        Padding GetOutlookIconBarHeaderButtonPadding(NavigationBarOutlookIconBar control);

        Padding GetOutlookIconBarDropDownPadding(NavigationBarOutlookIconBarDropDown control);

        /// <summary>
        /// Returns a height only; the splitter's width comes from the bounds passed when it is
        /// drawn.
        /// </summary>
        int MeasureOutlookHeadersSplitterHeight(GroupedNavigationBar control);

        int MeasureGroupHeaderUpperBorderLineHeight(GroupedNavigationBar control);

        /// <summary>
        /// The size includes the padding around the image, so bounds of exactly this size draw the
        /// image at its natural size.
        /// </summary>
        Size MeasureMinimizeButton(GroupedNavigationBar control, bool left);

        Size MeasureCloseButton(GroupedNavigationBar control);
    }
}
