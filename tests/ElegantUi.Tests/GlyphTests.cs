/*
 * Tests the grid glyphs' unthemed drawing and TextureGlyph's slicing by rendering each onto a
 * bitmap pre-filled with magenta. It then counts or samples pixels with the Pixels helpers.
 * Magenta marks a pixel nothing drew on, so its count measures how much a glyph covered. Render
 * and Differ are shared by the tests, and every render goes to (0, 0) with the shared Grid control
 * as host.
 */
using System.Drawing;
using System.Windows.Forms;
using Elegant.Ui;
using Elegant.Ui.Grid.Theme.System;
using Xunit;

namespace ElegantUi.Tests
{
    public class GlyphTests
    {
        private static readonly Control Grid = new Control();

        /// <summary>Renders the glyph on a magenta bitmap of the given size at (0, 0).</summary>
        private static Bitmap Render(Glyph glyph, int width, int height)
        {
            Bitmap bitmap = Pixels.Filled(width, height, Color.Magenta);
            using (Graphics g = Graphics.FromImage(bitmap))
                glyph.Render(Grid, g, new Rectangle(0, 0, width, height), false);
            return bitmap;
        }

        /// <summary>
        /// Walks a's size and returns at the first mismatch, so b must be at least as large; every
        /// call compares two renders of the same size.
        /// </summary>
        private static bool Differ(Bitmap a, Bitmap b)
        {
            for (int y = 0; y < a.Height; y++)
                for (int x = 0; x < a.Width; x++)
                    if (!Pixels.Same(a.GetPixel(x, y), b.GetPixel(x, y)))
                        return true;
            return false;
        }

        [Fact]
        public void GridGlyphsDrawTheirStates()
        {
            // The expectations below are those of the unthemed path, so the test stops here if
            // visual styles are on.
            Assert.False(UxThemeUtilities.IsThemed());
            // Each glyph is drawn at 16 x 16, which is 256 pixels, so a magenta count under 256
            // means it covered at least one pixel.
            Glyph[] glyphs =
            {
                new CheckBoxCellButtonGlyphNormal(), new CheckBoxCellButtonGlyphHovered(),
                new CheckBoxCellButtonGlyphPressed(), new CheckBoxCellButtonGlyphDisabled { Checked = true },
                new ColumnHeaderCellGlyphNormal(), new ColumnHeaderCellGlyphHovered(), new ColumnHeaderCellGlyphPressed(),
                new DropDownCellButtonGlyphNormal(), new DropDownCellButtonGlyphHovered(),
                new DropDownCellButtonGlyphPressed(), new DropDownCellButtonGlyphDisabled(),
                new TextCellButtonGlyphNormal(), new TextCellButtonGlyphHovered(),
                new TextCellButtonGlyphPressed(), new TextCellButtonGlyphDisabled(),
                new RowHeaderCellGlyph(), new SortArrowCellButtonGlyph(), new ExpandCellButtonGlyph(),
                new HeaderLeftRightGlyphNormal(), new HeaderLeftRightGlyphHovered { Left = true },
            };
            // Every glyph draws in the classic look, except the header left/right glyph, which
            // draws only where visual styles are on.
            foreach (Glyph glyph in glyphs)
                Assert.Equal(!(glyph is HeaderLeftRightGlyphBase), Pixels.Count(Render(glyph, 16, 16), Color.Magenta) < 256);

            // Checked and unchecked must differ in at least one pixel at 13 x 13.
            Assert.True(Differ(Render(new CheckBoxCellButtonGlyphNormal { Checked = true }, 13, 13),
                Render(new CheckBoxCellButtonGlyphNormal(), 13, 13)));

            // Raised: light top-left edge; pressed: sunken, dark top-left edge.
            Assert.True(Pixels.Same(SystemColors.ControlLightLight, Render(new ColumnHeaderCellGlyphNormal(), 40, 20).GetPixel(0, 0)));
            Assert.True(Pixels.Same(SystemColors.ControlDark, Render(new ColumnHeaderCellGlyphPressed(), 40, 20).GetPixel(0, 0)));
            // (0, 0) is the top-left pixel and (39, 19) the bottom-right of the 40 x 20 render, so
            // the raised header is dark at its far corner.
            Assert.True(Pixels.Same(SystemColors.ControlDark, Render(new ColumnHeaderCellGlyphNormal(), 40, 20).GetPixel(39, 19)));

            Assert.True(Differ(Render(new SortArrowCellButtonGlyph { Ascendant = true }, 12, 12),
                Render(new SortArrowCellButtonGlyph(), 12, 12)));

            // In 13 x 13 the sign's bars are on row 5 and column 5 from 3 to 8: both show the
            // horizontal bar, only collapsed the vertical one.
            Bitmap expanded = Render(new ExpandCellButtonGlyph { Expanded = true }, 13, 13);
            // GetPixel takes x then y, so (3, 5) lies on the horizontal bar and (5, 3) on the
            // vertical bar above the centre.
            Bitmap collapsed = Render(new ExpandCellButtonGlyph(), 13, 13);
            Assert.True(Pixels.Same(SystemColors.ControlText, expanded.GetPixel(3, 5)));
            Assert.True(Pixels.Same(SystemColors.ControlText, collapsed.GetPixel(3, 5)));
            Assert.True(Pixels.Same(SystemColors.ControlText, collapsed.GetPixel(5, 3)));
            Assert.False(Pixels.Same(SystemColors.ControlText, expanded.GetPixel(5, 3)));
        }

        [Fact]
        public void TextureKeepsItsBorderAndStretchesItsMiddle()
        {
            // 3 x 3: four coloured corners, grey edges, a white middle.
            Bitmap image = Pixels.Filled(3, 3, Color.Gray);
            image.SetPixel(1, 1, Color.White);
            image.SetPixel(0, 0, Color.Red);
            image.SetPixel(2, 0, Color.Lime);
            image.SetPixel(0, 2, Color.Blue);
            image.SetPixel(2, 2, Color.Yellow);

            // A 10 x 8 render with a one-pixel border keeps each corner as one pixel and stretches
            // the edges. Top and bottom become 10 - 2 = 8 wide and left and right 8 - 2 = 6 high,
            // giving 28 grey. The middle fills 8 x 6 = 48.
            Bitmap sliced = Render(new TextureGlyph(image, new Padding(1)), 10, 8);
            Assert.True(Pixels.Same(Color.Red, sliced.GetPixel(0, 0)));
            Assert.True(Pixels.Same(Color.Lime, sliced.GetPixel(9, 0)));
            Assert.True(Pixels.Same(Color.Blue, sliced.GetPixel(0, 7)));
            Assert.True(Pixels.Same(Color.Yellow, sliced.GetPixel(9, 7)));
            Assert.Equal(8 + 8 + 6 + 6, Pixels.Count(sliced, Color.Gray));
            Assert.Equal(8 * 6, Pixels.Count(sliced, Color.White));

            // Fill scales the whole image: each source pixel becomes a 3 x 3 block.
            Bitmap filled = Render(new TextureGlyph(image, new Padding(1), DockStyle.Fill), 9, 9);
            // With the sliced layout the red corner would stay one pixel, so nine red pixels show
            // that Fill ignores the padding.
            Assert.Equal(9, Pixels.Count(filled, Color.Red));
            Assert.Equal(9, Pixels.Count(filled, Color.White));
        }

        [Fact]
        public void TransparentGlyphLeavesTheBitmapUntouched()
        {
            // A transparent colour and Glyph.Empty leave all 100 pixels magenta. The white case
            // shows that the same glyph type does paint when its colour is opaque.
            Assert.Equal(100, Pixels.Count(Render(new Glyph(Color.Transparent, ""), 10, 10), Color.Magenta));
            Assert.Equal(100, Pixels.Count(Render(Glyph.Empty, 10, 10), Color.Magenta));
            Assert.Equal(100, Pixels.Count(Render(new Glyph(Color.White, ""), 10, 10), Color.White));
        }

        [Fact]
        public void EmptyBoundsDrawNothing()
        {
            Glyph[] glyphs =
            {
                new Glyph(Color.White, ""), new TextureGlyph(Pixels.Filled(3, 3, Color.Gray), new Padding(1)),
                new CheckBoxCellButtonGlyphNormal { Checked = true }, new DropDownCellButtonGlyphNormal(), new TextCellButtonGlyphNormal(),
            };
            Bitmap bitmap = Pixels.Filled(20, 20, Color.Magenta);
            using (Graphics g = Graphics.FromImage(bitmap))
            {
                foreach (Glyph glyph in glyphs)
                {
                    // First zero width with a positive height, then a negative width and height;
                    // both must draw nothing.
                    glyph.Render(Grid, g, new Rectangle(5, 5, 0, 8), false);
                    glyph.Render(Grid, g, new Rectangle(5, 5, -4, -4), false);
                }
                // The sort arrow widens its bounds by a pixel on each side before its check.
                new SortArrowCellButtonGlyph().Render(Grid, g, new Rectangle(5, 5, -4, -4), false);
            }
            // All 400 pixels of the 20 x 20 bitmap must stay magenta, the sort arrow's included:
            // widened from -4 to -2, its bounds still have no area.
            Assert.Equal(400, Pixels.Count(bitmap, Color.Magenta));
        }
    }
}
