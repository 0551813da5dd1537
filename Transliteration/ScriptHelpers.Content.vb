Partial Public Class ScriptHelpers
    ''' <summary>
    ''' The text the instance members work on.
    ''' </summary>
    Public Property Content As String = ""

    ''' <summary>
    ''' True once Complete has run.
    ''' </summary>
    Public Property Completed As Boolean

    ''' <summary>
    ''' The flag last handed to ApplyFlag.
    ''' </summary>
    Public Property Flag As Boolean

    ''' <summary>
    ''' Replaces every oldText in Content with newText, as ReplaceText does for a loose string.
    ''' </summary>
    Public Sub ReplaceInContent(ByVal oldText As String, ByVal newText As String)
        Content = Content.Replace(oldText, newText)
    End Sub

    Public Sub Complete()
        Completed = True
    End Sub

    Public Sub ApplyFlag(ByVal value As Boolean)
        Flag = value
    End Sub
End Class
