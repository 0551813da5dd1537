''' <summary>
''' Clipboard reads for the forms, and the Persian form of the numbers that StoryEntry shows.
''' </summary>
Public Class ClipboardHelper

    ''' <summary>
    ''' Returns what the clipboard holds in the named data format, as text.
    ''' </summary>
    Public Function GetString(ByVal format As String) As String
        Return CStr(Clipboard.GetData(format))
    End Function

    ''' <summary>
    ''' Gives the number back in Persian digits: each 0 to 9 becomes ۰ to ۹ (U+06F0 to U+06F9),
    ''' and any other character stays as it is.
    ''' </summary>
    Public Function ToPersianDigits(ByVal number As String) As String
        Dim digits As Char() = number.ToCharArray()
        For i As Integer = 0 To digits.Length - 1
            If digits(i) >= "0"c AndAlso digits(i) <= "9"c Then
                digits(i) = ChrW(&H6F0 + AscW(digits(i)) - AscW("0"c))
            End If
        Next
        Return New String(digits)
    End Function
End Class
