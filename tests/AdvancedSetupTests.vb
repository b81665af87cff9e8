Imports System.Drawing
Imports Xunit

Public Class AdvancedSetupTests
    <Fact>
    Sub AdvancedConfigurationOpensBesideBasicAndCloseBringsBasicBack()
        App.Run(Sub()
                    Dim basic = App.Forms.BasicSetup
                    Dim advanced = App.Forms.AdvancedSetup
                    basic.AdvConfig.PerformClick()
                    Assert.True(advanced.Visible)
                    Assert.Equal(New Point(basic.Location.X + 100, basic.Location.Y + 100), advanced.Location)
                    Assert.False(advanced.mMaxBrightness.Size.IsEmpty)
                    Assert.Equal("10.0 to 100.0%", advanced.ToolTip1.GetToolTip(advanced.mMaxBrightness))

                    advanced.CloseButton.PerformClick()
                    Assert.False(advanced.Visible)
                    Assert.True(basic.Visible)
                End Sub)
    End Sub
End Class
