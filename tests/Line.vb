Imports System.IO
Imports System.IO.Ports
Imports nornenor.My

''' <summary>
''' A serial line for one test: a pair of pseudo-terminals (socat), one end linked at a free
''' /dev/ttyS name for the program, the other opened here, where the test plays the controller.
''' Needs stubs/modemlines.so preloaded, as the README's test command does.
''' </summary>
Class Line
    Implements IDisposable

    ReadOnly Property Name As String
    Private ReadOnly socat As Process
    Private ReadOnly far As SerialPort
    Private ReadOnly farName As String

    Sub New()
        Dim n = 10
        Do While Directory.GetFiles("/dev", "ttyS" & n).Length > 0
            n += 1
        Loop
        Name = "/dev/ttyS" & n
        farName = Path.Combine(Path.GetTempPath(), "nornenor-test" & Guid.NewGuid().ToString("N"))
        socat = Process.Start(New ProcessStartInfo("socat", $"pty,raw,echo=0,link={Name} pty,raw,echo=0,link={farName}") With {.UseShellExecute = False})
        Dim deadline = DateTime.Now.AddSeconds(5)
        Do Until File.Exists(Name) AndAlso File.Exists(farName)
            If DateTime.Now > deadline Then Throw New TimeoutException("socat made no pseudo-terminals")
            Threading.Thread.Sleep(20)
        Loop
        far = New SerialPort(farName, 57600)
        far.Open()
    End Sub

    ''' <summary>Opens the line as a user does: Setup > Comm Port, the port chosen, OK.</summary>
    Sub Connect(form As MainFrm)
        form.mnuPort.PerformClick()
        Dim setup = MyProject.Forms.frmSetupPort
        setup.CboPort.SelectedItem = Name
        setup.CmdExit.PerformClick()
    End Sub

    Sub Send(text As String)
        far.Write(text)
    End Sub

    ''' <summary>The next line that the program sends, without its CR or LF; the form's timers run meanwhile.</summary>
    Function Receive() As String
        Dim text = ""
        Ui.WaitFor(
            Function()
                Do While far.BytesToRead > 0
                    Dim ch = Chr(far.ReadChar())
                    If ch = vbCr Then Return True
                    If ch <> vbLf Then text &= ch
                Loop
                Return False
            End Function)
        Return text
    End Function

    ''' <summary>True when no more than the LF of a line already read arrives within the given time.</summary>
    Function Quiet(milliseconds As Integer) As Boolean
        Dim deadline = DateTime.Now.AddMilliseconds(milliseconds)
        Do While DateTime.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return far.BytesToRead = 0 OrElse far.ReadExisting().Replace(vbLf, "") = ""
    End Function

    Sub Dispose() Implements IDisposable.Dispose
        far.Close()
        socat.Kill()
        socat.WaitForExit()
        ' socat, killed, leaves its links behind.
        File.Delete(Name)
        File.Delete(farName)
    End Sub

End Class
