using System;
using System.Drawing;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders check box cell button glyph.
    /// </summary>
    [Serializable]
    public abstract class CheckBoxCellButtonGlyphBase : Glyph
    {
        #region Fields (1)

        private bool _Checked;

        #endregion Fields

        #region Properties (3)

        public bool Checked
        {
            get { return _Checked; }
            set { _Checked = value; }
        }

        /// <summary>
        /// Gets the current theme state.
        /// </summary>
        protected abstract UxThemeState ThemeState
        {
            get;
        }

        /// <summary>
        /// Gets the current Windows button state.
        /// </summary>
        protected abstract ButtonState CommonState
        {
            get;
        }

        #endregion Properties

        #region Methods (2)

        /// <summary>
        /// Draws the themed check box part, whose state already encodes checked or unchecked;
        /// without a theme the classic check box is drawn.
        /// </summary>
        public override void Render(Control control, Graphics g, Rectangle bounds, bool rtlCorrection)
        {
            IntPtr hTheme = UxThemeHandleCache.GetThemeHandle(control, "BUTTON");
            if (hTheme != IntPtr.Zero)
                UxThemeUtilities.DrawThemeBackground(hTheme, g, Convert.ToInt32(UxThemePart.Checkbox), Convert.ToInt32(ThemeState), bounds);
            else
                RenderNonThemed(g, bounds);
        }

        /// <summary>
        /// Helper function to render check box in non themed environment.
        /// </summary>
        /// <param name="g">Graphics object for drawing.</param>
        /// <param name="bounds">Boundaries of button.</param>
        protected void RenderNonThemed(Graphics g, Rectangle bounds)
        {
            if (bounds.Width > 0 && bounds.Height > 0)
            {
                // The Checked flag is OR-ed with the subclass state, so a pushed or inactive look
                // combines with the check mark.
                ControlPaint.DrawCheckBox(g, bounds, Checked ? ButtonState.Checked | CommonState : CommonState);
            }
        }

        #endregion Methods
    }
}
