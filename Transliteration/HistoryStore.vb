''' <summary>
''' The editor's text history, which EditorForm keeps for its undo button. GetValue gives the
''' value it holds, "" until one is stored.
''' </summary>
Public Class HistoryStore
    Private _value As String = ""

    Public Function GetValue() As String
        Return _value
    End Function
End Class
