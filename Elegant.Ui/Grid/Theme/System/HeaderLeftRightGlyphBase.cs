using System;
using System.Drawing;
using System.Windows.Forms;

namespace Elegant.Ui.Grid.Theme.System
{
    /// <summary>
    /// This class renders header left/right glyph.
    /// </summary>
	[Serializable]
    public abstract class HeaderLeftRightGlyphBase : Glyph
    {
        #region Fields (1)

        private bool _Left;

        #endregion Fields

        #region Properties (2)

        public bool Left
        {
            get { return _Left; }
            set { _Left = value; }
        }

        /// <summary>
        /// Gets current theme state.
        /// </summary>
        protected abstract UxThemeState ThemeState
        {
            get;
        }

        #endregion Properties

        #region Methods (1)

        // Public Methods (1) 

        public override void Render(Control control, Graphics g, Rectangle bounds, bool rtlCorrection)
        {
            // Only drawn when the "HEADER" theme is available; with visual styles off nothing is
            // drawn.
            IntPtr hTheme = UxThemeHandleCache.GetThemeHandle(control, "HEADER");
            if (hTheme != IntPtr.Zero)
                UxThemeUtilities.DrawThemeBackground(hTheme, g, Convert.ToInt32(Left ? UxThemePart.Leftbutton : UxThemePart.Rightbutton), Convert.ToInt32(ThemeState), bounds);
        }

        #endregion Methods
    }
}
