''' <summary>
''' Fills the port list on load; on exit, reopens MainFrm.Comm1 on the chosen port at 57600 baud
''' with RTS raised, and reports any failure in a message box.
''' </summary>
Friend Class frmSetupPort
	
	Private Sub CmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.Click

        On Error GoTo bye

        ' The port must be closed first, because PortName cannot change while it is open.
        If MainFrm.Comm1.IsOpen Then MainFrm.Comm1.Close()

        MainFrm.Comm1.PortName = CStr(CboPort.SelectedItem)

        MainFrm.Comm1.BaudRate = 57600

        MainFrm.Comm1.RtsEnable = True

        MainFrm.Comm1.Open()
        Me.Close()
       
        Exit Sub

bye:
        ' If the PortName assignment itself failed, this names the previous port.
        MsgBox("Unable to open " & MainFrm.Comm1.PortName, , "Error")
       
        Me.Close()

    End Sub
	
    Private Sub frmSetupPort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.CboPort.Items.Clear()
        Me.CboPort.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames)
    End Sub

End Class
