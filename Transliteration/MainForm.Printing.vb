Imports System.Drawing.Printing
Imports App.Crypto
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub OnBeginPrint(sender As Object, e As PrintEventArgs) Handles PrntDoc.BeginPrint
        ' Counters reset at the start of every print or preview run, so each rebuild starts again
        ' from the first page.
        _pageCounter = 0
        CurrentLine = 0
        GC.Collect()
    End Sub

    Public Shared Function QueryDotsPerInch() As Integer
        ' -1 means not yet queried; any other value is returned as cached, for all instances.
        If _dotsPerInch <> -1 Then
            Return _dotsPerInch
        End If
        _dotsPerInch = 96
        ' 96 stays the result if the device context cannot be created, the query returns zero or
        ' anything throws.
        Try
            Dim lhDC As IntPtr = CreateDC(CipherKeyLoader.DecodeString(20512), Nothing, Nothing, IntPtr.Zero)
            If lhDC <> IntPtr.Zero Then
                _dotsPerInch = GetDeviceCaps(lhDC, LOGPIXELSX)
                If _dotsPerInch = 0 Then
                    _dotsPerInch = 96
                End If
                DeleteDC(lhDC)
            End If
        Catch ex As Exception
        End Try
        Return _dotsPerInch
    End Function

    Public Sub SetupControls()
        ApplyPageSetup(PrntDoc.DefaultPageSettings.Landscape, PrntDoc.DefaultPageSettings.PaperSize)
    End Sub

    Public Sub ApplyPageSetup(ByVal landscape As Boolean, ByVal ps As PaperSize)
        ' The zoom is read before the dialog is replaced, because the new preview control starts
        ' at its own default zoom; it is put back after Show.
        Dim zoom As Decimal = New Decimal(Me.PrintPreviewDialog1.PrintPreviewControl.Zoom)
        Me.PrintPreviewDialog1.PrintPreviewControl.Parent = Me.PrintPreviewDialog1
        PrntDoc.DefaultPageSettings.PaperSize = ps

        If landscape Then
            dropdownorientation.DefaultLargeImage = btnlandscape.DefaultLargeImage
        Else
            dropdownorientation.DefaultLargeImage = btnportrait.DefaultLargeImage
        End If

        ' The control is moved back into the old dialog first, so disposing the dialog takes the
        ' control out of PrintPreviewContainer with it.
        Me.PrintPreviewDialog1.Dispose()
        ' Handlers are removed before being added again, so a rebuild never leaves PrintPage or
        ' BeginPrint attached twice.
        RemoveHandler PrntDoc.PrintPage, AddressOf OnPrintPage
        RemoveHandler PrntDoc.BeginPrint, AddressOf OnBeginPrint
        Me.PrintPreviewDialog1 = New PrintPreviewDialog()
        Me.PreviewPanel.Visible = True
        Me.PrintPreviewDialog1.PrintPreviewControl.BackColor = Color.White
        AddHandler PrntDoc.PrintPage, AddressOf OnPrintPage
        AddHandler PrntDoc.BeginPrint, AddressOf OnBeginPrint
        PrntDoc.DefaultPageSettings.Landscape = landscape

        Me.PrintPreviewDialog1.PrintPreviewControl.StartPage = 0
        Me.PrintPreviewDialog1.PrintPreviewControl.Parent = Me.PrintPreviewContainer
        Me.PrintPreviewDialog1.PrintPreviewControl.Dock = DockStyle.Fill
        ' Mono's preview control leaves its own preview controller on the document, which would starve this new one.
        PrntDoc.PrintController = New StandardPrintController()
        Me.PrintPreviewDialog1.Document = PrntDoc
        ' Minimized, zero opacity and then hidden: Show creates the dialog's handles so the
        ' reparented control can render, but the dialog itself never appears on screen.
        Me.PrintPreviewDialog1.WindowState = FormWindowState.Minimized
        Me.PrintPreviewDialog1.PrintPreviewControl.BringToFront()
        Me.PrintPreviewDialog1.Opacity = 0
        Me.PrintPreviewDialog1.Show()
        Me.PrintPreviewDialog1.Visible = False
        Me.PrintPreviewDialog1.PrintPreviewControl.Zoom = CDbl(zoom)

        SyncSliderValue()
        Me.Activate()
        Application.DoEvents()
    End Sub

    Public Sub RefreshOrientationText(ByVal landscape As Boolean)
        If landscape Then
            dropdownorientation.DefaultLargeImage = btnlandscape.DefaultLargeImage
            dropdownorientation.Text = CipherKeyLoader.DecodeString(20540)
            ApplyPageSetup(True, PrntDoc.DefaultPageSettings.PaperSize)
            SyncSliderValue()
        Else
            dropdownorientation.Text = CipherKeyLoader.DecodeString(20544)
            dropdownorientation.DefaultLargeImage = btnportrait.DefaultLargeImage
            ApplyPageSetup(False, PrntDoc.DefaultPageSettings.PaperSize)
            SyncSliderValue()
        End If
        Application.DoEvents()
    End Sub

    Private Sub OnPaperSizeChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim pmButton As Elegant.Ui.ToggleButton = CType(sender, Elegant.Ui.ToggleButton)
        Dim paper As PaperSize = CType(pmButton.Tag, PaperSize)
        dropdownpapersize.Text = pmButton.Text & CipherKeyLoader.DecodeString(20548) & pmButton.DescriptionText
        ApplyPageSetup(PrntDoc.DefaultPageSettings.Landscape, paper)
        SyncSliderValue()
        Application.DoEvents()
    End Sub

    Private Sub OnPrinterButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim printerButton As Elegant.Ui.ToggleButton = CType(sender, Elegant.Ui.ToggleButton)
        Dim entry As PrintSettings.PrinterEntry = CType(printerButton.Tag, PrintSettings.PrinterEntry)
        dropdownprinter.Text = printerButton.Text & CipherKeyLoader.DecodeString(20552) & printerButton.DescriptionText
        PrntDoc.PrinterSettings.PrinterName = entry.Name
        dropdownprinter.DefaultLargeImage = printerButton.DefaultLargeImage
        Application.DoEvents()
    End Sub

    Public Sub SyncSliderValue()
        ' The slider holds the zoom as a percentage, for example 0.75 gives 75 and 1.5 gives 150.
        PrintPreviewZoomSlider.Value = CInt(Me.PrintPreviewDialog1.PrintPreviewControl.Zoom * 100)
    End Sub

    Public Sub RefreshPrinterList()
        Dim printForm As New PrintWindow
        For i As Integer = 0 To ListBox1.Items.Count - 1
            printForm.listCombo.Items.Add(ListBox1.Items(i))
        Next
        printForm.RightToLeftLayout = True
        printForm.RightToLeft = RightToLeft.Yes
        printForm.lbltitle.Text = CipherKeyLoader.DecodeString(20516)
        printForm.lblprint.Text = CipherKeyLoader.DecodeString(20520)
        printForm.btnprint.Text = CipherKeyLoader.DecodeString(20524)
        printForm.btnadd.Text = CipherKeyLoader.DecodeString(20528)
        printForm.btnremove.Text = CipherKeyLoader.DecodeString(20532)
        printForm.btnok.Text = CipherKeyLoader.DecodeString(20536)
        ' Items are copied before this line, so the current printer name can be matched in the
        ' list.
        printForm.listCombo.SelectedItem = PrntDoc.PrinterSettings.PrinterName
        printForm.ShowDialog()
        Me.PrintPreviewDialog1.PrintPreviewControl.InvalidatePreview()
        printForm.Dispose()
    End Sub

    Public Sub BuildPaperSizeButtons()
        For Each pms As PaperSize In PrntDoc.PrinterSettings.PaperSizes
            Dim pmButton As Elegant.Ui.ToggleButton = New Elegant.Ui.ToggleButton()
            pmButton.Id = CipherKeyLoader.DecodeString(20556)
            pmButton.KeyTip = CipherKeyLoader.DecodeString(20560)
            ' Each side is in hundredths of an inch and is multiplied by 2.54 / 100, for example 850
            ' gives 21.59.
            pmButton.DescriptionText = CStr(Math.Round(pms.Width / 100 * 2.54, 2)) & CipherKeyLoader.DecodeString(20564) & CStr(Math.Round(pms.Height / 100 * 2.54, 2)) & CipherKeyLoader.DecodeString(20568)
            pmButton.Text = pms.PaperName
            pmButton.Font = New Font(CipherKeyLoader.DecodeString(20572), 12, FontStyle.Regular, GraphicsUnit.Pixel)
            pmButton.Tag = pms
            ' Every paper whose name matches is checked; when several match, the last one sets the
            ' dropdown text.
            If pms.PaperName.Contains(CipherKeyLoader.DecodeString(20576)) Then
                pmButton.Checked = True
                dropdownpapersize.Text = pmButton.Text & CipherKeyLoader.DecodeString(20580) & pmButton.DescriptionText
            End If
            AddHandler pmButton.Click, AddressOf OnPaperSizeChanged
            Me.PopupMenu8.Items.Add(pmButton)
        Next
        PopupMenu8.Width = dropdownpapersize.Width
        PopupMenu8.SizeToContent = CType(2, Elegant.Ui.SizeToContentMode)
        Application.DoEvents()
    End Sub

    Public Sub LoadPrinterButtons()
        Try
            Dim printers As PrintSettings.PrinterEntry() = Me.PrinterConfig.Printers
            Dim count As Integer = 0
            For Each entry As PrintSettings.PrinterEntry In printers
                Dim printerButton As Elegant.Ui.ToggleButton = New Elegant.Ui.ToggleButton()
                printerButton.Id = CipherKeyLoader.DecodeString(20584)
                printerButton.KeyTip = CipherKeyLoader.DecodeString(20588)
                printerButton.DescriptionText = entry.PrinterType.ToString()
                printerButton.Text = entry.Name.Trim()
                printerButton.Font = New Font(CipherKeyLoader.DecodeString(20592), 12, FontStyle.Regular, GraphicsUnit.Pixel)
                printerButton.Tag = entry
                Dim isCurrent As Boolean = False
                ' The printer name is compared without regard to case.
                If entry.Name.ToLower() = LCase(PrntDoc.PrinterSettings.PrinterName) Then
                    isCurrent = True
                    printerButton.Checked = True
                    dropdownprinter.Text = printerButton.Text & CipherKeyLoader.DecodeString(20596) & printerButton.DescriptionText
                End If
                ' Only the current printer gets a selected icon, and only the current printer that
                ' does not match the name test also sets the dropdown image.
                If Not isCurrent Then
                    printerButton.DefaultLargeImage = My.Resources.PrinterIcon
                ElseIf entry.Name.ToLower().Contains(CipherKeyLoader.DecodeString(20600)) Then
                    printerButton.DefaultLargeImage = My.Resources.SelectedVirtualPrinterIcon
                Else
                    printerButton.DefaultLargeImage = My.Resources.SelectedPrinterIcon
                    dropdownprinter.DefaultLargeImage = printerButton.DefaultLargeImage
                End If
                AddHandler printerButton.Click, AddressOf OnPrinterButtonClick
                PopupMenu9.Items.Add(printerButton)
                count += 1
            Next
            ' With no configured printers the dropdown is disabled and shows a fixed text instead.
            If count = 0 Then
                dropdownprinter.Enabled = False
                dropdownprinter.Text = CipherKeyLoader.DecodeString(20604)
            End If
            PopupMenu9.SizeToContent = CType(2, Elegant.Ui.SizeToContentMode)
            PopupMenu9.Width = dropdownprinter.Width
        Catch ex As Exception
        End Try
        Application.DoEvents()
    End Sub

    Public Sub InitializeSlider()
        ' The slider handler is attached before the first preview is built, so the first
        ' ApplyPageSetup already raises it.
        AddHandler PrintPreviewZoomSlider.ValueChanged, AddressOf OnSliderValueChanged
        BuildPaperSizeButtons()
        LoadPrinterButtons()
        Me.PrintPreviewDialog1.Document = PrntDoc
        Try
            ' The first preview is always built in portrait; a failure is shown in the status
            ' label and not thrown.
            ApplyPageSetup(False, PrntDoc.DefaultPageSettings.PaperSize)
        Catch ex As Exception
            lblstatus.Enabled = False
            lblstatus.Text = CipherKeyLoader.DecodeString(20608)
        End Try
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Prints the print basket from the current line on, as many lines as fit on the page, and asks
    ''' for another page while lines remain.
    ''' </summary>
    Private Sub OnPrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Mono's PostScript printer graphics draws a unit as a point, not as the hundredth of an inch the bounds use.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not PrntDoc.PrintController.IsPreview Then e.Graphics.ScaleTransform(0.72F, 0.72F)
        Dim lineHeight As Single = _printFont.GetHeight(e.Graphics)
        Dim y As Single = e.MarginBounds.Top
        Using brush As New SolidBrush(_printColor)
            While CurrentLine < ListBox1.Items.Count AndAlso y + lineHeight <= e.MarginBounds.Bottom
                e.Graphics.DrawString(CStr(ListBox1.Items(CurrentLine)), _printFont, brush, e.MarginBounds.Left, y)
                y += lineHeight
                CurrentLine += 1
            End While
        End Using
        _pageCounter += 1
        e.HasMorePages = CurrentLine < ListBox1.Items.Count
    End Sub

    Private Sub OnSliderValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The inverse of SyncSliderValue: 150 gives a zoom of 1.5.
        Me.PrintPreviewDialog1.PrintPreviewControl.Zoom = PrintPreviewZoomSlider.Value / 100
    End Sub

    Private Sub btnlandscape_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnlandscape.Click
        RefreshOrientationText(True)
    End Sub

    Private Sub btnportrait_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnportrait.Click
        RefreshOrientationText(False)
    End Sub

    Private Sub btnpagesetup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnpagesetup.Click
        SetupControls()
    End Sub

    Private Sub btneditprintbasket_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btneditprintbasket.Click
        RefreshPrinterList()
    End Sub

    Private Sub BACKSTAGE_PRINT_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BACKSTAGE_PRINT.Click
        PrintBasket()
    End Sub

    Friend Sub PrintBasket()
        ' Mono's preview leaves its own preview controller on the document; this one prints to the printer.
        PrntDoc.PrintController = New StandardPrintController()
        PrntDoc.Print()
    End Sub

End Class
