/*
 * Test helpers that make solid-colour bitmaps and count the pixels of a given colour, comparing
 * colours by ARGB value.
 */
using System.Drawing;

namespace ElegantUi.Tests
{
    /// <summary>Bitmaps to draw on and what their pixels show.</summary>
    internal static class Pixels
    {
        public static Bitmap Filled(int width, int height, Color color)
        {
            Bitmap bitmap = new Bitmap(width, height);
            using (Graphics g = Graphics.FromImage(bitmap))
                g.Clear(color);
            // The caller owns the returned bitmap and must dispose it.
            return bitmap;
        }

        public static bool Same(Color expected, Color actual)
        {
            // Comparing ARGB values ignores names, so Color.Red matches Color.FromArgb(255, 0, 0),
            // which == would not.
            return expected.ToArgb() == actual.ToArgb();
        }

        /// <summary>How many pixels inside the rectangle have the colour.</summary>
        public static int Count(Bitmap bitmap, Color color, Rectangle area)
        {
            int count = 0;
            // Right and Bottom are exclusive, so a 0-width area counts 0.
            for (int y = area.Top; y < area.Bottom; y++)
                for (int x = area.Left; x < area.Right; x++)
                    if (Same(color, bitmap.GetPixel(x, y)))
                        count++;
            return count;
        }

        public static int Count(Bitmap bitmap, Color color)
        {
            // Counts over the whole bitmap.
            return Count(bitmap, color, new Rectangle(Point.Empty, bitmap.Size));
        }
    }
}
