Imports System.Net.Mail
Public Class Form1

    ''' <summary>
    ''' End terminates the whole application at once, without the usual form closing sequence.
    ''' </summary>
    Private Sub cmdStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStorno.Click
        End
    End Sub

    Private Sub cmdMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMail.Click
        ' Any error in sending jumps to the chyby handler, which reports it and then ends the
        ' application.
        On Error GoTo chyby

        pracuji.Visible = True
        ' The forced repaint makes the busy indicator appear before the blocking Send call.
        Me.Refresh()
        SaveSetting("Obrotia", "MAIL", "SMTP", txtSMTP.Text)
        SaveSetting("Obrotia", "MAIL", "Uzivatel", txtUzivatel.Text)

        ' The password is stored encrypted with DPAPI for the current Windows user and then
        ' Base64-encoded, so only that user can decrypt it in the form's Load handler.
        SaveSetting("Obrotia", "MAIL", "Heslo", Convert.ToBase64String(ProtectedData.Protect(Encoding.UTF8.GetBytes(txtHeslo.Text), Nothing, DataProtectionScope.CurrentUser)))
        SaveSetting("Obrotia", "MAIL", "OD", txtOD.Text)
        SaveSetting("Obrotia", "MAIL", "Kopie", txtKopie.Text)

        Dim oMsg As New MailMessage
        Dim sSoubor As Attachment
        Dim pripojeni As System.Net.NetworkCredential
        oMsg.From = New MailAddress(txtOD.Text)

        oMsg.To.Add(txtPRO.Text)
        ' The CC is added only when the text is longer than 6 characters, so empty or very short
        ' entries are skipped.
        If Len(txtKopie.Text) > 6 Then oMsg.CC.Add(txtKopie.Text)

        oMsg.Subject = txtPredmet.Text
        If Len(lblSouborKratky.Text) > 1 Then
            ' Chr(92) is a backslash, so the attachment path is the folder label joined with the
            ' file name label.
            sSoubor = New Attachment(lblSlozka.Text & Chr(92) & lblSouborKratky.Text)
            oMsg.Attachments.Add(sSoubor)
        End If

        oMsg.Body = txtZprava.Text
        oMsg.Priority = MailPriority.Normal
        Dim smtpMail As New SmtpClient(txtSMTP.Text)

        pripojeni = New System.Net.NetworkCredential(txtUzivatel.Text, txtHeslo.Text)
        smtpMail.Credentials = pripojeni
        ' SSL is turned on whenever a user name or password is present; with both empty the length
        ' is 0 and SSL stays off.
        smtpMail.EnableSsl = Len(txtUzivatel.Text & txtHeslo.Text) > 0
        ' Send blocks until the server answers, and after a successful send the application ends.
        smtpMail.Send(oMsg)
        End
        Exit Sub


chyby:
        pracuji.Visible = False
        MsgBox(Err.Description, vbOKOnly + vbCritical, "Chyba")
        End
    End Sub

    Private Sub frmMail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each failing statement is skipped, so an unreadable attachment in FileLen leaves the
        ' size label empty.
        On Error Resume Next
        pracuji.Visible = False
        lblVelikost.Text = ""
        Dim Telo, predmet, adresa, Priloha, slozka, soubor As String
        Telo = GetSetting("Obrotia", "MAIL", "TELO", "")

        predmet = GetSetting("Obrotia", "MAIL", "PREDMET", "")
        adresa = GetSetting("Obrotia", "MAIL", "ADRESA", "")
        Priloha = GetSetting("Obrotia", "MAIL", "PRILOHA", "")
        slozka = nadrazenaSlozka(Priloha)
        soubor = KratkaCesta(Priloha) & "." & Pripona(Priloha)
        lblSlozka.Text = slozka
        lblSouborKratky.Text = soubor

        ' The size is shown in decimal megabytes, so 2,500,000 bytes is shown as "2.5 MB".
        If Len(slozka & Chr(92) & soubor) > 6 Then lblVelikost.Text = Format(FileLen(slozka & Chr(92) & soubor) / 1000000, "0.0") & " MB"
        txtPredmet.Text = predmet
        txtZprava.Text = Telo
        txtSMTP.Text = GetSetting("Obrotia", "MAIL", "SMTP", "")
        txtUzivatel.Text = GetSetting("Obrotia", "MAIL", "Uzivatel", "")
        txtHeslo.Text = GetSetting("Obrotia", "MAIL", "Heslo", "")
        ' A password saved before it was encrypted can't be decrypted; On Error Resume Next then keeps it as read.
        txtHeslo.Text = Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(txtHeslo.Text), Nothing, DataProtectionScope.CurrentUser))
        txtOD.Text = GetSetting("Obrotia", "MAIL", "OD", "")
        txtPRO.Text = adresa

        txtKopie.Text = GetSetting("Obrotia", "MAIL", "Kopie", "")

    End Sub
End Class
