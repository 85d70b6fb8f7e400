''' <summary>Run, with the test playing the controller over a serial line.</summary>
Public Class RunTests

    ''' <summary>Answers each line as the controller does: "#01", and "!01" once a move ends.</summary>
    Private Shared Sub Acknowledge(line As Line, sent As String)
        ' Every line gets "#01" at once. For AMOV and RMOV the program must then stay silent for
        ' 300 ms, apart from the LF that ends the line already read, before "!01" reports the move
        ' done.
        line.Send("#01" & vbCr)
        If sent.Contains("AMOV") OrElse sent.Contains("RMOV") Then
            Assert.True(line.Quiet(300), "a line went out before the move ended")
            line.Send("!01" & vbCr)
        End If
    End Sub

    <Fact>
    Sub RunSendsTheProgramAsOftenAsRepeatSequenceSaysThenNothing()
        Using line As New Line()
            Ui.Run(
                Sub()
                    Dim form = Ui.Main()
                    form.LoadTestRoutineToolStripMenuItem.PerformClick()
                    ' With no port open, Run raises only the connection dialog.
                    Assert.Equal("NO SERIAL CONNECTION: Configure Comm Port", Ui.Answer(AddressOf form.CmdRun.PerformClick, ""))
                    line.Connect(form)
                    form.TxtRepeats.Text = "2"
                    form.CmdRun.PerformClick()
                    Dim routine = {"@01 REL1 1", "@01 REL2 1", "@01 REL1 0", "@01 REL2 0", "@01 AMOV 1000 1000 1000 1000", "@01 PSTT ", "@01 RMOV -1000 -1000 -1000 -1000", "@01 PSTT "}
                    ' A repeat count of 2 sends the eight routine lines twice, 16 lines in all.
                    ' Each line is answered before the next one is expected.
                    For Each expected In routine.Concat(routine)
                        Dim sent = line.Receive()
                        Assert.Equal(expected, sent)
                        Acknowledge(line, sent)
                    Next
                    Ui.WaitFor(Function() form.Line10.Text = "30")
                    Ui.WaitFor(Function() form.Line1.Text = "1")
                    Assert.True(line.Quiet(500))
                    Assert.Equal("8", form.TxtStep.Text.Trim())
                End Sub)
        End Using
    End Sub

    <Fact>
    Sub RunSendsTheLastLineOfTheLastPage()
        Using line As New Line()
            Ui.Run(
                Sub()
                    Dim form = Ui.Main()
                    line.Connect(form)
                    form.CboMotor1.Text = "@01"
                    form.CboCmd1.Text = "STAT"
                    form.CmdNext.PerformClick()
                    form.CboMotor5.Text = "@02"
                    form.CboCmd5.Text = "PSTT"
                    form.CmdNext.PerformClick()
                    form.CboMotor10.Text = "@03"
                    form.CboCmd10.Text = "STAT"
                    form.CmdPrev.PerformClick()
                    form.CmdPrev.PerformClick()
                    form.CmdRun.PerformClick()
                    For Each expected In {"@01 STAT ", "@02 PSTT ", "@03 STAT "}
                        Assert.Equal(expected, line.Receive())
                        Acknowledge(line, expected)
                    Next
                    Ui.WaitFor(Function() form.Line1.Text = "1")
                    Assert.True(line.Quiet(500))
                End Sub)
        End Using
    End Sub

    <Fact>
    Sub StopEndsARun()
        Using line As New Line()
            Ui.Run(
                Sub()
                    Dim form = Ui.Main()
                    form.LoadTestRoutineToolStripMenuItem.PerformClick()
                    line.Connect(form)
                    form.CmdRun.PerformClick()
                    ' The first line is acknowledged, and the second is left waiting for its reply
                    ' when Stop is clicked.
                    Acknowledge(line, line.Receive())
                    Assert.Equal("@01 REL2 1", line.Receive())
                    form.CmdStop.PerformClick()
                    ' Stop sends STOP to every address from @01 to @16 in order, before anything
                    ' else goes out.
                    For address = 1 To 16
                        Assert.Equal(String.Format("@{0:00} STOP", address), line.Receive())
                    Next
                    ' The late reply to the interrupted line must not start the next line.
                    Acknowledge(line, "@01 REL2 1")
                    Assert.True(line.Quiet(500))
                End Sub)
        End Using
    End Sub

End Class
