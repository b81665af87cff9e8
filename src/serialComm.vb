' A Windows Forms dialog that lists the computer's serial ports and opens the chosen one with the
' baud, parity, stop-bit, data-bit and timeout settings picked in its controls. It then exchanges
' text commands with a device. sendCommand opens the port if needed and does a byte-5 handshake
' unless the command starts with "@" or ":". It then writes the command, and getResponse reads
' bytes up to a carriage return into the shared responseText field. appendFCS and computeFCS build
' "@"-framed commands ending in a two-hex-digit XOR check and "*".
Imports System.Threading
Imports System.IO.Ports
Friend Class serialComm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Last device reply, or "" after a failed read or a successful open, or "NOCOM" when opening
    ''' the port fails.
    ''' </summary>
    Private responseText As String

    Private Declare Function GetTickCount Lib "kernel32" () As Integer

    Private Sub clearButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles clearButton.Click
        responseBox.Text = ""
    End Sub

    Public Sub addCommPortList()
        portChoice.Items.Clear()
        Dim port As String
        For Each port In My.Computer.Ports.SerialPortNames
            portChoice.Items.Add(port)
        Next port

        ' With no ports found, both setup forms show "No USB". Otherwise selecting the first port
        ' raises SelectedIndexChanged, which copies the name to BasicSetup.
        If portChoice.Items.Count = 0 Then
            BasicSetup.commport.Text = "No USB"
            AdvancedSetup.commport.Text = "No USB"            
        Else
            portChoice.SelectedIndex = 0
        End If
    End Sub
    Private Sub closePort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles closePort.Click


        If SerialPort1.IsOpen Then
            SerialPort1.Close()
            closePort.Enabled = False
            openPort.Enabled = True
            enableChoice(True)
        End If
    End Sub
    Private Sub enableChoice(ByRef state As Boolean)
        portChoice.Enabled = state
        baudChoice.Enabled = state
        dataBitChoice.Enabled = state
        stopBitChoice.Enabled = state
        parityChoice.Enabled = state
        timeOutBox.Enabled = state
    End Sub

    Private Sub commandString_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles commandString.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Enter (13) sends the typed command, and KeyChar becomes Chr(0) with Handled set, so no
        ' newline is inserted into the box.
        If KeyAscii = 13 Then
            KeyAscii = 0
            Dim reply As String = sendCommand(commandString.Text)
            If reply = "" Then
                Beep()
                appendlnResponse("(Warning: No Response from Device)")
            Else
                appendlnResponse(reply)
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub exitButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExitButton.Click
        ' Closes the port and re-enables the settings before hiding, so the form reopens in a
        ' consistent state.
        closePort_Click(closePort, New System.EventArgs())
        Hide()

    End Sub


    Private Sub serialComm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        serialCommInit()
    End Sub

    Sub serialCommInit()
        addCommPortList()
        If portChoice.Items.Count > 0 Then ' avoid FAIL if no COM port
            portChoice.SelectedIndex = 0
        End If

        ' These pick list positions. Parity index 0 and stop-bit index 0 map to None and One in
        ' openPort_Click.
        baudChoice.SelectedIndex = 5
        dataBitChoice.SelectedIndex = 1
        stopBitChoice.SelectedIndex = 0
        parityChoice.SelectedIndex = 0

        If SerialPort1.IsOpen Then
            closePort.Enabled = true
            openPort.Enabled = False
        Else
            closePort.Enabled = False
            openPort.Enabled = true
        End If

    End Sub

    Public Function getCommport() As String
        Return CStr(portChoice.SelectedItem)
    End Function

    Private Sub openPort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles openPort.Click

        If SerialPort1.IsOpen Then Exit Sub

        ' Any failure below, such as a bad timeout text or a busy port, jumps to FAIL and leaves
        ' the buttons unchanged. openCommPort relies on this.
        On Error GoTo FAIL
        SerialPort1.BaudRate = baudChoice.SelectedItem

        ' Parity index 0 gives None, 1 gives Even, and any other index gives Odd.
        If parityChoice.SelectedIndex = 0 Then
            SerialPort1.Parity = IO.Ports.Parity.None
        ElseIf parityChoice.SelectedIndex = 1 Then
            SerialPort1.Parity = IO.Ports.Parity.Even
        Else
            SerialPort1.Parity = IO.Ports.Parity.Odd
        End If

        If stopBitChoice.SelectedIndex = 0 Then
            SerialPort1.StopBits = IO.Ports.StopBits.One
        Else
            SerialPort1.StopBits = IO.Ports.StopBits.Two
        End If

        SerialPort1.PortName = portChoice.SelectedItem
        SerialPort1.DataBits = dataBitChoice.SelectedItem
        ' The text is converted implicitly to milliseconds, and non-numeric text raises an error.
        SerialPort1.ReadTimeout = timeOutBox.Text

        SerialPort1.Open()
        appendlnResponse(portChoice.SelectedItem & ": Open at " & baudChoice.SelectedItem)
        With Me
            openPort.Enabled = False
            closePort.Enabled = True
            enableChoice(False)
            responseText = ""
        End With
            Exit Sub

        FAIL:
            MsgBox(SerialPort1.PortName & " is Unavailable")
            responseText = "NOCOM"
            

    End Sub

    Private Sub appendlnResponse(ByRef s As String)
        responseBox.Text = responseBox.Text & s & vbCrLf
    End Sub

    Function openCommPort() As Boolean
        Dim state As Boolean
        openPort_Click(openPort, New System.EventArgs())
        ' openPort_Click returns nothing, so success is read from whether it disabled the Open
        ' button.
        If openPort.Enabled Then
            state = False
            openPort.Enabled = True
            closePort.Enabled = False
        Else
            state = True
            openPort.Enabled = False
            closePort.Enabled = True
        End If
        Return state
    End Function

    Function sendCommand(ByRef cmd As String) As String
        ' Any serial error returns "" and clears responseText.
        On Error GoTo FAIL
        If SerialPort1.IsOpen = False Then
            openCommPort()
        End If

        ' A plain command such as "RV" first sends byte 5 and aborts with "" unless byte 5 comes
        ' back. "@" and ":" commands skip this handshake.
        If Mid(cmd, 1, 1) <> "@" And Mid(cmd, 1, 1) <> ":" Then
            SerialPort1.Write(Chr(5))
            If getCtrlE() = False Then
                responseText = ""
                Return ("")
            End If
        End If

        ' ":" commands end with CR LF, and all others end with CR alone.
        If Mid(cmd, 1, 1) = ":" Then
            SerialPort1.Write(cmd & vbCrLf)
        Else
            SerialPort1.Write(cmd & vbCr)
        End If

        getResponse()
        Return (responseText)

        FAIL:
        responseText = ""
        Return ("")
    End Function

    Function appendFCS(ByRef ID As Short, ByRef cmd As String) As String
        Dim IDstr As String
        Dim FCSstr As String

        ' Append the Unit ID
        IDstr = Hex(ID)
        ' Pads the ID to two hex digits, so ID 10 gives "0A". Because cmd is ByRef, the caller's
        ' string is rewritten too.
        If Len(IDstr) = 1 Then IDstr = "0" & IDstr
        cmd = "@" & IDstr & cmd

        ' Compute FCS
        FCSstr = Hex(computeFCS(cmd))
        ' The check covers "@" and the ID. For ID 10 and an empty command: 0x40 Xor 0x30 Xor 0x41
        ' = 0x31, giving "@0A31*".
        If Len(FCSstr) = 1 Then FCSstr = "0" & FCSstr
        cmd = cmd & FCSstr & "*"

        ' Return result
        appendFCS = cmd
    End Function

    Function computeFCS(ByRef cmd As String) As Integer
        Dim FCS As Short
        Dim length As Short
        Dim i As Short

        length = Len(cmd)
        ' Starts from the first character code and XORs in each following one.
        FCS = Asc(Mid(cmd, 1, 1))
        For i = 2 To length
            FCS = FCS Xor Asc(Mid(cmd, i, 1))
        Next

        ' Return result
        computeFCS = FCS
    End Function

    Private Function getCtrlE() As Boolean

        Dim answer As String
        On Error GoTo FAIL
        ' ReadByte's Integer becomes decimal text, so "5" matches byte value 5. A read timeout
        ' goes to FAIL and returns False.
        answer = SerialPort1.ReadByte
        If answer = "5" Then
            Return (True)
        Else
            Return (False)
        End If

        FAIL:
        Return (False)
    End Function

    Private Sub getResponse()

        Dim readData As Byte
        ' Reset on every call. Bytes are collected until CR (13), which is dropped from the reply.
        Static answer As String
        answer = ""
        Do
            On Error GoTo FAIL
            readData = SerialPort1.ReadByte
            If (readData = 13) Then
                responseText = answer
                Exit Sub
            Else
                answer = answer & Chr(readData)
            End If
        Loop

        ' A timeout before CR arrives discards the partial reply.
        FAIL:
        responseText = ""
        answer = ""
    End Sub

    ''' <summary>
    ''' Reads one more CR-terminated line without sending anything.
    ''' </summary>
    Function getResponseString() As String
        getResponse()
        Return (responseText)
    End Function

    Private Sub portChoice_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles portChoice.TextChanged

    End Sub

    Private Sub OnThreadException( _
  ByVal sender As System.Object, ByVal e As ThreadExceptionEventArgs)

        MessageBox.Show(e.Exception.Message)

    End Sub
    ''' <summary>
    ''' Keeps the basic setup form's port label matching this selection.
    ''' </summary>
    Private Sub portChoice_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles portChoice.SelectedIndexChanged

        'sync up com choices
        BasicSetup.commport.Text = portChoice.SelectedItem

    End Sub
End Class
