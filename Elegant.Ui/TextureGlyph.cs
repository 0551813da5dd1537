using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace Elegant.Ui
{
    /// <summary>
    /// Draws an image over the bounds. The padding is the border of the image that keeps its size
    /// (corners as they are, edges stretched along their length only) while the middle stretches;
    /// Padding.Empty stretches it all. DockStyle.Fill scales the whole image to the bounds.
    /// </summary>
    [Serializable]
    public class TextureGlyph : Glyph
    {
        #region Fields (3)

        private Image _Image;

        private Padding _Padding;

        private DockStyle _Dock;

        #endregion Fields

        #region Constructors (2)

        public TextureGlyph(Image image, Padding padding)
            : this(image, padding, DockStyle.None)
        {
        }

        public TextureGlyph(Image image, Padding padding, DockStyle dock)
        {
            _Image = image;
            _Padding = padding;
            _Dock = dock;
        }

        #endregion Constructors

        #region Methods (2)

        public override void Render(Control control, Graphics g, Rectangle bounds, bool rtlCorrection)
        {
            if (bounds.Width <= 0 || bounds.Height <= 0)
                return;
            // Nearest-neighbour with half-pixel offset copies the source pixels as they are, so
            // a stretched slice does not blend in its neighbour's border.
            InterpolationMode interpolationMode = g.InterpolationMode;
            PixelOffsetMode pixelOffsetMode = g.PixelOffsetMode;
            g.InterpolationMode = InterpolationMode.NearestNeighbor;
            g.PixelOffsetMode = PixelOffsetMode.Half;
            try
            {
                if (_Dock == DockStyle.Fill)
                    DrawPart(g, bounds, new Rectangle(0, 0, _Image.Width, _Image.Height));
                else
                    DrawNineSlice(g, bounds);
            }
            finally
            {
                g.InterpolationMode = interpolationMode;
                g.PixelOffsetMode = pixelOffsetMode;
            }
        }

        private void DrawNineSlice(Graphics g, Rectangle bounds)
        {
            // Source columns and rows: left border, middle, right border (and top, middle,
            // bottom); the destination keeps the border sizes and gives the rest to the middle.
            int[] sx = { 0, _Padding.Left, _Image.Width - _Padding.Right, _Image.Width };
            int[] sy = { 0, _Padding.Top, _Image.Height - _Padding.Bottom, _Image.Height };
            int[] dx = { bounds.Left, bounds.Left + _Padding.Left, bounds.Right - _Padding.Right, bounds.Right };
            int[] dy = { bounds.Top, bounds.Top + _Padding.Top, bounds.Bottom - _Padding.Bottom, bounds.Bottom };
            for (int row = 0; row < 3; row++)
                for (int column = 0; column < 3; column++)
                    DrawPart(g,
                        Rectangle.FromLTRB(dx[column], dy[row], dx[column + 1], dy[row + 1]),
                        Rectangle.FromLTRB(sx[column], sy[row], sx[column + 1], sy[row + 1]));
        }

        private void DrawPart(Graphics g, Rectangle destination, Rectangle source)
        {
            // Bounds smaller than the borders leave some parts with no room: those are skipped.
            if (destination.Width <= 0 || destination.Height <= 0 || source.Width <= 0 || source.Height <= 0)
                return;
            // The part is copied out at its own size and that copy is stretched: Mono's GDI+
            // stretches a part of an image with smoothing over the pixels around it.
            using (Bitmap part = new Bitmap(source.Width, source.Height))
            {
                using (Graphics partGraphics = Graphics.FromImage(part))
                {
                    partGraphics.CompositingMode = CompositingMode.SourceCopy;
                    partGraphics.DrawImage(_Image, new Rectangle(Point.Empty, source.Size), source, GraphicsUnit.Pixel);
                }
                g.DrawImage(part, destination);
            }
        }

        #endregion Methods
    }
}
