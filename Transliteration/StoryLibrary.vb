' Loads 71 text resources and turns each one into a StoryEntry that pairs a title from
' CipherKeyLoader.DecodeString with a body regrouped into numbered couplets. BuildEntries fills
' the shared Entries array slot by slot, and all parsing happens inside each StoryEntry
' constructor, so every call to BuildEntries parses every body again. LookupStoryText returns the
' raw, unformatted resource for an index, and both methods map the same index to the same
' resource. The separators placed around each couplet and its number also come from DecodeString,
' and each number passes through ClipboardHelper.ToPersianDigits.
Imports App.Crypto

Public Class StoryLibrary

    Private clipboard As ClipboardHelper = New ClipboardHelper()
    ''' <summary>
    ''' The upper bound 70 gives 71 slots, indices 0 through 70, which matches the 71 assignments in
    ''' BuildEntries and the 71 branches in LookupStoryText. Adding a story means raising this bound
    ''' and extending both methods at the same index.
    ''' </summary>
    Private Entries(70) As StoryEntry

    ''' <summary>
    ''' Returns the stored resource exactly as it is, without the title replacements or couplet
    ''' numbering that StoryEntry applies. Index n selects the same resource that BuildEntries
    ''' stores in Entries(n), so a caller can move between a built entry and its raw text by index
    ''' alone.
    ''' </summary>
    Public Function LookupStoryText(ByVal index As Integer) As String
        Dim text As String
        ' The branches are checked in order, from 0 upward. A valid index near 70 therefore runs
        ' through about seventy comparisons before it matches.
        If index = 0 Then
            text = My.Resources.AghazKetab
        ElseIf index = 1 Then
            text = My.Resources.SetayesheKherad
        ElseIf index = 2 Then
            text = My.Resources.GoftarandarafarinesheAlam
        ElseIf index = 3 Then
            text = My.Resources.Goftarandarafarineshmardom
        ElseIf index = 4 Then
            text = My.Resources.Goftarandarafarinesheaftab
        ElseIf index = 5 Then
            text = My.Resources.darafarineshemah
        ElseIf index = 6 Then
            text = My.Resources.goftarandarsetayeshepeyghambar
        ElseIf index = 7 Then
            text = My.Resources.Goftarandarfarahamavardaneketab
        ElseIf index = 8 Then
            text = My.Resources.DastaneDaghighieShaer
        ElseIf index = 9 Then
            text = My.Resources.Boniadnahadaneketab
        ElseIf index = 10 Then
            text = My.Resources.Dardastaneabumansur
        ElseIf index = 11 Then
            text = My.Resources.SetayesheSoltanMahmud
        ElseIf index = 12 Then
            text = My.Resources.EdameyeDastan_SoltanMahmud
        ElseIf index = 13 Then
            text = My.Resources.Tahmores
        ElseIf index = 14 Then
            text = My.Resources.Tahmores_Edame
        ElseIf index = 15 Then
            text = My.Resources.PadeshahiZotahmaseb
        ElseIf index = 16 Then
            text = My.Resources.PadeshahizoTahmaseb_Edame
        ElseIf index = 17 Then
            text = My.Resources.PadeshahieKeiKhosro60SalBud
        ElseIf index = 18 Then
            text = My.Resources.GoftarAndardastaneforudesiavosh
        ElseIf index = 19 Then
            text = My.Resources.DastaneKamuseKeshani
        ElseIf index = 20 Then
            text = My.Resources.DastaneKhaghaneChin
        ElseIf index = 21 Then
            text = My.Resources.DastaneEkvaneDiv
        ElseIf index = 22 Then
            text = My.Resources.DastaneBizhanVaManizheh
        ElseIf index = 23 Then
            text = My.Resources.DastaneDavazdahRokh
        ElseIf index = 24 Then
            text = My.Resources.AndarSetayesheSoltanMahmud
        ElseIf index = 25 Then
            text = My.Resources.AndarSetayesheSoltanMahmud_Edameh
        ElseIf index = 26 Then
            text = My.Resources.BeKhabDidaneFerdosieDaghighiRa
        ElseIf index = 27 Then
            text = My.Resources.SokhaneDaghighi
        ElseIf index = 28 Then
            text = My.Resources.SokhaneDaghighi_Edameh
        ElseIf index = 29 Then
            text = My.Resources.SokhaneFerdosi
        ElseIf index = 30 Then
            text = My.Resources.SokhaneFerdosi_Edameh
        ElseIf index = 31 Then
            text = My.Resources.DastaneHaftKhaneEsfandyar
        ElseIf index = 32 Then
            text = My.Resources.DastaneHaftKhaneEsfandyar_Edameh
        ElseIf index = 33 Then
            text = My.Resources.DastaneHaftKhaneEsfandyar_Edameh_AghazeDastan
        ElseIf index = 34 Then
            text = My.Resources.DastaneHaftKhaneEsfandyar_Edameh_AghazeDastan_Edameh
        ElseIf index = 35 Then
            text = My.Resources.Padeshahie_BahrameNanzdahSaleh
        ElseIf index = 36 Then
            text = My.Resources.Padeshahie_BahrameBahramian
        ElseIf index = 37 Then
            text = My.Resources.PadeshahieNorsiBahram
        ElseIf index = 38 Then
            text = My.Resources.Padeshahie_OrmozdNorsi
        ElseIf index = 39 Then
            text = My.Resources.Padeshahie_OrmozdNorsi_Edameh
        ElseIf index = 40 Then
            text = My.Resources.Padeshahie_ArdeshireNekuKar
        ElseIf index = 41 Then
            text = My.Resources.Padeshahie_ShahPureSevom
        ElseIf index = 42 Then
            text = My.Resources.Padeshahie_BahramShahpur
        ElseIf index = 43 Then
            text = My.Resources.Padeshahie_BahramShahpur_Edameh
        ElseIf index = 44 Then
            text = My.Resources.Padeshahie_YazdgeredeHejdahSaleh
        ElseIf index = 45 Then
            text = My.Resources.Padeshahie_HormozYekSalBud
        ElseIf index = 46 Then
            text = My.Resources.Padeshahie_PiruzBistoHaftSalBud
        ElseIf index = 47 Then
            text = My.Resources.Padeshahie_BalashePiruzChaharSalBud
        ElseIf index = 48 Then
            text = My.Resources.Padeshahie_GhobadCheheloSehSalBud
        ElseIf index = 49 Then
            text = My.Resources.DastaneMazdakBaGhobad
        ElseIf index = 50 Then
            text = My.Resources.DastaneMazdakBaGhobad_AghazeDastan
        ElseIf index = 51 Then
            text = My.Resources.DastaneNushzadBaKasra
        ElseIf index = 52 Then
            text = My.Resources.DastaneBozorjMehr
        ElseIf index = 53 Then
            text = My.Resources.DastaneMahbodBaZarvan
        ElseIf index = 54 Then
            text = My.Resources.RazmeKhaghaneChinBaHitalian
        ElseIf index = 55 Then
            text = My.Resources.DastaneDarNahadaneShatranj
        ElseIf index = 56 Then
            text = My.Resources.DastaneTalkhandoGu
        ElseIf index = 57 Then
            text = My.Resources.DastaneKelileVaDemneh
        ElseIf index = 58 Then
            text = My.Resources.DastaneKasraBaBozorjMehr
        ElseIf index = 59 Then
            text = My.Resources.NameyeKasraBeHormoz
        ElseIf index = 60 Then
            text = My.Resources.SokhanePorsidaneMobadAzKasra
        ElseIf index = 61 Then
            text = My.Resources.VafatYaftaneGheisareRumVaRazmeKasra
        ElseIf index = 62 Then
            text = My.Resources.Padeshahie_HormozdDavazdahSalBud
        ElseIf index = 63 Then
            text = My.Resources.Padeshahie_HormozdDavazdahSalBud_AghazeDastan
        ElseIf index = 64 Then
            text = My.Resources.Padeshahie_HormozdDavazdahSalBud_Edameh
        ElseIf index = 65 Then
            text = My.Resources.GoftarAndarDastaneKhosroVaShirin
        ElseIf index = 66 Then
            text = My.Resources.GoftarAndarDastaneKhosroVaShirin_Edameh
        ElseIf index = 67 Then
            text = My.Resources.PadeshahiePuranDokht
        ElseIf index = 68 Then
            text = My.Resources.Padeshahie_AzarmDokht
        ElseIf index = 69 Then
            text = My.Resources.Padeshahie_FarokhZad
        ElseIf index = 70 Then
            text = My.Resources.Padeshahie_FarokhZad_Edameh
        Else
            text = ""
        End If
        Return text
    End Function

    ''' <summary>
    ''' Each call overwrites all 71 slots of the shared Entries field with new StoryEntry objects.
    ''' It returns that same array reference, so every caller holds one shared array, and a later
    ''' call replaces the contents that earlier callers see.
    ''' </summary>
    Public Function BuildEntries() As StoryEntry()
        ' The title argument comes from DecodeString, and the integer argument rises by 4 from one
        ' entry to the next, from 78904 here to 79184 at index 70. The body is the same resource
        ' that LookupStoryText returns for this index. Parsing runs inside the StoryEntry
        ' constructor before the assignment completes.
        Entries(0) = New StoryEntry(CipherKeyLoader.DecodeString(78904), My.Resources.AghazKetab)
        Entries(1) = New StoryEntry(CipherKeyLoader.DecodeString(78908), My.Resources.SetayesheKherad)
        Entries(2) = New StoryEntry(CipherKeyLoader.DecodeString(78912), My.Resources.GoftarandarafarinesheAlam)
        Entries(3) = New StoryEntry(CipherKeyLoader.DecodeString(78916), My.Resources.Goftarandarafarineshmardom)
        Entries(4) = New StoryEntry(CipherKeyLoader.DecodeString(78920), My.Resources.Goftarandarafarinesheaftab)
        Entries(5) = New StoryEntry(CipherKeyLoader.DecodeString(78924), My.Resources.darafarineshemah)
        Entries(6) = New StoryEntry(CipherKeyLoader.DecodeString(78928), My.Resources.goftarandarsetayeshepeyghambar)
        Entries(7) = New StoryEntry(CipherKeyLoader.DecodeString(78932), My.Resources.Goftarandarfarahamavardaneketab)
        Entries(8) = New StoryEntry(CipherKeyLoader.DecodeString(78936), My.Resources.DastaneDaghighieShaer)
        Entries(9) = New StoryEntry(CipherKeyLoader.DecodeString(78940), My.Resources.Boniadnahadaneketab)
        Entries(10) = New StoryEntry(CipherKeyLoader.DecodeString(78944), My.Resources.Dardastaneabumansur)
        Entries(11) = New StoryEntry(CipherKeyLoader.DecodeString(78948), My.Resources.SetayesheSoltanMahmud)
        Entries(12) = New StoryEntry(CipherKeyLoader.DecodeString(78952), My.Resources.EdameyeDastan_SoltanMahmud)
        Entries(13) = New StoryEntry(CipherKeyLoader.DecodeString(78956), My.Resources.Tahmores)
        Entries(14) = New StoryEntry(CipherKeyLoader.DecodeString(78960), My.Resources.Tahmores_Edame)
        Entries(15) = New StoryEntry(CipherKeyLoader.DecodeString(78964), My.Resources.PadeshahiZotahmaseb)
        Entries(16) = New StoryEntry(CipherKeyLoader.DecodeString(78968), My.Resources.PadeshahizoTahmaseb_Edame)
        Entries(17) = New StoryEntry(CipherKeyLoader.DecodeString(78972), My.Resources.PadeshahieKeiKhosro60SalBud)
        Entries(18) = New StoryEntry(CipherKeyLoader.DecodeString(78976), My.Resources.GoftarAndardastaneforudesiavosh)
        Entries(19) = New StoryEntry(CipherKeyLoader.DecodeString(78980), My.Resources.DastaneKamuseKeshani)
        Entries(20) = New StoryEntry(CipherKeyLoader.DecodeString(78984), My.Resources.DastaneKhaghaneChin)
        Entries(21) = New StoryEntry(CipherKeyLoader.DecodeString(78988), My.Resources.DastaneEkvaneDiv)
        Entries(22) = New StoryEntry(CipherKeyLoader.DecodeString(78992), My.Resources.DastaneBizhanVaManizheh)
        Entries(23) = New StoryEntry(CipherKeyLoader.DecodeString(78996), My.Resources.DastaneDavazdahRokh)
        Entries(24) = New StoryEntry(CipherKeyLoader.DecodeString(79000), My.Resources.AndarSetayesheSoltanMahmud)
        Entries(25) = New StoryEntry(CipherKeyLoader.DecodeString(79004), My.Resources.AndarSetayesheSoltanMahmud_Edameh)
        Entries(26) = New StoryEntry(CipherKeyLoader.DecodeString(79008), My.Resources.BeKhabDidaneFerdosieDaghighiRa)
        Entries(27) = New StoryEntry(CipherKeyLoader.DecodeString(79012), My.Resources.SokhaneDaghighi)
        Entries(28) = New StoryEntry(CipherKeyLoader.DecodeString(79016), My.Resources.SokhaneDaghighi_Edameh)
        Entries(29) = New StoryEntry(CipherKeyLoader.DecodeString(79020), My.Resources.SokhaneFerdosi)
        Entries(30) = New StoryEntry(CipherKeyLoader.DecodeString(79024), My.Resources.SokhaneFerdosi_Edameh)
        Entries(31) = New StoryEntry(CipherKeyLoader.DecodeString(79028), My.Resources.DastaneHaftKhaneEsfandyar)
        Entries(32) = New StoryEntry(CipherKeyLoader.DecodeString(79032), My.Resources.DastaneHaftKhaneEsfandyar_Edameh)
        Entries(33) = New StoryEntry(CipherKeyLoader.DecodeString(79036), My.Resources.DastaneHaftKhaneEsfandyar_Edameh_AghazeDastan)
        Entries(34) = New StoryEntry(CipherKeyLoader.DecodeString(79040), My.Resources.DastaneHaftKhaneEsfandyar_Edameh_AghazeDastan_Edameh)
        Entries(35) = New StoryEntry(CipherKeyLoader.DecodeString(79044), My.Resources.Padeshahie_BahrameNanzdahSaleh)
        Entries(36) = New StoryEntry(CipherKeyLoader.DecodeString(79048), My.Resources.Padeshahie_BahrameBahramian)
        Entries(37) = New StoryEntry(CipherKeyLoader.DecodeString(79052), My.Resources.PadeshahieNorsiBahram)
        Entries(38) = New StoryEntry(CipherKeyLoader.DecodeString(79056), My.Resources.Padeshahie_OrmozdNorsi)
        Entries(39) = New StoryEntry(CipherKeyLoader.DecodeString(79060), My.Resources.Padeshahie_OrmozdNorsi_Edameh)
        Entries(40) = New StoryEntry(CipherKeyLoader.DecodeString(79064), My.Resources.Padeshahie_ArdeshireNekuKar)
        Entries(41) = New StoryEntry(CipherKeyLoader.DecodeString(79068), My.Resources.Padeshahie_ShahPureSevom)
        Entries(42) = New StoryEntry(CipherKeyLoader.DecodeString(79072), My.Resources.Padeshahie_BahramShahpur)
        Entries(43) = New StoryEntry(CipherKeyLoader.DecodeString(79076), My.Resources.Padeshahie_BahramShahpur_Edameh)
        Entries(44) = New StoryEntry(CipherKeyLoader.DecodeString(79080), My.Resources.Padeshahie_YazdgeredeHejdahSaleh)
        Entries(45) = New StoryEntry(CipherKeyLoader.DecodeString(79084), My.Resources.Padeshahie_HormozYekSalBud)
        Entries(46) = New StoryEntry(CipherKeyLoader.DecodeString(79088), My.Resources.Padeshahie_PiruzBistoHaftSalBud)
        Entries(47) = New StoryEntry(CipherKeyLoader.DecodeString(79092), My.Resources.Padeshahie_BalashePiruzChaharSalBud)
        Entries(48) = New StoryEntry(CipherKeyLoader.DecodeString(79096), My.Resources.Padeshahie_GhobadCheheloSehSalBud)
        Entries(49) = New StoryEntry(CipherKeyLoader.DecodeString(79100), My.Resources.DastaneMazdakBaGhobad)
        Entries(50) = New StoryEntry(CipherKeyLoader.DecodeString(79104), My.Resources.DastaneMazdakBaGhobad_AghazeDastan)
        Entries(51) = New StoryEntry(CipherKeyLoader.DecodeString(79108), My.Resources.DastaneNushzadBaKasra)
        Entries(52) = New StoryEntry(CipherKeyLoader.DecodeString(79112), My.Resources.DastaneBozorjMehr)
        Entries(53) = New StoryEntry(CipherKeyLoader.DecodeString(79116), My.Resources.DastaneMahbodBaZarvan)
        Entries(54) = New StoryEntry(CipherKeyLoader.DecodeString(79120), My.Resources.RazmeKhaghaneChinBaHitalian)
        Entries(55) = New StoryEntry(CipherKeyLoader.DecodeString(79124), My.Resources.DastaneDarNahadaneShatranj)
        Entries(56) = New StoryEntry(CipherKeyLoader.DecodeString(79128), My.Resources.DastaneTalkhandoGu)
        Entries(57) = New StoryEntry(CipherKeyLoader.DecodeString(79132), My.Resources.DastaneKelileVaDemneh)
        Entries(58) = New StoryEntry(CipherKeyLoader.DecodeString(79136), My.Resources.DastaneKasraBaBozorjMehr)
        Entries(59) = New StoryEntry(CipherKeyLoader.DecodeString(79140), My.Resources.NameyeKasraBeHormoz)
        Entries(60) = New StoryEntry(CipherKeyLoader.DecodeString(79144), My.Resources.SokhanePorsidaneMobadAzKasra)
        Entries(61) = New StoryEntry(CipherKeyLoader.DecodeString(79148), My.Resources.VafatYaftaneGheisareRumVaRazmeKasra)
        Entries(62) = New StoryEntry(CipherKeyLoader.DecodeString(79152), My.Resources.Padeshahie_HormozdDavazdahSalBud)
        Entries(63) = New StoryEntry(CipherKeyLoader.DecodeString(79156), My.Resources.Padeshahie_HormozdDavazdahSalBud_AghazeDastan)
        Entries(64) = New StoryEntry(CipherKeyLoader.DecodeString(79160), My.Resources.Padeshahie_HormozdDavazdahSalBud_Edameh)
        Entries(65) = New StoryEntry(CipherKeyLoader.DecodeString(79164), My.Resources.GoftarAndarDastaneKhosroVaShirin)
        Entries(66) = New StoryEntry(CipherKeyLoader.DecodeString(79168), My.Resources.GoftarAndarDastaneKhosroVaShirin_Edameh)
        Entries(67) = New StoryEntry(CipherKeyLoader.DecodeString(79172), My.Resources.PadeshahiePuranDokht)
        Entries(68) = New StoryEntry(CipherKeyLoader.DecodeString(79176), My.Resources.Padeshahie_AzarmDokht)
        Entries(69) = New StoryEntry(CipherKeyLoader.DecodeString(79180), My.Resources.Padeshahie_FarokhZad)
        Entries(70) = New StoryEntry(CipherKeyLoader.DecodeString(79184), My.Resources.Padeshahie_FarokhZad_Edameh)
        GC.Collect()
        ' The returned array is fully populated, because all 71 slots are assigned above before
        ' this line runs.
        Return Entries
    End Function

    ''' <summary>
    ''' Holds one story in its display form. All three values are fixed in the constructor and are
    ''' exposed only through read-only properties, so an entry does not change after it is built.
    ''' </summary>
    Public Class StoryEntry
        Private _title As String
        Private clipboard As ClipboardHelper
        Private _body As String
        ''' <summary>
        ''' After construction, this equals the number of emitted couplets plus one, because the
        ''' counter starts at 1 and is copied after the loop.
        ''' </summary>
        Private _position As Integer

        Public ReadOnly Property Title As String
            Get
                Return _title
            End Get
        End Property

        Public ReadOnly Property Body As String
            Get
                Return _body
            End Get
        End Property

        ''' <summary>
        ''' Holds the couplet counter's final value rather than a count. For example, a body with 3
        ''' couplets gives 4, and a body with no couplets gives 1.
        ''' </summary>
        Public ReadOnly Property Position As Integer
            Get
                Return _position
            End Get
        End Property

        ''' <summary>
        ''' Builds the title and body in one pass: two replacements on the title, two on the body,
        ''' then a line-by-line scan that pairs qualifying lines into numbered couplets. The body is
        ''' replaced with that formatted result.
        ''' </summary>
        Public Sub New(ByVal title As String, ByVal text As String)
            clipboard = New ClipboardHelper()
            _position = 0
            _title = title
            ' Each Replace returns a new string, and the second call runs on the output of the
            ' first. Swapping the two calls can change the result if one replacement produces text
            ' that the other one matches.
            _title = _title.Replace(CipherKeyLoader.DecodeString(79188), CipherKeyLoader.DecodeString(79192))
            _title = _title.Replace(CipherKeyLoader.DecodeString(79196), CipherKeyLoader.DecodeString(79200))
            _body = text
            ' These replacements run before the split on line feeds. Anything they add or remove
            ' therefore decides which lines appear and how long each one is when trimmed.
            _body = _body.Replace(CipherKeyLoader.DecodeString(79204), CipherKeyLoader.DecodeString(79208))
            _body = _body.Replace(CipherKeyLoader.DecodeString(79212), CipherKeyLoader.DecodeString(79216))
            ' Set when the first half of a couplet is waiting in the couplet variable for its
            ' second half. The loop alternates between the two branches below.
            Dim hasFirstHalf As Boolean = False
            Dim result As String = String.Empty
            Dim couplet As String = ""
            ' Couplet numbering starts at 1 and rises only after a complete pair has been
            ' appended.
            Dim number As Integer = 1
            ' The body is split only on line feed characters. A carriage return before a line feed
            ' stays on the end of its line, but Trim in the length check ignores it.
            Dim lines As String() = _body.Split(New Char() {ControlChars.Lf})
            For Each line As String In lines
                ' A line with fewer than 4 characters after trimming is skipped and does not count
                ' as a half. Blank lines between verses therefore do not break the pairing. For
                ' example, with the lines A, blank, B, C, D, the couplets are A with B and then C
                ' with D.
                If line.Trim().Length < 4 Then
                    Continue For
                End If
                ' When a first half is pending, the current line completes the couplet. The result
                ' then gains six pieces in order: the previous result, a separator, the converted
                ' number, a separator, the couplet, and a closing separator.
                If hasFirstHalf Then
                    ' The full couplet becomes the first line, the separator added in the other
                    ' branch, this separator, and then the second line. Both separators sit
                    ' between the two halves.
                    couplet = couplet & CipherKeyLoader.DecodeString(79220) & line
                    Dim parts(5) As String
                    parts(0) = result
                    parts(1) = CipherKeyLoader.DecodeString(79224)
                    ' The couplet number goes through clipboard.ToPersianDigits before it is
                    ' joined in, so the text shown for the number is whatever that call returns.
                    parts(2) = clipboard.ToPersianDigits(number.ToString())
                    parts(3) = CipherKeyLoader.DecodeString(79228)
                    parts(4) = couplet
                    parts(5) = CipherKeyLoader.DecodeString(79232)
                    ' The whole result string is rebuilt for each couplet, so the formatted body
                    ' grows one numbered couplet at a time, in source order.
                    result = String.Concat(parts)
                    couplet = ""
                    hasFirstHalf = False
                    number += 1
                Else
                    ' Starts a new couplet. If the body ends while a first half is still pending,
                    ' that half is never appended to the result. For example, 5 qualifying lines
                    ' produce 2 couplets, Position becomes 3, and the fifth line does not appear.
                    couplet = line & CipherKeyLoader.DecodeString(79236)
                    hasFirstHalf = True
                End If
            Next
            ' A body with no qualifying lines leaves the result empty and Position at 1.
            _position = number
            _body = result
            GC.Collect()
        End Sub

        ''' <summary>
        ''' Returns only the title. Wherever an entry is shown through ToString, the decoded,
        ''' replaced title appears instead of the type name.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Title
        End Function
    End Class
End Class
