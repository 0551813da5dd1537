''' <summary>
''' Asks the user for a code before the settings are applied, and whether to remember it.
''' </summary>
Public Class AuditWindow
    Inherits Form

    Friend WithEvents codeBox As New Elegant.Ui.NumericUpDown()
    Friend WithEvents chkremember As New CheckBox()
    Friend WithEvents btnok As New Elegant.Ui.Button()
    Friend WithEvents btncancel As New Elegant.Ui.Button()

    Public Sub New()
        codeBox.SetBounds(12, 12, 200, 23)
        chkremember.SetBounds(12, 44, 200, 20)
        btnok.SetBounds(50, 74, 76, 25)
        btnok.DialogResult = DialogResult.OK
        btncancel.SetBounds(136, 74, 76, 25)
        btncancel.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {codeBox, chkremember, btnok, btncancel})
        ClientSize = New Size(224, 111)
        FormBorderStyle = FormBorderStyle.FixedDialog
        AcceptButton = btnok
        CancelButton = btncancel
    End Sub

    Public ReadOnly Property SelectedCode As Integer
        Get
            Return CInt(codeBox.Value)
        End Get
    End Property
End Class
