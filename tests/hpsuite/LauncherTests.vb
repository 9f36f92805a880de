Imports System.Diagnostics

' 001 (hpsuite.exe): each button starts its quote program from the launcher's folder and ends the
' launcher, so the launcher runs as a child process on the test's display and its button is
' pressed with xdotool.
Public Class LauncherTests

    Private Shared Function Run(ByVal program As String, ByVal arguments As String) As Integer
        Dim p = Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False})
        p.WaitForExit()
        Return p.ExitCode
    End Function

    <Theory>
    <InlineData("Angebot einer Wohnungsl", "p-luft.exe")>
    <InlineData("Angebot einer Abgasanlage", "rennelia-kiss-2010.exe")>
    Public Sub A_button_starts_its_quote_program_and_ends_the_launcher(ByVal button As String, ByVal program As String)
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Dim launcher = Process.Start(New ProcessStartInfo("mono", "hpsuite.exe") With {.UseShellExecute = False, .WorkingDirectory = folder})
        Try
            Assert.Equal(0, Run("xdotool", "search --sync --onlyvisible --name """ & button & """ sleep 2 mousemove --window %1 10 10 click 1"))
            Assert.True(launcher.WaitForExit(30000))
            Dim started = False
            For i = 1 To 60
                started = Run("pgrep", "-f " & program) = 0
                If started Then Exit For
                Threading.Thread.Sleep(500)
            Next
            Assert.True(started)
        Finally
            If Not launcher.HasExited Then launcher.Kill()
            Run("pkill", "-f " & program)
        End Try
    End Sub
End Class
