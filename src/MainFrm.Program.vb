' Edits, stores and runs a program of motor-controller command lines, sending them over the serial
' port Comm1. The form shows ten rows at a time. UIstore holds every program line as columns 1 to
' 4 (line label, motor address, command, parameters), and pageOffset picks which block of ten is
' shown. StoreUI must run before pageOffset changes and RetrieveUI after it, so the visible rows
' are saved under the old offset and refilled from the new one. While bRun is set, Timer1_Tick
' steps through the lines, sending one and waiting for its reply before the next.
Partial Friend Class MainFrm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Polls the serial port, then runs a state machine held in CmdStage. Stage 0 picks and sends
	''' the next row. Stage 1 waits for a # in the first reply. Stage 2, used only after AMOV or
	''' RMOV, waits for a ! in the last reply. Each branch for rows 1 to 10 sets done, so a tick
	''' handles at most one row, and a row with no command still uses up a tick.
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		Dim Motor, St As String
		Dim ReturnCode As Short
		Dim done As Boolean

		Dim sSend As String

		' Mono's SerialPort never raises DataReceived, so the waiting bytes are handed on here too.
		If Comm1.IsOpen Then Comm1_OnComm(Comm1, EventArgs.Empty)

		' The row-10 label holds the program line shown in that row, so a label of 20 gives offset
		' 10; this keeps pageOffset in step with what RetrieveUI last displayed.
		pageOffset = Line10.Text - 10

		' Save needs a file name, so it stays disabled after New until Save As or Open sets
		' sourcefile.
		If sourcefile = "" Then
			SaveToolStripMenuItem.Enabled = False
		Else
			SaveToolStripMenuItem.Enabled = True
		End If

		If bRun = True Then
			If CmdStage = 0 Then
				done = False
				Do While done = False
					CommandNo = CommandNo + 1
					' On the last page a pass ends after row 10. The repeat count rises, and the
					' run stops once it reaches TxtRepeats, which is read again on each pass.
					If Line10.Text = MAX_COMMANDS And CommandNo > 10 Then
						CommandNo = 1
						Repeats = Repeats + 1
						NumRepeats = Val(TxtRepeats.Text)
						If Repeats >= NumRepeats Then
							bRun = False
							done = True
						End If
						Do Until Line1.Text = "1"
							PageBack()
						Loop
					End If

					' Past row 10 on any other page, the run moves to the next page and starts
					' again at row 1.
					If CommandNo > 10 Then
						TxtNoRepeats.Text = Str(Repeats)
						CommandNo = 1
						' The first row shows 21 only when pageOffset is 20, the highest offset
						' PageForward allows.
						If Line1.Text <> 21 Then
							PageForward()
						End If
					End If

					Motor = ""
					sCmd = ""
					sSend = ""
					St = ""

					' The line sent is address, command and parameters joined by spaces, for
					' example "@01 AMOV 1000 1000 1000 1000".
					If CommandNo = 1 Then
						Motor = CboMotor1.Text
						sCmd = CboCmd1.Text
						St = TxtParam1.Text
						sSend = Motor & " " & sCmd & " " & St
						done = True
					End If
					If CommandNo = 2 Then
						Motor = CboMotor2.Text
						sCmd = CboCmd2.Text
						St = TxtParam2.Text
						sSend = Motor & " " & sCmd & " " & St
						done = True
					End If
					If CommandNo = 3 Then
						Motor = CboMotor3.Text
						sCmd = CboCmd3.Text
						St = TxtParam3.Text
						sSend = Motor & " " & sCmd & " " & St
						done = True
					End If
					If CommandNo = 4 Then
						Motor = CboMotor4.Text
						sCmd = CboCmd4.Text
						St = TxtParam4.Text
						sSend = Motor & " " & sCmd & " " & St
						done = True
					End If
					If CommandNo = 5 Then
						Motor = CboMotor5.Text
						sCmd = CboCmd5.Text
						St = TxtParam5.Text
						sSend = Motor & " " & sCmd & " " & St
						done = True
					End If
					If CommandNo = 6 Then
						Motor = CboMotor6.Text
						sCmd = CboCmd6.Text
						St = TxtParam6.Text
						sSend = Motor & " " & sCmd & " " & St
						done = True
					End If
					If CommandNo = 7 Then
						Motor = CboMotor7.Text
						sCmd = CboCmd7.Text
						St = TxtParam7.Text
						sSend = Motor & " " & sCmd & " " & St
						done = True
					End If
					If CommandNo = 8 Then
						Motor = CboMotor8.Text
						sCmd = CboCmd8.Text
						St = TxtParam8.Text
						sSend = Motor & " " & sCmd & " " & St
						done = True
					End If
					If CommandNo = 9 Then
						Motor = CboMotor9.Text
						sCmd = CboCmd9.Text
						St = TxtParam9.Text
						sSend = Motor & " " & sCmd & " " & St
						done = True
					End If
					If CommandNo = 10 Then
						Motor = CboMotor10.Text
						sCmd = CboCmd10.Text
						St = TxtParam10.Text
						sSend = Motor & " " & sCmd & " " & St
						done = True
					End If

					'check if this command line is active
					If sCmd <> "" And bRun = True Then
						If Comm1.IsOpen = True Then
							' The step shown is the program line, so row 3 at offset 10 shows 13.
							TxtStep.Text = Str(CommandNo + pageOffset)
							TxtOut.Text = sSend
							Comm1.Write(sSend & vbCrLf)
							CmdStage = 1
							' The reply buffers are emptied before the stages below test them, so
							' characters from an earlier reply cannot end the wait.
							sResponse = ""
							sFirstResponse = ""
							sLastResponse = ""
							done = True
						End If
					Else
						NumRepeats = Val(TxtRepeats.Text)
					End If
				Loop
			End If

			If CmdStage = 1 Then
				ReturnCode = InStr(1, sFirstResponse, "#")
				If ReturnCode > 0 Then
					CmdStage = 0

					' A move must also report completion with a ! before the next row is sent.
					If sCmd = "AMOV" Or sCmd = "RMOV" Then
						CmdStage = 2
					End If
				End If
			End If

			If CmdStage = 2 Then
				ReturnCode = InStr(1, sLastResponse, "!")
				If ReturnCode > 0 Then
					CmdStage = 0
				End If
			End If
		End If
	End Sub

	Private Sub CmdStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdStatus.Click
		If Comm1.IsOpen = False Then
			MsgBox("Configure Comm Port", , "NO SERIAL CONNECTION")
			Exit Sub
		End If

		Dim s1 As String

		sCmd = "STAT"
		s1 = "@01 STAT"
		TxtOut.Text = s1
		s1 = s1 & vbCr
		If Comm1.IsOpen Then
			Comm1.Write(s1)
		End If
	End Sub

	Private Sub LoadTestRoutineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadTestRoutineToolStripMenuItem.Click
		UIstore(1, 2) = "@01"
		UIstore(1, 3) = "REL1"
		UIstore(1, 4) = "1"

		UIstore(2, 2) = "@01"
		UIstore(2, 3) = "REL2"
		UIstore(2, 4) = "1"

		UIstore(3, 2) = "@01"
		UIstore(3, 3) = "REL1"
		UIstore(3, 4) = "0"

		UIstore(4, 2) = "@01"
		UIstore(4, 3) = "REL2"
		UIstore(4, 4) = "0"

		UIstore(5, 2) = "@01"
		UIstore(5, 3) = "AMOV"
		UIstore(5, 4) = "1000 1000 1000 1000"

		UIstore(6, 2) = "@01"
		UIstore(6, 3) = "PSTT"
		UIstore(6, 4) = ""

		UIstore(7, 2) = "@01"
		UIstore(7, 3) = "RMOV"
		UIstore(7, 4) = "-1000 -1000 -1000 -1000"

		UIstore(8, 2) = "@01"
		UIstore(8, 3) = "PSTT"
		UIstore(8, 4) = ""

		Call RetrieveUI()
	End Sub

	Private Sub GetPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetPosition.Click
		If Comm1.IsOpen = False Then
			MsgBox("Configure Comm Port", , "NO SERIAL CONNECTION")
			Exit Sub
		End If

		Dim s1 As String

		sCmd = "PSTT"
		s1 = "@01 PSTT"
		TxtOut.Text = s1
		s1 = s1 & vbCr
		If Comm1.IsOpen Then
			Comm1.Write(s1)
		End If
	End Sub

	Private Sub CmdStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdStop.Click
		Dim s1 As String
		Dim Cnt As Integer

		sCmd = "STOP"
		bRun = False

		For Cnt = 1 To 9
			s1 = String.Format("@0{0} STOP", Cnt)
			TxtOut.Text = s1
			s1 = s1 & vbCr
			If Comm1.IsOpen Then
				Comm1.Write(s1)
			End If
		Next Cnt

		For Cnt = 10 To 16
			s1 = String.Format("@{0} STOP", Cnt)
			TxtOut.Text = s1
			s1 = s1 & vbCr
			If Comm1.IsOpen Then
				Comm1.Write(s1)
			End If
		Next Cnt
	End Sub

	Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
		' The port is closed before the form closes.
		Comm1.Close()
		Me.Close()
	End Sub

	''' <summary>
	''' Copies the visible rows into UIstore at the current pageOffset, finding each row's number
	''' from the digits that follow the control's name prefix.
	''' </summary>
	Sub StoreUI()
		For Each ctrl In ProgramBox.Controls
			If TypeOf ctrl Is Label Then
				Dim Num As Integer
				If ctrl.Name.StartsWith("Line") Then
					' The digits after the prefix give the row, and the row plus pageOffset gives the
					' program line. Row 3 at offset 10 is stored at 13.
					Num = Convert.ToInt32(Mid(ctrl.Name, 5))
					UIstore(Num + pageOffset, 1) = ctrl.Text
				End If
			End If

			If TypeOf ctrl Is ComboBox Then
				Dim Num As Integer
				If ctrl.Name.StartsWith("CboMotor") Then
					' "CboMotor" is eight characters, so the digits start at position 9, and
					' "CboMotor7" at offset 20 goes to UIstore(27, 2).
					Num = Convert.ToInt32(Mid(ctrl.Name, 9))
					UIstore(Num + pageOffset, 2) = ctrl.Text
				End If
				If ctrl.Name.StartsWith("CboCmd") Then
					' "CboCmd" is six characters, so its digits start at position 7.
					Num = Convert.ToInt32(Mid(ctrl.Name, 7))
					UIstore(Num + pageOffset, 3) = ctrl.Text
				End If
			End If

			If TypeOf ctrl Is TextBox Then
				Dim Num As Integer
				If ctrl.Name.StartsWith("TxtParam") Then
					Num = Convert.ToInt32(Mid(ctrl.Name, 9))
					UIstore(Num + pageOffset, 4) = ctrl.Text
				End If
			End If
		Next ctrl
	End Sub

	''' <summary>
	''' Fills each row control from UIstore line Cnt plus pageOffset, the line labels included. The
	''' labels therefore come from column 1, and Timer1_Tick reads the offset back from them. Names
	''' are tested for Cnt 1 to 30, and a name with no control matches nothing.
	''' </summary>
	Sub RetrieveUI()
		Dim Cnt As Integer
		For Cnt = 1 To 30
			For Each ctrl In ProgramBox.Controls
				If ctrl.Name = String.Format("Line{0}", Cnt) Then
					ctrl.Text = UIstore(Cnt + pageOffset, 1)
				End If

				If ctrl.Name = String.Format("CboMotor{0}", Cnt) Then
					ctrl.Text = UIstore(Cnt + pageOffset, 2)
				End If

				If ctrl.Name = String.Format("CboCmd{0}", Cnt) Then
					ctrl.Text = UIstore(Cnt + pageOffset, 3)
				End If

				If ctrl.Name = String.Format("TxtParam{0}", Cnt) Then
					ctrl.Text = UIstore(Cnt + pageOffset, 4)
				End If
			Next ctrl
		Next Cnt
	End Sub

	Private Sub CmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNext.Click
		PageForward()
	End Sub

	''' <summary>
	''' Only offsets 0, 10 and 20 are reachable, because at 20 the limit message appears and nothing
	''' changes.
	''' </summary>
	Sub PageForward()
		If pageOffset > 10 Then
			MsgBox("Control is at its limit", , "ERROR")
		Else
			Call StoreUI()
			pageOffset = pageOffset + 10
			Call RetrieveUI()
		End If
	End Sub

	''' <summary>
	''' Works from the end back to the chosen line, moving columns 2 to 4 one line down, then
	''' empties the chosen line. Column 1 is left alone, so line numbers stay in place. Inserting at
	''' 5 moves 5 to 6 and 6 to 7, and leaves 5 blank.
	''' </summary>
	Private Sub CmdInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdInsert.Click
		Dim cnt2, GotoNo As Integer
		Dim entries As Integer

		entries = MAX_COMMANDS

		On Error GoTo Errorobj
		Call StoreUI()
		' Text that cannot convert to an Integer raises an error here and jumps to Errorobj, so
		' UIstore keeps what StoreUI just saved.
		GotoNo = InputBox("Insert at line:", "INSERT")
		If IsNumeric(GotoNo) Then
			Do Until entries < GotoNo
				For cnt2 = 2 To 4
					UIstore(entries + 1, cnt2) = UIstore(entries, cnt2)
					If entries = GotoNo Then UIstore(entries, cnt2) = ""
				Next cnt2
				entries = entries - 1
			Loop
			Call RetrieveUI()
		Else
			MsgBox("Number must be an integer", , "INVALID INPUT")
		End If

Errorobj:
	End Sub

	''' <summary>
	''' Moves each later line up by one, from the chosen line to MAX_COMMANDS, then blanks the last
	''' line, again using only columns 2 to 4. Deleting 5 moves 6 to 5 and 7 to 6, and leaves
	''' MAX_COMMANDS empty.
	''' </summary>
	Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDelete.Click
		Dim cnt2, Cnt3, GotoNo As Integer

		On Error GoTo Errorobj
		Call StoreUI()
		GotoNo = InputBox("Delete line:", "DELETE")
		If IsNumeric(GotoNo) Then
			Cnt3 = GotoNo
			Do While Cnt3 <= MAX_COMMANDS
				For cnt2 = 2 To 4
					UIstore(Cnt3, cnt2) = UIstore(Cnt3 + 1, cnt2)
					If Cnt3 = MAX_COMMANDS Then UIstore(MAX_COMMANDS, cnt2) = ""
				Next cnt2
				Cnt3 = Cnt3 + 1
			Loop
			Call RetrieveUI()
		Else
			MsgBox("Number must be an integer", , "INVALID INPUT")
		End If

Errorobj:
	End Sub

	''' <summary>
	''' StoreUI runs first so that edits on the shown page are included. No record numbers are
	''' given, so each FilePutObject writes the next record in turn, four per program line.
	''' </summary>
	Sub SaveAFile()
		Dim cnt2, cnt3 As Integer

		Call StoreUI()
		FileOpen(1, sourcefile, OpenMode.Random)
		For cnt2 = 1 To MAX_COMMANDS
			For cnt3 = 1 To 4
				FilePutObject(1, UIstore(cnt2, cnt3))
			Next cnt3
		Next cnt2
		FileClose(1)

	End Sub

	' Reads back the 120 values that SaveAFile writes, in the same order.
	Sub LoadAFile()
		Dim cnt2, cnt3 As Integer

		FileOpen(1, sourcefile, OpenMode.Random)
		For cnt2 = 1 To MAX_COMMANDS
			For cnt3 = 1 To 4
				FileGetObject(1, UIstore(cnt2, cnt3))
			Next cnt3
		Next cnt2
		FileClose(1)

		' Column 1 is read as well, so the file's line labels replace the current ones before the
		' page at the current offset is shown.
		Call RetrieveUI()
	End Sub

	Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
		Call SaveAFile()
	End Sub

	Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
		Dim SaveFileDialog1 As New SaveFileDialog
		Dim Result As Integer

		SaveFileDialog1.Title = "Save SetUp File"
		SaveFileDialog1.Filter = "All files (*.SUF)|*.SUF"
		SaveFileDialog1.FileName = ""

		Result = SaveFileDialog1.ShowDialog()

		' Cancel leaves sourcefile and UIstore unchanged.
		If Result = DialogResult.Cancel Then
			Exit Sub
		End If

		sourcefile = SaveFileDialog1.FileName
		Call SaveAFile()
	End Sub

	Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
		Dim myOpenFile As New OpenFileDialog

		myOpenFile.Title = "Open SetUp File"
		myOpenFile.Filter = "All files (*.SUF)|*.SUF"
		myOpenFile.FilterIndex = 2
		' Cancel leaves sourcefile and UIstore unchanged.
		If myOpenFile.ShowDialog() = DialogResult.Cancel Then Exit Sub

		sourcefile = myOpenFile.FileName
		Call LoadAFile()
	End Sub

	''' <summary>
	''' Clears sourcefile, which disables Save on the next tick, and blanks columns 2 to 4 of every
	''' line while keeping the line labels.
	''' </summary>
	Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
		Dim cnt, cnt2 As Integer

		sourcefile = ""

		For cnt = 1 To MAX_COMMANDS
			For cnt2 = 2 To 4
				UIstore(cnt, cnt2) = ""
			Next cnt2
		Next cnt

		Call RetrieveUI()
	End Sub

	Private Sub CmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrev.Click
		PageBack()
	End Sub

	''' <summary>
	''' Refuses at offset 0. Otherwise it saves the shown page and displays the ten lines before it.
	''' </summary>
	Sub PageBack()
		If pageOffset < 1 Then
			MsgBox("Control is at its limit", , "ERROR")
		Else
			Call StoreUI()
			pageOffset = pageOffset - 10
			Call RetrieveUI()
		End If
	End Sub

End Class
