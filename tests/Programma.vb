''' <summary>
''' The program started from its output folder as its user starts it, clicked with xdotool.
''' </summary>
Friend Class Programma
    Implements IDisposable

    Private ReadOnly Processo As Process

    Public Sub New()
        Processo = Process.Start(New ProcessStartInfo("mono", "Semafori.exe") With {
            .UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory})
    End Sub

    ''' <summary>
    ''' Clicks the middle of a rectangle of the window with that title, once it is shown.
    ''' </summary>
    Public Sub Clicca(ByVal titolo As String, ByVal r As Rectangle)
        Dim xdotool As Process = Process.Start(New ProcessStartInfo("xdotool",
            $"search --sync --onlyvisible --name ""^{titolo}$"" mousemove --window %1 {r.X + r.Width \ 2} {r.Y + r.Height \ 2} click 1") With {.UseShellExecute = False})
        If Not xdotool.WaitForExit(30000) Then xdotool.Kill()
        Assert.Equal(0, xdotool.ExitCode)
    End Sub

    ''' <summary>
    ''' Whether the program has ended. Only the exit counts: under Mono, End called inside the error
    ''' box's modal loop can die in a form's finalizer on the way out, with a non-zero exit code.
    ''' </summary>
    Public Function Finito() As Boolean
        Return Processo.WaitForExit(15000)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Processo.HasExited Then Processo.Kill()
    End Sub
End Class
