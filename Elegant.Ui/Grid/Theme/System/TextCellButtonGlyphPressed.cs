using System;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders pressed text cell button glyph.
    /// </summary>
    [Serializable]
    public class TextCellButtonGlyphPressed : TextCellButtonGlyphBase
    {
        #region Properties (2)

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
        /// Themed pressed push-button state.
        /// </summary>
        protected override UxThemeState ThemeState
        {
            get
            {
                return UxThemeState.Pressed;
            }
        }

        #endregion Properties
    }
}
