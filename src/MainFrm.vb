' Runs a serial stepper-motor control form: CmdRun_Click checks that Comm1 is open and resets the
' shared run state, Comm1_OnComm assembles reply lines from the port on the UI thread, and a line
' starting with "#" goes to DecodeResponse. DecodeResponse decides how to read that line from
' sCmd, the last command name, and shows the results in check boxes or position text boxes.
' sResponse, sFirstResponse, sLastResponse, sCmd, StepperNo and sS1 to sS4 are state shared
' between these methods.
Partial Friend Class MainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ten rows of command controls, numbered 1 to 10: each row has a Line label, a motor combo
    ''' box, a command combo box and a parameter text box.
    ''' </summary>
    Public WithEvents Line1 As Label
    Public WithEvents CboMotor10 As ComboBox
    Public WithEvents TxtParam10 As TextBox
    Public WithEvents CboCmd10 As ComboBox
    Public WithEvents CboMotor9 As ComboBox
    Public WithEvents TxtParam9 As TextBox
    Public WithEvents CboCmd9 As ComboBox
    Public WithEvents CboMotor8 As ComboBox
    Public WithEvents TxtParam8 As TextBox
    Public WithEvents CboCmd8 As ComboBox
    Public WithEvents CboMotor7 As ComboBox
    Public WithEvents TxtParam7 As TextBox
    Public WithEvents CboCmd7 As ComboBox
    Public WithEvents CboMotor6 As ComboBox
    Public WithEvents TxtParam6 As TextBox
    Public WithEvents CboCmd6 As ComboBox
    Public WithEvents CboMotor5 As ComboBox
    Public WithEvents TxtParam5 As TextBox
    Public WithEvents CboCmd5 As ComboBox
    Public WithEvents CboMotor4 As ComboBox
    Public WithEvents CboMotor3 As ComboBox
    Public WithEvents CboMotor2 As ComboBox
    Public WithEvents CboMotor1 As ComboBox
    Public WithEvents CboCmd4 As ComboBox
    Public WithEvents CboCmd3 As ComboBox
    Public WithEvents CboCmd2 As ComboBox
    Public WithEvents CboCmd1 As ComboBox
    Public WithEvents TxtParam4 As TextBox
    Public WithEvents TxtParam3 As TextBox
    Public WithEvents TxtParam2 As TextBox
    Public WithEvents TxtParam1 As TextBox
    Public WithEvents Line10 As Label
    Public WithEvents Line9 As Label
    Public WithEvents Line8 As Label
    Public WithEvents Line7 As Label
    Public WithEvents Line6 As Label
    Public WithEvents Line5 As Label
    Public WithEvents Line4 As Label
    Public WithEvents Line3 As Label
    Public WithEvents Line2 As Label
    Public WithEvents Label1 As Label
    Public WithEvents Label4 As Label
    Public WithEvents Label7 As Label

    ''' <summary>
    ''' Comm1 is closed before the form, so the port does not stay open after the form has gone.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs)
        Comm1.Close()
        Me.Close()
    End Sub

    Private Sub CmdRun_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CmdRun.Click

        ' A run needs an open port; without one the user only gets a message box and no state
        ' changes.
        If Not (Comm1.IsOpen) Then
            MsgBox("Configure Comm Port", , "NO SERIAL CONNECTION")
        Else
            ' All counters go back to zero and sResponse is emptied, so a partial line from before
            ' is not glued onto the first reply of the new run.
            Repeats = 0
            CommandNo = 0
            bRun = True
            CmdStage = 0
            sResponse = ""
        End If
    End Sub

    ''' <summary>
    ''' DataReceived runs it on a worker thread, so it hands itself on to the UI thread. It assembles
    ''' reply lines one character at a time across calls, because a reply can arrive split over
    ''' several DataReceived events.
    ''' </summary>
    Private Sub Comm1_OnComm(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Comm1.DataReceived
        Dim ch As String

        Dim bytes_waiting As Short
        Dim pos As Short

        ' The form's controls are changed on the UI thread only.
        If InvokeRequired Then
            ' The same handler is queued again on the UI thread with the same arguments, and the
            ' worker thread returns at once without waiting.
            BeginInvoke(New EventHandler(AddressOf Comm1_OnComm), eventSender, eventArgs)
            Exit Sub
        End If

        ' Reads one character per pass until BytesToRead is zero; anything that arrives later is
        ' handled by the next DataReceived event.
        Do
            bytes_waiting = Comm1.BytesToRead

            If bytes_waiting > 0 Then
                ' ReadChar returns an Integer code, which Chr turns back into a one-character
                ' string.
                ch = Chr(Comm1.ReadChar)
                ' the first <crl> is ignored
                If ch <> vbCr And ch <> vbLf Then
                    sResponse = sResponse & ch
                End If

                ' if the last char is CR then
                ' signifies the end of the response
                If ch = vbCr Then
                    TxtIn.Text = sResponse
                    ' InStr gives 1 only when "#" is the first character and 0 when there is none,
                    ' so a "#" later in the line is not treated as a reply head.
                    pos = InStr(sResponse, "#")   ' look for head char '#'
                    If pos = 1 Then
                        sFirstResponse = sResponse
                        ' DecodeResponse reads sResponse itself, so it must run before sResponse
                        ' is cleared below.
                        DecodeResponse()
                    End If
                    pos = InStr(sResponse, "!")
                    If pos = 1 Then
                        ' Lines starting with "!" are kept in sLastResponse but not decoded.
                        sLastResponse = sResponse
                    End If
                    ' Cleared for every completed line, whether or not it was recognised.
                    sResponse = ""
                End If
            End If
        Loop While bytes_waiting > 0
    End Sub

    ''' <summary>
    ''' Does nothing unless sCmd is "STAT" or "PSTT".
    ''' </summary>
    Private Sub DecodeResponse()
        Dim i As Short
        Dim status_bit As Short
        Dim mask As Short
        Dim nums As String
        Dim Counter As Short

        nums = ""

        If sCmd = "STAT" Then
            ' msb is limit 4; next bit is limit 3 etc.
            ' second byte is dirn 4...dirn 1
            ' third byte is move 4 ... move 1
            ' msb is limit 4; next bit is limit 3 etc.
            ' second byte is dirn 4...dirn 1
            ' third byte is move complete 4 ... move completed 1

            nums = Mid(sResponse, 4)
            ' Val reads the number from the fourth character on and skips leading spaces; for " 5"
            ' it gives 5. A value above 32767 does not fit in a Short and throws on assignment.
            i = Val(nums)
            ' mask is never reset between the three loops, so bits 0 to 3 set the move boxes, bits
            ' 4 to 7 the direction boxes and bits 8 to 11 the limit boxes. For example, 289 (256 +
            ' 32 + 1) checks Move1, Dirn2 and Limit1.
            mask = 1
            For Counter = 1 To 4
                status_bit = i And mask
                If Counter = 1 Then
                    ChkMove1.CheckState = CheckState.Unchecked
                    If status_bit <> 0 Then
                        ChkMove1.CheckState = CheckState.Checked
                    End If
                End If
                If Counter = 2 Then
                    ChkMove2.CheckState = CheckState.Unchecked
                    If status_bit <> 0 Then
                        ChkMove2.CheckState = CheckState.Checked
                    End If
                End If
                If Counter = 3 Then
                    ChkMove3.CheckState = CheckState.Unchecked
                    If status_bit <> 0 Then
                        ChkMove3.CheckState = CheckState.Checked
                    End If
                End If
                If Counter = 4 Then
                    ChkMove4.CheckState = CheckState.Unchecked
                    If status_bit <> 0 Then
                        ChkMove4.CheckState = CheckState.Checked
                    End If
                End If
                mask = mask * 2 'bit shift
            Next Counter

            ' mask is 16 here, after four doublings.
            For Counter = 1 To 4
                status_bit = i And mask
                If Counter = 1 Then
                    ChkDirn1.CheckState = CheckState.Unchecked
                    If status_bit <> 0 Then
                        ChkDirn1.CheckState = CheckState.Checked
                    End If
                End If
                If Counter = 2 Then
                    ChkDirn2.CheckState = CheckState.Unchecked
                    If status_bit <> 0 Then
                        ChkDirn2.CheckState = CheckState.Checked
                    End If
                End If
                If Counter = 3 Then
                    ChkDirn3.CheckState = CheckState.Unchecked
                    If status_bit <> 0 Then
                        ChkDirn3.CheckState = CheckState.Checked
                    End If
                End If
                If Counter = 4 Then
                    ChkDirn4.CheckState = CheckState.Unchecked
                    If status_bit <> 0 Then
                        ChkDirn4.CheckState = CheckState.Checked
                    End If
                End If
                mask = mask * 2 'bit shift
            Next Counter

            ' mask is 256 here.
            For Counter = 1 To 4
                status_bit = i And mask
                If Counter = 1 Then
                    ChkLimit1.CheckState = CheckState.Unchecked
                    If status_bit <> 0 Then
                        ChkLimit1.CheckState = CheckState.Checked
                    End If
                End If
                If Counter = 2 Then
                    ChkLimit2.CheckState = CheckState.Unchecked
                    If status_bit <> 0 Then
                        ChkLimit2.CheckState = CheckState.Checked
                    End If
                End If
                If Counter = 3 Then
                    ChkLimit3.CheckState = CheckState.Unchecked
                    If status_bit <> 0 Then
                        ChkLimit3.CheckState = CheckState.Checked
                    End If
                End If
                If Counter = 4 Then
                    ChkLimit4.CheckState = CheckState.Unchecked
                    If status_bit <> 0 Then
                        ChkLimit4.CheckState = CheckState.Checked
                    End If
                End If

                mask = mask * 2 'bit shift
            Next Counter
        End If

        ' Read home postions previously  stored
        If sCmd = "PSTT" Then
            ' Characters 2 and 3 give the stepper number; "#02 ..." gives 2.
            StepperNo = Val(Mid(sResponse, 2, 2))

            nums = Mid(sResponse, 4)
            nums = Trim(nums)
            ' The four position boxes are filled from sS1 to sS4 straight after this call, so they
            ' show whatever GetVals left in those fields.
            GetVals(nums, StepperNo)

            TxtPosition1.Text = sS1
            TxtPosition2.Text = sS2
            TxtPosition3.Text = sS3
            TxtPosition4.Text = sS4
        End If

        Return

    End Sub

End Class
