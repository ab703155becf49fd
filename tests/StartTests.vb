<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub ProgramOpensItsWindowAndStaysOpen()
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WindowsApplication1.exe")
        ' Runs the built executable under mono; still running after five seconds means startup
        ' neither failed nor exited.
        Dim program = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
        Try
            Threading.Thread.Sleep(5000)
            Assert.False(program.HasExited)
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub
End Class
