/*
 * Checks the navigation-bar themes by drawing their paint managers onto filled bitmaps and testing
 * exact pixel colours through the Pixels helpers. The theory draws a full bar per factory. It
 * looks for the theme's text colour in the caption and first item, and for the container colour.
 * The facts check several details: which background glyph each group header state picks, which
 * text colour selected and disabled items take, the Office2010TP measures against Office2007Blue,
 * and that group header text stays inside its padding. Every draw uses the shared Bar as host.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Elegant.Ui;
using Elegant.Ui.NavigationBar;
using Xunit;
using Office2007Blue = Elegant.Ui.NavigationBar.Theme.Office2007Blue;
using Office2010TP = Elegant.Ui.NavigationBar.Theme.Office2010TP;

namespace ElegantUi.Tests
{
    public class NavigationBarTests
    {
        /// <summary>A bold font large enough that its strokes have pixels of the plain text colour.</summary>
        private static readonly GroupedNavigationBar Bar = new GroupedNavigationBar { Font = new Font(FontFamily.GenericSansSerif, 14, FontStyle.Bold) };
        /// <summary>
        /// Layout of the theory's column: caption 0 to 26, an expanded header 26 to 58, then the
        /// items container from 58 to 118 with two 20 px items at its top.
        /// </summary>
        private static readonly Rectangle Caption = new Rectangle(0, 0, 200, 26);
        private static readonly Rectangle Items = new Rectangle(0, 58, 200, 60);

        /// <summary>
        /// Each row gives a factory type, the exact text colour expected from it, and whether its
        /// items container paints white.
        /// </summary>
        [Theory]
        [InlineData(typeof(Elegant.Ui.NavigationBar.Theme.Office2007Black.NavigationBarPaintManagerFactory), 0, 0, 0, true)]
        [InlineData(typeof(Elegant.Ui.NavigationBar.Theme.Office2007Silver.NavigationBarPaintManagerFactory), 76, 83, 92, true)]
        [InlineData(typeof(Office2007Blue.NavigationBarPaintManagerFactory), 21, 66, 139, true)]
        [InlineData(typeof(Office2010TP.NavigationBarPaintManagerFactory), 59, 59, 59, false)]
        public void ThemeFactoryPaintsABarInItsTextColour(Type factoryType, int r, int g, int b, bool whiteContainer)
        {
            // CreateInstance needs a public parameterless constructor on each factory.
            INavigationBarPaintManagerFactory factory = (INavigationBarPaintManagerFactory)Activator.CreateInstance(factoryType);
            IGroupedNavigationBarPaintManager bar = factory.GroupedNavigationBarPaintManager;
            INavigationBarGroupItemsContainerPaintManager items = factory.NavigationBarGroupItemsContainerPaintManager;
            // Disposing before drawing, then checking that the properties return the same objects,
            // expects the factory to hand out one instance of each manager that stays usable after
            // Dispose.
            factory.Dispose();
            Assert.Same(bar, factory.GroupedNavigationBarPaintManager);
            Assert.Same(items, factory.NavigationBarGroupItemsContainerPaintManager);

            Bitmap bitmap = Pixels.Filled(200, 200, Color.Magenta);
            Color below;
            using (Graphics graphics = Graphics.FromImage(bitmap))
            {
                bar.DrawBackground(Bar, graphics, new Rectangle(0, 0, 200, 200));
                // Sampled right after the bar background and before the container is drawn. (100,
                // 110) lies in the container below both items, which cover 58 to 98.
                below = bitmap.GetPixel(100, 110);
                bar.DrawCaption(Bar, graphics, Caption, "Mail");
                bar.DrawMinimizeButton(Bar, graphics, new Rectangle(150, 2, 22, 22), false, true);
                bar.DrawCloseButton(Bar, graphics, new Rectangle(174, 2, 22, 22), false);
                bar.DrawGroupHeader(Bar, graphics, new Rectangle(0, 26, 200, 32), "Folders", true, false, true);
                items.DrawBackground(Bar, graphics, Items);
                items.DrawItem(Bar, graphics, new Rectangle(0, 58, 200, 20), "Inbox", false, false, true);
                items.DrawItem(Bar, graphics, new Rectangle(0, 78, 200, 20), "Sent", true, true, true);
                bar.DrawGroupHeader(Bar, graphics, new Rectangle(0, 118, 200, 32), "Contacts", false, false, false);
                bar.DrawOutlookHeadersSplitter(Bar, graphics, new Rectangle(0, 150, 200, bar.MeasureOutlookHeadersSplitterHeight(Bar)));
                NavigationBarOutlookIconBar iconBar = new NavigationBarOutlookIconBar();
                bar.DrawOutlookIconBar(iconBar, graphics, new Rectangle(0, 170, 200, 30));
                bar.DrawOutlookIconBarHeaderButton(iconBar, graphics, new Rectangle(0, 170, 30, 30), true, true);
                bar.DrawOutlookIconBarDropDown(new NavigationBarOutlookIconBarDropDown(), graphics, new Rectangle(180, 170, 20, 30), false, true);
            }
            Color text = Color.FromArgb(r, g, b);
            // The two areas are the caption and the unselected Inbox row; both are expected in the
            // plain text colour.
            Assert.True(Pixels.Count(bitmap, text, Caption) > 5);
            Assert.True(Pixels.Count(bitmap, text, new Rectangle(0, 58, 200, 20)) > 5);
            // Expected white for the three themes other than Office2010TP. For Office2010TP the
            // point must keep the colour the bar background gave it before the container was
            // drawn.
            Assert.True(Pixels.Same(whiteContainer ? Color.White : below, bitmap.GetPixel(100, 110)));
        }

        /// <summary>The blue theme with a plain colour for each group header state.</summary>
        private class StateColours : Office2007Blue.GroupedNavigationBarPaintManager
        {
            /// <summary>
            /// A glyph's colour then tells from one pixel which of the four state glyphs
            /// DrawGroupHeader used.
            /// </summary>
            protected override Glyph GroupHeaderBackgroundNormalGlyph { get { return new Glyph(Color.Red, ""); } }
            protected override Glyph GroupHeaderBackgroundHoveredGlyph { get { return new Glyph(Color.Lime, ""); } }
            protected override Glyph GroupHeaderBackgroundPressedGlyph { get { return new Glyph(Color.Blue, ""); } }
            protected override Glyph GroupHeaderBackgroundPressedHoveredGlyph { get { return new Glyph(Color.Yellow, ""); } }
        }

        [Fact]
        public void GroupHeaderStatePicksItsGlyph()
        {
            IGroupedNavigationBarPaintManager manager = new StateColours();
            Bitmap bitmap = Pixels.Filled(40, 4 * 30, Color.Magenta);
            using (Graphics graphics = Graphics.FromImage(bitmap))
            {
                // Per the colours asserted below: neither flag gives red (Normal), the first alone
                // lime (Hovered), the second alone blue (Pressed), and both yellow
                // (PressedHovered). Headers are 30 px apart, so rows 29, 59, 89 and 119 are each
                // header's last row.
                manager.DrawGroupHeader(Bar, graphics, new Rectangle(0, 0, 40, 30), "", false, false, true);
                manager.DrawGroupHeader(Bar, graphics, new Rectangle(0, 30, 40, 30), "", true, false, true);
                manager.DrawGroupHeader(Bar, graphics, new Rectangle(0, 60, 40, 30), "", false, true, true);
                manager.DrawGroupHeader(Bar, graphics, new Rectangle(0, 90, 40, 30), "", true, true, true);
            }
            // The bottom-left corner is inside the padding, where only the background is drawn.
            Assert.True(Pixels.Same(Color.Red, bitmap.GetPixel(0, 29)));
            Assert.True(Pixels.Same(Color.Lime, bitmap.GetPixel(0, 59)));
            Assert.True(Pixels.Same(Color.Blue, bitmap.GetPixel(0, 89)));
            Assert.True(Pixels.Same(Color.Yellow, bitmap.GetPixel(0, 119)));
        }

        [Fact]
        public void SelectedAndDisabledItemsTakeTheirTextColours()
        {
            INavigationBarGroupItemsContainerPaintManager items = new Office2010TP.NavigationBarGroupItemsContainerPaintManager();
            // Both items are drawn selected; only the second is disabled.
            Color selected = Color.FromArgb(33, 39, 45), disabled = Color.FromArgb(163, 171, 181);
            Bitmap bitmap = Pixels.Filled(120, 40, Color.White);
            Rectangle top = new Rectangle(0, 0, 120, 20), bottom = new Rectangle(0, 20, 120, 20);
            using (Graphics graphics = Graphics.FromImage(bitmap))
            {
                items.DrawItem(Bar, graphics, top, "Selected", true, false, true);
                items.DrawItem(Bar, graphics, bottom, "Disabled", true, false, false);
            }
            Assert.True(Pixels.Count(bitmap, selected, top) > 5);
            // The zero counts show that a selected, disabled item takes only the disabled colour,
            // and that an enabled selected item never uses it.
            Assert.Equal(0, Pixels.Count(bitmap, disabled, top));
            Assert.True(Pixels.Count(bitmap, disabled, bottom) > 5);
            Assert.Equal(0, Pixels.Count(bitmap, selected, bottom));
        }

        [Fact]
        public void Office2010TPOverridesTheOffice2007Measures()
        {
            IGroupedNavigationBarPaintManager tp = new Office2010TP.GroupedNavigationBarPaintManager();
            IGroupedNavigationBarPaintManager blue = new Office2007Blue.GroupedNavigationBarPaintManager();
            NavigationBarOutlookIconBar small = new NavigationBarOutlookIconBar();
            NavigationBarOutlookIconBar large = new NavigationBarOutlookIconBar { UseLargeGroupHeaderImage = true };

            Assert.Equal(new Padding(5, 5, 5, 6), tp.GetGroupHeaderPadding(Bar));
            Assert.Equal(new Padding(6, 4, 6, 4), blue.GetGroupHeaderPadding(Bar));
            Assert.Equal(new Padding(4, 4, 4, 5), tp.GetGroupHeaderMinimizedPadding(Bar));
            Assert.Equal(new Padding(3), blue.GetGroupHeaderMinimizedPadding(Bar));
            // The same Office2010TP manager gives 6, 7, 6, 7 with UseLargeGroupHeaderImage false
            // and 2 with it true; Office2007Blue gives 4 for the large case.
            Assert.Equal(new Padding(6, 7, 6, 7), tp.GetOutlookIconBarHeaderButtonPadding(small));
            Assert.Equal(new Padding(2), tp.GetOutlookIconBarHeaderButtonPadding(large));
            Assert.Equal(new Padding(4), blue.GetOutlookIconBarHeaderButtonPadding(large));
            // Null is passed as the control, so these drop-down paddings are expected without the
            // control being read.
            Assert.Equal(new Padding(6), tp.GetOutlookIconBarDropDownPadding(null));
            Assert.Equal(new Padding(4), blue.GetOutlookIconBarDropDownPadding(null));
            // Office2010TP's splitter is two pixels taller, and its group header has no upper
            // border line.
            Assert.Equal(9, tp.MeasureOutlookHeadersSplitterHeight(Bar));
            Assert.Equal(7, blue.MeasureOutlookHeadersSplitterHeight(Bar));
            Assert.Equal(0, tp.MeasureGroupHeaderUpperBorderLineHeight(Bar));
            Assert.Equal(1, blue.MeasureGroupHeaderUpperBorderLineHeight(Bar));
        }

        [Fact]
        public void GroupHeaderPaddingKeepsItsTextInside()
        {
            IGroupedNavigationBarPaintManager manager = new Office2010TP.GroupedNavigationBarPaintManager();
            Color text = Color.FromArgb(59, 59, 59);
            // Forty W's at 14 pt bold are far wider than the 100 px header, so the text must be
            // cut off within the padded area.
            Rectangle header = new Rectangle(10, 10, 100, 40);
            Bitmap bitmap = Pixels.Filled(120, 60, Color.White);
            using (Graphics graphics = Graphics.FromImage(bitmap))
                manager.DrawGroupHeader(Bar, graphics, header, new string('W', 40), false, false, false);
            Padding padding = manager.GetGroupHeaderPadding(Bar);
            // With Office2010TP's padding of 5, 5, 5, 6 this is (15, 15, 90, 29): x 10 + 5, y 10 +
            // 5, width 100 - 10, height 40 - 11.
            Rectangle inside = new Rectangle(header.X + padding.Left, header.Y + padding.Top,
                header.Width - padding.Horizontal, header.Height - padding.Vertical);
            // Over 20 text pixels proves the text was drawn, so the equal count inside cannot pass
            // by both being zero.
            int all = Pixels.Count(bitmap, text);
            Assert.True(all > 20);
            Assert.Equal(all, Pixels.Count(bitmap, text, inside));
        }
    }
}
