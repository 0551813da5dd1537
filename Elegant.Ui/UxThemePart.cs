namespace Elegant.Ui
{
    /// <summary>
    /// Windows visual-style part numbers handed to UxThemeUtilities.DrawThemeBackground; each
    /// number belongs to the theme class named beside it.
    /// </summary>
    public enum UxThemePart
    {
        /// <summary>"BUTTON": push button.</summary>
        Pushbutton = 1,

        /// <summary>"BUTTON": check box.</summary>
        Checkbox = 3,

        /// <summary>"HEADER": header item.</summary>
        HeaderItem = 1,

        /// <summary>"HEADER": leftmost header item.</summary>
        Leftbutton = 2,

        /// <summary>"HEADER": rightmost header item.</summary>
        Rightbutton = 3,

        /// <summary>"COMBOBOX": drop-down button.</summary>
        Dropdown = 1
    }
}
