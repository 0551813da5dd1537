using System;
using System.Drawing;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
	/// This class renders text cell button glyph.
    /// </summary>
    [Serializable]
    public abstract class TextCellButtonGlyphBase : Glyph
    {
        /// <summary>
        /// Gets the current Windows button state.
        /// </summary>
        protected abstract ButtonState State
        {
            get;
        }

        /// <summary>
        /// Gets the current theme state.
        /// </summary>
        protected abstract UxThemeState ThemeState
        {
            get;
        }

        /// <summary>
        /// Uses the themed "BUTTON" push-button part; falls back to the classic button when no
        /// theme handle is returned.
        /// </summary>
        public override void Render(Control control, Graphics g, Rectangle bounds, bool rtlCorrection)
        {
            IntPtr hTheme = UxThemeHandleCache.GetThemeHandle(control, "BUTTON");
            if (hTheme != IntPtr.Zero)
                UxThemeUtilities.DrawThemeBackground(hTheme, g, Convert.ToInt32(UxThemePart.Pushbutton), Convert.ToInt32(ThemeState), bounds);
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
            // Skips classic drawing for empty or negative bounds.
            if (bounds.Width > 0 && bounds.Height > 0)
            {
                ControlPaint.DrawButton(g, bounds, State);
            }
        }
    }
}
