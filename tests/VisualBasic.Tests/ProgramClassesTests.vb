Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports Transliteration

' The main program's own classes, used as the program joins them. The hidden-string runtime is
' the stand-in, so every hidden string (titles, separators, messages) comes back as its id.
Public Class ProgramClassesTests

    ' One couplet of StoryEntry's layout, with the stand-in's ids for its separators.
    Private Shared Function Couplet(number As String, first As String, second As String) As String
        ' Parts of a couplet in order: an id, the couplet number, another id, the first line, two
        ' ids, the second line and a closing id.
        Return "79224" & number & "79228" & first & "79236" & "79220" & second & "79232"
    End Function

    <Fact>
    Public Sub BuildsTheChaptersFromTheShippedResources()
        Dim library As New StoryLibrary()
        Dim entries = library.BuildEntries()

        Assert.Equal(71, entries.Length)
        Assert.Equal("78904", entries(0).Title)
        Assert.Equal("79184", entries(70).Title)
        ' Chapter 5's six placeholder lines make three couplets, numbered 1 to 3.
        Assert.Equal(Couplet("۱", "darafarineshemah line 1", "darafarineshemah line 2") &
                     Couplet("۲", "darafarineshemah line 3", "darafarineshemah line 4") &
                     Couplet("۳", "darafarineshemah line 5", "darafarineshemah line 6"), entries(5).Body)
        For i = 0 To 70
            ' Each chapter has six placeholder lines: three couplets, next number 4.
            Assert.Equal(4, entries(i).Position)
            ' Entry i is built from the same text that LookupStoryText(i) gives.
            Dim firstLine = library.LookupStoryText(i).Split(ControlChars.Lf)(0)
            ' The second line of the first couplet is the first line with " 1" replaced by " 2",
            ' which matches the placeholder text.
            Assert.StartsWith(Couplet("۱", firstLine, firstLine.Replace(" 1", " 2")), entries(i).Body)
        Next
    End Sub

    <Fact>
    Public Sub StoryEntrySkipsShortLinesAndDropsAnOddLastLine()
        ' Of the five lines, "ab" and "  x " are skipped as too short; "abcd" and "efgh" make
        ' couplet 1, and "ijkl" has no partner, so it is dropped and the next couplet number stays
        ' 2.
        Dim entry As New StoryLibrary.StoryEntry("title", "abcd" & vbLf & "ab" & vbLf & "  x " & vbLf & "efgh" & vbLf & "ijkl")

        Assert.Equal(Couplet("۱", "abcd", "efgh"), entry.Body)
        Assert.Equal(2, entry.Position)
    End Sub

    <Fact>
    Public Sub LookupStoryTextIsEmptyOutsideTheChapters()
        Dim library As New StoryLibrary()

        Assert.Equal("", library.LookupStoryText(-1))
        ' -1 and 71 lie just outside the chapter indexes 0 to 70.
        Assert.Equal("", library.LookupStoryText(71))
    End Sub

    <Fact>
    Public Sub EncryptThenDecryptGivesTheTextBack()
        Dim encryptor As New StringEncryptor()
        ' The text mixes Persian script and Latin letters, so the round trip covers multibyte
        ' UTF-8 characters as well.
        Dim text = "پارسی را پاس بداریم PARSI"

        Dim secret = encryptor.Encrypt(text)

        Assert.NotEqual(text, secret)
        Assert.Equal(text, encryptor.Decrypt(secret))
    End Sub

    <Fact>
    Public Sub DecryptOfForeignTextIsEmpty()
        Dim encryptor As New StringEncryptor()

        Assert.Equal("", encryptor.Decrypt("not an encrypted text"))
        ' Text that is not Base64 and valid Base64 of sixteen bytes that are not a ciphertext both
        ' give an empty string instead of an exception.
        Assert.Equal("", encryptor.Decrypt(Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes("sixteen bytes!!!"))))
    End Sub

    <Fact>
    Public Sub EachErrorCodeHasItsOwnMessage()
        Dim resolver As New ErrorMessageResolver()
        ' The message ids rise by four from each code to the next.
        Dim ids As New Dictionary(Of ErrorCode, String) From {
            {ErrorCode.Unexpected, "22056"}, {ErrorCode.General, "22060"}, {ErrorCode.InvalidInput, "22064"},
            {ErrorCode.EmptyInput, "22068"}, {ErrorCode.ConversionFailed, "22072"},
            {ErrorCode.FileNotFound, "22076"}, {ErrorCode.AccessDenied, "22080"}}

        For Each pair In ids
            Assert.Equal(pair.Value, resolver.GetMessage(pair.Key))
        Next
    End Sub

    <Fact>
    Public Sub AnUnlistedErrorCodeHasNoMessage()
        ' 99 is not one of the listed codes.
        Assert.Equal("", New ErrorMessageResolver().GetMessage(CType(99, ErrorCode)))
    End Sub

    <Fact>
    Public Sub ScriptHelpersWorkOnTheTextTheHelperHolds()
        Dim helper As New ScriptHelpers() With {.Content = "salam donya, donya"}

        ' Both occurrences of "donya" are replaced.
        ScriptHelpers.ReplaceContent(helper, "donya", "jahan")
        ScriptHelpers.SetFlag(helper, True)
        ScriptHelpers.Finish(helper)

        Assert.Equal("salam jahan, jahan", helper.Content)
        Assert.True(helper.Flag)
        Assert.True(helper.Completed)
    End Sub

    ''' <summary>
    ''' The caller owns the returned bitmap.
    ''' </summary>
    Private Shared Function Paint(strip As ToolStrip) As Bitmap
        Dim picture As New Bitmap(strip.Width, strip.Height)
        strip.DrawToBitmap(picture, New Rectangle(Point.Empty, strip.Size))
        Return picture
    End Function

    Private Shared Sub SetStripColour(strip As ThemedToolStrip, colour As Color)
        ' All three gradient stops get the same colour, so any pixel in the painted area must be
        ' exactly that colour, whatever the gradient direction.
        With strip.Sections.ToolStripColors
            .GradientBegin = colour
            .GradientMiddle = colour
            .GradientEnd = colour
        End With
    End Sub

    <Fact>
    Public Sub ThemedToolStripPaintsItsSections()
        Using strip As New ThemedToolStrip() With {.GripStyle = ToolStripGripStyle.Hidden, .AutoSize = False, .Size = New Size(120, 30)}
            SetStripColour(strip, Color.FromArgb(10, 120, 30))
            ' Pixel (60, 15) is the middle of the 120 by 30 strip, away from any border.
            Assert.Equal(Color.FromArgb(10, 120, 30).ToArgb(), Paint(strip).GetPixel(60, 15).ToArgb())

            ' Repainting after the colours change must show the new colour, so the strip reads its
            ' colours at paint time rather than caching them.
            SetStripColour(strip, Color.FromArgb(200, 40, 90))
            Assert.Equal(Color.FromArgb(200, 40, 90).ToArgb(), Paint(strip).GetPixel(60, 15).ToArgb())
        End Using
    End Sub

    Private Shared Sub AssertNear(expected As Color, actual As Color)
        ' Each channel may be off by up to 12 to allow for the overlay's tint.
        Assert.InRange(actual.R, expected.R - 12, expected.R + 12)
        Assert.InRange(actual.G, expected.G - 12, expected.G + 12)
        Assert.InRange(actual.B, expected.B - 12, expected.B + 12)
    End Sub

    <Fact>
    Public Sub ToolStripColorRendererPaintsItsBands()
        ' The strip keeps its default height, so row 16 falls below the top band.
        Using strip As New ToolStrip() With {.GripStyle = ToolStripGripStyle.Hidden, .Width = 120}
            Dim renderer As New ToolStripColorRenderer()
            strip.Renderer = renderer

            Dim picture = Paint(strip)

            ' The top band starts on the light colour and the band below row 16 on the dark one; the
            ' horizontal overlay tints them a little, more so to the right.
            AssertNear(renderer.GradientLightStart, picture.GetPixel(2, 0))
            AssertNear(renderer.GradientLightEnd, picture.GetPixel(2, 15))
            AssertNear(renderer.GradientDarkStart, picture.GetPixel(2, 16))
        End Using
    End Sub
End Class
