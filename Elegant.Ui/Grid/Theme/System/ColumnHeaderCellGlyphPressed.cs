using System;
using System.Drawing;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders pressed column header cell glyph.
    /// </summary>
    [Serializable]
    public class ColumnHeaderCellGlyphPressed : ColumnHeaderCellGlyphBase
    {
        /// <summary>
        /// The edge colours are swapped compared with the normal header, dark on top and left, so
        /// the header looks sunken.
        /// </summary>
        protected override void RenderNonThemed(Graphics g, Rectangle bounds)
        {
            g.FillRectangle(SystemBrushes.Control, bounds);
            Draw3DRect(g, bounds, SystemColors.ControlDark, SystemColors.ControlLight);
        }

        /// <summary>
        /// Themed pressed header item.
        /// </summary>
        protected override UxThemeState ThemeState
        {
            get
            {
                return UxThemeState.Pressed;
            }
        }
    }
}
