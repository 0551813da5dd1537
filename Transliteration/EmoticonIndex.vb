''' <summary>
''' The index of the editor's emoticons panel. EditorForm only creates it; nothing reads a member
''' of it.
''' </summary>
Public Class EmoticonIndex
End Class
