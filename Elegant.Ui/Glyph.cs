using System;
using System.Drawing;
using System.Windows.Forms;

namespace Elegant.Ui
{
    /// <summary>
    /// Base of every glyph: something drawn into given bounds. This class itself fills the bounds
    /// with one colour; subclasses override Render with their own drawing.
    /// </summary>
    [Serializable]
    public class Glyph
    {
        #region Fields (2)

        /// <summary>
        /// A glyph that draws nothing.
        /// </summary>
        public static readonly Glyph Empty = new Glyph();

        private Color _Color;

        #endregion Fields

        #region Constructors (2)

        /// <summary>
        /// For subclasses, which draw in Render; the colour stays empty, so nothing is filled.
        /// </summary>
        public Glyph()
        {
        }

        /// <summary>
        /// A plain fill of the colour; Color.Transparent draws nothing. Every caller passes an
        /// empty name, and nothing reads it.
        /// </summary>
        public Glyph(Color color, string name)
        {
            _Color = color;
        }

        #endregion Constructors

        #region Methods (1)

        /// <summary>
        /// Draws the glyph into the bounds of the control's surface.
        /// </summary>
        public virtual void Render(Control control, Graphics g, Rectangle bounds, bool rtlCorrection)
        {
            // A colour without alpha (Transparent, or none set) and empty bounds draw nothing.
            if (_Color.A == 0 || bounds.Width <= 0 || bounds.Height <= 0)
                return;
            using (SolidBrush brush = new SolidBrush(_Color))
                g.FillRectangle(brush, bounds);
        }

        #endregion Methods
    }
}
