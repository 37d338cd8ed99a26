' Starts a program of this repository under Mono, as README does, and reads and clicks its windows with xdotool.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base class for the window tests. Parallel test runs are off for the assembly because all tests
''' share one display and one clipboard.
''' </summary>
Public MustInherit Class Okna
    Implements IDisposable

    Protected proces As Process

    Protected Sub Spust(ByVal program As String, Optional ByVal argument As String = "")
        ' Four levels up from the test output folder is the repository root that the program paths
        ' are relative to.
        Dim koren As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..")
        Dim info As New ProcessStartInfo("mono", Path.GetFullPath(Path.Combine(koren, program)) & " " & argument) With {.UseShellExecute = False}
        ' Lets Mono resolve paths written with backslashes or in a different letter case.
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        proces = Process.Start(info)
    End Sub

    Protected Shared Function Prikaz(ByVal nazev As String, ByVal argumenty As String) As String
        Dim info As New ProcessStartInfo(nazev, argumenty) With {.UseShellExecute = False, .RedirectStandardOutput = True,
            .StandardOutputEncoding = System.Text.Encoding.UTF8}
        Using p As Process = Process.Start(info)
            ' Output is read to its end before waiting, so a child that fills the pipe can't
            ' block.
            Dim vystup As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return vystup
        End Using
    End Function

    ' The names of all windows: Mono names a control's X window after the control's text.
    Protected Shared Function Nazvy() As String()
        Return Prikaz("xdotool", "search --onlyvisible --name . getwindowname %@").Split({vbLf}, StringSplitOptions.None)
    End Function

    Protected Shared Function Cekej(ByVal podminka As Func(Of Boolean)) As Boolean
        ' Checks up to 100 times, 200 ms apart, so a condition gets about 20 seconds.
        For i As Integer = 1 To 100
            If podminka() Then Return True
            Threading.Thread.Sleep(200)
        Next
        Return False
    End Function

    Protected Shared Sub CekejNa(ByVal nazev As String)
        Assert.True(Cekej(Function() Nazvy().Contains(nazev)), "no window named " & nazev)
    End Sub

    ' The windows whose names match an extended regular expression.
    Protected Shared Function Hledej(ByVal vzor As String) As String()
        ' Without getwindowname, xdotool prints window ids, which Klikni takes. Empty entries are
        ' dropped.
        Return Prikaz("xdotool", "search --onlyvisible --name """ & vzor & """").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Protected Shared Sub Klikni(ByVal okno As String)
        Prikaz("xdotool", "mousemove --window " & okno & " 10 10 click 1")
    End Sub

    Protected Shared Function Schranka() As String
        Return Prikaz("xclip", "-o -selection clipboard")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit disposes the test class after each test, so a program still running is killed
        ' before the next test starts.
        If proces IsNot Nothing AndAlso Not proces.HasExited Then proces.Kill() : proces.WaitForExit()
    End Sub
End Class
