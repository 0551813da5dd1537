using System;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders normal check box cell button glyph.
    /// </summary>
	[Serializable]
    public class CheckBoxCellButtonGlyphNormal : CheckBoxCellButtonGlyphBase
    {
        /// <summary>
        /// Classic state for an idle check box; the checked flag is added by the base class.
        /// </summary>
        protected override ButtonState CommonState
        {
            get
            {
                return ButtonState.Normal;
            }
        }

        /// <summary>
        /// Themed idle state has separate checked and unchecked images.
        /// </summary>
        protected override UxThemeState ThemeState
        {
            get
            {
                return (Checked) ? UxThemeState.Checkednormal : UxThemeState.Normal;
            }
        }
    }
}
