using System;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace Elegant.Ui
{
    /// <summary>
    /// Windows visual styles (uxtheme.dll). The DLL is called only where IsThemed is true.
    /// </summary>
    public static class UxThemeUtilities
    {
        #region Methods (2)

        /// <summary>
        /// True where visual styles are on: on Windows, with the application and the user both
        /// using them. Elsewhere, as under Mono on Linux, there is no uxtheme.dll and it is false.
        /// </summary>
        public static bool IsThemed()
        {
            return Environment.OSVersion.Platform == PlatformID.Win32NT && Application.RenderWithVisualStyles;
        }

        /// <summary>
        /// Draws the part in its state with the theme handle from UxThemeHandleCache.
        /// </summary>
        public static void DrawThemeBackground(IntPtr theme, Graphics g, int part, int state, Rectangle bounds)
        {
            RECT rect = new RECT { Left = bounds.Left, Top = bounds.Top, Right = bounds.Right, Bottom = bounds.Bottom };
            IntPtr hdc = g.GetHdc();
            try
            {
                NativeMethods.DrawThemeBackground(theme, hdc, part, state, ref rect, IntPtr.Zero);
            }
            finally
            {
                g.ReleaseHdc(hdc);
            }
        }

        #endregion Methods

        #region Nested Types (2)

        [StructLayout(LayoutKind.Sequential)]
        internal struct RECT
        {
            public int Left;
            public int Top;
            public int Right;
            public int Bottom;
        }

        internal static class NativeMethods
        {
            [DllImport("uxtheme.dll", CharSet = CharSet.Unicode)]
            public static extern IntPtr OpenThemeData(IntPtr hwnd, string classList);

            [DllImport("uxtheme.dll")]
            public static extern int DrawThemeBackground(IntPtr hTheme, IntPtr hdc, int partId, int stateId, ref RECT rect, IntPtr clipRect);
        }

        #endregion Nested Types
    }
}
