/*
 * Paints one sample sheet of the library's drawing and writes it as a PNG whose path it then
 * prints. The grid glyphs go across the top in their states, and four navigation-bar themes sit
 * side by side below them. Main owns the bitmap and its Graphics. It calls PaintGridGlyphs once,
 * then PaintNavigationBar once per theme factory with that column's bounds. Every draw call takes
 * the static Bar as its host control, and Bar's font also sets every label. PaintNavigationBar
 * moves a y cursor down the column, so each section's height decides where the next one starts.
 */
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Windows.Forms;
using Elegant.Ui;
using Elegant.Ui.Grid.Theme.System;
using Elegant.Ui.NavigationBar;

namespace ElegantUi.Example
{
    /// <summary>
    /// Does a host's part: hands the glyphs and paint managers a control, a Graphics and bounds,
    /// here those of one bitmap, and saves it as a PNG (the path given, or ElegantUi.Example.png).
    /// </summary>
    internal static class Program
    {
        /// <summary>
        /// It is never placed on a form or shown. It serves only as the control argument of every
        /// glyph and paint-manager call and as the source of the label font.
        /// </summary>
        private static readonly GroupedNavigationBar Bar = new GroupedNavigationBar();

        private static void Main(string[] args)
        {
            string path = args.Length > 0 ? args[0] : "ElegantUi.Example.png";
            // 900 x 600 holds both parts: the glyph band ends at y 200, and the theme columns run
            // from y 235 to 585 and from x 20 to 880.
            using (Bitmap bitmap = new Bitmap(900, 600))
            {
                using (Graphics g = Graphics.FromImage(bitmap))
                {
                    // A new Bitmap starts fully transparent, so without this the gaps between the
                    // drawn parts would be transparent in the PNG.
                    g.Clear(Color.White);
                    PaintGridGlyphs(g);
                    INavigationBarPaintManagerFactory[] factories =
                    {
                        new Elegant.Ui.NavigationBar.Theme.Office2007Blue.NavigationBarPaintManagerFactory(),
                        new Elegant.Ui.NavigationBar.Theme.Office2007Silver.NavigationBarPaintManagerFactory(),
                        new Elegant.Ui.NavigationBar.Theme.Office2007Black.NavigationBarPaintManagerFactory(),
                        new Elegant.Ui.NavigationBar.Theme.Office2010TP.NavigationBarPaintManagerFactory(),
                    };
                    for (int i = 0; i < factories.Length; i++)
                    {
                        // Uses the namespace tail as the label, e.g.
                        // Elegant.Ui.NavigationBar.Theme.Office2007Blue gives Office2007Blue. A
                        // factory in a namespace not starting with that prefix gets a wrong label
                        // or a Substring exception.
                        string theme = factories[i].GetType().Namespace.Substring("Elegant.Ui.NavigationBar.Theme.".Length);
                        g.DrawString(theme, Bar.Font, Brushes.Black, 20 + i * 220, 215);
                        // Columns are 200 wide on a 220 step, so column 3 starts at 20 + 3 * 220 =
                        // 680 and ends at 880, leaving 20 px between columns.
                        PaintNavigationBar(factories[i], g, new Rectangle(20 + i * 220, 235, 200, 350));
                        // Each factory is disposed right after its own column is painted and is
                        // not touched again.
                        factories[i].Dispose();
                    }
                }
                bitmap.Save(path, ImageFormat.Png);
            }
            Console.WriteLine(path);
        }

        /// <summary>One row per grid glyph, its states side by side, on the grid's face colour.</summary>
        private static void PaintGridGlyphs(Graphics g)
        {
            // Face-coloured band from x 10 to 890 and y 5 to 200. It holds seven rows at 27 px
            // from y 10; the last ends at 172 + 20 = 192.
            g.FillRectangle(SystemBrushes.Control, 10, 5, 880, 195);
            // rows, names and sizes are parallel arrays indexed by row, so a new glyph row needs a
            // name and a size at the same index.
            Glyph[][] rows =
            {
                new Glyph[]
                {
                    new CheckBoxCellButtonGlyphNormal(), new CheckBoxCellButtonGlyphNormal { Checked = true },
                    new CheckBoxCellButtonGlyphHovered(), new CheckBoxCellButtonGlyphHovered { Checked = true },
                    new CheckBoxCellButtonGlyphPressed(), new CheckBoxCellButtonGlyphPressed { Checked = true },
                    new CheckBoxCellButtonGlyphDisabled(), new CheckBoxCellButtonGlyphDisabled { Checked = true },
                },
                new Glyph[] { new ColumnHeaderCellGlyphNormal(), new ColumnHeaderCellGlyphHovered(), new ColumnHeaderCellGlyphPressed() },
                new Glyph[]
                {
                    new DropDownCellButtonGlyphNormal(), new DropDownCellButtonGlyphHovered(),
                    new DropDownCellButtonGlyphPressed(), new DropDownCellButtonGlyphDisabled(),
                },
                new Glyph[]
                {
                    new TextCellButtonGlyphNormal(), new TextCellButtonGlyphHovered(),
                    new TextCellButtonGlyphPressed(), new TextCellButtonGlyphDisabled(),
                },
                new Glyph[] { new RowHeaderCellGlyph() },
                new Glyph[] { new SortArrowCellButtonGlyph { Ascendant = true }, new SortArrowCellButtonGlyph() },
                new Glyph[] { new ExpandCellButtonGlyph { Expanded = true }, new ExpandCellButtonGlyph() },
            };
            string[] names = { "check box", "column header", "drop-down button", "text button", "row header", "sort arrow", "expand button" };
            Size[] sizes = { new Size(13, 13), new Size(60, 20), new Size(17, 20), new Size(60, 20), new Size(60, 20), new Size(16, 16), new Size(13, 13) };
            for (int row = 0; row < rows.Length; row++)
            {
                int y = 10 + row * 27;
                g.DrawString(names[row], Bar.Font, Brushes.Black, 20, y + 3);
                // Glyphs step 70 px right from x 140, so the eight check box states reach 140 + 7
                // * 70 = 630.
                for (int column = 0; column < rows[row].Length; column++)
                    rows[row][column].Render(Bar, g, new Rectangle(140 + column * 70, y, sizes[row].Width, sizes[row].Height), false);
            }
        }

        /// <summary>
        /// Caption and its buttons, an expanded hovered group header over items in each state, a
        /// collapsed group header, the Outlook headers splitter, two Outlook group headers and the
        /// Outlook icon bar with its header buttons and drop-down.
        /// </summary>
        private static void PaintNavigationBar(INavigationBarPaintManagerFactory factory, Graphics g, Rectangle bounds)
        {
            IGroupedNavigationBarPaintManager bar = factory.GroupedNavigationBarPaintManager;
            INavigationBarGroupItemsContainerPaintManager items = factory.NavigationBarGroupItemsContainerPaintManager;
            int x = bounds.X, y = bounds.Y, width = bounds.Width;

            bar.DrawBackground(Bar, g, bounds);
            bar.DrawCaption(Bar, g, new Rectangle(x, y, width, 26), "Mail");
            // The buttons are measured rather than fixed, so they stay right-aligned in any theme.
            // Close sits 2 px from the right edge, and minimize sits 2 px left of close; both are
            // 2 px below the top.
            Size close = bar.MeasureCloseButton(Bar), minimize = bar.MeasureMinimizeButton(Bar, true);
            bar.DrawCloseButton(Bar, g, new Rectangle(x + width - close.Width - 2, y + 2, close.Width, close.Height), false);
            bar.DrawMinimizeButton(Bar, g, new Rectangle(x + width - close.Width - minimize.Width - 4, y + 2, minimize.Width, minimize.Height), true, true);
            y += 26;

            bar.DrawGroupHeader(Bar, g, new Rectangle(x, y, width, 30), "Mail Folders", true, false, true);
            y += 30;
            items.DrawBackground(Bar, g, new Rectangle(x, y, width, 140));
            // The flags follow these labels: selected for rows 2 and 3, hovered for 1 and 3, and
            // only row 4 is disabled. Rows are 24 px apart and 22 tall, so the last ends at y + 4
            // + 4 * 24 + 22 = y + 122, inside the 140 px area.
            string[] states = { "Normal", "Hovered", "Selected", "Selected, hovered", "Disabled" };
            for (int i = 0; i < states.Length; i++)
                items.DrawItem(Bar, g, new Rectangle(x + 4, y + 4 + i * 24, width - 8, 22), states[i], i == 2 || i == 3, i == 1 || i == 3, i != 4);
            y += 140;
            bar.DrawGroupHeader(Bar, g, new Rectangle(x, y, width, 30), "Contacts", false, false, false);
            y += 30 + 20;

            int splitter = bar.MeasureOutlookHeadersSplitterHeight(Bar);
            bar.DrawOutlookHeadersSplitter(Bar, g, new Rectangle(x, y, width, splitter));
            y += splitter;
            bar.DrawOutlookGroupHeader(Bar, g, new Rectangle(x, y, width, 32), "Calendar", false, false);
            bar.DrawOutlookGroupHeader(Bar, g, new Rectangle(x, y + 32, width, 32), "Tasks", true, true);
            y += 64;

            NavigationBarOutlookIconBar iconBar = new NavigationBarOutlookIconBar();
            Padding padding = bar.GetOutlookIconBarHeaderButtonPadding(iconBar);
            // A button is a 16 px image plus the padding on both sides; Padding(4) gives 24 x 24,
            // and the icon bar is drawn that tall.
            Size button = new Size(16 + padding.Horizontal, 16 + padding.Vertical);
            bar.DrawOutlookIconBar(iconBar, g, new Rectangle(x, y, width, button.Height));
            // Four buttons cover the four flag pairs: i = 0 neither, 1 the first only, 2 the
            // second only, 3 both.
            for (int i = 0; i < 4; i++)
                bar.DrawOutlookIconBarHeaderButton(iconBar, g, new Rectangle(x + i * button.Width, y, button.Width, button.Height), i == 1 || i == 3, i >= 2);
            bar.DrawOutlookIconBarDropDown(new NavigationBarOutlookIconBarDropDown(), g,
                new Rectangle(x + width - 20, y, 20, button.Height), true, false);
        }
    }
}
