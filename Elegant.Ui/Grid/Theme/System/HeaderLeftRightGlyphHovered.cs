using System;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders hovered header left/right glyph.
    /// </summary>
    [Serializable]
    public class HeaderLeftRightGlyphHovered : HeaderLeftRightGlyphBase
    {
        /// <summary>
        /// Themed hot state for a header scroll arrow under the mouse.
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
