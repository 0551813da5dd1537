Imports System.Drawing.Printing

''' <summary>
''' The printers installed on the machine.
''' </summary>
Public Class PrintSettings

    Public Class PrinterEntry
        Public Property Name As String
        Public Property PrinterType As String
    End Class

    ''' <summary>
    ''' One entry per installed printer; the default printer's type says so.
    ''' </summary>
    Public ReadOnly Property Printers As PrinterEntry()
        Get
            Dim result As New List(Of PrinterEntry)
            For Each name As String In PrinterSettings.InstalledPrinters
                Dim settings As New PrinterSettings With {.PrinterName = name}
                result.Add(New PrinterEntry With {.Name = name, .PrinterType = If(settings.IsDefaultPrinter, "Default", "Local")})
            Next
            Return result.ToArray()
        End Get
    End Property
End Class
