Imports System.IO
Imports nornenor.My

''' <summary>The jobs that need no serial line, through MainFrm's default instance.</summary>
Public Class ProgramTests

    ''' <summary>
    ''' Reads row n of the visible page as its label, motor, command and parameter joined by single
    ''' spaces. An empty row on the second page reads "11" followed by three spaces, so each
    ''' assertion can compare a whole row in one string.
    ''' </summary>
    Private Shared Function Row(form As MainFrm, n As Integer) As String
        Dim box = form.ProgramBox.Controls
        Return box("Line" & n).Text & " " & box("CboMotor" & n).Text & " " & box("CboCmd" & n).Text & " " & box("TxtParam" & n).Text
    End Function

    ''' <summary>
    ''' Fills row n of the visible page through its controls by name. The label is left alone, since
    ''' the tests expect it to follow the page shown rather than the data typed.
    ''' </summary>
    Private Shared Sub SetRow(form As MainFrm, n As Integer, motor As String, command As String, param As String)
        Dim box = form.ProgramBox.Controls
        box("CboMotor" & n).Text = motor
        box("CboCmd" & n).Text = command
        box("TxtParam" & n).Text = param
    End Sub

    <Fact>
    Sub StartOpensTheMainWindowWithFilledListsAndThePortClosed()
        ' Starts the program through its own application entry instead of Ui.Main, so the timer
        ' below observes the main window. Run returns only when that window closes, which the tick
        ' does after reading its state.
        Ui.Run(
            Sub()
                Dim commands = -1, motors = -1, shown = False, open = True
                Dim check As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler check.Tick,
                    Sub()
                        Dim form = MyProject.Forms.MainFrm
                        ' Ticks before the window is shown are skipped, so the counts and the port
                        ' state are read from the window as the user first sees it.
                        If Not form.Visible Then Return
                        check.Stop()
                        shown = MyProject.Application.OpenForms(0) Is form
                        commands = form.CboCmd10.Items.Count
                        motors = form.CboMotor1.Items.Count
                        open = form.Comm1.IsOpen
                        form.Close()
                    End Sub
                check.Start()
                MyProject.Application.Run(New String() {})
                Assert.True(shown)
                Assert.Equal(20, commands)
                Assert.Equal(5, motors)
                Assert.False(open)
            End Sub)
    End Sub

    <Fact>
    Sub NextAndPreviousKeepEachPageAndStopAtTheEnds()
        Ui.Run(
            Sub()
                Dim form = Ui.Main()
                SetRow(form, 1, "@01", "STAT", "")
                ' Row 1 on page 2 reads label 11 and is blank, so Next shows a page of its own
                ' rather than carrying the row along.
                form.CmdNext.PerformClick()
                Assert.Equal("11   ", Row(form, 1))
                SetRow(form, 1, "@02", "PSTT", "")
                form.CmdNext.PerformClick()
                SetRow(form, 10, "@03", "RMOV", "5")
                ' On the third page Next raises a dialog with caption "ERROR". The empty reply
                ' only accepts it, and row 10 keeps what was typed there.
                Assert.Equal("ERROR: Control is at its limit", Ui.Answer(AddressOf form.CmdNext.PerformClick, ""))
                Assert.Equal("30 @03 RMOV 5", Row(form, 10))
                form.CmdPrev.PerformClick()
                Assert.Equal("11 @02 PSTT ", Row(form, 1))
                form.CmdPrev.PerformClick()
                ' Going back shows each earlier page with the rows typed on it, and Prev from page
                ' 1 raises the same limit dialog.
                Assert.Equal("1 @01 STAT ", Row(form, 1))
                Assert.Equal("ERROR: Control is at its limit", Ui.Answer(AddressOf form.CmdPrev.PerformClick, ""))
                form.CmdNext.PerformClick()
                form.CmdNext.PerformClick()
                Assert.Equal("30 @03 RMOV 5", Row(form, 10))
            End Sub)
    End Sub

    <Fact>
    Sub InsertAndDeleteMoveTheLinesBelow()
        Ui.Run(
            Sub()
                Dim form = Ui.Main()
                SetRow(form, 1, "@01", "REL1", "1")
                SetRow(form, 2, "@01", "REL2", "1")
                SetRow(form, 10, "@01", "STAT", "")
                Ui.Answer(AddressOf form.CmdInsert.PerformClick, "2")
                Assert.Equal("1 @01 REL1 1", Row(form, 1))
                Assert.Equal("2   ", Row(form, 2))
                Assert.Equal("3 @01 REL2 1", Row(form, 3))
                form.CmdNext.PerformClick()
                Assert.Equal("11 @01 STAT ", Row(form, 1))
                form.CmdPrev.PerformClick()
                Ui.Answer(AddressOf form.CmdDelete.PerformClick, "1")
                Assert.Equal("1   ", Row(form, 1))
                Assert.Equal("2 @01 REL2 1", Row(form, 2))
                Assert.Equal("10 @01 STAT ", Row(form, 10))
                ' A cancelled or non-numeric answer moves nothing.
                Ui.Answer(AddressOf form.CmdInsert.PerformClick, Nothing)
                Ui.Answer(AddressOf form.CmdDelete.PerformClick, "two")
                Assert.Equal("2 @01 REL2 1", Row(form, 2))
                Assert.Equal("10 @01 STAT ", Row(form, 10))
            End Sub)
    End Sub

    <Fact>
    Sub NewClearsTheProgramLines()
        Ui.Run(
            Sub()
                Dim form = Ui.Main()
                SetRow(form, 1, "@01", "REL1", "1")
                form.CmdNext.PerformClick()
                SetRow(form, 5, "@02", "AMOV", "10")
                ' New is clicked with page 2 shown, and that page stays shown. Row 5 is blank
                ' under label 15, and page 1 is blank as well.
                form.NewToolStripMenuItem.PerformClick()
                Assert.Equal("15   ", Row(form, 5))
                form.CmdPrev.PerformClick()
                Assert.Equal("1   ", Row(form, 1))
            End Sub)
    End Sub

    <Fact>
    Sub SaveAsThenOpenBringsBackAllThreePages()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".SUF")
        Ui.Run(
            Sub()
                Dim form = Ui.Main()
                ' Save stays disabled until Save As has taken a path; the wait after Save As
                ' checks that it then becomes enabled.
                Ui.WaitFor(Function() Not form.SaveToolStripMenuItem.Enabled)
                SetRow(form, 1, "@01", "REL1", "1")
                form.CmdNext.PerformClick()
                SetRow(form, 2, "@02", "AMOV", "10 20")
                form.CmdNext.PerformClick()
                SetRow(form, 10, "@04", "STAT", "")
                Ui.Answer(AddressOf form.SaveAsToolStripMenuItem.PerformClick, path)
                Ui.WaitFor(Function() form.SaveToolStripMenuItem.Enabled)
                SetRow(form, 9, "@03", "PSTT", "")
                ' Save writes to the path that Save As chose, and it includes row 9, which was
                ' typed after Save As, as the Open below shows.
                form.SaveToolStripMenuItem.PerformClick()
                ' New leaves page 3 shown, so two Prev clicks return to page 1 before the file is
                ' opened.
                form.NewToolStripMenuItem.PerformClick()
                form.CmdPrev.PerformClick()
                form.CmdPrev.PerformClick()
                Ui.Answer(AddressOf form.OpenToolStripMenuItem.PerformClick, path)
                Assert.Equal("1 @01 REL1 1", Row(form, 1))
                form.CmdNext.PerformClick()
                Assert.Equal("12 @02 AMOV 10 20", Row(form, 2))
                form.CmdNext.PerformClick()
                Assert.Equal("29 @03 PSTT ", Row(form, 9))
                Assert.Equal("30 @04 STAT ", Row(form, 10))
                ' A cancelled dialog leaves the program, and the file that Save writes, as they were.
                Ui.Answer(AddressOf form.OpenToolStripMenuItem.PerformClick, Nothing)
                Assert.Equal("30 @04 STAT ", Row(form, 10))
                Assert.True(form.Visible)
                SetRow(form, 10, "@01", "STOP", "")
                form.SaveToolStripMenuItem.PerformClick()
                Ui.Answer(AddressOf form.OpenToolStripMenuItem.PerformClick, path)
                Assert.Equal("30 @01 STOP ", Row(form, 10))
            End Sub)
        IO.File.Delete(path)
    End Sub

    <Fact>
    Sub LoadTestRoutineFillsTheFirstEightLines()
        Ui.Run(
            Sub()
                Dim form = Ui.Main()
                form.LoadTestRoutineToolStripMenuItem.PerformClick()
                Assert.Equal("1 @01 REL1 1", Row(form, 1))
                Assert.Equal("5 @01 AMOV 1000 1000 1000 1000", Row(form, 5))
                Assert.Equal("7 @01 RMOV -1000 -1000 -1000 -1000", Row(form, 7))
                Assert.Equal("8 @01 PSTT ", Row(form, 8))
                Assert.Equal("9   ", Row(form, 9))
            End Sub)
    End Sub

    <Fact>
    Sub ExitClosesTheProgram()
        Ui.Run(
            Sub()
                ' Like the first test, this runs the program through its application entry. Exit
                ' must end Application.Run with no form left open, or this call would not return.
                Dim go As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler go.Tick,
                    Sub()
                        If Not MyProject.Forms.MainFrm.Visible Then Return
                        go.Stop()
                        MyProject.Forms.MainFrm.ExitToolStripMenuItem.PerformClick()
                    End Sub
                go.Start()
                MyProject.Application.Run(New String() {})
                Assert.Equal(0, Application.OpenForms.Count)
            End Sub)
    End Sub

End Class
