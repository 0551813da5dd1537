// Stand-in for outside code: the navigation-bar host controls of the Elegant.Ui control suite,
// which call the library's navigation-bar paint managers. Plain controls with only the members
// the themes call.
using System.Windows.Forms;

namespace Elegant.Ui
{
    public class GroupedNavigationBar : Control
    {
    }

    public class NavigationBarOutlookIconBar : Control
    {
        public bool UseLargeGroupHeaderImage { get; set; }
    }

    public class NavigationBarOutlookIconBarDropDown : Control
    {
    }
}
