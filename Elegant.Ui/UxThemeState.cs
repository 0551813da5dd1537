namespace Elegant.Ui
{
    /// <summary>
    /// Windows visual-style state numbers handed to UxThemeUtilities.DrawThemeBackground. Normal,
    /// hot, pressed and disabled are 1 to 4 for the "BUTTON" push button and check box, the
    /// "COMBOBOX" drop-down button and the "HEADER" items; the checked states are the "BUTTON"
    /// check box's.
    /// </summary>
    public enum UxThemeState
    {
        Normal = 1,
        Hot = 2,
        Pressed = 3,
        Disabled = 4,
        Checkednormal = 5,
        Checkedhot = 6,
        Checkedpressed = 7,
        Checkeddisabled = 8
    }
}
