using System;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders disabled check box cell button glyph.
    /// </summary>
    [Serializable]
    public class CheckBoxCellButtonGlyphDisabled : CheckBoxCellButtonGlyphBase
    {
        /// <summary>
        /// Classic fallback draws the box greyed out.
        /// </summary>
        protected override ButtonState CommonState
        {
            get
            {
                return ButtonState.Inactive;
            }
        }

        protected override UxThemeState ThemeState
        {
            get
            {
                // Themed disabled state keeps the check mark when checked.
                return (Checked) ? UxThemeState.Checkeddisabled : UxThemeState.Disabled;
            }
        }
    }
}
