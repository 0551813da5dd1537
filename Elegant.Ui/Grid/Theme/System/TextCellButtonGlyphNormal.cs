using System;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders normal text cell button glyph.
    /// </summary>
    [Serializable]
    public class TextCellButtonGlyphNormal : TextCellButtonGlyphBase
    {
        #region Properties (2)

        /// <summary>
        /// Classic fallback state for the idle button.
        /// </summary>
        protected override ButtonState State
        {
            get
            {
                return ButtonState.Normal;
            }
        }

        /// <summary>
        /// Themed state for the idle button.
        /// </summary>
        protected override UxThemeState ThemeState
        {
            get
            {
                return UxThemeState.Normal;
            }
        }

        #endregion Properties
    }
}
