using System;
using System.Drawing;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders column header cell glyph.
    /// </summary>
    [Serializable]
    public abstract class ColumnHeaderCellGlyphBase : Glyph
    {
        #region Properties (1)

        protected abstract UxThemeState ThemeState
        {
            get;
        }

        #endregion Properties

        #region Methods (3)

        // Public Methods (1) 

        public override void Render(Control control, Graphics g, Rectangle bounds, bool rtlCorrection)
        {
            // Draws the themed header item; without a theme the subclass's RenderNonThemed is
            // used, which draws nothing unless overridden.
            IntPtr hTheme = UxThemeHandleCache.GetThemeHandle(control, "HEADER");
            if (hTheme != IntPtr.Zero)
                UxThemeUtilities.DrawThemeBackground(hTheme, g, Convert.ToInt32(UxThemePart.HeaderItem), Convert.ToInt32(ThemeState), bounds);
            else
                RenderNonThemed(g, bounds);
        }

        // Protected Methods (1) 

        protected virtual void RenderNonThemed(Graphics g, Rectangle bounds)
        {
        }

        // Internal Methods (1) 

        internal static void Draw3DRect(Graphics g, Rectangle r, Color topLeft, Color rightBottom)
        {
            using (SolidBrush brush = new SolidBrush(topLeft))
                using (SolidBrush brush2 = new SolidBrush(rightBottom))
                {
                    g.FillRectangle(brush, r.X, r.Y, r.Width, 1);
                    g.FillRectangle(brush, r.X, r.Y, 1, r.Height);
                    // Y + Height - 1 is the last row inside the rectangle, so the edge stays
                    // within the bounds.
                    g.FillRectangle(brush2, r.X, r.Y + r.Height - 1, r.Width, 1);
                    g.FillRectangle(brush2, r.X + r.Width - 1, r.Y, 1, r.Height);
                }
        }

        #endregion Methods
    }
}
