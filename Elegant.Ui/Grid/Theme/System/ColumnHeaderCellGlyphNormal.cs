using System;
using System.Drawing;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders normal column header cell glyph.
    /// </summary>
    [Serializable]
    public class ColumnHeaderCellGlyphNormal : ColumnHeaderCellGlyphBase
    {
        /// <summary>
        /// Classic look is a raised header: light edge top and left, dark edge bottom and right.
        /// </summary>
        protected override void RenderNonThemed(Graphics g, Rectangle bounds)
        {
            g.FillRectangle(SystemBrushes.Control, bounds);
            Draw3DRect(g, bounds, SystemColors.ControlLightLight, SystemColors.ControlDark);
        }

        /// <summary>
        /// Themed state for an idle header.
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
