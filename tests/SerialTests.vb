Imports nornenor.My

''' <summary>The jobs that talk to the controller, with the test playing it over a serial line.</summary>
Public Class SerialTests

    <Fact>
    Sub CommPortOpensTheChosenPortAndWarnsWhenNoneIsChosen()
        Using line As New Line()
            Ui.Run(
                Sub()
                    Dim form = Ui.Main()
                    form.mnuPort.PerformClick()
                    Dim setup = MyProject.Forms.frmSetupPort
                    ' The setup form lists the /dev/ttyS link that Line made.
                    Assert.Contains(line.Name, setup.CboPort.Items.Cast(Of String)())
                    setup.CboPort.SelectedItem = line.Name
                    setup.CmdExit.PerformClick()
                    ' OK disposes the setup form and leaves Comm1 open on that port at 57600 baud,
                    ' with RTS raised.
                    Assert.True(setup.IsDisposed)
                    Assert.True(form.Comm1.IsOpen)
                    Assert.Equal(line.Name, form.Comm1.PortName)
                    Assert.Equal(57600, form.Comm1.BaudRate)
                    Assert.True(form.Comm1.RtsEnable)

                    ' A second OK, from a fresh setup form while Comm1 is still open, gives
                    ' caption "Error" and the message "Unable to open" followed by the port name.
                    ' The form is still disposed.
                    form.mnuPort.PerformClick()
                    setup = MyProject.Forms.frmSetupPort
                    Assert.Equal("Error: Unable to open " & line.Name, Ui.Answer(AddressOf setup.CmdExit.PerformClick, ""))
                    Assert.True(setup.IsDisposed)
                End Sub)
        End Using
    End Sub

    <Fact>
    Sub GetStatusTicksTheBoxesOfTheReply()
        Using line As New Line()
            Ui.Run(
                Sub()
                    Dim form = Ui.Main()
                    line.Connect(form)
                    form.CmdStatus.PerformClick()
                    Assert.Equal("@01 STAT", line.Receive())
                    ' Motor 1 moving, motor 2 forward, motor 4 at a limit switch.
                    line.Send("#01 " & (1 + 32 + 2048) & vbCr)
                    ' The wait is on Limit4 and the other boxes are read after it. Of the twelve
                    ' boxes, 2081 ticks only Move1 (1), Dirn2 (32) and Limit4 (2048).
                    Ui.WaitFor(Function() form.ChkLimit4.Checked)
                    Assert.Equal({True, False, False, False}, {form.ChkMove1.Checked, form.ChkMove2.Checked, form.ChkMove3.Checked, form.ChkMove4.Checked})
                    Assert.Equal({False, True, False, False}, {form.ChkDirn1.Checked, form.ChkDirn2.Checked, form.ChkDirn3.Checked, form.ChkDirn4.Checked})
                    Assert.Equal({False, False, False, True}, {form.ChkLimit1.Checked, form.ChkLimit2.Checked, form.ChkLimit3.Checked, form.ChkLimit4.Checked})
                End Sub)
        End Using
    End Sub

    <Fact>
    Sub GetPositionFillsThePositionBoxesOnceThePortIsOpen()
        Using line As New Line()
            Ui.Run(
                Sub()
                    Dim form = Ui.Main()
                    ' Before the port is open, Get Position raises the connection dialog. No
                    ' request reaches the line, as the first Receive below shows.
                    Assert.Equal("NO SERIAL CONNECTION: Configure Comm Port", Ui.Answer(AddressOf form.GetPosition.PerformClick, ""))
                    line.Connect(form)
                    form.GetPosition.PerformClick()
                    Assert.Equal("@01 PSTT", line.Receive())
                    line.Send("#01 100 -200 300 400" & vbCr)
                    ' The four numbers of "#01 100 -200 300 400" fill the four boxes in order,
                    ' with the minus sign kept. The fourth box is waited for and the others are
                    ' read after it.
                    Ui.WaitFor(Function() form.TxtPosition4.Text = "400")
                    Assert.Equal({"100", "-200", "300"}, {form.TxtPosition1.Text, form.TxtPosition2.Text, form.TxtPosition3.Text})
                End Sub)
        End Using
    End Sub

    <Fact>
    Sub RepliesAreJoinedAcrossReadsAndOtherLinesAreNotDecoded()
        Using line As New Line()
            Ui.Run(
                Sub()
                    Dim form = Ui.Main()
                    line.Connect(form)
                    form.GetPosition.PerformClick()
                    ' Discards the PSTT request so that the replies below are read on their own.
                    line.Receive()
                    line.Send("ERR 1 2 3 4" & vbCr)
                    Ui.WaitFor(Function() form.TxtIn.Text = "ERR 1 2 3 4")
                    ' A reply that does not start with "#01" is shown in TxtIn but fills no
                    ' position box.
                    Assert.Equal("", form.TxtPosition1.Text)
                    ' "#01 1" is sent without an end of line. Waiting until the port's buffer is
                    ' empty makes the program read this part alone, before the rest arrives.
                    line.Send("#01 1")
                    Threading.Thread.Sleep(100)
                    Ui.WaitFor(Function() form.Comm1.BytesToRead = 0)
                    ' The rest, "0 20 30 40" with CR LF, must be joined onto the held "#01 1".
                    ' TxtIn then shows one line, and position 1 reads 10, not 1.
                    line.Send("0 20 30 40" & vbCrLf)
                    Ui.WaitFor(Function() form.TxtIn.Text = "#01 10 20 30 40")
                    Assert.Equal({"10", "20", "30", "40"}, {form.TxtPosition1.Text, form.TxtPosition2.Text, form.TxtPosition3.Text, form.TxtPosition4.Text})
                End Sub)
        End Using
    End Sub

End Class
