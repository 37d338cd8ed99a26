''' <summary>
''' Runs HASHover.exe under Mono against a temporary file holding "abc" and checks what its window
''' shows, judged by the window names that Mono gives controls after their text. ocekavane holds the
''' three expected hashes in the window's spaced form. Each test starts the program with the path,
''' another argument, or none, then picks the file through the Najdi dialog. UkazujeSoubor is the
''' shared check: it waits for the first hash, then expects the path and the other two hashes.
''' </summary>
Public Class HASHoverTests
    Inherits Okna

    Private Const Program As String = "002_HASHover/src/bin/Debug/net48/HASHover.exe"

    ' The file holds "abc": the published test vectors of the three hashes.
    Private ReadOnly soubor As String = Path.Combine(Path.GetTempPath(), "hashover-abc.txt")
    Private ReadOnly ocekavane As String() = {
        Rozdel("a9993e364706816aba3e25717850c26c9cd0d89d"),
        Rozdel("ba7816bf8f01cfea414140de5dae2223b00361a396177a9cb410ff61f20015ad"),
        Rozdel("900150983cd24fb0d6963f7d28e17f72")}

    Public Sub New()
        File.WriteAllText(soubor, "abc")
    End Sub

    ' The spaced form that the window shows: "a9 99  3e ... 9d ".
    Private Shared Function Rozdel(ByVal hex As String) As String
        ' Takes every pair after the first. For 40 hex digits, i runs from 1 to 19, so the pairs
        ' start at offsets 2 through 38. The first pair is followed by one space, the rest are
        ' joined by two, and one space ends the string.
        Dim pary = Enumerable.Range(1, hex.Length \ 2 - 1).Select(Function(i) hex.Substring(2 * i, 2))
        Return hex.Substring(0, 2) & " " & String.Join("  ", pary) & " "
    End Function

    Private Sub UkazujeSoubor()
        CekejNa(ocekavane(0))
        Assert.Contains(soubor, Nazvy())
        Assert.Contains(ocekavane(1), Nazvy())
        Assert.Contains(ocekavane(2), Nazvy())
    End Sub

    <Fact>
    Public Sub H1_FileArgumentShowsPathAndHashes()
        Spust(Program, soubor)
        UkazujeSoubor()
    End Sub

    <Fact>
    Public Sub H1_ShortArgumentLeavesWindowAndMissingFileClearsLabels()
        Spust(Program, "abc")
        CekejNa("Najdi")
        Assert.Equal(4, Nazvy().Count(Function(n) n = "..."))
        ' Kills the first run before Spust replaces proces, since Dispose only ends the process it
        ' holds.
        Dispose()

        Spust(Program, Path.Combine(Path.GetTempPath(), "hashover-chybi.txt"))
        CekejNa("Najdi")
        Assert.DoesNotContain("...", Nazvy())
        Assert.DoesNotContain("Chyba", Nazvy())
    End Sub

    <Fact>
    Public Sub H2_NajdiHashesChosenFileAndCancelClearsLabels()
        Spust(Program)
        CekejNa("Najdi")
        Klikni(Hledej("^Najdi$").Single())
        CekejNa("Vyberte soubor")
        Prikaz("xdotool", "type --delay 20 " & soubor)
        Prikaz("xdotool", "key Return")
        UkazujeSoubor()

        Klikni(Hledej("^Najdi$").Single())
        CekejNa("Vyberte soubor")
        Prikaz("xdotool", "key Escape")
        Assert.True(Cekej(Function() Not Nazvy().Contains("Vyberte soubor")))
        Assert.DoesNotContain(soubor, Nazvy())
        Assert.Empty(Nazvy().Intersect(ocekavane))
    End Sub

    <Fact>
    Public Sub H3_KopirujPutsEachHashOnClipboard()
        Spust(Program, soubor)
        CekejNa(ocekavane(0))
        Dim schranky As New List(Of String)
        For Each tlacitko In Hledej("Kop")
            Klikni(tlacitko)
            Threading.Thread.Sleep(500)
            schranky.Add(Schranka())
        Next
        ' Sorting both sides makes the check independent of the order in which Hledej lists the
        ' buttons.
        Assert.Equal(ocekavane.OrderBy(Function(h) h), schranky.OrderBy(Function(h) h))
    End Sub
End Class
