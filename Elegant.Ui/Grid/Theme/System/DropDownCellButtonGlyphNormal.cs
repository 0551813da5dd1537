using System;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders normal drop down cell button glyph.
    /// </summary>
    [Serializable]
    public class DropDownCellButtonGlyphNormal : DropDownCellButtonGlyphBase
    {
        /// <summary>
        /// Classic fallback shows the idle combo button.
        /// </summary>
        protected override ButtonState State
        {
            get
            {
                return ButtonState.Normal;
            }
        }

        /// <summary>
        /// Themed idle drop-down state.
        /// </summary>
        protected override UxThemeState ThemeState
        {
            get
            {
                return UxThemeState.Normal;
            }
        }
    }
}
