''' <summary>
''' The program started as its users start it stops at the licence check, which refuses, puts
''' the hardware code on the clipboard and ends the program once its message is answered.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartStopsAtTheLicenceMessageAndEndsWhenItIsAnswered()
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PoomsaeCheckin.exe")
        Dim start As New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False}
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        Ui.Run(Sub()
                   Dim expected = Poomsae_Checkin.GetHardwareCode()
                   Clipboard.SetText("empty")
                   Using program = Process.Start(start)
                       Dim code = ""
                       Dim until = DateTime.Now.AddSeconds(30)
                       Do While code <> expected And DateTime.Now < until
                           Pump(500)
                           code = Clipboard.GetText()
                       Loop
                       Assert.Equal(expected, code)
                       Pump(1000)
                       Assert.False(program.HasExited)
                       Process.Start("xdotool", "key Return").WaitForExit()
                       Assert.True(program.WaitForExit(15000))
                   End Using
               End Sub)
    End Sub

End Class
