' Shared members take Object arguments, cast them with DirectCast to the type they need, and
' forward to a String, Array, GC or instance method; results come back as Object unless they are
' Boolean or Integer. A wrong runtime type raises InvalidCastException at the cast.
' GetDefaultObject and ReadValue pair up: the first returns the forms collection, and the second
' casts it back before reading its preview form. StringPair is a nested holder of two strings
' fixed at construction, which GetPairFirst reads through First.
Partial Public Class ScriptHelpers
    Friend Shared Function ConcatThree(ByVal firstText As Object, ByVal secondText As Object, ByVal thirdText As Object) As Object
        ' String.Concat treats a Nothing argument as empty, so ConcatThree(Nothing, "a", "b")
        ' returns "ab".
        Return String.Concat(DirectCast(firstText, String), DirectCast(secondText, String), DirectCast(thirdText, String))
    End Function

    Friend Shared Function ReplaceText(ByVal text As Object, ByVal oldText As Object, ByVal newText As Object) As Object
        ' Every occurrence is replaced, and a Nothing newText deletes them. An empty oldText
        ' throws ArgumentException, and Nothing throws ArgumentNullException.
        Return DirectCast(text, String).Replace(DirectCast(oldText, String), DirectCast(newText, String))
    End Function

    Friend Shared Sub ReplaceContent(ByVal target As Object, ByVal oldText As Object, ByVal newText As Object)
        DirectCast(target, ScriptHelpers).ReplaceInContent(DirectCast(oldText, String), DirectCast(newText, String))
    End Sub

    Friend Shared Sub Finish(ByVal target As Object)
        DirectCast(target, ScriptHelpers).Complete()
    End Sub

    Friend Shared Sub SetFlag(ByVal target As Object, ByVal value As Boolean)
        DirectCast(target, ScriptHelpers).ApplyFlag(value)
    End Sub

    Friend Shared Function RemoveRange(ByVal text As Object, ByVal startIndex As Integer, ByVal count As Integer) As Object
        ' RemoveRange("abcdef", 1, 2) returns "adef". A range beyond the string's end throws
        ' ArgumentOutOfRangeException.
        Return DirectCast(text, String).Remove(startIndex, count)
    End Function

    Friend Shared Function StartsWithText(ByVal text As Object, ByVal prefix As Object) As Boolean
        ' The String overload of StartsWith compares using the current culture, not ordinally, and
        ' EndsWith below does the same.
        Return DirectCast(text, String).StartsWith(DirectCast(prefix, String))
    End Function

    Friend Shared Function EndsWithText(ByVal text As Object, ByVal suffix As Object) As Boolean
        Return DirectCast(text, String).EndsWith(DirectCast(suffix, String))
    End Function

    Friend Shared Function TextLength(ByVal text As Object) As Integer
        Return DirectCast(text, String).Length
    End Function

    Friend Shared Function GetDefaultObject() As Object
        Return Global.App.Hosting.AppServices.Forms
    End Function

    Friend Shared Function ReadValue(ByVal source As Object) As Object
        ' The source must be the FormCollection, as returned by GetDefaultObject, or the cast
        ' fails.
        Return DirectCast(source, Global.App.Hosting.AppServices.FormCollection).GetPreviewForm()
    End Function

    Friend Shared Function ReadCdValue(ByVal source As Object) As Object
        Return DirectCast(source, EditorForm).GetValue()
    End Function

    Friend Shared Function ReadIhValue(ByVal source As Object) As Object
        Return DirectCast(source, HistoryStore).GetValue()
    End Function

    Friend Shared Function SplitText(ByVal text As Object, ByVal separators As Object) As Object
        ' Adjacent separators yield empty entries, so "a,,b" split on "," gives "a", "", "b".
        Return DirectCast(text, String).Split(DirectCast(separators, Char()))
    End Function

    Friend Shared Function IntToText(ByVal value As Integer) As Object
        Return CStr(value)
    End Function

    Friend Shared Function GetPropertyString(ByVal source As Object, ByVal name As Object) As Object
        Return DirectCast(source, ClipboardHelper).GetString(DirectCast(name, String))
    End Function

    Friend Shared Function GetArrayUpperBound(ByVal values As Object, ByVal dimension As Integer) As Integer
        ' The dimension is zero-based. A one-dimensional array of length 3 returns 2, and an empty
        ' one returns -1.
        Return DirectCast(values, Array).GetUpperBound(dimension)
    End Function

    Friend Shared Function GetPairFirst(ByVal pair As Object) As Object
        Return DirectCast(pair, StringPair).First
    End Function

    Friend Shared Sub CollectGarbage()
        ' GC.Collect forces a blocking collection of all generations.
        GC.Collect()
    End Sub

    Public Class StringPair
        ''' <summary>
        ''' Both fields are assigned only in the constructor, so a pair never changes after it is
        ''' created.
        ''' </summary>
        Private firstValue As String
        Private secondValue As String

        Public ReadOnly Property First As String
            Get
                Return firstValue
            End Get
        End Property

        Public ReadOnly Property Second As String
            Get
                Return secondValue
            End Get
        End Property

        Public Sub New(ByVal firstText As String, ByVal secondText As String)
            firstValue = firstText
            secondValue = secondText
        End Sub
    End Class
End Class
