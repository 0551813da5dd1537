using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace Elegant.Ui
{
    /// <summary>
    /// Opens each visual-style theme class once and keeps its handle for later glyphs.
    /// </summary>
    public static class UxThemeHandleCache
    {
        private static readonly Dictionary<string, IntPtr> _Handles = new Dictionary<string, IntPtr>();

        /// <summary>
        /// The theme handle of the class ("BUTTON", "HEADER", "COMBOBOX"), or IntPtr.Zero where
        /// visual styles are off, so the caller draws its classic look.
        /// </summary>
        public static IntPtr GetThemeHandle(Control control, string className)
        {
            if (!UxThemeUtilities.IsThemed())
                return IntPtr.Zero;
            IntPtr handle;
            if (!_Handles.TryGetValue(className, out handle))
            {
                handle = UxThemeUtilities.NativeMethods.OpenThemeData(control.Handle, className);
                _Handles[className] = handle;
            }
            return handle;
        }
    }
}
