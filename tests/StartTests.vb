Imports Xunit

Public Class StartTests

    <Fact>
    Public Sub Start_ShowsTheSplashThenTheEnglishWindowWithOneBlackStepEachAndTheControlsOff()
        Dim Steps = Ui(Function() New Integer() {Window.PRG1_TableLayoutPanel.Controls.Count, Window.PRG2_TableLayoutPanel.Controls.Count, Window.PRG1(0, 0) + Window.PRG1(1, 0) + Window.PRG1(2, 0)})

        Assert.Contains("SplashScreen1", FormsSeen)
        Assert.Equal("Not connected! Select COM-Port of BRAMENEX USB PROGRAMMER.|True", StartState("StatusLabel"))
        Assert.Equal("1: Colour change (standard)|False", StartState("P1"))
        Assert.Equal("Send program|False", StartState("Send_PRG1"))
        Assert.Equal("User-sequence 1 (program 8)|True", StartState("TabPage1"))
        Assert.Equal(New Integer() {6, 6, 0}, Steps)
    End Sub

End Class
