using System;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders disabled drop down cell button glyph.
    /// </summary>
	[Serializable]
    public class DropDownCellButtonGlyphDisabled : DropDownCellButtonGlyphBase
    {
        /// <summary>
        /// Classic fallback shows the button greyed out.
        /// </summary>
        protected override ButtonState State
        {
            get
            {
                return ButtonState.Inactive;
            }
        }

        /// <summary>
        /// Themed rendering uses the disabled drop-down image.
        /// </summary>
        protected override UxThemeState ThemeState
        {
            get
            {
                return UxThemeState.Disabled;
            }
        }
    }
}
