''' <summary>
''' The program as the user starts it.
''' </summary>
Public Class Test_Start
    Inherits Falcon_Test

    <Fact>
    Public Sub The_Program_Starts_On_The_Vehicle_Form()
        ' The executable is looked for beside the test assembly, so it must be copied to the
        ' folder the tests run from.
        Dim lstr_Exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FalconVei.exe")
        ' The path is wrapped in quotes so that a base directory containing spaces reaches mono as
        ' one argument.
        Using lprc = Process.Start(New ProcessStartInfo("mono", """" & lstr_Exe & """") With {.UseShellExecute = False})
            Try
                ' With --sync, xdotool waits until a window whose whole name matches the anchored
                ' pattern exists and then prints its id.
                Using lxdo = Process.Start(New ProcessStartInfo("xdotool", "search --sync --name ""^Cadastro de Ve.+culo$""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    ' The wait is capped at 60000 ms, so a window that never appears fails the
                    ' test instead of hanging it.
                    Assert.True(lxdo.WaitForExit(60000))
                    Assert.NotEmpty(lxdo.StandardOutput.ReadToEnd.Trim)
                End Using
                ' The window alone is not enough: the program must still be running once it is
                ' found.
                Assert.False(lprc.HasExited)
            Finally
                ' Kill runs in Finally so the program is ended even when an assertion fails.
                lprc.Kill()
            End Try
        End Using
    End Sub

End Class
