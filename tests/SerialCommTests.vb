Imports System.Windows.Forms
Imports Xunit

Public Class SerialCommTests
    <Fact>
    Sub PortListStartsWithTheStandInsPortAndBasicShowsIt()
        App.Run(Sub()
                    ' The first listed port must be the one named by MELRATIA_PORT, and Basic
                    ' Setup shows it.
                    Assert.Equal(App.StandInPort, App.Forms.serialComm.portChoice.Items(0))
                    Assert.Equal(App.StandInPort, App.Forms.BasicSetup.commport.Text)
                End Sub)
    End Sub

    <Fact>
    Sub SerialSetupOpensClosesSendsAndClears()
        App.Run(Sub()
                    Dim serial = App.Forms.serialComm
                    App.Forms.BasicSetup.Command1.PerformClick()
                    Assert.True(serial.Visible)
                    ' Closing first makes the open below start from a closed port, whatever
                    ' earlier tests left.
                    serial.closePort.PerformClick()

                    serial.openPort.PerformClick()
                    Assert.Contains(App.StandInPort & ": Open at 38400", serial.responseBox.Text)
                    Assert.False(serial.portChoice.Enabled)
                    serial.closePort.PerformClick()
                    Assert.True(serial.portChoice.Enabled)

                    serial.commandString.Text = "IR*"
                    ' Enter in the command box sends its text; IR* needs no frame, and the reply
                    ' ends the box.
                    App.Raise(serial.commandString, "OnKeyPress", New KeyPressEventArgs(Chr(13)))
                    Assert.Matches("IR[0-9A-F]{2}" & vbCrLf & "$", serial.responseBox.Text)

                    ' FCS 00 is wrong for this frame (appendFCS gives 78 below), so the device
                    ' keeps silent and the warning follows.
                    serial.commandString.Text = "@01RXI000B0800*"
                    App.Raise(serial.commandString, "OnKeyPress", New KeyPressEventArgs(Chr(13)))
                    Assert.EndsWith("(Warning: No Response from Device)" & vbCrLf, serial.responseBox.Text)

                    serial.closePort.PerformClick()
                    serial.timeOutBox.Text = ""
                    ' With the port closed and no timeout, a message box comes up and is answered
                    ' OK.
                    App.Answer(DialogResult.OK, Sub() App.Raise(serial.commandString, "OnKeyPress", New KeyPressEventArgs(Chr(13))))
                    Assert.EndsWith("(Warning: No Response from Device)" & vbCrLf, serial.responseBox.Text)
                    ' The timeout is restored for later tests.
                    serial.timeOutBox.Text = "500"

                    serial.clearButton.PerformClick()
                    Assert.Equal("", serial.responseBox.Text)

                    serial.ExitButton.PerformClick()
                    Assert.False(serial.SerialPort1.IsOpen)
                    Assert.False(serial.Visible)
                End Sub)
    End Sub

    <Fact>
    Sub AppendFCSFramesWithTheXorOfEveryCharacter()
        App.Run(Sub()
                    Assert.Equal("@01RXI000B0878*", App.Forms.serialComm.appendFCS(1, "RXI000B08"))
                    ' The FCS covers the @ and the ID too: &H40 Xor &H30 Xor &H31 Xor &H41 = 0,
                    ' hence 00.
                    Assert.Equal("@01A00*", App.Forms.serialComm.appendFCS(1, "A"))
                End Sub)
    End Sub
End Class
