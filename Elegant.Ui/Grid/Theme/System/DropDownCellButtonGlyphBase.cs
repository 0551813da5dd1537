using System;
using System.Drawing;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders drop down cell button glyph.
    /// </summary>
    [Serializable]
    public abstract class DropDownCellButtonGlyphBase : Glyph
    {
        /// <summary>
        /// Gets current Windows button state.
        /// </summary>
        protected abstract ButtonState State
        {
            get;
        }

        /// <summary>
        /// Gets current theme state.
        /// </summary>
        protected abstract UxThemeState ThemeState
        {
            get;
        }

        /// <summary>
        /// Draws with the visual-style "COMBOBOX" drop-down part when a theme handle is available
        /// for the control; a zero handle means visual styles are off, so the classic combo button
        /// is drawn instead.
        /// </summary>
        public override void Render(Control control, Graphics g, Rectangle bounds, bool rtlCorrection)
        {
            IntPtr hTheme = UxThemeHandleCache.GetThemeHandle(control, "COMBOBOX");
            if (hTheme != IntPtr.Zero)
                UxThemeUtilities.DrawThemeBackground(hTheme, g, Convert.ToInt32(UxThemePart.Dropdown), Convert.ToInt32(ThemeState), bounds);
            else
                RenderNonThemed(g, bounds);
        }

        /// <summary>
        /// Helper function to render edit button in non themed environment.
        /// </summary>
        /// <param name="g">Graphics object for drawing.</param>
        /// <param name="bounds">Boundaries of button.</param>
        protected void RenderNonThemed(Graphics g, Rectangle bounds)
        {
            // ControlPaint is given only positive sizes; an empty or negative rectangle draws
            // nothing.
            if (bounds.Width > 0 && bounds.Height > 0)
                ControlPaint.DrawComboButton(g, bounds, State);
        }
    }
}
