Imports System.Windows.Forms
Imports Xunit

Public Class ControlTests

    <Fact>
    Public Sub Sequences_SendTheirNumber_ResetBrightnessAndSpeed_AndFourAndFiveSwitchTheSpeedControlsOff()
        Connected()
        Ui(Sub() Window.BrightnessComboBox.SelectedIndex = 2)
        Ui(Sub() Window.SpeedComboBox.SelectedIndex = 3)

        Assert.Equal({"brightness 1", "speed divisor 1", "start sequence 3"}, Frames(Sub() Window.P3.PerformClick()))
        Assert.True(Ui(Function() Window.SpeedComboBox.Enabled AndAlso Window.langsamer.Enabled))
        For Each Button In {"P4", "P5"}
            Assert.Equal({"start sequence " & Button.Substring(1)}, Frames(Sub() DirectCast(Window.GroupBox1.Controls(Button), Button).PerformClick()))
            Assert.False(Ui(Function() Window.SpeedComboBox.Enabled OrElse Window.langsamer.Enabled OrElse Window.schneller.Enabled))
        Next
        Frames(Sub() Window.P1.PerformClick())
        Assert.True(Ui(Function() Window.SpeedComboBox.Enabled AndAlso Window.langsamer.Enabled))
    End Sub

    <Fact>
    Public Sub PausePlayAndOnOff_SendTheirControlFrames()
        Connected()

        Assert.Equal({"pause", "play", "on/off: off", "on/off: on"}, Frames(Sub()
                                                                              Window.Pause_Button.PerformClick()
                                                                              Window.Play_Button.PerformClick()
                                                                              Window.Off_Button.PerformClick()
                                                                              Window.Off_Button.PerformClick()
                                                                          End Sub))
        Assert.True(Ui(Function() Window.P1.Enabled AndAlso Window.Off_Button.Enabled))
    End Sub

    <Fact>
    Public Sub Speed_TheListSendsTwoToThePowerOfTheEntry_AndTheButtonsStepOneEntryAndStopAtTheEnds()
        Connected()
        Frames(Sub() Window.P1.PerformClick())

        Assert.Equal({"speed divisor 8"}, Frames(Sub() Window.SpeedComboBox.SelectedIndex = 3))
        Ui(Sub() Window.SpeedComboBox.SelectedIndex = 0)
        Dim Slower = Frames(Sub()
                                For Press = 1 To 7
                                    Window.langsamer.PerformClick()
                                Next
                            End Sub)
        Assert.Equal({"speed divisor 2", "speed divisor 4", "speed divisor 8", "speed divisor 16", "speed divisor 32", "speed divisor 64", "speed divisor 128"}, Slower)
        Assert.Equal({"1/128", "False", "True"}, Ui(Function() New String() {Window.SpeedComboBox.Text, Window.langsamer.Enabled, Window.schneller.Enabled}))

        Dim Faster = Frames(Sub()
                                For Press = 1 To 7
                                    Window.schneller.PerformClick()
                                Next
                            End Sub)
        Assert.Equal({"speed divisor 64", "speed divisor 32", "speed divisor 16", "speed divisor 8", "speed divisor 4", "speed divisor 2", "speed divisor 1"}, Faster)
        Assert.Equal({"1/1", "True", "False"}, Ui(Function() New String() {Window.SpeedComboBox.Text, Window.langsamer.Enabled, Window.schneller.Enabled}))
    End Sub

    <Fact>
    Public Sub Brightness_TheListAndTheButtonsSendTheEntryPlusOne_AndStopAtTheEnds()
        Connected()
        Frames(Sub() Window.P1.PerformClick())

        Assert.Equal({"brightness 2", "brightness 3"}, Frames(Sub()
                                                                 Window.dunkler.PerformClick()
                                                                 Window.dunkler.PerformClick()
                                                                 Window.dunkler.PerformClick()
                                                             End Sub))
        Assert.Equal(2, Ui(Function() Window.BrightnessComboBox.SelectedIndex))
        Assert.Equal({"brightness 2", "brightness 1"}, Frames(Sub()
                                                                 Window.heller.PerformClick()
                                                                 Window.heller.PerformClick()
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
                             Window.Pause_Button.PerformClick()
                         End Sub)
        Assert.Equal("pause", Log.Last())
        Assert.Contains(Log, Function(Line) Line.StartsWith("dropped frame with wrong CRC: 7,10,6"))
        Assert.True(Ui(Function() Window.Verbunden))
    End Sub

End Class
