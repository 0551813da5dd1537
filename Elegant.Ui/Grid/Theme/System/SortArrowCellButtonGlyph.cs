using System;
using System.Drawing;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders sort arrow cell button glyph.
    /// </summary>
    [Serializable]
    public class SortArrowCellButtonGlyph : Glyph
    {
        #region Fields (1)

        private bool _Ascendant;

        #endregion Fields

        #region Methods (1)

        /// <summary>
        /// The bounds are widened by one pixel on each side before drawing; DrawSortArrow then
        /// insets by 2, so the arrow ends up 1 pixel inside the given bounds.
        /// </summary>
        public override void Render(global::System.Windows.Forms.Control control, Graphics g, Rectangle bounds, bool rtlCorrection)
        {
            if (!Ascendant)
                DrawSortArrow(g, bounds.X - 1, bounds.Y - 1, bounds.Width + 2, bounds.Height + 2, false, SystemPens.ControlLightLight, SystemPens.ControlDark);
            else
                DrawSortArrow(g, bounds.X - 1, bounds.Y - 1, bounds.Width + 2, bounds.Height + 2, true, SystemPens.ControlLightLight, SystemPens.ControlDark);
        }
        #endregion Methods

        #region Properties (1)

        public bool Ascendant
        {
            get { return _Ascendant; }
            set { _Ascendant = value; }
        }

        #endregion Properties

        #region Private Methods (1)

        private static void DrawSortArrow(Graphics g, int boundsX, int boundsY, int boundsWidth, int boundsHeight, bool ascending, Pen lightPen, Pen shadowPen)
        {
            // Empty or negative areas draw nothing.
            if (boundsWidth <= 0 ||
                boundsHeight <= 0)
                return;
            int x = boundsX + 2, y = boundsY + 2, width = boundsWidth - 4, height = boundsHeight - 4, delta;
            // Shrinks the longer side to make the arrow area square and centres it; for width 12
            // and height 8, delta is 4, so x moves by 2 and width becomes 8.
            if (width > height)
            {
                delta = width - height;
                x += delta / 2;
                width -= delta;
            }
            else if (height > width)
            {
                delta = height - width;
                y += delta / 2;
                height -= delta;
            }
            int rx = x + width, by = y + height, cx = x + width / 2, dx = cx;
            // With an odd width the apex is moved one pixel right to keep it centred; for width 7,
            // cx goes from x + 3 to x + 4.
            if ((width & 1) != 0)
            {
                cx++;
                dx++;
            }
            // Ascending points up with the base at the bottom; descending points down with the
            // base at the top. Each side is two lines one pixel apart, shading light on one side
            // and dark on the other.
            if (ascending)
            {
                g.DrawLine(lightPen, x, by, rx, by);
                g.DrawLine(lightPen, rx, by - 1, dx, y);
                g.DrawLine(lightPen, rx, by, dx, y - 1);
                g.DrawLine(shadowPen, x, by - 1, cx, y - 1);
                g.DrawLine(shadowPen, x, by, cx, y);
            }
            else
            {
                g.DrawLine(shadowPen, x, y, rx, y);
                g.DrawLine(shadowPen, x, y + 1, dx, by);
                g.DrawLine(shadowPen, x, y, dx, by - 1);
                g.DrawLine(lightPen, rx, y + 1, cx, by);
                g.DrawLine(lightPen, rx, y, cx, by - 1);
            }
        }

        #endregion Private Methods
    }
}
