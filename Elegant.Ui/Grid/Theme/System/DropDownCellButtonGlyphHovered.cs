using System;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders hovered drop down cell button glyph.
    /// </summary>
    [Serializable]
    public class DropDownCellButtonGlyphHovered : DropDownCellButtonGlyphBase
    {
        /// <summary>
        /// Classic rendering has no hover look, so it uses the normal state.
        /// </summary>
        protected override ButtonState State
        {
            get
            {
                return ButtonState.Normal;
            }
        }

        /// <summary>
        /// Themed hot state while the mouse is over the button.
        /// </summary>
        protected override UxThemeState ThemeState
        {
            get
            {
                return UxThemeState.Hot;
            }
        }
    }
}
