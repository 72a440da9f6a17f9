Imports Xunit

Public Class StartTests

    <Fact>
    Public Sub Start_ShowsTheSplashThenTheEnglishWindowWithOneBlackStepEachAndTheControlsOff()
        Start()
        Dim Steps = From Page In {"PRG1", "PRG2"}, Field In {0, 1, 2, 3, 4, 5, 6} Let Key = Page & "_TableLayoutPanel(" & Field & ")" Select If(StartState.ContainsKey(Key), StartState(Key), "none")

        Assert.Contains("SplashScreen1", FormsSeen)
        Assert.Equal("Not connected! Select COM-Port of BRAMENEX USB PROGRAMMER.|True", StartState("StatusLabel"))
        Assert.Equal("1: Colour change (standard)|False", StartState("P1"))
        Assert.Equal("Send program|False", StartState("Send_PRG1"))
        Assert.Equal("User-sequence 1 (program 8)|True", StartState("TabPage1"))
        Assert.Equal({"0|True", "0|True", "0|True", "1|True", "1|True", "Edit 1|True", "none"}, Steps.Take(7))
        Assert.Equal(Steps.Take(7), Steps.Skip(7))
    End Sub

End Class
