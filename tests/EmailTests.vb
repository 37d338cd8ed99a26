Public Class EmailTests
    Inherits Okna

    Private Const Program As String = "001_Email/src/bin/Debug/net48/Email.exe"
    Private Const Okno As String = "Odeslání E-MAILu"

    ' The Maildir of the SMTP server on localhost:25 (README): each message is a file in its "new" folder.
    Private ReadOnly doslo As String = Path.Combine(Environment.GetEnvironmentVariable("MAILDIR"), "new")
    Private ReadOnly slozka As String = Path.Combine(Path.GetTempPath(), "email-test")
    Private ReadOnly zpravy As String()

    Public Sub New()
        Directory.CreateDirectory(slozka)
        zpravy = Directory.GetFiles(doslo)
        ' What the calling program saves before it starts Email, and what the form kept from the last send.
        For Each hodnota In {"TELO=Dobrý den", "PREDMET=Faktura 7", "ADRESA=pro@example.com", "PRILOHA=",
                             "SMTP=localhost", "Uzivatel=", "Heslo=", "OD=od@example.com", "Kopie=kopie@example.com"}
            SaveSetting("Obrotia", "MAIL", hodnota.Split("="c)(0), hodnota.Split("="c)(1))
        Next
    End Sub

    Private Function Priloha(ByVal nazev As String, ByVal velikost As Integer) As Byte()
        Dim data(velikost - 1) As Byte
        Call New Random(velikost).NextBytes(data)
        File.WriteAllBytes(Path.Combine(slozka, nazev), data)
        SaveSetting("Obrotia", "MAIL", "PRILOHA", Path.Combine(slozka, nazev))
        Return data
    End Function

    Private Function Zprava() As String
        Assert.True(proces.WaitForExit(20000))
        Return File.ReadAllText(Directory.GetFiles(doslo).Except(zpravy).Single())
    End Function

    <Fact>
    Public Sub E1_OpensPrefilledFromSettings()
        Priloha("zprava.pdf", 2600000)
        ' A user name and a password as saved before the form encrypted it.
        SaveSetting("Obrotia", "MAIL", "Uzivatel", "jan")
        SaveSetting("Obrotia", "MAIL", "Heslo", "tajne")
        Spust(Program)
        CekejNa(Okno)
        Assert.Contains(slozka, Nazvy())
        Assert.Contains("zprava.pdf", Nazvy())
        Assert.Contains("2.6 MB", Nazvy())

        ' The text boxes in tab order, each copied to the clipboard; two buttons stand between them.
        For Each hodnota In {"pro@example.com", "kopie@example.com", "Faktura 7", "Dobrý den", Nothing, Nothing,
                          "od@example.com", "localhost", "jan", "tajne"}
            If hodnota IsNot Nothing Then
                Prikaz("xdotool", "key ctrl+a ctrl+c")
                Assert.True(Cekej(Function() Schranka() = hodnota), "no text box holds " & hodnota)
            End If
            Prikaz("xdotool", "key Tab")
        Next
    End Sub

    <Fact>
    Public Sub E2_SendsMessageWithAttachmentAndSavesSettings()
        Dim data As Byte() = Priloha("priloha.bin", 3000)
        Spust(Program)
        CekejNa(Okno)
        ' The copy box comes after the recipient, which has the focus; the new address is kept for the next run.
        Prikaz("xdotool", "key Tab ctrl+a")
        Prikaz("xdotool", "type nova.kopie@example.com")
        Klikni(Hledej("li MAIL$").Single())

        Dim posta As String = Zprava()
        Assert.Contains("From: od@example.com", posta)
        Assert.Contains("To: pro@example.com", posta)
        Assert.Contains("Cc: nova.kopie@example.com", posta)
        Assert.Contains("Subject: Faktura 7", posta)
        Assert.Contains("filename=priloha.bin", posta)
        posta = posta.Replace(vbCr, "").Replace(vbLf, "")
        Assert.Contains(Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes("Dobrý den")), posta)
        Assert.Contains(Convert.ToBase64String(data), posta)
        Assert.Equal("nova.kopie@example.com", GetSetting("Obrotia", "MAIL", "Kopie"))
    End Sub

    <Fact>
    Public Sub E2_NoAttachmentAndShortCopySendNeither()
        SaveSetting("Obrotia", "MAIL", "Kopie", "a@b.cz")
        Spust(Program)
        CekejNa(Okno)
        Assert.DoesNotContain(Nazvy(), Function(n) n.EndsWith(" MB"))
        Klikni(Hledej("li MAIL$").Single())

        Dim posta As String = Zprava()
        Assert.Contains("To: pro@example.com", posta)
        Assert.DoesNotContain("Cc:", posta)
        Assert.DoesNotContain("attachment", posta)
    End Sub

    <Fact>
    Public Sub E2_EmptySenderShowsChybaAndSendsNothing()
        SaveSetting("Obrotia", "MAIL", "OD", "")
        Spust(Program)
        CekejNa(Okno)
        Klikni(Hledej("li MAIL$").Single())
        CekejNa("Chyba")
        Klikni(Hledej("^OK$").Single())
        Assert.True(proces.WaitForExit(20000))
        Assert.Empty(Directory.GetFiles(doslo).Except(zpravy))
    End Sub

    <Fact>
    Public Sub E2_PasswordIsSavedEncryptedAndNotSentWithoutTls()
        SaveSetting("Obrotia", "MAIL", "Uzivatel", "jan")
        SaveSetting("Obrotia", "MAIL", "Heslo", "tajne")
        Spust(Program)
        CekejNa(Okno)
        Klikni(Hledej("li MAIL$").Single())
        ' The server on localhost offers no STARTTLS, so a send with credentials stops with Chyba.
        CekejNa("Chyba")
        Klikni(Hledej("^OK$").Single())
        Assert.True(proces.WaitForExit(20000))
        Assert.Empty(Directory.GetFiles(doslo).Except(zpravy))
        Assert.DoesNotContain("tajne", GetSetting("Obrotia", "MAIL", "Heslo"))

        ' The next run shows the saved password again; its box is the tenth in tab order, after the recipient's.
        Spust(Program)
        CekejNa(Okno)
        Prikaz("xdotool", "key ctrl+a ctrl+c")
        Assert.True(Cekej(Function() Schranka() = "pro@example.com"))
        Prikaz("xdotool", "key Tab Tab Tab Tab Tab Tab Tab Tab Tab ctrl+a ctrl+c")
        Assert.True(Cekej(Function() Schranka() = "tajne"), "the password box doesn't hold tajne")
    End Sub

    <Fact>
    Public Sub E3_StornoEndsWithoutSending()
        Spust(Program)
        CekejNa(Okno)
        Klikni(Hledej("^STORNO$").Single())
        Assert.True(proces.WaitForExit(20000))
        Assert.Empty(Directory.GetFiles(doslo).Except(zpravy))
    End Sub
End Class
