using System;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders hovered check box cell button glyph.
    /// </summary>
    [Serializable]
    public class CheckBoxCellButtonGlyphHovered : CheckBoxCellButtonGlyphBase
    {
        #region Properties (2)

        /// <summary>
        /// Classic rendering has no hover look, so it uses the normal state.
        /// </summary>
        protected override ButtonState CommonState
        {
            get
            {
                return ButtonState.Normal;
            }
        }

        protected override UxThemeState ThemeState
        {
            get
            {
                // Themed hover has separate checked and unchecked images.
                return (Checked) ? UxThemeState.Checkedhot : UxThemeState.Hot;
            }
        }

        #endregion Properties
    }
}
