Imports System.Diagnostics
Imports System.Threading

Public Class StartTests
    ''' <summary>The program started as a user starts it, with no key.key: keyhttp opens the main
    ''' window (its caption "ZENMETRO-Спецификация - ()" ends in " - ()") and the program stays up.</summary>
    <Fact>
    Public Sub StartOpensTheMainWindow()
        IO.File.Delete(IO.Path.Combine(Ui.WorkDir, "key.key"))
        Dim p = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Spec.exe") & """") With {.UseShellExecute = False})
        Try
            Dim shown = False
            For i = 1 To 60
                Thread.Sleep(500)
                Dim x = Process.Start(New ProcessStartInfo("xwininfo", "-root -tree") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                shown = x.StandardOutput.ReadToEnd().Contains(" - ()""")
                If shown Then Exit For
            Next
            Assert.True(shown, "the main window did not open")
            Thread.Sleep(3000)
            Assert.False(p.HasExited, "the program ended on its own")
        Finally
            If Not p.HasExited Then p.Kill()
        End Try
    End Sub
End Class
