using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
	/// <summary>
	/// This class renders expand/collapse cell button glyph.
	/// </summary>
    [Serializable]
    public class ExpandCellButtonGlyph : Glyph
    {
        #region Fields (1)

        private bool _Expanded;

        #endregion Fields

        #region Methods (1)

        public override void Render(Control control, Graphics g, Rectangle bounds, bool rtlCorrection)
        {
            // Only the classic path draws lines; the themed path stretches a bitmap to the bounds.
            if (!UxThemeUtilities.IsThemed())
            {
                if (bounds.Width > 0 && bounds.Height > 0)
                {
                    ControlPaint.DrawButton(g, bounds, ButtonState.Normal);
                }
                // The sign is drawn 3 pixels inside the button on each side; on very small bounds
                // the inflated rectangle can have zero or negative size.
                bounds.Inflate(-3, -3);
                using (Pen pen = new Pen(SystemColors.ControlText))
                {
                    // The horizontal bar sits one pixel above the middle; for a 9-pixel high inner
                    // rectangle at Y 0 it falls on row 3.
                    int y = bounds.Y + (bounds.Height / 2) - 1;
                    g.DrawLine(pen, bounds.X, y, bounds.Right - 2, y);
                    // The vertical bar turns the minus into a plus, so a collapsed row shows a
                    // plus.
                    if (!Expanded)
                    {
                        int x = bounds.X + (bounds.Width / 2) - 1;
                        g.DrawLine(pen, x, bounds.Y, x, bounds.Bottom - 2);
                    }
                }
            }
            else
            {
                Bitmap image;
                if (Expanded)
                    image = Elegant.Ui.Properties.Resources.GroupExpandButton_Expanded;
                else
                    image = Elegant.Ui.Properties.Resources.GroupExpandButton_Collapsed;
                ImageAttributes imageAttributes = new ImageAttributes();
                // Pure magenta pixels in the bitmap are treated as transparent.
                imageAttributes.SetColorKey(Color.FromArgb(255, 0, 255), Color.FromArgb(255, 0, 255));
                g.DrawImage(image, bounds, 0, 0, image.Width, image.Height, GraphicsUnit.Pixel, imageAttributes);
                imageAttributes.Dispose();
            }
        }
        #endregion Methods

        #region Properties (1)

        public bool Expanded
        {
            get { return _Expanded; }
            set { _Expanded = value; }
        }

        #endregion Properties
    }

}
