' Drives one lighting device over a serial link from a setup form: it finds the device ID, reads
' its settings into text boxes, validates and writes them back, and can push a live brightness
' level or change the ID. Every device exchange goes through the serialComm form, which frames
' commands with appendFCS and returns the reply text. The private sendCommand checks that the
' reply echoes the command's first four characters and reports failures on messageLabel. Each
' action first asks "IR*" up to three times to learn the ID. The isError flag, set and cleared by
' the message helpers, decides whether focusing a field clears the message.
Option Strict Off
Option Explicit On

Friend Class BasicSetup
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Lets AdvConfig_Click place the Advanced window offset from this form only on its first
	''' showing, so later user moves are kept.
	''' </summary>
	Private firstTimeAdvScreen As Boolean = True
	
	''' <summary>
	''' True after displayErrorMessage and false after displayMessage; blankMessage leaves it
	''' unchanged, so an error stays visible when fields gain focus until a success message replaces
	''' it.
	''' </summary>
	Private isError As Boolean
	
	Private Sub BasicSetup_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		displayCommport()
		mProfileSpinner.SelectedIndex = 0
		mProfileSpinner.ItemHeight = 24
		
		blankMessage()
		
	End Sub
	
	''' <summary>
	''' Initializes serialComm only while the port box is empty, then copies the chosen port name
	''' whenever serialComm has a selection.
	''' </summary>
	Sub displayCommport()
		If commport.Text = "" Then
			serialComm.serialCommInit()
		End If
		
		If serialComm.portChoice.SelectedIndex >= 0 Then
			commport.Text = (serialComm.getCommport())
		End If
		
	End Sub
	
	Private Sub BasicSetup_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		
		' Answering No cancels the close; Yes closes AdvancedSetup and End stops the whole
		' program.
		If MsgBox("Are you sure you want to quit?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Unload Test") = MsgBoxResult.No Then
			eventArgs.Cancel = True
		Else
			
			AdvancedSetup.Close()
			End
		End If
	End Sub
	
	Private Sub AdvConfig_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AdvConfig.Click
		
		AdvancedSetup.Show()
		If firstTimeAdvScreen Then
			AdvancedSetup.Location = New System.Drawing.Point(Location.X + 100, Location.Y + 100)
			firstTimeAdvScreen = False
		End If
		
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		serialComm.Show()
		serialComm.Focus()
		
	End Sub
	
	
	''' <summary>
	''' Returns the reply only when it echoes the command's first four characters. For no reply or a
	''' mismatch it shows a message and returns "", so callers can test for "" alone.
	''' </summary>
	Private Function sendCommand(ByRef cmd As String) As String
		' if "cmd" returns with no command string for a valid response then a message is printed in this routine
		' and empty string is returned
		Dim rspCmd As String
		rspCmd = serialComm.sendCommand(cmd)
		If rspCmd = "" Then
			noResponseMessage()
			sendCommand = ""
		Else
			
			Try
				If Mid(rspCmd, 1, 4) <> Mid(cmd, 1, 4) Then
					displayMessage("Invalid response from Device!")
					sendCommand = ""
				Else
					sendCommand = rspCmd
				End If
			Catch 
				displayMessage("response=" & rspCmd)
			End Try
		End If
	End Function
	
	Private Sub exitButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles exitButton.Click
		
		Me.Close()
	End Sub
	
	''' <summary>
	''' Reads three register blocks and fills the fields. Each value is four hex characters at a
	''' fixed offset in the reply. A missing reply stops the read, leaving earlier fields already
	''' updated.
	''' </summary>
	Private Sub retrieveButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles retrieveButton.Click
		Dim rspCmd As String
		Dim reply As String
		Dim attempts As Short
		Dim id As Short
		Dim sv As String
		Dim data As Short
		
		If commport.Text = "No USB" Then
			displayErrorMessage("Serial Port Not Found")
			Exit Sub
		End If
		If Not serialComm.openCommPort() Then
			Exit Sub
		End If
		
		blankMessage()
		System.Windows.Forms.Application.DoEvents()
		
		' find the ID
		attempts = 1
		' Up to three "IR*" attempts. On an "IR" reply, characters 3-4 hold the device ID in hex.
		Do 
			rspCmd = serialComm.sendCommand("IR*")
			Select Case Mid(rspCmd, 1, 2)
				
				Case "IR"
					
					id = Val("&h" & Mid(rspCmd, 3, 2))
					mCurrentId.Text = getHexString2(id)
                    
					Exit Do
				Case Else
					attempts = attempts + 1
			End Select
		Loop While attempts <= 3
		' Checked again because the loop also ends when all three attempts fail.
		If Mid(rspCmd, 1, 2) <> "IR" Then
			noResponseMessage()
			Exit Sub
		End If
		
		' get light level & config
		reply = sendCommand(serialComm.appendFCS(id, "RXI000B08")) ' request Lamp & Hvst status, HoldingBright, User-set level, & Hi-Bright
		If reply = "" Then
			noResponseMessage()
			Exit Sub
		End If
		sv = Mid(reply, 7, 4)
		data = Val("&h" & sv)
		' Any nonzero value checks the box; zero clears it.
		If data Then
			mUseDayLiteHvst.Checked = True
		Else
			mUseDayLiteHvst.Checked = False
		End If
		
		sv = Mid(reply, 15, 4)
		data = Val("&h" & sv)
		' A negative value means motion turns the light on; the box shows only the size of the
		' value.
		If data > 32767 Then
			data = data - 65536
		End If
		If data < 0 Then
			mMotionTurnOnLite.Checked = True
		Else
			mMotionTurnOnLite.Checked = False
		End If
		mVacancyOffDly.Text = Str(Math.Abs(data))
		
		
		sv = Mid(reply, 23, 4)
		data = Val("&h" & sv)
		' Levels are in tenths of a percent and clamped to 0..1000, so 1000 shows as "100.0" and
		' sets the slider to 100.
		If data > 1000 Then
			data = 1000
		End If
		If data < 0 Then
			data = 0
		End If
		mNoRTCVacancyLevel.Text = convInt2Float10th(data)
		
		
		sv = Mid(reply, 35, 4)
		data = Val("&h" & sv)
		If data > 1000 Then
			data = 1000
		End If
		If data < 0 Then
			data = 0
		End If
		mUserSetLevel.Text = convInt2Float10th(data)
		workBrightnessSlider.Value = data / 10
		
		reply = sendCommand(serialComm.appendFCS(id, "RXI000302")) ' request fade times
		If reply = "" Then
			noResponseMessage()
			Exit Sub
		End If
		sv = Mid(reply, 7, 4)
		data = Val("&h" & sv)
		' Fade times arrive in hundredths of a second, so 150 shows as "1.50".
		mFadeOnTime.Text = convInt2Float100th(data)
		
		sv = Mid(reply, 11, 4)
		data = Val("&h" & sv)
		mFadeOffTime.Text = convInt2Float100th(data)
		
		reply = sendCommand(serialComm.appendFCS(id, "RXI005902")) ' request holding bright, & time
		If reply = "" Then
			noResponseMessage()
			Exit Sub
		End If
		sv = Mid(reply, 7, 4)
		data = Val("&h" & sv)
		mHoldingBrightness.Text = convInt2Float10th(data)
		
		sv = Mid(reply, 11, 4)
		data = Val("&h" & sv)
		' The holding time is shown unscaled, as seconds.
		mHoldingTime.Text = CStr(data)
		
		mProfileSpinner.SelectedIndex = 0
		displayMessage("Successfully Retrieved Setup Data")
		
		
	End Sub
	
	''' <summary>
	''' Splits tenths into whole and fraction parts: 253 gives 25 and 3, so "25.3".
	''' </summary>
	Function convInt2Float10th(ByVal data As Short) As String
		
		convInt2Float10th = Math.Truncate(data / 10) & "." & data Mod 10
	End Function
	
	Function convInt2Float100th(ByVal data As Short) As String
		
		' Division binds tighter than Mod. For 155: Truncate(1.55)=1, (15.5 Mod 10)=5.5 truncates
		' to 5, 155 Mod 100 Mod 10=5, so "1.55".
		convInt2Float100th = Math.Truncate(data / 100) & "." & Math.Truncate(data / 10 Mod 10) & Math.Truncate(data Mod 100 Mod 10)
	End Function
	
	''' <summary>
	''' Pads a one-digit hex result to two characters: 10 gives "A" then "0A".
	''' </summary>
	Function getHexString2(ByRef data As Short) As Object
		
		Dim lenString As Short
		
		getHexString2 = Hex(data)
		
		lenString = Len(getHexString2)
		If lenString = 1 Then
			getHexString2 = "0" & getHexString2
		End If
		
	End Function
	
	''' <summary>
	''' Left-pads hex to four characters: 26 gives "1A", the loop runs for 2 and 3, so "001A". A
	''' negative Short is already four characters (-120 gives "FF88"), so the loop does not run.
	''' </summary>
	Function htoa4(ByRef data As Short) As String
		Dim slen As Short
		Dim hs As String
		Dim i As Object
		Try
			hs = Hex(data)
			slen = Len(hs)
			For i = slen To 3
				hs = "0" & hs
			Next 
			htoa4 = hs
		Catch err As System.Exception
			htoa4 = "0000"
		End Try
	End Function
	
	
	
	Private Sub noResponseMessage()
		displayErrorMessage("No Response from Device!")
	End Sub
	
	Private Sub displayErrorMessage(ByRef mesg As String)
		messageLabel.ForeColor = Drawing.Color.Red
		messageLabel.BackColor = Drawing.Color.LightGray
        messageLabel.Text = mesg
        isError = True
		Beep()
		
	End Sub
	
	Private Sub blankMessage()
		
		messageLabel.ForeColor = Drawing.Color.White
        messageLabel.Text = ""
		messageLabel.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
	End Sub
	
	Private Sub displayMessage(ByRef mesg As String)
		messageLabel.ForeColor = Drawing.Color.Blue
		messageLabel.BackColor = Drawing.Color.LightGray
		messageLabel.TextAlign = ContentAlignment.MiddleCenter
        messageLabel.Text = mesg
        isError = False
	End Sub
	
	Private Sub updateButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles updateButton.Click
		updateParameters()
		
	End Sub
	
	''' <summary>
	''' Sends the working level straight to the device. The text is a percentage scaled by 10, so
	''' "55" becomes 550 before encoding.
	''' </summary>
	Sub setNewBrightness()
		If mUserSetLevel.Text.Length = 0 Then
			Exit Sub
		End If
		Dim value As Short
		Dim id As Short
		Dim rspCmd As String
		Dim cmd As String
		
		value = Val(mUserSetLevel.Text) * 10
		
		' With no ID on screen it asks the device. The 0..1000 range check runs only when an ID is
		' already shown.
		If mCurrentId.Text = "" Then
			Dim attempts As Short
			attempts = 1
			Do 
				rspCmd = serialComm.sendCommand("IR*")
				Select Case Mid(rspCmd, 1, 2)
					Case "IR"
						id = Val("&h" & Mid(rspCmd, 3, 2))
						mCurrentId.Text = getHexString2(id)
                        
						Exit Do
					Case Else
						attempts = attempts + 1
				End Select
			Loop While attempts <= 3
			If Mid(rspCmd, 1, 2) <> "IR" Then
				noResponseMessage()
				Exit Sub
			End If
		Else
			id = Val("&h" & mCurrentId.Text)
			If value < 0 Or value > 1000 Then
				Exit Sub
			End If
		End If
		
        ' Three framed writes go in this order. Failed replies are reported by sendCommand; only
        ' an exception shows "Bad response".
        Try
			rspCmd = sendCommand(serialComm.appendFCS(id, "Wb041000"))
			cmd = "WVD0016" & htoa4(value)
            rspCmd = sendCommand(serialComm.appendFCS(id, cmd))
			rspCmd = sendCommand(serialComm.appendFCS(id, "Wb0410FF"))
        Catch err As System.Exception
            displayErrorMessage("Bad response")
            Exit Sub
        End Try
	End Sub
	
	''' <summary>
	''' Validates and writes each group in turn. A bad field stops the run after the earlier groups
	''' were already sent, so the device can be left partly updated. The final commands run only
	''' after every field passed.
	''' </summary>
	Sub updateParameters()
		Dim respCmd As String
		Dim cmd As String
		Dim id As Short
		Dim attempts As Short
		Dim data As Integer
		
		If commport.Text = "No USB" Then
			displayErrorMessage("Serial Port Not Found")
			Exit Sub
		End If
		If Not serialComm.openCommPort() Then
			Exit Sub
		End If
		
		blankMessage()
		System.Windows.Forms.Application.DoEvents()
		
		attempts = 1
		Do 
			respCmd = serialComm.sendCommand("IR*")
			Select Case Mid(respCmd, 1, 2)
				Case "IR"
					id = Val("&h" & Mid(respCmd, 3, 2))
					Exit Do
				Case Else
					attempts = attempts + 1
			End Select
		Loop While attempts <= 3
		If Mid(respCmd, 1, 2) <> "IR" Then
			noResponseMessage()
			Exit Sub
		End If
		
		cmd = "WXI005902" 'OnUpdateHoldingLevel
		' Tenths of a percent: "25.0" gives 250, encoded as "00FA". An unparsable field gives -1,
		' which fails the range check.
		data = convFloat10thStr2Int((mHoldingBrightness.Text))
		If data < 50 Or data > 1000 Then
			displayErrorMessage("Holding Brightness should be 5.0-100.0%")
			Exit Sub
		End If
		cmd = cmd & htoa4(data)
		
		
		Try
			data = System.Convert.ToSingle(mHoldingTime.Text)
			If data < 0 Or data > 32767 Then
				displayErrorMessage("Holding Delay should be 0 to 32767s")
				Exit Sub
			End If
		Catch err As System.Exception
			displayErrorMessage("Holding Delay should be 0 to 32767s")
			Exit Sub
		End Try
		' The holding time follows the level in the same command: 120 seconds adds "0078".
		cmd = cmd & htoa4(data)
		 'OnUpdateHoldingTime
		respCmd = sendCommand(serialComm.appendFCS(id, cmd))
		If respCmd = "" Then
			noResponseMessage()
			Exit Sub
		End If
		
		
		cmd = "WXI000302"
		data = convFloat100thStr2Int((mFadeOnTime.Text))
		' "1.5" gives 150 ("0096"). The converter's 32767 cap keeps huge inputs inside Integer
		' range, and they still fail this check.
		If data < 1 Or data >= 2000 Then
			displayErrorMessage("Fade-On Time should be 0.01-19.99")
			mFadeOnTime.Select()
			mFadeOnTime.SelectionStart() = 0
			mFadeOnTime.SelectionLength() = Len(mFadeOnTime.Text)
			Exit Sub
		End If
		cmd = cmd & htoa4(data)
		data = convFloat100thStr2Int((mFadeOffTime.Text))
		If data < 1 Or data >= 2000 Then
			displayErrorMessage("Fade-Off Time should be 0.01-19.99")
			mFadeOffTime.Select()
			mFadeOffTime.SelectionStart() = 0
			mFadeOffTime.SelectionLength() = Len(mFadeOffTime.Text)
			Exit Sub
		End If
		cmd = cmd & htoa4(data)
		respCmd = sendCommand(serialComm.appendFCS(id, cmd))
		If respCmd = "" Then
			noResponseMessage()
			Exit Sub
		End If
		
		cmd = "WXI000B01"
		' The checkbox picks one of two fixed four-character payloads.
		If mUseDayLiteHvst.Checked Then
			cmd = cmd & "55AA"
		Else
			cmd = cmd & "0000"
		End If
		respCmd = sendCommand(serialComm.appendFCS(id, cmd))
		If respCmd = "" Then
			noResponseMessage()
			Exit Sub
		End If
		
		cmd = "WXI000D01"
		Try
			' CShort rejects text that is not a whole number in Short range, which lands in the
			' Catch with the same message.
			data = CShort(mVacancyOffDly.Text)
            If data < 0 Then
                displayErrorMessage("Vacancy Auto Dim Timeout should be >=0")
                mVacancyOffDly.Select()
                mVacancyOffDly.SelectionStart() = 0
                mVacancyOffDly.SelectionLength() = Len(mVacancyOffDly.Text)
                Exit Sub
            End If
        Catch
            displayErrorMessage("Vacancy Auto Dim Timeout should be >=0")
            mVacancyOffDly.Select()
            mVacancyOffDly.SelectionStart() = 0
            mVacancyOffDly.SelectionLength() = Len(mVacancyOffDly.Text)
            Exit Sub
		End Try
		' Negating stores the motion choice in the sign. htoa4 writes it as 16-bit two's
		' complement, matching how retrieveButton_Click reads it back.
		If mMotionTurnOnLite.Checked Then
			data = -1 * data
		End If
		cmd = cmd & htoa4(data)
		respCmd = sendCommand(serialComm.appendFCS(id, cmd))
		If respCmd = "" Then
			noResponseMessage()
			Exit Sub
		End If
		
		cmd = "WXI000F01"
		data = convFloat10thStr2Int((mNoRTCVacancyLevel.Text))
		If data < 0 Or data > 1000 Then
			displayErrorMessage("Vacancy Dim-To Brightness should be 0 to 100.0%")
			Exit Sub
		End If
		cmd = cmd & htoa4(data)
		respCmd = sendCommand(serialComm.appendFCS(id, cmd))
		If respCmd = "" Then
			noResponseMessage()
			Exit Sub
		End If
		
		
		cmd = "WXI001201"
		data = convFloat10thStr2Int((mUserSetLevel.Text))
		' The working level must be 10.0% or more, unlike the vacancy level, which may be 0.
		If data < 100 Or data > 1000 Then
			displayErrorMessage("Working Brightness should be 10 to 100.0%")
			Exit Sub
		End If
		cmd = cmd & htoa4(data)
		respCmd = sendCommand(serialComm.appendFCS(id, cmd))
		If respCmd = "" Then
			noResponseMessage()
			Exit Sub
		End If
		
		cmd = "WXI0062010001"
		respCmd = sendCommand(serialComm.appendFCS(id, cmd))
		If respCmd = "" Then
			noResponseMessage()
			Exit Sub
		End If
		
		cmd = "Wb0413FF"
		respCmd = sendCommand(serialComm.appendFCS(id, cmd))
		If respCmd = "" Then
			noResponseMessage()
			Exit Sub
		End If
		
		displayMessage("Setup Data Stored to Device")
		
	End Sub
	
	
	''' <summary>
	''' Scales by 10 and drops the remainder: "25.37" gives 253. Parse errors return -1 so the
	''' callers' lower bounds reject them.
	''' </summary>
	Function convFloat10thStr2Int(ByVal s As String) As Integer
		
		Dim f As Single
		Try
			f = System.Convert.ToSingle(s) * 10
            f = Math.Truncate(f)
			convFloat10thStr2Int = f
		Catch err As System.Exception
			convFloat10thStr2Int = -1
		End Try
		
	End Function
	
	''' <summary>
	''' Scales by 100, caps at 32767, then truncates: "0.015" gives 1. Parse errors return -1.
	''' </summary>
	Function convFloat100thStr2Int(ByVal s As String) As Integer
		
		Dim f As Single
		Try
			f = System.Convert.ToSingle(s) * 100
			If f > 32767 Then
				f = 32767
			End If
            f = Math.Truncate(f)
			convFloat100thStr2Int = f
		Catch err As System.Exception
			convFloat100thStr2Int = -1
		End Try
	End Function
	
	''' <summary>
	''' Shows the exception text in a message box; its signature fits Application.ThreadException.
	''' </summary>
	Private Sub OnThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
		System.Windows.Forms.MessageBox.Show(e.Exception.Message)
	End Sub
	
	Private Sub mProfileSpinner_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mProfileSpinner.SelectedIndexChanged
		
		blankMessage()
		' Index 0 leaves the fields untouched and skips the defaults below. Indexes 1-4 fill fixed
		' preset values, which reach the device only when Update is pressed.
		Select Case mProfileSpinner.SelectedIndex
            Case 0
                'display nothing
                Exit Sub
			Case 1
				mVacancyOffDly.Text = "120"
				mNoRTCVacancyLevel.Text = "10.0"
				mHoldingBrightness.Text = "25.0"
				mHoldingTime.Text = "120"
				mFadeOnTime.Text = "1.5"
				mFadeOffTime.Text = "5.0"
			Case 2
				mVacancyOffDly.Text = "600"
				mNoRTCVacancyLevel.Text = "15.0"
				mHoldingBrightness.Text = "25.0"
				mHoldingTime.Text = "120"
				mFadeOnTime.Text = "1.5"
				mFadeOffTime.Text = "5.0"
			Case 3
				mVacancyOffDly.Text = "900"
				mNoRTCVacancyLevel.Text = "0.0"
				mHoldingBrightness.Text = "25.0"
				mHoldingTime.Text = "300"
				mFadeOnTime.Text = "1.0"
				mFadeOffTime.Text = "5.0"
			Case 4
				mVacancyOffDly.Text = "900"
				mNoRTCVacancyLevel.Text = "25.0"
				mHoldingBrightness.Text = "10.0"
				mHoldingTime.Text = "300"
				mFadeOnTime.Text = "10.0"
                mFadeOffTime.Text = "10.0"
        End Select

        ' Presets never set the working level, so a blank one defaults to 100% to pass
        ' updateParameters' 10-100 check.
        If mUserSetLevel.Text = "" Then
            mUserSetLevel.Text = "100.0"
        End If
		mMotionTurnOnLite.Checked = True
		blankMessage()
	End Sub

    ''' <summary>
    ''' Clears the message on entering a field unless an error is showing.
    ''' </summary>
    Private Sub mTextField_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles mProfileSpinner.Click, mFadeOffTime.Enter, mVacancyOffDly.Enter, mHoldingTime.Enter, mUserSetLevel.Enter, mHoldingBrightness.Enter, mNoRTCVacancyLevel.Enter, mFadeOnTime.Enter
        If Not isError Then
            blankMessage()
        End If
    End Sub
	
	''' <summary>
	''' Only releasing the slider sends the level to the device; Scroll just mirrors the
	''' whole-percent value into the text box.
	''' </summary>
	Private Sub workBrightnessSlider_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles workBrightnessSlider.MouseUp
		blankMessage()
		mUserSetLevel.Text = workBrightnessSlider.Value
		setNewBrightness()
	End Sub
	
	Private Sub workBrightnessSlider_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles workBrightnessSlider.Scroll
		mUserSetLevel.Text = CStr(workBrightnessSlider.Value)
	End Sub
	
	''' <summary>
	''' Finds the current ID, then takes the new ID from the same ID text box. It must be 01-FF hex,
	''' and the command is framed with the old ID.
	''' </summary>
	Private Sub changeIDButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changeIDButton.Click
		Dim cmd As String
		Dim newid As Short
		Dim id As Short
		Dim rspCmd As String
		If commport.Text = "No USB" Then
			displayErrorMessage("Serial Port Not Found")
			Exit Sub
		End If
		If Not serialComm.openCommPort() Then
			Exit Sub
		End If
		
		blankMessage()
		System.Windows.Forms.Application.DoEvents()
		
		' find the ID
		Dim attempts As Short
		attempts = 1
		Do 
			rspCmd = serialComm.sendCommand("IR*")
			Select Case Mid(rspCmd, 1, 2)

                Case "IR"

                    ' the device is there
                    id = Val("&h" & Mid(rspCmd, 3, 2))
					Exit Do
				Case Else
					attempts = attempts + 1
			End Select
		Loop While attempts <= 3
		If Mid(rspCmd, 1, 2) <> "IR" Then
			noResponseMessage()
			Exit Sub
		End If
		
		'find the new ID
		Try
			newid = Val("&h" & mCurrentId.Text)
			If (newid < 1 Or newid > 255) Then
				displayErrorMessage("New ID must be 01-FF (hex)")
				Exit Sub
			End If

        Catch
            displayErrorMessage("New ID is invalid")
            Exit Sub
        End Try

        ' change the id
        cmd = "IW" & getHexString2(newid)
		cmd = serialComm.appendFCS(id, cmd)
		rspCmd = sendCommand(cmd)
		
		' Success needs the reply to match the first five characters of the framed command, not
		' just the four sendCommand compares. An empty reply fails this too.
		If Mid(rspCmd, 1, 5) = Mid(cmd, 1, 5) Then
			displayMessage("Device ID changed to: " & getHexString2(newid))
		Else
			displayErrorMessage("Error changing ID")
		End If
		
	End Sub
End Class
