Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' These tests share the one running program and its device, so each leaves the ID, port and preset
''' as a later test needs them.
''' </summary>
Public Class BasicSetupTests
    <Fact>
    Sub StartShowsBasicSetupAfterItsLoad()
        App.Run(Sub()
                    ' The first open form is the one My.Application.Run shows, so this checks that
                    ' Basic Setup is the startup form and that its load left preset 0 and no
                    ' message.
                    Assert.Same(Forms.BasicSetup, System.Windows.Forms.Application.OpenForms(0))
                    Assert.True(Forms.BasicSetup.Visible)
                    Assert.Equal(0, Forms.BasicSetup.mProfileSpinner.SelectedIndex)
                    Assert.Equal("", Forms.BasicSetup.messageLabel.Text)
                End Sub)
    End Sub

    <Fact>
    Sub ReadSettingsShowsTheDevicesValues()
        App.Run(Sub()
                    Dim basic = App.Forms.BasicSetup
                    ' Word B = 0 and word D = &H12C = 300; word D is read back as the vacancy
                    ' delay of 300.
                    App.Device("WXI000B010000")
                    App.Device("WXI000D01012C")
                    ' Word F = &H9B = 155 and word &H12 = &H1C7 = 455, expected in tenths as 15.5
                    ' and 45.5.
                    App.Device("WXI000F01009B")
                    App.Device("WXI00120101C7")
                    ' Words 3 and 4 become &HAF = 175 and &H7CF = 1999, fade times in hundredths:
                    ' 1.75 and 19.99.
                    App.Device("WXI00030200AF07CF")
                    ' Words &H59 and &H5A become &H131 = 305 and &HFF = 255, that is 30.5 in
                    ' tenths and 255 as is.
                    App.Device("WXI005902013100FF")
                    basic.retrieveButton.PerformClick()
                    Assert.Equal("Successfully Retrieved Setup Data", basic.messageLabel.Text)
                    Assert.Matches("^[0-9A-F]{2}$", basic.mCurrentId.Text)
                    Assert.False(basic.mUseDayLiteHvst.Checked)
                    Assert.False(basic.mMotionTurnOnLite.Checked)
                    Assert.Equal("300", Trim(basic.mVacancyOffDly.Text))
                    Assert.Equal("15.5", basic.mNoRTCVacancyLevel.Text)
                    Assert.Equal("45.5", basic.mUserSetLevel.Text)
                    ' The slider holds whole percents, so 45.5 lands on 46.
                    Assert.Equal(46, basic.workBrightnessSlider.Value)
                    Assert.Equal("1.75", basic.mFadeOnTime.Text)
                    Assert.Equal("19.99", basic.mFadeOffTime.Text)
                    Assert.Equal("30.5", basic.mHoldingBrightness.Text)
                    Assert.Equal("255", basic.mHoldingTime.Text)
                End Sub)
    End Sub

    <Fact>
    Sub WriteSettingsStoresTheFieldsAndStopsAtABadOne()
        App.Run(Sub()
                    Dim basic = App.Forms.BasicSetup
                    basic.mUseDayLiteHvst.Checked = True
                    basic.mMotionTurnOnLite.Checked = True
                    basic.mVacancyOffDly.Text = "200"
                    basic.mNoRTCVacancyLevel.Text = "12.5"
                    basic.mUserSetLevel.Text = "80.0"
                    basic.mHoldingBrightness.Text = "30.0"
                    basic.mHoldingTime.Text = "90"
                    basic.mFadeOnTime.Text = "2.5"
                    basic.mFadeOffTime.Text = "3.75"
                    basic.updateButton.PerformClick()
                    Assert.Equal("Setup Data Stored to Device", basic.messageLabel.Text)
                    ' Eight words from B are read; characters 7, 15, 23 and 35 are words B, D, F
                    ' and &H12.
                    Dim words = App.Device("RXI000B08")
                    ' The expected delay word &HFF38 is &H10000 − 200, the 16-bit form of −200;
                    ' &H7D = 125 and &H320 = 800 are the tenths of 12.5 and 80.0.
                    Assert.Equal("55AAFF38007D0320", Mid(words, 7, 4) & Mid(words, 15, 4) & Mid(words, 23, 4) & Mid(words, 35, 4))
                    ' Fade times of 2.5 and 3.75 seconds are stored in hundredths: &HFA = 250 and
                    ' &H177 = 375.
                    Assert.Equal("00FA0177", Mid(App.Device("RXI000302"), 7, 8))
                    ' Holding brightness 30.0 is stored as 300, and holding time 90 as &H5A.
                    Assert.Equal("012C005A", Mid(App.Device("RXI005902"), 7, 8))
                    Assert.Equal("0001", Mid(App.Device("RXI006201"), 7, 4))

                    ' Losing the fade-time write makes the store report no response.
                    App.LoseFrames("WXI000302", Sub() basic.updateButton.PerformClick())
                    Assert.Equal("No Response from Device!", basic.messageLabel.Text)

                    ' An empty fade-on time fails the 0.01 to 19.99 check, and the store reports
                    ' it.
                    basic.mFadeOnTime.Text = ""
                    basic.updateButton.PerformClick()
                    Assert.Equal("Fade-On Time should be 0.01-19.99", basic.messageLabel.Text)
                End Sub)
    End Sub

    <Fact>
    Sub ChangeIDMovesTheDeviceToTheTypedID()
        App.Run(Sub()
                    Dim basic = App.Forms.BasicSetup
                    basic.mCurrentId.Text = "2A"
                    ' The device takes IW with the new ID, answers with it, and then only answers
                    ' frames addressed to 2A; App.Device asks IR* each time, so later tests still
                    ' reach it.
                    basic.changeIDButton.PerformClick()
                    Assert.Equal("Device ID changed to: 2A", basic.messageLabel.Text)
                    basic.mCurrentId.Text = ""
                    ' Reading with the ID box empty should fill it from the device, proving the
                    ' move.
                    basic.retrieveButton.PerformClick()
                    Assert.Equal("2A", basic.mCurrentId.Text)

                    ' 100 is three hex digits, beyond FF, and is refused.
                    basic.mCurrentId.Text = "100"
                    basic.changeIDButton.PerformClick()
                    Assert.Equal("New ID must be 01-FF (hex)", basic.messageLabel.Text)
                End Sub)
    End Sub

    <Fact>
    Sub ReleasingTheSliderWritesItsLevel()
        App.Run(Sub()
                    Dim basic = App.Forms.BasicSetup
                    basic.mCurrentId.Text = ""
                    ' Setting Value raises no mouse event, so the release is raised by hand to
                    ' make the form write.
                    basic.workBrightnessSlider.Value = 60
                    App.Raise(basic.workBrightnessSlider, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                    Assert.Equal("60", basic.mUserSetLevel.Text)
                    ' 60% is stored in tenths as 600 = &H258 at word &H16.
                    Assert.Equal("0258", Mid(App.Device("RXI001601"), 7, 4))
                End Sub)
    End Sub

    <Fact>
    Sub PresetsFillTheFields()
        App.Run(Sub()
                    Dim basic = App.Forms.BasicSetup
                    Dim expected = {"120 10.0 25.0 120 1.5 5.0", "600 15.0 25.0 120 1.5 5.0", "900 0.0 25.0 300 1.0 5.0", "900 25.0 10.0 300 10.0 10.0"}
                    For preset = 1 To 4
                        ' Motion turn-on is cleared before each preset, so the check below shows
                        ' that the preset sets it.
                        basic.mMotionTurnOnLite.Checked = False
                        basic.mProfileSpinner.SelectedIndex = preset
                        ' The fields are, in order: vacancy delay, no-clock vacancy level, holding
                        ' brightness, holding time, fade on and fade off.
                        Assert.Equal(expected(preset - 1), String.Join(" ", basic.mVacancyOffDly.Text, basic.mNoRTCVacancyLevel.Text, basic.mHoldingBrightness.Text, basic.mHoldingTime.Text, basic.mFadeOnTime.Text, basic.mFadeOffTime.Text))
                        Assert.True(basic.mMotionTurnOnLite.Checked)
                    Next
                    ' Preset 0 is restored, as the start test expects it.
                    basic.mProfileSpinner.SelectedIndex = 0
                End Sub)
    End Sub

    <Fact>
    Sub QuitAnsweredNoKeepsTheProgramRunning()
        App.Run(Sub()
                    ' The timer in App.Answer answers the quit question No, and the form must stay
                    ' shown.
                    App.Answer(DialogResult.No, Sub() App.Forms.BasicSetup.exitButton.PerformClick())
                    Assert.True(App.Forms.BasicSetup.Visible)
                End Sub)
    End Sub

    <Fact>
    Sub NoPortAndNoAnswerShowTheirMessages()
        App.Run(Sub()
                    Dim basic = App.Forms.BasicSetup
                    Dim serial = App.Forms.serialComm
                    ' A port text of No USB makes the read fail before any frame is sent.
                    basic.commport.Text = "No USB"
                    basic.retrieveButton.PerformClick()
                    Assert.Equal("Serial Port Not Found", basic.messageLabel.Text)

                    ' The port after the stand-in's is one on which no device answers.
                    choosePort(1)
                    basic.retrieveButton.PerformClick()
                    Assert.Equal("No Response from Device!", basic.messageLabel.Text)
                    ' Port 0 is chosen again, so the tests after this one reach the device.
                    choosePort(0)
                End Sub)
    End Sub

    ' Picks a port as the user does: Serial Setup, Close Port, the port, Done.
    Private Sub choosePort(ByVal index As Integer)
        ' Command1 opens Serial Setup; the port must be closed before portChoice can change, and
        ' Done closes the setup form with the choice made.
        App.Forms.BasicSetup.Command1.PerformClick()
        App.Forms.serialComm.closePort.PerformClick()
        App.Forms.serialComm.portChoice.SelectedIndex = index
        App.Forms.serialComm.ExitButton.PerformClick()
    End Sub
End Class
