Module Cesty

    ' Position of the last folder separator ("\", or "/" under Mono); 0 when the path has none.
    Private Function posledniLomitko(ByVal cesta As String) As Integer
        Return Math.Max(InStrRev(cesta, Chr(92)), InStrRev(cesta, "/"))
    End Function

    ' The folder that holds the file, without the closing separator.
    Public Function nadrazenaSlozka(ByVal cesta As String) As String
        Return Left(cesta, Math.Max(posledniLomitko(cesta) - 1, 0))
    End Function

    ' The file name without its folder and its extension.
    Public Function KratkaCesta(ByVal cesta As String) As String
        Dim jmeno As String = Mid(cesta, posledniLomitko(cesta) + 1)
        If InStrRev(jmeno, ".") = 0 Then Return jmeno
        Return Left(jmeno, InStrRev(jmeno, ".") - 1)
    End Function

    ' The extension without its dot; "" when the file name has none.
    Public Function Pripona(ByVal cesta As String) As String
        Dim jmeno As String = Mid(cesta, posledniLomitko(cesta) + 1)
        If InStrRev(jmeno, ".") = 0 Then Return ""
        Return Mid(jmeno, InStrRev(jmeno, ".") + 1)
    End Function
End Module
