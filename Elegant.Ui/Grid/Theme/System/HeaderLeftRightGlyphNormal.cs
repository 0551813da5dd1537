using System;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders normal header left/right glyph.
    /// </summary>
	[Serializable]
    public class HeaderLeftRightGlyphNormal : HeaderLeftRightGlyphBase
    {
        /// <summary>
        /// Header scroll arrow in its normal themed state.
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
