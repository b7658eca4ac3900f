''' <summary>Start programu a jeho konec tlačítkem KONEC.</summary>
Public Class StartTest

    <Fact>
    Public Sub Start_ZobraziForm1SHlavnimMenuJakoMdiOknem()
        Dim stav As String = NaUI(Function()
                                      Dim hlavni As Form = Global.Sklad.My.MyProject.Application.ApplicationContext.MainForm
                                      ' Booleans join as "True"/"False", so the five checks become
                                      ' one string and a failure shows every value at once.
                                      Return String.Join(";", TypeOf hlavni Is Global.Sklad.Form1, hlavni.IsMdiContainer, hlavni.Text, Menu().MdiParent Is hlavni, Menu().Visible)
                                  End Function)
        Assert.Equal("True;True;Sklad materiálu;True;True", stav)
    End Sub

    ''' <summary>
    ''' KONEC ukončí celý proces (End), proto se zkouší na programu spuštěném zvlášť; na tlačítko se
    ''' klikne myší přes xdotool jako uživatel.
    ''' </summary>
    <Fact>
    Public Sub Konec_UkonciProgram()
        ' Snapshots the windows that already exist, so only windows opened by the newly started
        ' program are picked out later.
        Dim predtim As List(Of String) = Okna("^KONEC$"), oknaPredtim As List(Of String) = Okna("^Sklad.mat")
        ' The path is quoted so a base directory with spaces still reaches mono as one argument.
        Dim start As New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Sklad.exe") & """") With {.UseShellExecute = False}
        Using program As Process = Process.Start(start)
            Dim tlacitko As String = Nothing
            Dim konec As Date = Date.Now.AddSeconds(60)
            ' Polls every 200 ms for up to 60 seconds, and stops early if the program exits before
            ' its KONEC window appears.
            While tlacitko Is Nothing AndAlso Date.Now < konec AndAlso Not program.HasExited
                Threading.Thread.Sleep(200)
                tlacitko = Okna("^KONEC$").Except(predtim).FirstOrDefault()
            End While
            Assert.NotNull(tlacitko)
            ' Okno programu musí být nahoře, nad okny programu, ve kterém běží testy.
            Threading.Thread.Sleep(1000)
            ' Raises the program's new main window, the one missing from the earlier snapshot.
            Xdotool("windowraise " & Okna("^Sklad.mat").Except(oknaPredtim).First())
            Xdotool("mousemove --window " & tlacitko & " 10 10 click 1")
            Dim skoncil As Boolean = program.WaitForExit(30000)
            ' A hung program is killed before the assertion fails, so it does not outlive the
            ' test.
            If Not skoncil Then program.Kill()
            Assert.True(skoncil)
            Assert.Equal(0, program.ExitCode)
        End Using
    End Sub

    Private Shared Function Okna(nazev As String) As List(Of String)
        ' xdotool prints one window id per line and the name is a regular expression; empty output
        ' yields an empty list.
        Return Xdotool("search --onlyvisible --name " & nazev).Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).ToList()
    End Function

    Private Shared Function Xdotool(argumenty As String) As String
        Using proces As Process = Process.Start(New ProcessStartInfo("xdotool", argumenty) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' Output is read fully before WaitForExit, so a full pipe cannot block both processes.
            Dim vystup As String = proces.StandardOutput.ReadToEnd()
            proces.WaitForExit()
            Return vystup
        End Using
    End Function
End Class
