Imports System.Diagnostics
Imports System.IO

Public Class ConsoleProgramTests

    <Fact>
    Public Sub App_PrintsTheSampleDateString()
        Dim start As New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "App.exe")) With {
            .UseShellExecute = False,
            .RedirectStandardOutput = True
        }
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        Using program = Process.Start(start)
            Dim output = program.StandardOutput.ReadToEnd()
            Assert.True(program.WaitForExit(30000))
            Assert.Contains("Completion Code              : 0" & vbLf, output)
            Assert.Contains("Return String                : New Date: " & Date.Today.AddDays(10).ToString("yyyy-MM-dd"), output)
        End Using
    End Sub
End Class
