Imports System.Diagnostics

' 001 (hpsuite.exe): each button starts its quote program from the launcher's folder and ends the
' launcher, so the launcher runs as a child process on the test's display, started the README's way
' (its folder on LD_LIBRARY_PATH), and its button is pressed with xdotool.
Public Class LauncherTests

    Private Shared Function Run(ByVal program As String, ByVal arguments As String) As Integer
        Dim p = Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False})
        p.WaitForExit()
        Return p.ExitCode
    End Function

    ' On the way to its main window p-luft shows the price age message (OK is pressed) and
    ' rennelia-kiss-2010 its splash at the top left (clicked).
    <Theory>
    <InlineData("Angebot einer Wohnungsl", "p-luft.exe", "search --onlyvisible --name ^OK$ mousemove --window %1 5 5 click 1", "Angebotssoftware WAC")>
    <InlineData("Angebot einer Abgasanlage", "rennelia-kiss-2010.exe", "mousemove 100 100 click 1", "Kalk.")>
    Public Sub A_button_starts_its_quote_program_whose_window_comes_up_and_stays(ByVal button As String, ByVal program As String, ByVal onTheWay As String, ByVal window As String)
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Dim start As New ProcessStartInfo("mono", "hpsuite.exe") With {.UseShellExecute = False, .WorkingDirectory = folder}
        start.EnvironmentVariables("LD_LIBRARY_PATH") = folder
        Dim launcher = Process.Start(start)
        Try
            Assert.Equal(0, Run("xdotool", "search --sync --onlyvisible --name """ & button & """ sleep 2 mousemove --window %1 10 10 click 1"))
            Assert.True(launcher.WaitForExit(30000))
            Dim shown = False
            For i = 1 To 60
                shown = Run("xdotool", "search --onlyvisible --name """ & window & """") = 0
                If shown Then Exit For
                Run("xdotool", onTheWay)
                Threading.Thread.Sleep(500)
            Next
            Assert.True(shown)
            Threading.Thread.Sleep(2000)
            Assert.Equal(0, Run("pgrep", "-f " & program))
        Finally
            If Not launcher.HasExited Then launcher.Kill()
            Run("pkill", "-f " & program)
        End Try
    End Sub
End Class
