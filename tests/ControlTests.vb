Imports Xunit

Public Class ControlTests

    <Fact>
    Public Sub Sequences_SendTheirNumber_ResetBrightnessAndSpeed_AndFourAndFiveSwitchTheSpeedControlsOff()
        Connected()
        Ui(Sub() Window.BrightnessComboBox.SelectedIndex = 2)
        Ui(Sub() Window.SpeedComboBox.SelectedIndex = 3)

        Assert.Equal({"brightness 1", "speed divisor 1", "start sequence 3"}, Frames(Sub() Press(Window.P3)))
        Assert.True(Ui(Function() Window.SpeedComboBox.Enabled AndAlso Window.langsamer.Enabled))
        For Each Button In {"P4", "P5"}
            Assert.Equal({"start sequence " & Button.Substring(1)}, Frames(Sub() Press(Window.GroupBox1.Controls(Button))))
            Assert.False(Ui(Function() Window.SpeedComboBox.Enabled OrElse Window.langsamer.Enabled OrElse Window.schneller.Enabled))
        Next
        Frames(Sub() Press(Window.P1))
        Assert.True(Ui(Function() Window.SpeedComboBox.Enabled AndAlso Window.langsamer.Enabled))
    End Sub

    <Fact>
    Public Sub PausePlayAndOnOff_SendTheirControlFrames()
        Connected()

        Assert.Equal({"pause", "play", "on/off: off", "on/off: on"}, Frames(Sub()
                                                                              Press(Window.Pause_Button)
                                                                              Press(Window.Play_Button)
                                                                              Press(Window.Off_Button)
                                                                              Press(Window.Off_Button)
                                                                          End Sub))
        Assert.True(Ui(Function() Window.P1.Enabled AndAlso Window.Off_Button.Enabled))
    End Sub

    <Fact>
    Public Sub Speed_TheListSendsTwoToThePowerOfTheEntry_AndTheButtonsStepOneEntryAndStopAtTheEnds()
        Connected()
        Frames(Sub() Press(Window.P1))

        Assert.Equal({"speed divisor 8"}, Frames(Sub() Window.SpeedComboBox.SelectedIndex = 3))
        Ui(Sub() Window.SpeedComboBox.SelectedIndex = 0)
        Dim Slower = Frames(Sub() Enumerable.Range(1, 7).ToList().ForEach(Sub(Time) Press(Window.langsamer)))
        Assert.Equal({"speed divisor 2", "speed divisor 4", "speed divisor 8", "speed divisor 16", "speed divisor 32", "speed divisor 64", "speed divisor 128"}, Slower)
        Assert.Equal({"1/128", "False", "True"}, Ui(Function() New String() {Window.SpeedComboBox.Text, Window.langsamer.Enabled, Window.schneller.Enabled}))

        Dim Faster = Frames(Sub() Enumerable.Range(1, 7).ToList().ForEach(Sub(Time) Press(Window.schneller)))
        Assert.Equal({"speed divisor 64", "speed divisor 32", "speed divisor 16", "speed divisor 8", "speed divisor 4", "speed divisor 2", "speed divisor 1"}, Faster)
        Assert.Equal({"1/1", "True", "False"}, Ui(Function() New String() {Window.SpeedComboBox.Text, Window.langsamer.Enabled, Window.schneller.Enabled}))
    End Sub

    <Fact>
    Public Sub Brightness_TheListAndTheButtonsSendTheEntryPlusOne_AndStopAtTheEnds()
        Connected()
        Frames(Sub() Press(Window.P1))

        Assert.Equal({"brightness 2", "brightness 3"}, Frames(Sub()
                                                                 Press(Window.dunkler)
                                                                 Press(Window.dunkler)
                                                                 Press(Window.dunkler)
                                                             End Sub))
        Assert.Equal(2, Ui(Function() Window.BrightnessComboBox.SelectedIndex))
        Assert.Equal({"brightness 2", "brightness 1"}, Frames(Sub()
                                                                 Press(Window.heller)
                                                                 Press(Window.heller)
                                                             End Sub))
        Assert.False(Ui(Function() Window.heller.Enabled))
        Assert.Equal({"brightness 2"}, Frames(Sub() Window.BrightnessComboBox.SelectedIndex = 1))
    End Sub

    <Fact>
    Public Sub Firmware_ShowsTheTextTheControllerAnswers_OrNotConnected()
        Connected()
        Dim Said = Dialogs(Sub() Window.FirmwareversionToolStripMenuItem.PerformClick(), Click("OK"))
        Assert.Equal({"Version: Firmwareversion: " & vbLf & "RGB controller stand-in 1.0"}, Said)

        ChoosePort("", "")
        Said = Dialogs(Sub() Window.FirmwareversionToolStripMenuItem.PerformClick(), Click("OK"))
        Assert.Equal({"Not connected!: Not connected!"}, Said)
    End Sub

    <Fact>
    Public Sub AnUnacknowledgedFrame_IsSentAgainAfterAResync()
        Connected()

        Dim Log = Frames(Sub()
                             Window.SerialPort.Write({CByte(7)}, 0, 1)
                             Threading.Thread.Sleep(5)
                             Press(Window.Pause_Button)
                         End Sub)
        Assert.Equal("pause", Log.Last())
        Assert.Contains(Log, Function(Line) Line.StartsWith("dropped frame with wrong CRC: 7,10,6"))
        Assert.True(Ui(Function() Window.Verbunden))
    End Sub

End Class
