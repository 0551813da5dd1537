''' <summary>
''' The codes that ErrorMessageResolver.GetMessage gives a message for, in the order of their
''' message ids (Unexpected 22056 up to AccessDenied 22080).
''' </summary>
Public Enum ErrorCode
    Unexpected
    General
    InvalidInput
    EmptyInput
    ConversionFailed
    FileNotFound
    AccessDenied
End Enum
