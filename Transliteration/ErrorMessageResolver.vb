' Turns an ErrorCode into message text by choosing a numeric entry per code and decoding it
' through CipherKeyLoader, after the constructor runs the bootstrapper.
Imports App.Crypto

Partial Public Class ErrorMessageResolver
    ''' <summary>
    ''' Every new instance calls Initialize, so Bootstrapper.Bootstrap.Run runs on each
    ''' construction, not just once.
    ''' </summary>
    Public Sub New()
        Initialize()
    End Sub

    Public Function GetMessage(code As ErrorCode) As String
        Dim result As String = String.Empty
        ' When TryInitCipher(2048) returns True, the code is ignored and the same entry as
        ' EmptyInput (22068) is returned.
        If CipherKeyLoader.TryInitCipher(2048) Then
            result = CipherKeyLoader.DecodeString(22068)
        Else
            ' A code with no matching Case leaves result as String.Empty.
            Select Case code
                Case ErrorCode.General
                    result = CipherKeyLoader.DecodeString(22060)
                Case ErrorCode.InvalidInput
                    result = CipherKeyLoader.DecodeString(22064)
                Case ErrorCode.EmptyInput
                    result = CipherKeyLoader.DecodeString(22068)
                Case ErrorCode.ConversionFailed
                    result = CipherKeyLoader.DecodeString(22072)
                Case ErrorCode.FileNotFound
                    result = CipherKeyLoader.DecodeString(22076)
                Case ErrorCode.AccessDenied
                    result = CipherKeyLoader.DecodeString(22080)
                Case ErrorCode.Unexpected
                    result = CipherKeyLoader.DecodeString(22056)
            End Select
        End If
        Return result
    End Function

    Friend Shared Sub Initialize()
        Bootstrapper.Bootstrap.Run()
    End Sub

    ''' <summary>
    ''' Always True, without checking any state.
    ''' </summary>
    Friend Shared Function IsReady() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Always False, whatever Initialize has done.
    ''' </summary>
    Friend Shared Function IsDisabled() As Boolean
        Return False
    End Function
End Class
