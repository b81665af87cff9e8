Imports Xunit

Public Class BasicSetupTests
    <Fact>
    Sub StartShowsBasicSetupAfterItsLoad()
        App.Run(Sub()
                    Assert.Same(Forms.BasicSetup, System.Windows.Forms.Application.OpenForms(0))
                    Assert.True(Forms.BasicSetup.Visible)
                    Assert.Equal(0, Forms.BasicSetup.mProfileSpinner.SelectedIndex)
                    Assert.Equal("", Forms.BasicSetup.messageLabel.Text)
                End Sub)
    End Sub
End Class
