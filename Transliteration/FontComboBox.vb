''' <summary>
''' A combo box of the fonts installed on the machine.
''' </summary>
Public Class FontComboBox
    Inherits Elegant.Ui.ComboBox

    Public Sub New()
        For Each family As FontFamily In FontFamily.Families
            Items.Add(family.Name)
        Next
    End Sub
End Class
