Imports System.Diagnostics
Imports System.Linq
Imports System.Threading

Public Class StartTests
    ''' <summary>The program started as a user starts it, with no key.key: keyhttp opens the main
    ''' window (its caption "ZENMETRO-Спецификация - ()" ends in " - ()") and the program stays up.</summary>
    <Fact>
    Public Sub StartOpensTheMainWindow()
        IO.File.Delete(IO.Path.Combine(Ui.WorkDir, "key.key"))
        Dim p = Start("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Spec.exe") & """")
        Try
            Assert.True(Shows(" - ()"""), "the main window did not open")
            Thread.Sleep(3000)
            Assert.False(p.HasExited, "the program ended on its own")
        Finally
            If Not p.HasExited Then p.Kill()
        End Try
    End Sub

    ''' <summary>The key check at start, with key.key naming the refusing key server (refusing) or an
    ''' address where nothing answers (no network): the message "Ключ не обнаружен…" or "Ошибка
    ''' подключения к интернету…" (both titled "Проверка ключа"; their text can't be read from outside
    ''' the program), answered Yes, opens the main window without a key; answered No, ends the program.
    ''' A window manager makes keyhttp the active window, as on a desktop, which starts the check.</summary>
    <Theory>
    <InlineData(True, "Yes")>
    <InlineData(True, "No")>
    <InlineData(False, "Yes")>
    <InlineData(False, "No")>
    Public Sub KeyCheckAtStart(ByVal refusing As Boolean, ByVal answer As String)
        Dim port = LicenceTests.FreePort()
        Dim srv = If(refusing, New KeyServer(port), Nothing)
        IO.Directory.CreateDirectory(Ui.WorkDir)
        IO.File.WriteAllText(IO.Path.Combine(Ui.WorkDir, "key.key"), String.Concat(("http://127.0.0.1:" & port & "/").Select(Function(c) Format(AscW(c), "000"))) & vbCrLf)
        Dim wm = WindowManager()
        Dim p = Start("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Spec.exe") & """")
        Try
            Assert.True(Shows("""Проверка ключа"""), "no key check message")
            Start("xdotool", "search --name ^" & answer & "$ mousemove --window %1 5 5 click 1").WaitForExit()
            If answer = "Yes" Then
                Assert.True(Shows(" - ()"""), "the main window did not open")
                Assert.False(p.HasExited, "the program ended")
            Else
                Assert.True(p.WaitForExit(30000), "the program did not end")
            End If
        Finally
            If Not p.HasExited Then p.Kill()
            ' The window manager is gone before the next test starts one: two at once make the second quit.
            If Not wm.HasExited Then wm.Kill()
            wm.WaitForExit()
            If srv IsNot Nothing Then srv.Dispose()
        End Try
    End Sub

    ''' <summary>evilwm, started again while it quits at once: the X server may still hold the last
    ''' test's killed one, and a second window manager finds the root window taken.</summary>
    Private Shared Function WindowManager() As Process
        For i = 1 To 10
            WindowManager = Start("evilwm", "-fn fixed")
            If Not WindowManager.WaitForExit(1000) Then Exit For
        Next
    End Function

    Friend Shared Function Start(ByVal file As String, ByVal args As String, Optional ByVal output As Boolean = False) As Process
        Return Process.Start(New ProcessStartInfo(file, args) With {.UseShellExecute = False, .RedirectStandardOutput = output})
    End Function

    ''' <summary>True once a window whose name holds text is on the screen (30 s at most).</summary>
    Private Shared Function Shows(ByVal text As String) As Boolean
        For i = 1 To 60
            Thread.Sleep(500)
            If Start("xwininfo", "-root -tree", True).StandardOutput.ReadToEnd().Contains(text) Then Return True
        Next
        Return False
    End Function
End Class
