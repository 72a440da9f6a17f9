Imports System.Drawing
Imports System.Windows.Forms
Imports RGB_Controller
Imports Xunit

Public Class WindowTests

    <Fact>
    Public Sub Language_SwitchesTheWindowsTextsAndTheStepTooltips_AndIsStored()
        ' Try/Finally puts English back even when an assertion fails, so the other tests still
        ' find the English texts and setting.
        Try
            Ui(Sub() Window.DeutschToolStripMenuItem1.PerformClick())
            ' The Checked Boolean becomes the string "False" in this String array, which shows
            ' that choosing German clears the English menu item's check mark.
            Assert.Equal({"Laden", "4: Gewitter", "Programm beenden", "Programm 1 starten", "Anteil der Farbe Rot", "False"},
                         Ui(Function() New String() {Window.laden1.Text, Window.P4.Text, Window.ExitPrg.Text, Window.ToolTip1.GetToolTip(Window.P1), Text_Set.Tooltiptexte(0), Window.EnglishToolStripMenuItem1.Checked}))
            ' The status text depends on the live connection state, so the expected prefix is
            ' picked from Window.Verbunden.
            Assert.StartsWith(If(Ui(Function() Window.Verbunden), "Verbunden", "Nicht verbunden!"), Ui(Function() Window.StatusLabel.Text))
            ' Reload reads the saved settings again, so the check below proves the language was
            ' stored and not only changed in memory.
            RGB_Controller.My.MySettings.Default.Reload()
            Assert.Equal("Deutsch", RGB_Controller.My.MySettings.Default.Sprache)
        Finally
            Ui(Sub() Window.EnglishToolStripMenuItem1.PerformClick())
        End Try
        ' After switching back, every text must be English again and the German menu item must be
        ' unchecked.
        Assert.Equal({"Load", "4: Tempest", "Exit program", "Start program 1", "Set intensity of red channel", "False"},
                     Ui(Function() New String() {Window.laden1.Text, Window.P4.Text, Window.ExitPrg.Text, Window.ToolTip1.GetToolTip(Window.P1), Text_Set.Tooltiptexte(0), Window.DeutschToolStripMenuItem1.Checked}))
        RGB_Controller.My.MySettings.Default.Reload()
        Assert.Equal("Englisch", RGB_Controller.My.MySettings.Default.Sprache)
    End Sub

    <Fact>
    Public Sub Info_OpensTheAboutBoxWithTitleAndVersion_AndOkClosesIt()
        Ui(Sub() Window.InfoToolStripMenuItem2.PerformClick())
        Dim About = Ui(Function() DirectCast(Application.OpenForms("AboutBox"), AboutBox))

        ' Visible turns into "True" inside the String array, which compares it together with the
        ' two labels.
        Assert.Equal({"True", "RGBController", "Version 1.0.0.0"}, Ui(Function() New String() {About.Visible, About.LabelTitle.Text, About.LabelVersion.Text}))
        Ui(Sub() About.OKButton.PerformClick())
        ' An AboutBox that is no longer in OpenForms has been closed by the OK click.
        Assert.Null(Ui(Function() Application.OpenForms("AboutBox")))
    End Sub

    <Fact>
    Public Sub Exit_AsksFirst_AndCancelKeepsTheWindowOpen()
        Dim Said = Dialogs(Sub() Window.ExitPrg.PerformClick(), Click("Cancel"))

        ' The test expects exactly one dialog text, the exit question.
        Assert.Equal({"RGBController: Exit program?"}, Said)
        Assert.True(Ui(Function() Window.Visible AndAlso Not Window.IsDisposed))
    End Sub

    <Fact>
    Public Sub Resizing_KeepsTheTabsAndStepPanelsFitted_AndTheTabPagesPaintTheirGradient()
        Ui(Sub() Window.Width = 1000)
        ' Worked example: a 1000-wide window gives a 990 tab control (10 less) and 935 step panels
        ' (65 less).
        Assert.Equal({990, 935, 935}, Ui(Function() New Integer() {Window.TabControl1.Width, Window.Panel1.Width, Window.Panel2.Width}))

        Dim Painted = Ui(Function()
                             Window.TabControl1.SelectedTab = Window.TabPage4
                             Dim Picture As New Bitmap(Window.TabPage4.Width, Window.TabPage4.Height)
                             Window.TabPage4.DrawToBitmap(Picture, New Rectangle(Point.Empty, Picture.Size))
                             ' The test samples pixels one pixel inside the top-left and
                             ' bottom-right corners, where the two ends of the gradient appear.
                             Return New Color() {Picture.GetPixel(1, 1), Picture.GetPixel(Picture.Width - 2, Picture.Height - 2)}
                         End Function)
        ' ARGB integers are compared because Color equality also compares known-colour names, so
        ' an identical pixel read from a bitmap would not equal Color.DarkGray.
        Assert.Equal({Color.DarkGray.ToArgb(), Color.WhiteSmoke.ToArgb()}, Painted.Select(Function(Pixel) Pixel.ToArgb()))
    End Sub

End Class
