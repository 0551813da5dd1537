Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO.Compression
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Transliteration

' The main window's print page and the print basket dialog, printing to the machine's default
' printer (CUPS's PDF printer, which writes each job as a PDF under ~/PDF).
Public Class PrintPageTests

    ''' <summary>
    ''' The PDF printer writes each job here, and PrintedPages watches this folder for the new file.
    ''' </summary>
    Private Shared ReadOnly PdfFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    ''' <summary>
    ''' Latin-1 maps each byte to exactly one character, so a character index in the decoded text is
    ''' also a byte offset into the file; CountPages depends on this.
    ''' </summary>
    Private Shared ReadOnly Latin1 As System.Text.Encoding = System.Text.Encoding.GetEncoding(28591)

    ''' <summary>
    ''' cupsSetServer changes the server that libcups uses on the calling thread; the test that
    ''' calls it passes Nothing afterwards to go back to the default.
    ''' </summary>
    <DllImport("libcups")>
    Private Shared Sub cupsSetServer(server As String)
    End Sub

    ' Opens the print page as the user does, from the Home tab's print button.
    Private Shared Function OpenPrintPage() As MainForm
        Dim form As New MainForm()
        form.Show()
        form.appprintpreview.PerformClick()
        Return form
    End Function

    ' The preview control the print page shows, inside its preview container.
    Private Shared Function Preview(form As MainForm) As PrintPreviewControl
        Return form.PrintPreviewContainer.Controls.OfType(Of PrintPreviewControl)().Single()
    End Function

    ' A toggle button is a check box, which has no PerformClick; this raises its Click as a mouse click does.
    Private Shared Sub ClickToggle(button As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
    End Sub

    ' Counts the dark pixels the preview control draws: the basket's text on its white page.
    Private Shared Function DarkPixels(preview As PrintPreviewControl) As Integer
        Using picture As New Bitmap(preview.Width, preview.Height)
            preview.DrawToBitmap(picture, New Rectangle(Point.Empty, preview.Size))
            ' Each index i is taken row by row: x is i Mod width and y is i \ width, so with a
            ' width of 200, i = 450 is the pixel (50, 2).
            Return Enumerable.Range(0, picture.Width * picture.Height).Count(Function(i) picture.GetPixel(i Mod picture.Width, i \ picture.Width).GetBrightness() < 0.5)
        End Using
    End Function

    ' Runs the print and waits, at most a minute, for the new PDF to be written out; returns its page count.
    Private Shared Function PrintedPages(print As Action) As Integer
        ' The PDFs already present, such as those from earlier runs, are noted first so that only
        ' the file this print creates is counted.
        Dim before = If(Directory.Exists(PdfFolder), Directory.GetFiles(PdfFolder, "*.pdf"), New String() {})
        print()
        Dim watch = Stopwatch.StartNew()
        While watch.Elapsed.TotalSeconds < 60
            Dim pdf = If(Directory.Exists(PdfFolder), Directory.GetFiles(PdfFolder, "*.pdf").Except(before).FirstOrDefault(), Nothing)
            If pdf IsNot Nothing Then
                Dim bytes = File.ReadAllBytes(pdf)
                Dim content = Latin1.GetString(bytes)
                ' The file is written out gradually, so a file that does not yet end in %%EOF is
                ' read again after the 200 ms pause.
                If content.TrimEnd().EndsWith("%%EOF") Then Return CountPages(bytes, content)
            End If
            Threading.Thread.Sleep(200)
        End While
        ' Reached only when no finished PDF appears within 60 seconds.
        Throw New TimeoutException("No PDF appeared in " & PdfFolder)
    End Function

    ' Counts the page objects, in the file and inside its deflated streams (object streams of newer writers).
    Private Shared Function CountPages(bytes As Byte(), content As String) As Integer
        ' The lookahead keeps "/Type /Pages", the page tree node, from counting as a page.
        Dim pageObject As New Regex("/Type\s*/Page(?![A-Za-z])")
        Dim count = pageObject.Matches(content).Count
        ' Every "stream" keyword followed by a line break is tried as the start of a compressed
        ' stream.
        For Each m As Match In Regex.Matches(content, "stream\r?\n")
            Try
                ' The data begins right after the line break, and the two bytes skipped there are
                ' the zlib header that DeflateStream does not read: for a match at byte 1000 of
                ' "stream\r\n" (length 8), inflation starts at byte 1010.
                Using inflate As New DeflateStream(New MemoryStream(bytes, m.Index + m.Length + 2, bytes.Length - m.Index - m.Length - 2), CompressionMode.Decompress),
                      reader As New StreamReader(inflate, Latin1)
                    ' Any match whose bytes are not deflate data throws, and the empty Catch skips
                    ' it.
                    count += pageObject.Matches(reader.ReadToEnd()).Count
                End Using
            Catch ex As Exception
            End Try
        Next
        Return count
    End Function

    <Fact>
    Public Sub PrintPageShowsThePreviewAndPrintsTheBasketToPdf()
        Using form = OpenPrintPage()
            Assert.Same(form.PrntDoc, Preview(form).Document)
            Assert.True(form.PreviewPanel.Visible)
            ' One paper-size button is expected for each paper size the current printer offers.
            Assert.Equal(form.PrntDoc.PrinterSettings.PaperSizes.Count, form.PopupMenu8.Items.Count)
            ' Exactly one printer button is checked, and it must carry the name of the printer the
            ' document prints to.
            Dim current = form.PopupMenu9.Items.OfType(Of CheckBox)().Single(Function(b) b.Checked)
            Assert.Equal(form.PrntDoc.PrinterSettings.PrinterName, current.Text)
            Assert.True(form.dropdownprinter.Enabled)
            form.ListBox1.Items.AddRange({"salam", "donya", "khodahafez"})
            ' Three short lines fit on a single page.
            Assert.Equal(1, PrintedPages(Sub() form.BACKSTAGE_PRINT.PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub EachDropDownOpensOnScreenAndItsItemChoosesOrientationPaperAndPrinter()
        Using form = OpenPrintPage()
            Dim choose = Sub(drop As Elegant.Ui.DropDown, item As Control)
                             drop.PerformClick()
                             Assert.True(drop.Popup.Visible)
                             ' Every item of the open popup must lie wholly inside the primary
                             ' screen's working area.
                             Assert.All(drop.Popup.Items, Sub(i) Assert.True(Screen.PrimaryScreen.WorkingArea.Contains(i.RectangleToScreen(i.ClientRectangle))))
                             ClickToggle(item)
                             drop.Popup.Close()
                         End Sub
            choose(form.dropdownorientation, form.btnlandscape)
            ' "A5" and "PDF" must be among the names the PDF printer reports for its paper sizes
            ' and its own name.
            choose(form.dropdownpapersize, form.PopupMenu8.Items.First(Function(b) b.Text = "A5"))
            choose(form.dropdownprinter, form.PopupMenu9.Items.First(Function(b) b.Text = "PDF"))
            Assert.True(form.PrntDoc.DefaultPageSettings.Landscape)
            Assert.Equal("A5", form.PrntDoc.DefaultPageSettings.PaperSize.PaperName)
            Assert.Equal("PDF", form.PrntDoc.PrinterSettings.PrinterName)
        End Using
    End Sub

    <Fact>
    Public Sub PreviewDrawsTheBasketAfterItsDialogAndAfterARebuild()
        ' The basket dialog is modal, so the click below does not return until it is closed; the
        ' timer tick runs inside the dialog's message loop and fills it in.
        Using form = OpenPrintPage(), timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' The timer is stopped first so the handler runs only once.
                                       timer.Stop()
                                       Dim basket = Application.OpenForms.OfType(Of PrintWindow)().Single()
                                       basket.txtline.Text = "salam donya"
                                       basket.btnadd.PerformClick()
                                       basket.btnok.PerformClick()
                                   End Sub
            ' Before the basket has any line, the preview page has no dark pixels.
            Assert.Equal(0, DarkPixels(Preview(form)))
            timer.Start()
            form.btneditprintbasket.PerformClick()
            Assert.True(DarkPixels(Preview(form)) > 0)
            ' Switching to landscape rebuilds the preview, and the rebuilt one must still draw the
            ' basket text.
            ClickToggle(form.btnlandscape)
            Assert.True(DarkPixels(Preview(form)) > 0)
        End Using
    End Sub

    <Fact>
    Public Sub PaperSizesReadInCentimetresFromHundredthsOfAnInchAt96DotsPerInch()
        Assert.Equal(96, MainForm.QueryDotsPerInch())
        Using form = OpenPrintPage()
            For Each button As CheckBox In form.PopupMenu8.Items
                Dim paper = CType(button.Tag, PaperSize)
                Assert.Equal(paper.PaperName, button.Text)
                ' Width is in hundredths of an inch, so for 827 it is 8.27 in × 2.54 = 21.0058 cm,
                ' rounded to 21.01; CStr formats with the current culture's decimal separator, as
                ' the button's description text is expected to.
                Assert.StartsWith(CStr(Math.Round(paper.Width / 100 * 2.54, 2)), CType(button, Elegant.Ui.ToggleButton).DescriptionText)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub OrientationAndPaperRebuildsKeepTheSlidersZoom()
        Using form = OpenPrintPage()
            ' The slider value is a percentage: 150 gives a preview zoom of 1.5.
            form.PrintPreviewZoomSlider.Value = 150
            Assert.Equal(1.5, Preview(form).Zoom)
            Dim paper = form.PopupMenu8.Items.Last()
            ' Each choice is expected to replace the preview control with a new one, and the new
            ' one must take over the slider's zoom.
            For Each choose As Action In {Sub() ClickToggle(form.btnlandscape), Sub() ClickToggle(form.btnportrait), Sub() ClickToggle(paper)}
                Dim before = Preview(form)
                choose()
                Assert.NotSame(before, Preview(form))
                Assert.Equal(1.5, Preview(form).Zoom)
                Assert.Equal(150, form.PrintPreviewZoomSlider.Value)
            Next
            ' After landscape, portrait and then the last paper size, the document ends up in
            ' portrait on that paper.
            Assert.False(form.PrntDoc.DefaultPageSettings.Landscape)
            Assert.Same(paper.Tag, form.PrntDoc.DefaultPageSettings.PaperSize)
        End Using
    End Sub

    <Fact>
    Public Sub LongBasketPrintsMorePagesAndEachPrintStartsAtTheFirstLine()
        Using form = OpenPrintPage()
            ' 150 lines are more than one page can hold.
            form.ListBox1.Items.AddRange(Enumerable.Range(1, 150).Select(Function(i) CObj("line " & i)).ToArray())
            Dim pages = PrintedPages(Sub() form.BACKSTAGE_PRINT.PerformClick())
            Assert.True(pages > 1, pages & " page(s)")
            ' A second print of the same basket must give the same page count, so each print
            ' starts again from the first line instead of going on from where the last one
            ' stopped.
            Assert.Equal(pages, PrintedPages(Sub() form.BACKSTAGE_PRINT.PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub NoPrinterGivesTheDisabledPrinterDropDown()
        ' The form is built first: Mono's PrintDocument cannot be created without a default printer.
        ' Then CUPS, pointed at a server that is not there, lists no printers to this thread.
        Using form As New MainForm()
            form.Show()
            cupsSetServer("/nonexistent/cups.sock")
            Try
                ' An empty printer list confirms that the redirect to the missing server took
                ' effect before the buttons are rebuilt.
                Assert.Empty(PrinterSettings.InstalledPrinters.Cast(Of String)())
                form.LoadPrinterButtons()
            Finally
                ' The default server is restored in Finally even when an assertion fails, so later
                ' tests still see the PDF printer.
                cupsSetServer(Nothing)
            End Try
            Assert.Empty(form.PopupMenu9.Items)
            Assert.False(form.dropdownprinter.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub BasketDialogAddsAndRemovesLinesAndOkKeepsThemForTheMainWindow()
        Using form As New MainForm(), basket As New PrintWindow()
            form.Show()
            form.ListBox1.Items.Add("old line")
            basket.listCombo.Items.Add("old line")
            ' The basket is shown as owned by the form, and on OK it writes its list back to the
            ' form's ListBox1.
            basket.Show(form)
            For Each line In {"first", "second"}
                basket.txtline.Text = line
                basket.btnadd.PerformClick()
            Next
            Assert.Equal({"old line", "first", "second"}, basket.listCombo.Items.Cast(Of String)())
            ' Index 1 is "first", so only "second" stays after the old line.
            basket.listCombo.SelectedIndex = 1
            basket.btnremove.PerformClick()
            Assert.Equal({"old line", "second"}, basket.listCombo.Items.Cast(Of String)())
            basket.btnok.PerformClick()
            Assert.Equal(DialogResult.OK, basket.DialogResult)
            Assert.Equal({"old line", "second"}, form.ListBox1.Items.Cast(Of String)())
        End Using
    End Sub
End Class
