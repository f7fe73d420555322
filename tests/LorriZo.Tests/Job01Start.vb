''' <summary>
''' Checks start-up: the splash is frmSplash, frmIntro shows in the centre panel with TimerText
''' running, and the left panel stays hidden.
''' </summary>
Public Class Job01Start
    <Fact>
    Public Sub StartsOnTheSplashThenTheIntroductionFadingIn()
        Dim Main As frmMain = MainForm()
        Run(Sub()
                Assert.IsType(Of frmSplash)(Program.SplashScreen)
                Assert.Contains(App.frmIntro, Main.PanelCenter.Controls.Cast(Of Control)())
                Assert.True(App.frmIntro.Visible)
                Assert.False(Main.PanelLeft.Visible)
                Assert.True(App.frmIntro.TimerText.Enabled)
            End Sub)
    End Sub
End Class
