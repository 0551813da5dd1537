''' <summary>
''' The print basket dialog: the lines the main window prints, to add to, remove from, keep or print.
''' </summary>
Public Class PrintWindow
    Inherits Form

    Friend WithEvents lbltitle As New Elegant.Ui.Label()
    Friend WithEvents listCombo As New Elegant.Ui.ListBox()
    Friend WithEvents lblprint As New Elegant.Ui.Label()
    Friend WithEvents txtline As New Elegant.Ui.TextBox()
    Friend WithEvents btnadd As New Elegant.Ui.Button()
    Friend WithEvents btnremove As New Elegant.Ui.Button()
    Friend WithEvents btnok As New Elegant.Ui.Button()
    Friend WithEvents btnprint As New Elegant.Ui.Button()

    ''' <summary>
    ''' Positions every control at fixed pixel bounds inside a 384 by 291 client area; AcceptButton
    ''' makes Enter in the text box act like Add.
    ''' </summary>
    Public Sub New()
        lbltitle.SetBounds(12, 9, 360, 20)
        listCombo.SetBounds(12, 32, 360, 160)
        lblprint.SetBounds(12, 200, 360, 20)
        txtline.SetBounds(12, 222, 276, 23)
        btnadd.SetBounds(296, 221, 76, 25)
        btnremove.SetBounds(12, 254, 86, 25)
        btnok.SetBounds(204, 254, 80, 25)
        btnprint.SetBounds(292, 254, 80, 25)
        Controls.AddRange(New Control() {lbltitle, listCombo, lblprint, txtline, btnadd, btnremove, btnok, btnprint})
        ClientSize = New Size(384, 291)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        AcceptButton = btnadd
    End Sub

    Private Sub btnadd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnadd.Click
        ' The text is added as typed, empty text included, and the box is cleared so the next line
        ' starts blank.
        listCombo.Items.Add(txtline.Text)
        txtline.Clear()
    End Sub

    Private Sub btnremove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnremove.Click
        ' With no selection SelectedIndex is -1, so the click does nothing.
        If listCombo.SelectedIndex >= 0 Then listCombo.Items.RemoveAt(listCombo.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Hands the edited basket back to the main window, which prints from its own list.
    ''' </summary>
    Private Sub btnok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnok.Click
        ' Uses the first open MainForm; First throws if none is open. The main list is cleared and
        ' refilled in this dialog's order.
        Dim basket As ListBox = Application.OpenForms.OfType(Of MainForm)().First().ListBox1
        basket.Items.Clear()
        For Each line As Object In listCombo.Items
            basket.Items.Add(line)
        Next
        DialogResult = DialogResult.OK
    End Sub

    Private Sub btnprint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnprint.Click
        ' Copies the basket back first, so PrintBasket prints the edited lines; the DialogResult
        ' set there also closes the dialog when it is shown modally.
        btnok_Click(sender, e)
        Application.OpenForms.OfType(Of MainForm)().First().PrintBasket()
    End Sub
End Class
