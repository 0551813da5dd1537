''' <summary>
''' The main window's mode, which follows the selected ribbon tab, and the search fields that the
''' search button can be set to.
''' </summary>
Public Enum FormState
    Home
    Editor
    Refiner
    Viewer
    Names
    TITLE
    ACCURACY
    DOMAIN
    WORDS
    AUTHOR
    TOPIC
End Enum

Public Enum ViewMode
    Normal
End Enum
