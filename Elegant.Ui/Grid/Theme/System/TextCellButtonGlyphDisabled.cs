using System;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders disabled text cell button glyph.
    /// </summary>
    [Serializable]
    public class TextCellButtonGlyphDisabled : TextCellButtonGlyphBase
    {
        /// <summary>
        /// Classic fallback greys the button out.
        /// </summary>
        protected override ButtonState State
        {
            get
            {
                return ButtonState.Inactive;
            }
        }

        /// <summary>
        /// Themed disabled push-button state.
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
