Imports System.Diagnostics
Imports Xunit

Public Class ConnectionTests

    <Fact>
    Public Sub PortSearch_ListsOnlyTheKnownBridges_AndSaysWhenThereIsNone()
        Dim Port = BridgePort()
        Dim Other = "Other Serial Device (COM3) (" & Port & ")"

        ChoosePort("", BridgeLine)
        Assert.Equal(New Object() {Port}, Ui(Function() Window.Com_Port_Combo.Items.Cast(Of Object).ToArray()))

        Dim Said = ChoosePort("", Other)
        Assert.Equal({"No COM-Port available!: No COM-Port available" & vbNewLine & vbNewLine & "BRAMENEX USB PROGRAMMER (Galdanix order-no.: 197339) installed and connected?"}, Said)
        Assert.Equal(0, Ui(Function() Window.Com_Port_Combo.Items.Count))
        Assert.False(Ui(Function() Window.Verbunden))
    End Sub

    <Fact>
    Public Sub Connect_RunsTheHandshake_StartsSequenceOne_AndShowsGreenBlueOff()
        ChoosePort("", "")
        Dim Log = Frames(Sub() ChoosePort(BridgePort(), BridgeLine))

        Assert.Equal({"identify", "start sequence 1"}, Log.Where(Function(Line) Not Line.StartsWith("dropped")).Take(2))
        Assert.Equal({"colour 0 255 0", "colour 0 0 255", "colour 0 0 0"}, Log.Where(Function(Line) Line.StartsWith("colour")))
        Assert.Equal("Connected", Ui(Function() Window.StatusLabel.Text))
        Assert.True(Ui(Function() Window.P1.Enabled AndAlso Window.Send_PRG1.Enabled AndAlso Window.langsamer.Enabled))
        Assert.Equal({0, 0}, Ui(Function() New Integer() {Window.SpeedComboBox.SelectedIndex, Window.BrightnessComboBox.SelectedIndex}))
    End Sub

    <Fact>
    Public Sub Connect_ToASilentPortOrAWrongAnswer_GivesTheConnectionErrorAndStaysDisconnected()
        Dim Silent = BridgePort() & "1"
        Dim Echo = BridgePort() & "2"
        Dim Bridges As New List(Of Process)
        Try
            Bridges.Add(Process.Start("socat", "PTY,link=" & Silent & ",raw,echo=0 PTY,raw,echo=0"))
            Bridges.Add(Process.Start("socat", "PTY,link=" & Echo & ",raw,echo=0 EXEC:cat"))
            Threading.Thread.Sleep(500)
            For Each Port In {Silent, Echo}
                Dim Said = ChoosePort(Port, "Silicon Labs CP210x USB to UART Bridge (COM8) (" & Port & ")")
                Assert.Equal({"Connection to RGB-Controller cannot be established!: Connection to RGB-Controller cannot be established!" & vbNewLine & vbNewLine & "Correct COM-Port selected?" & vbNewLine & "BRAMENEX USB PROGRAMMER(Galdanix order-no.: 197339) installed and connected?"}, Said)
                Assert.False(Ui(Function() Window.Verbunden OrElse Window.P1.Enabled))
                Assert.StartsWith("Not connected!", Ui(Function() Window.StatusLabel.Text))
            Next
        Finally
            Bridges.ForEach(Sub(Bridge) Bridge.Kill())
            IO.File.Delete(Silent)
            IO.File.Delete(Echo)
        End Try
    End Sub

End Class
