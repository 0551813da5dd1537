using System;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders pressed check box cell button glyph.
    /// </summary>
    [Serializable]
    public class CheckBoxCellButtonGlyphPressed : CheckBoxCellButtonGlyphBase
    {
        #region Properties (2)

        /// <summary>
        /// Classic fallback draws the box pushed in.
        /// </summary>
        protected override ButtonState CommonState
        {
            get
            {
                return ButtonState.Pushed;
            }
        }

        protected override UxThemeState ThemeState
        {
            get
            {
                // Themed pressed state keeps the check mark when checked.
                return (Checked) ? UxThemeState.Checkedpressed : UxThemeState.Pressed;
            }
        }

        #endregion Properties
    }
}
