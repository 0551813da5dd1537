using System;
using System.Drawing;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders hovered column header cell glyph.
    /// </summary>
    [Serializable]
    public class ColumnHeaderCellGlyphHovered : ColumnHeaderCellGlyphBase
    {
        /// <summary>
        /// Classic rendering has no hover look, so it draws like the normal header.
        /// </summary>
        protected override void RenderNonThemed(Graphics g, Rectangle bounds)
        {
            g.FillRectangle(SystemBrushes.Control, bounds);
            Draw3DRect(g, bounds, SystemColors.ControlLightLight, SystemColors.ControlDark);
        }

        /// <summary>
        /// Themed hot header item.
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
