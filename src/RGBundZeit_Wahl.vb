''' <summary>
''' Dialog for picking an RGB colour and two time values. While it is open, it pushes the current
''' colour into the shared fields Main.R, Main.G and Main.B. Trackbars and spin boxes mirror each
''' other, and only a spin-box change copies the colour to Main and restarts Main.Timer2 at a 15 ms
''' interval. Colour buttons and the three preset swatches only write the spin boxes, so they reach
''' Main by that same path; the swatches are loaded from and saved to My.Settings. Showing the
''' dialog seeds Main and starts the timer; OK and Cancel both zero the colour before closing.
''' </summary>
Public Class RGBundZeit_Wahl
    Dim DEZ_PROZ As Boolean
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Main.R = 0
        Main.G = 0
        Main.B = 0
        ' With Main.R/G/B set to 0, Timer2 is running for the whole Main.sleep(200) call and is
        ' only disabled afterwards.
        Main.Timer2.Start()
        Main.sleep(200) 'Nach Rückkehr aus RGB-Auswahl diesen Wert wieder schicken
        Main.Timer2.Enabled = False
        Main.Timer2.Stop()
        Close()
    End Sub

    ''' <summary>
    ''' Runs the same steps as OK, so the colour sent to Main is zeroed either way; callers can tell
    ''' the two apart only by DialogResult.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Main.R = 0
        Main.G = 0
        Main.B = 0
        Main.Timer2.Start()
        Main.sleep(200) 'Nach Rückkehr aus RGB-Auswahl diesen Wert wieder schicken
        Main.Timer2.Enabled = False
        Main.Timer2.Stop()
        Close()
    End Sub

    ''' <summary>
    ''' One handler serves all five trackbars and copies every trackbar, not just the moved one,
    ''' into its spin box. Each spin box's Minimum and Maximum must cover its trackbar's range, or
    ''' the assignment throws.
    ''' </summary>
    Private Sub Ü_TrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ü_TrackBar.Scroll, H_TrackBar.Scroll, R_TrackBar.Scroll, G_TrackBar.Scroll, B_TrackBar.Scroll
        R_NumericUpDown.Value = R_TrackBar.Value
        G_NumericUpDown.Value = G_TrackBar.Value
        H_NumericUpDown.Value = H_TrackBar.Value
        B_NumericUpDown.Value = B_TrackBar.Value
        Ü_NumericUpDown.Value = Ü_TrackBar.Value
    End Sub

    Private Sub RGBundZeit_Wahl_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' Only a setting other than "Deutsch" replaces the captions with English; for "Deutsch"
        ' the designer texts stay as they are.
        If My.Settings.Sprache = "Deutsch" Then 'Sprache prüfen
        Else
            Text = "Edit colour / time" 'Titel von RGB/ZeitAuswahl
            Haltezeit.Text = "Holdtime (Hold)"
            Uerberblendzeit.Text = "Fadetime (Fade)"
            Cancel_Button.Text = "Cancel"
            OK_Button.Text = "Ok"
        End If
        PRE1.BackColor = My.Settings.Predefcol1
        PRE2.BackColor = My.Settings.Predefcol2
        PRE3.BackColor = My.Settings.Predefcol3
        ' Seeds Main with the spin-box values the dialog opens with, so Timer2 has a colour before
        ' any control is touched.
        Main.R = R_NumericUpDown.Value
        Main.G = G_NumericUpDown.Value
        Main.B = B_NumericUpDown.Value
        Main.Timer2.Enabled = True
        Main.Timer2.Start()
    End Sub

    ''' <summary>
    ''' Shared by all five spin boxes. Writing a trackbar from code does not raise Scroll, and
    ''' writing a spin box its current value raises no ValueChanged, so the two handlers do not call
    ''' each other in a loop.
    ''' </summary>
    Private Sub R_NumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R_NumericUpDown.ValueChanged, G_NumericUpDown.ValueChanged, B_NumericUpDown.ValueChanged, H_NumericUpDown.ValueChanged, Ü_NumericUpDown.ValueChanged
        R_TrackBar.Value = R_NumericUpDown.Value
        G_TrackBar.Value = G_NumericUpDown.Value
        B_TrackBar.Value = B_NumericUpDown.Value
        H_TrackBar.Value = H_NumericUpDown.Value
        Ü_TrackBar.Value = Ü_NumericUpDown.Value
        Main.R = R_NumericUpDown.Value
        Main.G = G_NumericUpDown.Value
        Main.B = B_NumericUpDown.Value
        ' The timer is stopped before the interval is set and then started again, so every change
        ' restarts the 15 ms countdown.
        Main.Timer2.Stop()
        Main.Timer2.Interval = 15
        Main.Timer2.Start()
    End Sub

    ''' <summary>
    ''' The three assignments each raise ValueChanged, so Main sees the steps in between. Starting
    ''' from white (255,255,255), Main first gets (0,255,255), then (0,0,255).
    ''' </summary>
    Private Sub C_Blau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C_Blau.Click
        R_NumericUpDown.Value = 0
        G_NumericUpDown.Value = 0
        B_NumericUpDown.Value = 255
    End Sub
    Private Sub C_weiss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C_weiss.Click
        R_NumericUpDown.Value = 255
        G_NumericUpDown.Value = 255
        B_NumericUpDown.Value = 255
    End Sub
    Private Sub C_gelb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C_gelb.Click
        R_NumericUpDown.Value = 255
        G_NumericUpDown.Value = 255
        B_NumericUpDown.Value = 0
    End Sub
    Private Sub C_orange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C_orange.Click
        R_NumericUpDown.Value = 255
        G_NumericUpDown.Value = 128
        B_NumericUpDown.Value = 0
    End Sub
    Private Sub C_rot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C_rot.Click
        R_NumericUpDown.Value = 255
        G_NumericUpDown.Value = 0
        B_NumericUpDown.Value = 0
    End Sub
    Private Sub C_Cyan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C_Cyan.Click
        R_NumericUpDown.Value = 0
        G_NumericUpDown.Value = 255
        B_NumericUpDown.Value = 255
    End Sub
    Private Sub C_Tuerkis_dunkel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C_Tuerkis_dunkel.Click
        R_NumericUpDown.Value = 0
        G_NumericUpDown.Value = 128
        B_NumericUpDown.Value = 255
    End Sub
    Private Sub C_Gruen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C_Gruen.Click
        R_NumericUpDown.Value = 0
        G_NumericUpDown.Value = 255
        B_NumericUpDown.Value = 0
    End Sub
    Private Sub C_Rosa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C_Rosa.Click
        R_NumericUpDown.Value = 255
        G_NumericUpDown.Value = 0
        B_NumericUpDown.Value = 255
    End Sub
    Private Sub C_Magenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C_Magenta.Click
        R_NumericUpDown.Value = 128
        G_NumericUpDown.Value = 0
        B_NumericUpDown.Value = 255
    End Sub

    Private Sub SET1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SET1.Click 'Farbe zuweisen
        ' FromArgb with three arguments gives alpha 255 and throws if a channel lies outside 0 to
        ' 255.
        Dim FARBERGEBNIS As System.Drawing.Color = System.Drawing.Color.FromArgb(Convert.ToInt32(R_NumericUpDown.Value), Convert.ToInt32(G_NumericUpDown.Value), Convert.ToInt32(B_NumericUpDown.Value))
        PRE1.BackColor = FARBERGEBNIS 'Farbe zuweisen
        ' Saved at once, so the preset survives even if the dialog is later cancelled.
        My.Settings.Predefcol1 = FARBERGEBNIS
        My.Settings.Save()

    End Sub

    Private Sub SET2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SET2.Click
        Dim FARBERGEBNIS As System.Drawing.Color = System.Drawing.Color.FromArgb(Convert.ToInt32(R_NumericUpDown.Value), Convert.ToInt32(G_NumericUpDown.Value), Convert.ToInt32(B_NumericUpDown.Value))
        PRE2.BackColor = FARBERGEBNIS 'Farbe zuweisen
        My.Settings.Predefcol2 = FARBERGEBNIS
        My.Settings.Save()
    End Sub

    Private Sub SET3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SET3.Click
        Dim FARBERGEBNIS As System.Drawing.Color = System.Drawing.Color.FromArgb(Convert.ToInt32(R_NumericUpDown.Value), Convert.ToInt32(G_NumericUpDown.Value), Convert.ToInt32(B_NumericUpDown.Value))
        PRE3.BackColor = FARBERGEBNIS 'Farbe zuweisen
        My.Settings.Predefcol3 = FARBERGEBNIS
        My.Settings.Save()
    End Sub

    Private Sub PRE1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRE1.Click 'Farbe übernehmen
        ' The swatch colour's Byte channels go through the spin boxes, so the trackbars and Main
        ' follow by way of ValueChanged.
        R_NumericUpDown.Value = PRE1.BackColor.R
        G_NumericUpDown.Value = PRE1.BackColor.G
        B_NumericUpDown.Value = PRE1.BackColor.B
    End Sub

    Private Sub PRE2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRE2.Click
        R_NumericUpDown.Value = PRE2.BackColor.R
        G_NumericUpDown.Value = PRE2.BackColor.G
        B_NumericUpDown.Value = PRE2.BackColor.B
    End Sub

    Private Sub PRE3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRE3.Click
        R_NumericUpDown.Value = PRE3.BackColor.R
        G_NumericUpDown.Value = PRE3.BackColor.G
        B_NumericUpDown.Value = PRE3.BackColor.B
    End Sub
End Class
