' Lets the user pick a file, or takes one from the command line at startup, and shows its SHA-1,
' SHA-256 and MD5 digests in labels, each with a copy button. Both the pick handler and the load
' handler call the three hash functions in turn. Each hash function opens the file afresh and
' turns the digest bytes into lowercase hex through ByteArrayToString. The handlers then split
' that hex into byte pairs before writing the labels, so the copy buttons copy the spaced form.
' Any exception clears all four labels, and only the pick handler also reports it in a message
' box.
Imports System.IO
Imports System.Security.Cryptography

Public Class Form1

    Private Sub cmdCopySHA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopySHA1.Click
        ' The label holds the spaced pairs built by the pick or load handler, not the raw hex.
        System.Windows.Forms.Clipboard.Clear()
        System.Windows.Forms.Clipboard.SetText(lblSHA1.Text)
    End Sub

    Private Sub cmdCopyMD5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyMD5.Click
        System.Windows.Forms.Clipboard.Clear()
        System.Windows.Forms.Clipboard.SetText(lblMD5.Text)
    End Sub

    Private Sub cmdCopySHA256_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopySHA256.Click
        System.Windows.Forms.Clipboard.Clear()
        System.Windows.Forms.Clipboard.SetText(lblSHA256.Text)
    End Sub

    Private Sub cmdNajdi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNajdi.Click
        Dim pozice As Integer
        Dim sha1Hex As String
        Dim sha1Text As String
        Dim sha256Hex As String, sha256Text As String
        Dim md5Hex As String, md5Text As String
        Try
            ' Clearing first means that if the dialog is cancelled the labels stay empty rather
            ' than showing an older file's hashes.
            lblSoubor.Text = ""
            lblSHA1.Text = ""
            lblSHA256.Text = ""
            lblMD5.Text = ""
            OpenFileDialog.FileName = ""
            OpenFileDialog.AddExtension = True
            OpenFileDialog.Filter = "PDF|*.PDF;|Všechny soubory|*.*"
            OpenFileDialog.Multiselect = False
            OpenFileDialog.Title = "Vyberte soubor"
            OpenFileDialog.ValidateNames = True

            OpenFileDialog.ShowDialog()
            ' A cancelled dialog leaves FileName as "", so this exits; any path shorter than five
            ' characters is skipped too.
            If Len(OpenFileDialog.FileName) < 5 Then Exit Sub
            lblSoubor.Text = OpenFileDialog.FileName

            sha1Hex = SH1CalcFile(OpenFileDialog.FileName)

            ' The first pair goes in bare, and each later pair is appended as " " & pair & " ".
            ' For example "abcdef" becomes "ab" then "ab cd " then "ab cd  ef ".
            sha1Text = Mid(sha1Hex, 1, 2)

            pozice = 3
            ' SHA-1 hex is 40 characters, so pozice 3, 5 … 39 adds 19 pairs after the first, which
            ' makes 20 bytes.
            While pozice <= 39
                sha1Text = sha1Text & " " & Mid(sha1Hex, pozice, 2) & " "
                pozice = pozice + 2
            End While

            sha256Hex = SH256CalcFile(OpenFileDialog.FileName)

            sha256Text = Mid(sha256Hex, 1, 2)

            pozice = 3
            ' SHA-256 hex is 64 characters: pozice 3 to 63 gives 31 pairs plus the first, which
            ' makes 32 bytes.
            While pozice <= 63
                sha256Text = sha256Text & " " & Mid(sha256Hex, pozice, 2) & " "
                pozice = pozice + 2
            End While

            md5Hex = MD5CalcFile(OpenFileDialog.FileName)

            md5Text = Mid(md5Hex, 1, 2)

            pozice = 3
            ' MD5 hex is 32 characters: pozice 3 to 31 gives 15 pairs plus the first, which makes
            ' 16 bytes.
            While pozice <= 31
                md5Text = md5Text & " " & Mid(md5Hex, pozice, 2) & " "
                pozice = pozice + 2
            End While

            lblSHA1.Text = sha1Text
            lblSHA256.Text = sha256Text
            lblMD5.Text = md5Text

        Catch
            lblSoubor.Text = ""
            lblSHA1.Text = ""
            lblSHA256.Text = ""
            lblMD5.Text = ""
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Chyba")
        End Try
    End Sub

    Public Function SH1CalcFile(ByVal filepath As String) As String
        ' FileMode.Open throws if the file does not exist. The Using blocks dispose both the
        ' stream and the hasher even though Return leaves from inside them.
        Using reader As New System.IO.FileStream(filepath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Using sha As New System.Security.Cryptography.SHA1CryptoServiceProvider
                Dim hash() As Byte = sha.ComputeHash(reader)
                Return ByteArrayToString(hash)
            End Using
        End Using
    End Function 'SH1CalcFile

    Public Function MD5CalcFile(ByVal filepath As String) As String
        Using reader As New System.IO.FileStream(filepath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Using md5 As New System.Security.Cryptography.MD5CryptoServiceProvider
                Dim hash() As Byte = md5.ComputeHash(reader)
                Return ByteArrayToString(hash)
            End Using
        End Using
    End Function 'MD5CalcFile

    Public Function SH256CalcFile(ByVal filepath As String) As String
        Using reader As New System.IO.FileStream(filepath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Using SHA2 As New System.Security.Cryptography.SHA256CryptoServiceProvider
                Dim hash() As Byte = SHA2.ComputeHash(reader)
                Return ByteArrayToString(hash)
            End Using
        End Using
    End Function 'SH256CalcFile

    Private Function ByteArrayToString(ByVal arrInput() As Byte) As String
        ' Every byte yields exactly two characters, so the builder's capacity is the final length.
        Dim sb As New System.Text.StringBuilder(arrInput.Length * 2)
        For i As Integer = 0 To arrInput.Length - 1
            ' X2 pads to two uppercase digits, so byte 10 gives "0A", which the ToLower below
            ' turns into "0a".
            sb.Append(arrInput(i).ToString("X2"))
        Next
        Return sb.ToString().ToLower
    End Function 'ByteArrayToString

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim pozice As Integer
        Dim sha1Hex As String
        Dim sha1Text As String
        Dim sha256Hex As String, sha256Text As String
        Dim md5Hex As String, md5Text As String
        Try
            Dim Soubor$
            Soubor = Command()
            ' A quoted argument such as "C:\a b.pdf" (with its quotes) loses its first and last
            ' characters, leaving C:\a b.pdf.
            If Mid(Soubor, 1, 1) = Chr(34) Then Soubor = Mid(Soubor, 2, Len(Soubor) - 2)
            ' With no command-line argument, Command() is empty and the form opens with blank
            ' labels.
            If Len(Soubor) < 5 Then
                Exit Sub
            End If
            lblSoubor.Text = Soubor

            sha1Hex = SH1CalcFile(Soubor)

            sha1Text = Mid(sha1Hex, 1, 2)

            pozice = 3
            While pozice <= 39
                sha1Text = sha1Text & " " & Mid(sha1Hex, pozice, 2) & " "
                pozice = pozice + 2
            End While

            sha256Hex = SH256CalcFile(Soubor)

            sha256Text = Mid(sha256Hex, 1, 2)

            pozice = 3
            While pozice <= 63
                sha256Text = sha256Text & " " & Mid(sha256Hex, pozice, 2) & " "
                pozice = pozice + 2
            End While

            md5Hex = MD5CalcFile(Soubor)

            md5Text = Mid(md5Hex, 1, 2)

            pozice = 3
            While pozice <= 31
                md5Text = md5Text & " " & Mid(md5Hex, pozice, 2) & " "
                pozice = pozice + 2
            End While

            lblSHA1.Text = sha1Text
            lblSHA256.Text = sha256Text
            lblMD5.Text = md5Text
        Catch
            ' Unlike the pick handler, a failure at startup is shown to no one. The labels are
            ' just left empty.
            lblSoubor.Text = ""
            lblSHA1.Text = ""
            lblSHA256.Text = ""
            lblMD5.Text = ""
        End Try
    End Sub
End Class
