' Reads and writes a lighting device's advanced parameters over the serial link owned by
' serialComm. Retrieve, Update and Calibrate each follow the same sequence: check the port label,
' open the port, then probe with "IR*" up to three times. The probe yields the device address, and
' every later command is framed with that address by serialComm.appendFCS. Replies hold
' four-hex-digit words, which are shown as tenths or hundredths; on update, the fields are
' converted back and range-checked before each write. One message label reports status, and
' closing the form only hides it and returns to BasicSetup.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class AdvancedSetup
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Text shown instead of zero for the occupancy-on minimum lux. Retrieve writes it when the
    ''' device returns 0, update maps it back to 0, and leaving the field with "0" puts it back.
    ''' </summary>
    Dim minLuxStr1 As String = "0=Disabled"
    ''' <summary>
    ''' Set by displayErrorMessage and cleared only by displayMessage, not by blankMessage, so an
    ''' error stays visible while the user moves between fields until a success message replaces it.
    ''' </summary>
    Dim isError As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        ' Registered once per form instance, so any unhandled UI-thread exception is shown in a
        ' message box by OnThreadException.
        AddHandler System.Windows.Forms.Application.ThreadException, AddressOf OnThreadException
        InitializeComponent()
    End Sub

    Private Sub AdvSetup_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        displayCommport()
        blankMessage()

    End Sub

    ''' <summary>
    ''' Initializes serialComm only while the port label is still empty, then copies the chosen port
    ''' name once a choice exists.
    ''' </summary>
    Public Sub displayCommport()
        If commport.Text = "" Then
            serialComm.serialCommInit()
        End If

        If serialComm.portChoice.SelectedIndex >= 0 Then
            commport.Text = serialComm.getCommport
        End If

    End Sub
    Private Sub AdvSetup_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing is cancelled so the same instance, with its field values, can be shown again
        ' later.
        eventArgs.Cancel = True
        Me.Hide()
        BasicSetup.Show()
    End Sub
    Private Sub CloseButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseButton.Click

        Me.Hide()
        BasicSetup.Show()
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        serialComm.Show()
        serialComm.Focus()

    End Sub
    ''' <summary>
    ''' Returns "" both when nothing came back and when the reply's first four characters differ
    ''' from those of the framed command. Either way it has already shown a message, and callers
    ''' test for "" or a length under 4. With no declared type it returns Object.
    ''' </summary>
    Private Function sendCommand(ByRef cmd As String)
        Dim retval As String

        retval = serialComm.sendCommand(cmd)
        If retval = "" Then
            noResponseMessage()
            sendCommand = ""
        ElseIf (Mid(retval, 1, 4) <> Mid(cmd, 1, 4)) Then
            displayMessage("Invalid response from Device!")
            sendCommand = ""
        Else
            sendCommand = retval
        End If

    End Function

    Private Sub exitButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Close()
    End Sub

    Private Sub retrieveButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles retrieveButton.Click

        Dim retval As String
        Dim i As Short
        Dim field As String
        Dim data As Short

        Dim address As Short

        ' "No USB" in the port label means no serial port was found, so nothing is sent.
        If commport.Text = "No USB" Then
            displayErrorMessage("Serial Port Not Found")
            GoTo e_0
        End If

        If Not serialComm.openCommPort Then
            GoTo e_0
        End If

        blankMessage()
        System.Windows.Forms.Application.DoEvents()

        ' Up to three probes. The address is the two hex digits after "IR", so a reply starting
        ' "IR1F" gives address 31.
        For i = 1 To 3
            retval = serialComm.sendCommand("IR*")
            field = Mid(retval, 1, 2)
            If field = "IR" Then
                address = Val("&h" & Mid(retval, 3, 2))
                GoTo e_1
            End If
        Next i
        ' Reached only when all three probes failed, because a match jumps past this to e_1.
        noResponseMessage()
        GoTo e_0
e_1:
        ' Reply words start at character 7 and take four hex digits each, so offsets 7, 11, 23,
        ' 35, 39 and 51 are words 0, 1, 4, 7, 8 and 11 of the block.
        retval = sendCommand(serialComm.appendFCS(address, "RXI00010C"))
        If retval = "" Then
            noResponseMessage()
            GoTo e_0
        End If

        field = Mid(retval, 7, 4)
        data = Val("&h" & field)
        ' Values are stored in tenths: 755 is shown as "75.5".
        mMaxBrightness.Text = convInt2Float10th(data)

        field = Mid(retval, 11, 4)
        data = Val("&h" & field)
        mDaylightDimMin.Text = convInt2Float10th(data)

        field = Mid(retval, 23, 4)
        data = Val("&h" & field)
        mIndicatorMaxBright.Text = convInt2Float10th(data)

        field = Mid(retval, 35, 4)
        data = Val("&h" & field)
        mP_Term.Text = convInt2Float100th(data)

        field = Mid(retval, 39, 4)
        data = Val("&h" & field)
        mI_Term.Text = convInt2Float100th(data)

        field = Mid(retval, 51, 4)
        data = Val("&h" & field)
        ' Str puts a leading space before positive numbers, e.g. " 30". Convert.ToSingle in
        ' updateParameters still parses this.
        mNoRTCSWDly.Text = Str(data)


        retval = sendCommand(serialComm.appendFCS(address, "RXI005B06"))
        If retval = "" Then
            noResponseMessage()
            GoTo e_0
        End If

        field = Mid(retval, 7, 4)
        data = Val("&h" & field)
        mManualDimMin.Text = convInt2Float10th(data)

        field = Mid(retval, 15, 4)
        data = Val("&h" & field)
        ' Zero is shown as the placeholder text rather than "0.0".
        If data = 0 Then
            mOccOnMinLux.Text = minLuxStr1
        Else
            mOccOnMinLux.Text = convInt2Float10th(data)
        End If


        field = Mid(retval, 23, 4)
        data = Val("&h" & field)
        mOccOnMax.Text = convInt2Float10th(data)

        retval = sendCommand(serialComm.appendFCS(address, "RXI001001"))
        If retval = "" Then
            noResponseMessage()
            GoTo e_0
        End If
        field = Mid(retval, 7, 4)
        data = Val("&h" & field)
        mForceManualDuration.Text = Str(data)

        ' Reached only when all three reads returned a matching reply.
        displayMessage("Successfully Retrieved Setup Data")

e_0:

    End Sub

    Function convInt2Float10th(ByVal data As Short) As String
        ' The integer part comes from truncating data/10 and the digit from data Mod 10, so 755
        ' gives "75" & "." & "5".
        convInt2Float10th = Math.Truncate(data / 10) & "." & (data Mod 10)
    End Function
    Function convInt2Float100th(ByVal data As Short) As String
        ' Division binds tighter than Mod. For 125: Truncate(1.25)=1, Truncate(12.5 Mod 10)=2 and
        ' 125 Mod 100 Mod 10=5, which gives "1.25".
        convInt2Float100th = Math.Truncate(data / 100) & "." & Math.Truncate(data / 10 Mod 10) & Math.Truncate(data Mod 100 Mod 10)
    End Function
    ''' <summary>
    ''' Pads a one-digit hex string to two digits, so 5 becomes "05"; longer strings are returned
    ''' unchanged.
    ''' </summary>
    Function getHexString2(ByRef data As Short)
        Dim hexStr As String, hexLen As Short

        hexStr = Hex(data)
        hexLen = Len(hexStr)


        If (hexLen = 1) Then
            hexStr = "0" & hexStr
        End If
        getHexString2 = hexStr
    End Function
    ''' <summary>
    ''' Left-pads with 4 - length zeros, so 300 ("12C") becomes "012C". The range checks in
    ''' updateParameters keep values within a Short.
    ''' </summary>
    Function htoa4(ByRef data As Short)
        Dim hexStr As String, hexLen As Short, i As Object

        hexStr = Hex(data)
        hexLen = Len(hexStr)


        For i = hexLen To 3
            hexStr = "0" & hexStr
        Next i
        htoa4 = hexStr
    End Function

    Private Sub noResponseMessage()
        displayErrorMessage("No Response from Device!")
    End Sub
    Private Sub displayErrorMessage(ByRef mesg As String)
        ' Errors are shown in red with a beep and set isError.
        messageLabel.ForeColor = Color.Red
        messageLabel.BackColor = Color.White
        messageLabel.Text = mesg
        isError = True
        Beep()

    End Sub
    Private Sub blankMessage()

        ' Resets the label's look but leaves isError as it is.
        messageLabel.ForeColor = Color.Black
        messageLabel.Text = ""
        messageLabel.BackColor = Color.FromArgb(240, 255, 255)

    End Sub
    Private Sub displayMessage(ByRef mesg As String)
        messageLabel.ForeColor = Color.Blue
        messageLabel.BackColor = Color.White
        ' Centered so the two-line calibration notice reads correctly.
        messageLabel.TextAlign = ContentAlignment.MiddleCenter
        messageLabel.Text = mesg
        isError = False
    End Sub

    Private Sub updateButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles updateButton.Click

        If commport.Text = "No USB" Then
            displayErrorMessage("Serial Port Not Found")
            GoTo e_0
        End If
        updateParameters()

e_0:
    End Sub
    ''' <summary>
    ''' Writes the groups in order, checking each field just before its group is sent. A bad field
    ''' or failed write stops at that point: groups already sent stay written and the final commit
    ''' command is not sent.
    ''' </summary>
    Sub updateParameters()

        Dim retval, cmd As String
        Dim high As Short
        Dim i As Short
        Dim address As Short
        Dim data As Integer
        Dim medium As Short
        Dim low As Short

        If serialComm.openCommPort = False Then
            GoTo e_0
        End If

        blankMessage()
        System.Windows.Forms.Application.DoEvents()

        For i = 1 To 3
            retval = serialComm.sendCommand("IR*")
            If Mid(retval, 1, 2) = "IR" Then
                address = Val("&h" & Mid(retval, 3, 2))
                Exit For
            End If
        Next i
        ' When no probe matched, the loop finishes with i at 4.
        If (i > 3) Then
            noResponseMessage()
            GoTo e_0
        End If

        ' Two words in tenths: max brightness from 10.0 to 100.0, then daylight dim minimum from
        ' 0.0 to 99.9. For example, "75.5" becomes 755, which is sent as "02F3".
        cmd = "WXI000102"
        data = convFloat10thStr2Int(mMaxBrightness.Text)
        ' Unparsable text converts to -1, so this range check rejects it too.
        If data < 100 Or data > 1000 Then
            displayErrorMessage("Max Brightness is invalid")
            GoTo e_0
        End If

        cmd = cmd & htoa4(data)

        data = convFloat10thStr2Int(mDaylightDimMin.Text)
        If data < 0 Or data >= 1000 Then
            displayErrorMessage("Daylight Dim Minimum is invalid")
            GoTo e_0
        End If

        cmd = cmd & htoa4(data)


        retval = sendCommand(serialComm.appendFCS(address, cmd))
        ' sendCommand returns "" on failure, which makes this length test fail.
        If retval.Length < 4 Then
            noResponseMessage()
            GoTo e_0
        End If

        cmd = "WXI000505"
        data = convFloat10thStr2Int(mIndicatorMaxBright.Text)



        If data < 0 Or data > 1000 Then
            displayErrorMessage("Indicator Max Brightness is invalid")
            GoTo e_0
        End If


        high = data

        ' Assigning to a Short rounds the result, so 1000 gives medium 333 and low 100, and 500
        ' gives 167 and 50.
        medium = data / 3

        low = data / 10

        cmd = cmd & htoa4(high) & htoa4(medium) & htoa4(low)


        ' Hundredths; text above 327.67 is clamped to 32767 by the converter.
        data = convFloat100thStr2Int(mP_Term.Text)
        If data < 0 Or data > 32767 Then
            displayErrorMessage("Daylight P-Term is invalid")
            GoTo e_0
        End If
        cmd = cmd & htoa4(data)

        data = convFloat100thStr2Int(mI_Term.Text)
        If data < 0 Or data > 32767 Then
            displayErrorMessage("Daylight I-Term is invalid")
            GoTo e_0
        End If
        cmd = cmd & htoa4(data)

        retval = sendCommand(serialComm.appendFCS(address, cmd))
        If retval.Length < 4 Then
            noResponseMessage()
            GoTo e_0
        End If

        cmd = "WXI000C01"
        Try
            ' Assigning the Single to the Integer rounds it, so "12.6" is sent as 13.
            data = Convert.ToSingle(mNoRTCSWDly.Text)
            If data < 0 Or data > 32767 Then
                displayErrorMessage("Manual On Countdown timer settings invalid.")

                ' Exit Sub has the same effect as jumping to e_0, since nothing follows that
                ' label.
                Exit Sub
            End If
        Catch ex As Exception

            displayErrorMessage("Manual On Countdown timer settings invalid.")

            Exit Sub
        End Try


        cmd = cmd & htoa4(data)

        retval = sendCommand(serialComm.appendFCS(address, cmd))
        If retval.Length < 4 Then
            noResponseMessage()
            GoTo e_0
        End If

        cmd = "WXI001001"
        Try
            ' The duration must round to a whole number from 10 to 32767.
            data = Convert.ToSingle(mForceManualDuration.Text)
            If data < 10 Or data > 32767 Then
                displayErrorMessage("Forced Manual Duration is invalid")
                Exit Sub
            End If
        Catch ex As Exception
            displayErrorMessage("Forced Manual Duration is invalid")
            Exit Sub
        End Try

        If data < 10 Or data > 32767 Then
            displayErrorMessage("Forced Manual Duration is invalid")
            GoTo e_0
        End If

        cmd = cmd & htoa4(data)

        retval = sendCommand(serialComm.appendFCS(address, cmd))
        If retval.Length < 4 Then
            noResponseMessage()
            GoTo e_0
        End If

        ' Manual dim minimum, in tenths, from 5.0 to 99.9.
        cmd = "WXI005B01"
        data = convFloat10thStr2Int(mManualDimMin.Text)
        If data < 50 Or data > 999 Then
            displayErrorMessage("Manual Dim Min.is invalid")
            GoTo e_0
        End If
        cmd = cmd & htoa4(data)
        retval = sendCommand(serialComm.appendFCS(address, cmd))
        If retval.Length < 4 Then
            noResponseMessage()
            GoTo e_0
        End If

        cmd = "WXI005D01"
        ' The placeholder maps to 0. Typed values have no upper bound here, and only negative
        ' results, including -1 for unparsable text, are rejected.
        If mOccOnMinLux.Text = minLuxStr1 Then
            data = 0
        Else
            data = convFloat10thStr2Int(mOccOnMinLux.Text)
            If data < 0 Then
                displayErrorMessage("Occ. On Thresold Lux is invalid")
            End If
        End If
        If data < 0 Then
            displayErrorMessage("Occ.-ON Ambient Brightness is invalid")
            GoTo e_0
        End If

        cmd = cmd & htoa4(data)
        retval = sendCommand(serialComm.appendFCS(address, cmd))
        If retval.Length < 4 Then
            noResponseMessage()
            GoTo e_0
        End If

        ' Occupancy-on max, in tenths, from 1.0 to 100.0.
        cmd = "WXI005F01"
        data = convFloat10thStr2Int(mOccOnMax.Text)
        If data < 10 Or data > 1000 Then
            displayErrorMessage("Occ.-ON Max Brightness is invalid")
            GoTo e_0
        End If
        cmd = cmd & htoa4(data)
        retval = sendCommand(serialComm.appendFCS(address, cmd))
        If retval.Length < 4 Then
            noResponseMessage()
            GoTo e_0
        End If


        ' This is sent only after every group above has been written.
        cmd = "Wb0413FF"
        retval = sendCommand(serialComm.appendFCS(address, cmd))
        If retval.Length < 4 Then
            noResponseMessage()
            GoTo e_0
        End If

        ' Reached only after every write and the commit returned a reply.
        displayMessage("Setup Data Stored to Device")
e_0:


    End Sub
    ''' <summary>
    ''' Parses with the current culture, scales by 10 as a Single and truncates toward zero, so
    ''' "75.56" gives 755. Unparsable text gives -1, which callers reject.
    ''' </summary>
    Public Function convFloat10thStr2Int(ByVal s As String) As Integer

        Try
            Dim f As Single = 10 * Convert.ToSingle(s)
            convFloat10thStr2Int = CInt(Math.Truncate(f))
        Catch ex As Exception
            convFloat10thStr2Int = -1
        End Try

    End Function
    ''' <summary>
    ''' Same as the tenths converter but scaled by 100 and clamped to 32767 before conversion:
    ''' "1.25" gives 125 and "400" gives 32767.
    ''' </summary>
    Public Function convFloat100thStr2Int(ByVal s As String) As Integer

        Try
            Dim f As Single = 100 * Convert.ToSingle(s)
            If f > 32767 Then
                f = 32767
            End If
            convFloat100thStr2Int = CInt(Math.Truncate(f))
        Catch ex As Exception
            convFloat100thStr2Int = -1
        End Try

    End Function
    ' Handles the OnThreadException event.
    Private Sub OnThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        System.Windows.Forms.MessageBox.Show(e.Exception.Message)
    End Sub

    ''' <summary>
    ''' Entering any parameter field clears a status message, but leaves an error showing.
    ''' </summary>
    Private Sub mTextField_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles mMaxBrightness.Enter, mManualDimMin.Enter, _
    mNoRTCSWDly.Enter, mOccOnMax.Enter, mIndicatorMaxBright.Enter, _
    mP_Term.Enter, mI_Term.Enter, mOccOnMinLux.Enter, mForceManualDuration.Enter, _
    mDaylightDimMin.Enter

        If isError = False Then
            blankMessage()
        End If

    End Sub

    ''' <summary>
    ''' Starts light-sensor calibration, then polls about every 100 ms for up to 100 rounds, pumping
    ''' events so the label repaints. Each round shows the "RV$1" reply text, dropping its first six
    ''' characters and its last one, and reads the status byte at characters 6-7 of the "RR02"
    ''' reply.
    ''' </summary>
    Private Sub CalibrateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalibrateButton.Click
        Dim retval As String
        Dim i As Short
        Dim cmd As String
        Dim field As Object
        Dim data As Short
        Dim address As Short


        If commport.Text = "No USB" Then
            displayErrorMessage("Serial Port Not Found")
            GoTo e_0
        End If

        If serialComm.openCommPort = False Then
            GoTo e_0
        End If
        blankMessage()
        System.Windows.Forms.Application.DoEvents()

        For i = 1 To 3
            retval = serialComm.sendCommand("IR*")
            field = Mid(retval, 1, 2)
            If field = "IR" Then
                address = Val("&h" & Mid(retval, 3, 2))
                Exit For
            End If
        Next i
        If (i > 3) Then
            noResponseMessage()
            GoTo e_0
        End If

        displayMessage("Calibrating Light Sensor (only when the light is powered)" & vbCrLf & "Wait 10 seconds for calibration to complete")

        cmd = "Wb0414FF"
        retval = sendCommand(serialComm.appendFCS(address, cmd))
        ' The reply to the start command is not checked; polling begins at once.
        For i = 1 To 100
            System.Threading.Thread.Sleep(100)
            System.Windows.Forms.Application.DoEvents()
            retval = sendCommand(serialComm.appendFCS(address, "RV$1"))
            If (retval.Length) > 10 Then
                Dim mesg As String
                mesg = Mid(retval, 7, retval.Length - 7)
                displayMessage(mesg)
            End If
            retval = sendCommand(serialComm.appendFCS(address, "RR02"))
            If retval = "" Then
                noResponseMessage()
                GoTo e_0
            End If
            field = Mid(retval, 6, 2)

            data = Val("&h" & field)
            ' Not binds looser than =, so polling ends when bit &H20 is set or bit &H10 is clear:
            ' &H30 or &H00 ends it, &H10 keeps polling.
            If Not (data And &H20) = 0 Or (data And &H10) = 0 Then
                displayMessage("PID Calibration Completed")
                Exit For
            End If
        Next i

e_0:

    End Sub


    ''' <summary>
    ''' A typed "0" is turned into the placeholder, matching what Retrieve shows for zero.
    ''' </summary>
    Private Sub mOccOnMinLux_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mOccOnMinLux.Leave
        If mOccOnMinLux.Text = "0" Then
            mOccOnMinLux.Text = minLuxStr1
        End If


    End Sub

End Class
