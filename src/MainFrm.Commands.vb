Option Strict Off
Option Explicit On

Partial Friend Class MainFrm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Splits sS at single spaces into sS1..sS4, consuming sS as it goes because it is ByRef. For
	''' example, "A B C" gives sS1 "A", sS2 "B", and then "C" for both sS3 and sS4, since a part
	''' with no space left is assigned whole and sS is not shortened.
	''' </summary>
	Sub GetVals(ByRef sS As String, ByRef iSN As Short) '06-NOV-2006 to handle up to 4 params
		
		Dim iSpcPntr As Short
		
		' Cleared on every call so that fewer parts than four never leave values from an earlier
		' call.
		sS1 = ""
		sS2 = ""
		sS3 = ""
		sS4 = ""
		
		' A space at position 1 fails the > 1 test, so the whole string, leading space included,
		' goes to this field and sS is kept unchanged.
		iSpcPntr = InStr(1, sS, Chr(32))
		If iSpcPntr > 1 Then
			sS1 = Mid(sS, 1, iSpcPntr - 1)
			' The remainder is cut to 50 characters, so text past that is dropped at each step.
			sS = Mid(sS, iSpcPntr + 1, 50)
		Else
			sS1 = sS
		End If
		
		iSpcPntr = InStr(1, sS, Chr(32))
		If iSpcPntr > 1 Then
			sS2 = Mid(sS, 1, iSpcPntr - 1)
			sS = Mid(sS, iSpcPntr + 1, 50)
		Else
			sS2 = sS
		End If
		
		iSpcPntr = InStr(1, sS, Chr(32))
		If iSpcPntr > 1 Then
			sS3 = Mid(sS, 1, iSpcPntr - 1)
			sS = Mid(sS, iSpcPntr + 1, 50)
		Else
			sS3 = sS
		End If
		
		iSpcPntr = InStr(1, sS, Chr(32))
		If iSpcPntr > 1 Then
			sS4 = Mid(sS, 1, iSpcPntr - 1)
			sS = Mid(sS, iSpcPntr + 1, 50)
		Else
			sS4 = sS
		End If
		
	End Sub
	
	
	
	Private Sub CheckCmd(ByRef sS As String)
		'Description:
		'Modified for the CYLELIX-290  from the CYLELIX-270 in May 2004
		' modified according to new command list 10/11/04
		'modified for two hex digits in address 08/16/04
		'6/19/06 CYLELIX-290 corrected from CYLELIX-270 (which was mimicing the SMC-500)
		
		'The purpose of this subroutine is: To check that all commands sent by
		'           the user are of proper format. It is intended that only
		'           properly formatted commands are sent to the controller.
		
		'Note: Since the CYLELIX-290 is generally a fuller feature set than the AMP products
		'      they can receive (and revceived) standard AMP format cmds. The CYLELIX populates
		'      the extra feature set with defaults and generally doesn't confuse AMP format with CYLELIX format
		'       Strangely the AMP manual allocates the same cmd space for different fns due to
		'       the setting and getting of fns. But those are different for CYLELIX, so it is ok.
		
		'AMP cmd 'RMOV' moves the actuator either forward by the specified increment
		' or backward if negative (either forward or backward there is a preceding - sign)
		
		Dim bValidCmd As Boolean
		Dim bSend As Object
		Dim lValue As Double
		
		Dim sValue As String
		Dim sPotAddr As Object
		
		bValidCmd = False
		
		' Upper-cased first so that lower-case input still matches the Case labels.
		sS = UCase(sS)
		sCmd = ""
		
		sPotAddr = Val(Mid(sS, 2, 2)) 'Get possible address (should be the motor address - the user specifies. But to
		' not change the first code, I just changed the two chars after the @ to be the address as in.
		' A ZERO ADDRESS IS INVALID - ADDR ONLY BETWEEN 1 - 30; 23-Feb-04
		
		sCmd = Mid(sS, 5, 4) 'Get possible command (the first 4 letters should be the 4 digit command)
		
		
		sValue = Mid(sS, 9)
		' IsNumeric("") is False, so a command with nothing after column 8 fails every parameter
		' check below. Leading spaces before the number are accepted.
		If IsNumeric(sValue) = True Then 'Is the value numeric?
			' Val returns a Double, so a numeric tail of any size, such as "1E20", is taken.
			lValue = Val(sValue)
			bValidCmd = True
			
		End If
		
		' Becomes True only when a listed command passes its check, and only then is the string
		' written to the port.
		bSend = False 'added June 20, 2006
		
		' A command that is not listed here gets no message; it is neither echoed nor sent.
		Select Case sCmd
			Case "POSN"
				If bValidCmd Then
					TxtOut.Text = sS
					bSend = True
				Else
					MsgBox("Parameter missing for POSN command")
				End If
				
			' PSTT, STOP, STAT, DROF and DRST skip the parameter check, so whatever follows column
			' 8 is sent unchanged.
			Case "PSTT"
				
				TxtOut.Text = sS
				bSend = True
				
			Case "AMOV"
				If bValidCmd Then
					TxtOut.Text = sS
					bSend = True
				Else
					MsgBox("Parameter missing for AMOV command")
				End If
				
			Case "RMOV"
				If bValidCmd Then
					TxtOut.Text = sS
					bSend = True
				Else
					MsgBox("Parameter missing for RMOV command")
				End If
			Case "SAMV"
				If bValidCmd Then
					TxtOut.Text = sS
					bSend = True
				Else
					MsgBox("Parameter missing for SAMV command")
				End If
			Case "SRMV"
				If bValidCmd Then
					TxtOut.Text = sS
					bSend = True
				Else
					MsgBox("Parameter missing for SRMV command")
				End If
			Case "STOP"
				
				TxtOut.Text = sS
				bSend = True
				
			Case "STAT"
				
				TxtOut.Text = sS
				bSend = True
				
			Case "ACCF" 'new code added 23-Feb-04
				If bValidCmd Then
					TxtOut.Text = sS
					bSend = True
				Else
					MsgBox("Parameter missing for ACCF command")
				End If
				
			Case "ACCS"
				If bValidCmd Then
					TxtOut.Text = sS
					bSend = True
				Else
					MsgBox("Parameter missing for ACCS command")
				End If
				
			Case "ACCI"
				If bValidCmd Then
					TxtOut.Text = sS
					bSend = True
				Else
					MsgBox("Parameter missing for ACCI command")
				End If
				
			Case "DRON"
				If bValidCmd Then
					TxtOut.Text = sS
					bSend = True
				Else
					MsgBox("Parameter missing for DRON command")
				End If
				
			Case "DROF"
				
				TxtOut.Text = sS
				bSend = True
				
			Case "DRST"
				
				TxtOut.Text = sS
				bSend = True
				
				''''''''''''''''''''''''''''''CYLELIX-specific commands'''''''''''''''''
				
				
			Case "OPTN" 'OPTN cmd requires a motor address. Normally the optn cmd does not
				If bValidCmd Then
					TxtOut.Text = sS
					bSend = True
				Else
					MsgBox("Parameter missing for OPTN command")
				End If
				
			Case "SAVE" 'Allows the save cmd to save any enabled CYLELIX-290 motor setting.
				' As written, SAVE is sent only when a numeric tail is present.
				If bValidCmd Then 'Actually SAVE cmd does not have numeric param - may eliminate the bvalidcmd if writing cumbersome in practice
					TxtOut.Text = sS
					bSend = True
				Else
					MsgBox("Parameter missing for SAVE command")
				End If
				
			Case "REL1"
				If bValidCmd Then
					TxtOut.Text = sS
					bSend = True
				Else
					MsgBox("Parameter missing for REL1 command")
				End If
				
			Case "REL2"
				If bValidCmd Then
					TxtOut.Text = sS
					bSend = True
				Else
					MsgBox("Parameter missing for REL2 command")
				End If
				
			Case "BAUD"
				If bValidCmd Then
					TxtOut.Text = sS
					bSend = True
				Else
					MsgBox("Parameter missing for BAUD command")
				End If
				
		End Select
		
		' The full upper-cased string is sent, address and parameter included, not only the
		' command field.
		If bSend = True Then 'Then send the command
			' While the port is closed, a valid command is still echoed in TxtOut but nothing is
			' written, and no message is shown.
			If Comm1.IsOpen Then
				Comm1.Write(sS & Chr(13)) 'Send the cmd, the 1st char was changed to @ to be able to select only the CYLELIX commands. Chr(13) cr or null added - it is not terminator char. It is a dummy char in the CYLELIX interface to solve glitch.
			End If
			
		End If
		
	End Sub
	
	
	Private Sub MainFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim K As Short
		' Each list must match the Case labels in CheckCmd; a command added only here is dropped
		' silently when chosen.
		With CboCmd1
			.Items.Clear()
			' The blank first entry lets a row be left without a command.
			.Items.Add("")
			.Items.Add("POSN")
			.Items.Add("PSTT")
			.Items.Add("AMOV")
			.Items.Add("RMOV")
			.Items.Add("SAMV")
			.Items.Add("SRMV")
			.Items.Add("STOP")
			.Items.Add("STAT")
			.Items.Add("ACCF")
			.Items.Add("ACCS")
			.Items.Add("ACCI")
			.Items.Add("DRON")
			.Items.Add("DROF")
			.Items.Add("DRST")
			.Items.Add("OPTN")
			.Items.Add("SAVE")
			.Items.Add("REL1")
			.Items.Add("REL2")
			.Items.Add("BAUD")
		End With
		
		With CboCmd2
			.Items.Clear()
			.Items.Add("")
			.Items.Add("POSN")
			.Items.Add("PSTT")
			.Items.Add("AMOV")
			.Items.Add("RMOV")
			.Items.Add("SAMV")
			.Items.Add("SRMV")
			.Items.Add("STOP")
			.Items.Add("STAT")
			.Items.Add("ACCF")
			.Items.Add("ACCS")
			.Items.Add("ACCI")
			.Items.Add("DRON")
			.Items.Add("DROF")
			.Items.Add("DRST")
			.Items.Add("OPTN")
			.Items.Add("SAVE")
			.Items.Add("REL1")
			.Items.Add("REL2")
			.Items.Add("BAUD")
		End With
		
		
		With CboCmd3
			.Items.Clear()
			.Items.Add("")
			.Items.Add("POSN")
			.Items.Add("PSTT")
			.Items.Add("AMOV")
			.Items.Add("RMOV")
			.Items.Add("SAMV")
			.Items.Add("SRMV")
			.Items.Add("STOP")
			.Items.Add("STAT")
			.Items.Add("ACCF")
			.Items.Add("ACCS")
			.Items.Add("ACCI")
			.Items.Add("DRON")
			.Items.Add("DROF")
			.Items.Add("DRST")
			.Items.Add("OPTN")
			.Items.Add("SAVE")
			.Items.Add("REL1")
			.Items.Add("REL2")
			.Items.Add("BAUD")
		End With
		
		With CboCmd4
			.Items.Clear()
			.Items.Add("")
			.Items.Add("POSN")
			.Items.Add("PSTT")
			.Items.Add("AMOV")
			.Items.Add("RMOV")
			.Items.Add("SAMV")
			.Items.Add("SRMV")
			.Items.Add("STOP")
			.Items.Add("STAT")
			.Items.Add("ACCF")
			.Items.Add("ACCS")
			.Items.Add("ACCI")
			.Items.Add("DRON")
			.Items.Add("DROF")
			.Items.Add("DRST")
			.Items.Add("OPTN")
			.Items.Add("SAVE")
			.Items.Add("REL1")
			.Items.Add("REL2")
			.Items.Add("BAUD")
		End With
		
		With CboCmd5
			.Items.Clear()
			.Items.Add("")
			.Items.Add("POSN")
			.Items.Add("PSTT")
			.Items.Add("AMOV")
			.Items.Add("RMOV")
			.Items.Add("SAMV")
			.Items.Add("SRMV")
			.Items.Add("STOP")
			.Items.Add("STAT")
			.Items.Add("ACCF")
			.Items.Add("ACCS")
			.Items.Add("ACCI")
			.Items.Add("DRON")
			.Items.Add("DROF")
			.Items.Add("DRST")
			.Items.Add("OPTN")
			.Items.Add("SAVE")
			.Items.Add("REL1")
			.Items.Add("REL2")
			.Items.Add("BAUD")
		End With
		
		With CboCmd6
			.Items.Clear()
			.Items.Add("")
			.Items.Add("POSN")
			.Items.Add("PSTT")
			.Items.Add("AMOV")
			.Items.Add("RMOV")
			.Items.Add("SAMV")
			.Items.Add("SRMV")
			.Items.Add("STOP")
			.Items.Add("STAT")
			.Items.Add("ACCF")
			.Items.Add("ACCS")
			.Items.Add("ACCI")
			.Items.Add("DRON")
			.Items.Add("DROF")
			.Items.Add("DRST")
			.Items.Add("OPTN")
			.Items.Add("SAVE")
			.Items.Add("REL1")
			.Items.Add("REL2")
			.Items.Add("BAUD")
		End With
		
		With CboCmd7
			.Items.Clear()
			.Items.Add("")
			.Items.Add("POSN")
			.Items.Add("PSTT")
			.Items.Add("AMOV")
			.Items.Add("RMOV")
			.Items.Add("SAMV")
			.Items.Add("SRMV")
			.Items.Add("STOP")
			.Items.Add("STAT")
			.Items.Add("ACCF")
			.Items.Add("ACCS")
			.Items.Add("ACCI")
			.Items.Add("DRON")
			.Items.Add("DROF")
			.Items.Add("DRST")
			.Items.Add("OPTN")
			.Items.Add("SAVE")
			.Items.Add("REL1")
			.Items.Add("REL2")
			.Items.Add("BAUD")
		End With
		
		With CboCmd8
			.Items.Clear()
			.Items.Add("")
			.Items.Add("POSN")
			.Items.Add("PSTT")
			.Items.Add("AMOV")
			.Items.Add("RMOV")
			.Items.Add("SAMV")
			.Items.Add("SRMV")
			.Items.Add("STOP")
			.Items.Add("STAT")
			.Items.Add("ACCF")
			.Items.Add("ACCS")
			.Items.Add("ACCI")
			.Items.Add("DRON")
			.Items.Add("DROF")
			.Items.Add("DRST")
			.Items.Add("OPTN")
			.Items.Add("SAVE")
			.Items.Add("REL1")
			.Items.Add("REL2")
			.Items.Add("BAUD")
		End With
		
		With CboCmd9
			.Items.Clear()
			.Items.Add("")
			.Items.Add("POSN")
			.Items.Add("PSTT")
			.Items.Add("AMOV")
			.Items.Add("RMOV")
			.Items.Add("SAMV")
			.Items.Add("SRMV")
			.Items.Add("STOP")
			.Items.Add("STAT")
			.Items.Add("ACCF")
			.Items.Add("ACCS")
			.Items.Add("ACCI")
			.Items.Add("DRON")
			.Items.Add("DROF")
			.Items.Add("DRST")
			.Items.Add("OPTN")
			.Items.Add("SAVE")
			.Items.Add("REL1")
			.Items.Add("REL2")
			.Items.Add("BAUD")
		End With
		
		With CboCmd10
			.Items.Clear()
			.Items.Add("")
			.Items.Add("POSN")
			.Items.Add("PSTT")
			.Items.Add("AMOV")
			.Items.Add("RMOV")
			.Items.Add("SAMV")
			.Items.Add("SRMV")
			.Items.Add("STOP")
			.Items.Add("STAT")
			.Items.Add("ACCF")
			.Items.Add("ACCS")
			.Items.Add("ACCI")
			.Items.Add("DRON")
			.Items.Add("DROF")
			.Items.Add("DRST")
			.Items.Add("OPTN")
			.Items.Add("SAVE")
			.Items.Add("REL1")
			.Items.Add("REL2")
			.Items.Add("BAUD")
		End With
		
		' Each entry is exactly "@" plus two digits, which fills columns 1-3 of the layout
		' CheckCmd reads.
		With CboMotor1
			.Items.Clear()
			.Items.Add("")
			.Items.Add("@01")
			.Items.Add("@02")
			.Items.Add("@03")
			.Items.Add("@04")
		End With
		
		With CboMotor2
			.Items.Clear()
			.Items.Add("")
			.Items.Add("@01")
			.Items.Add("@02")
			.Items.Add("@03")
			.Items.Add("@04")
		End With
		
		With CboMotor3
			.Items.Clear()
			.Items.Add("")
			.Items.Add("@01")
			.Items.Add("@02")
			.Items.Add("@03")
			.Items.Add("@04")
		End With
		
		With CboMotor4
			.Items.Clear()
			.Items.Add("")
			.Items.Add("@01")
			.Items.Add("@02")
			.Items.Add("@03")
			.Items.Add("@04")
		End With
		
		With CboMotor5
			.Items.Clear()
			.Items.Add("")
			.Items.Add("@01")
			.Items.Add("@02")
			.Items.Add("@03")
			.Items.Add("@04")
		End With
		
		With CboMotor6
			.Items.Clear()
			.Items.Add("")
			.Items.Add("@01")
			.Items.Add("@02")
			.Items.Add("@03")
			.Items.Add("@04")
		End With
		
		With CboMotor7
			.Items.Clear()
			.Items.Add("")
			.Items.Add("@01")
			.Items.Add("@02")
			.Items.Add("@03")
			.Items.Add("@04")
		End With
		
		With CboMotor8
			.Items.Clear()
			.Items.Add("")
			.Items.Add("@01")
			.Items.Add("@02")
			.Items.Add("@03")
			.Items.Add("@04")
		End With
		
		With CboMotor9
			.Items.Clear()
			.Items.Add("")
			.Items.Add("@01")
			.Items.Add("@02")
			.Items.Add("@03")
			.Items.Add("@04")
		End With
		
		With CboMotor10
			.Items.Clear()
			.Items.Add("")
			.Items.Add("@01")
			.Items.Add("@02")
			.Items.Add("@03")
			.Items.Add("@04")
		End With
		
		' The port is left closed at start-up, so nothing is sent until it is opened.
		Comm1.Close()
		
		
		'Set Up Motor Array With Nos 1 to 30
		For K = 1 To MAX_COMMANDS
			' UIstore must already be dimensioned to at least (30, 1) before Load runs, or this
			' throws. Index 0 is never filled.
			UIstore(K, 1) = CStr(K)
		Next K
		
	End Sub
	
	Public Sub mnuPort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPort.Click
		frmSetupPort.Show()
	End Sub
End Class
