Imports System.Collections.Generic
Imports System.Drawing
Imports Xunit

''' <summary>
''' All tests here drive the one running program through App.Run, so forms, fields and device
''' registers carry over from test to test, and each test first writes the registers it reads back.
''' </summary>
Public Class AdvancedSetupTests
    <Fact>
    Sub AdvancedConfigurationOpensBesideBasicAndCloseBringsBasicBack()
        App.Run(Sub()
                    Dim basic = App.Forms.BasicSetup
                    Dim advanced = App.Forms.AdvancedSetup
                    ' The advanced form is expected to open 100 pixels right of and below the
                    ' basic form, with the basic form still visible until Close.
                    basic.AdvConfig.PerformClick()
                    Assert.True(advanced.Visible)
                    Assert.Equal(New Point(basic.Location.X + 100, basic.Location.Y + 100), advanced.Location)
                    ' A non-empty size shows the field was laid out, and its tooltip gives the
                    ' range that a later test breaks with 5.0.
                    Assert.False(advanced.mMaxBrightness.Size.IsEmpty)
                    Assert.Equal("10.0 to 100.0%", advanced.ToolTip1.GetToolTip(advanced.mMaxBrightness))

                    advanced.CloseButton.PerformClick()
                    Assert.False(advanced.Visible)
                    Assert.True(basic.Visible)
                End Sub)
    End Sub

    <Fact>
    Sub ReadSettingsShowsTheDevicesValues()
        App.Run(Sub()
                    Dim advanced = App.Forms.AdvancedSetup
                    ' WXI writes words from the address in its first four hex digits, with the
                    ' count in the next two and then four digits per word: here word 1 = &H3B6 =
                    ' 950 and word 2 = &H50 = 80, expected as 95.0 and 8.0.
                    App.Device("WXI00010203B60050")
                    App.Device("WXI00050501F400A7003200C80019")
                    ' Word C becomes &H2D = 45 and word &H10 becomes &H384 = 900; both are shown
                    ' as padded whole numbers, hence the Trim below.
                    App.Device("WXI000C01002D")
                    App.Device("WXI0010010384")
                    ' Five words from &H5B take 120, 0, 0, 0 and 600, which the form should show
                    ' as 12.0, 0=Disabled and 60.0.
                    App.Device("WXI005B0500780000000000000258")
                    advanced.Show()
                    advanced.retrieveButton.PerformClick()
                    Assert.Equal("Successfully Retrieved Setup Data", advanced.messageLabel.Text)
                    Assert.Equal({"95.0", "8.0", "50.0", "2.00", "0.25", "45", "900", "12.0", "0=Disabled", "60.0"}, _
                        {advanced.mMaxBrightness.Text, advanced.mDaylightDimMin.Text, advanced.mIndicatorMaxBright.Text, advanced.mP_Term.Text, advanced.mI_Term.Text, _
                         Trim(advanced.mNoRTCSWDly.Text), Trim(advanced.mForceManualDuration.Text), advanced.mManualDimMin.Text, advanced.mOccOnMinLux.Text, advanced.mOccOnMax.Text})

                    ' Dropping the one-word read at &H10 leaves the device silent, so the whole
                    ' read reports no response.
                    App.LoseFrames("RXI001001", Sub() advanced.retrieveButton.PerformClick())
                    Assert.Equal("No Response from Device!", advanced.messageLabel.Text)
                End Sub)
    End Sub

    <Fact>
    Sub WriteSettingsStoresTheFieldsAndStopsAtABadOne()
        App.Run(Sub()
                    Dim advanced = App.Forms.AdvancedSetup
                    ' Word &H5D is set to 100 first, so that the zero typed below can be seen to
                    ' reach the device.
                    App.Device("WXI005D010064")
                    advanced.Show()
                    advanced.mMaxBrightness.Text = "90.0"
                    advanced.mDaylightDimMin.Text = "5.0"
                    advanced.mIndicatorMaxBright.Text = "60.0"
                    advanced.mP_Term.Text = "1.5"
                    advanced.mI_Term.Text = "0.3"
                    advanced.mNoRTCSWDly.Text = "40"
                    advanced.mForceManualDuration.Text = "120"
                    advanced.mManualDimMin.Text = "20.0"
                    advanced.mOccOnMinLux.Text = "0"
                    ' Leaving the field turns a typed 0 into the 0=Disabled label, which the store
                    ' must still accept.
                    App.Raise(advanced.mOccOnMinLux, "OnLeave", EventArgs.Empty)
                    Assert.Equal("0=Disabled", advanced.mOccOnMinLux.Text)
                    advanced.mOccOnMax.Text = "70.0"
                    advanced.updateButton.PerformClick()
                    Assert.Equal("Setup Data Stored to Device", advanced.messageLabel.Text)
                    ' Reply data starts at character 7 with four digits per word, so word n sits
                    ' at 7 + 4·(n − 1): 51 is word C, and 900, 50, 150, 30 and 40 are the tenths
                    ' and whole numbers typed above.
                    Dim words = App.Device("RXI00010C")
                    Assert.Equal("0384 0032 0258 00C8 003C 0096 001E 0028", String.Join(" ", Mid(words, 7, 4), Mid(words, 11, 4), Mid(words, 23, 4), _
                        Mid(words, 27, 4), Mid(words, 31, 4), Mid(words, 35, 4), Mid(words, 39, 4), Mid(words, 51, 4)))
                    ' Word &H10 holds 120 = &H78, the forced manual duration typed above.
                    Assert.Equal("0078", Mid(App.Device("RXI001001"), 7, 4))
                    words = App.Device("RXI005B05")
                    ' Words &H5B, &H5D and &H5F hold 200 for 20.0, 0 in place of the 100, and 700
                    ' for 70.0.
                    Assert.Equal("00C8 0000 02BC", String.Join(" ", Mid(words, 7, 4), Mid(words, 15, 4), Mid(words, 23, 4)))

                    App.LoseFrames("WXI000C01", Sub() advanced.updateButton.PerformClick())
                    Assert.Equal("No Response from Device!", advanced.messageLabel.Text)

                    ' 5.0 lies below the 10.0 to 100.0% range, so the store stops with that
                    ' message.
                    advanced.mMaxBrightness.Text = "5.0"
                    advanced.mManualDimMin.Text = "30.0"
                    advanced.updateButton.PerformClick()
                    Assert.Equal("Max Brightness is invalid", advanced.messageLabel.Text)
                    ' Word &H5B keeps 200, showing that the 30.0 typed with the bad value was
                    ' never written.
                    Assert.Equal("00C8", Mid(App.Device("RXI005B01"), 7, 4))
                End Sub)
    End Sub

    <Fact>
    Sub CalibrateShowsTheProgressUntilDone()
        App.Run(Sub()
                    Dim advanced = App.Forms.AdvancedSetup
                    Dim shown As New List(Of String)
                    ' Every text the label takes is kept, since the progress messages are
                    ' overwritten before the click returns.
                    AddHandler advanced.messageLabel.TextChanged, Sub() shown.Add(advanced.messageLabel.Text)
                    advanced.Show()
                    advanced.CalibrateButton.PerformClick()
                    ' The device starts three busy polls when byte &H414 is written with &HFF and
                    ' counts them in its RV$ reply, so 3 steps is seen only if progress is read
                    ' before the first RR0 poll.
                    Assert.Contains("Calibrating, 3 steps left", shown)
                    Assert.Equal("PID Calibration Completed", advanced.messageLabel.Text)

                    ' Losing every frame holding RR02 stops the status poll from being answered.
                    App.LoseFrames("RR02", Sub() advanced.CalibrateButton.PerformClick())
                    Assert.Equal("No Response from Device!", advanced.messageLabel.Text)
                End Sub)
    End Sub
End Class
