using System;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders pressed drop down cell button glyph.
    /// </summary>
	[Serializable]
    public class DropDownCellButtonGlyphPressed : DropDownCellButtonGlyphBase
    {
        /// <summary>
        /// Classic fallback draws the button pushed in.
        /// </summary>
        protected override ButtonState State
        {
            get
            {
                return ButtonState.Pushed;
            }
        }

        /// <summary>
        /// Themed pressed drop-down state.
        /// </summary>
        protected override UxThemeState ThemeState
        {
            get
            {
                return UxThemeState.Pressed;
            }
        }
    }
}
