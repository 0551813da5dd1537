using System;
using System.Drawing;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders row header cell glyph.
    /// </summary>
    [Serializable]
    public class RowHeaderCellGlyph : Glyph
    {
        /// <summary>
        /// Draws a classic raised cell: face colour, a one-pixel light edge on top and left, and a
        /// one-pixel shadow edge on bottom and right.
        /// </summary>
        public override void Render(Control control, Graphics g, Rectangle bounds, bool rtlCorrection)
        {
			g.FillRectangle(SystemBrushes.Control, bounds);
			using (SolidBrush lightBrush = new SolidBrush(SystemColors.ControlLightLight))
				using (SolidBrush shadowBrush = new SolidBrush(SystemColors.ControlDark))
				{
					g.FillRectangle(lightBrush, bounds.X, bounds.Y, bounds.Width, 1);
					g.FillRectangle(lightBrush, bounds.X, bounds.Y, 1, bounds.Height);
					// Right and Bottom are exclusive, so the shadow goes at Bottom - 1 and Right -
					// 1; for a 20x10 rectangle at (0,0) those are row 9 and column 19.
					g.FillRectangle(shadowBrush, bounds.Left, bounds.Bottom - 1, bounds.Width, 1);
					g.FillRectangle(shadowBrush, bounds.Right - 1, bounds.Y, 1, bounds.Height);
				}
        }
    }
}
