''' <summary>
''' Holds the program's shared message and tooltip text tables and switches the visible captions of
''' the Main form between German and English. Switch_Language fills the tables for the chosen
''' language and writes captions and tooltips directly onto Main's controls. It then picks the
''' status-bar text from the freshly filled table according to Main.Verbunden, so the table has to
''' be filled before that read. Until Switch_Language has run once, every entry of the four arrays
''' is Nothing. ERROR_MSG and Chemie_Str are never written in this module.
''' </summary>
Module Text_Set

    ''' <summary>
    ''' Hier wird der Programmtext auf die vorgegebene Sprache umgestellt. Default(Deutsch).
    ''' </summary>
    ''' <param name="Active_Language"></param>
    ''' <remarks></remarks>


    'Error Array declaration
    Public ERROR_MSG(128) As String 'Set Index for ErrorMessages
    ''' <summary>
    ''' Seven slots, 0 to 6, none of them written in this module.
    ''' </summary>
    Public Chemie_Str(6) As String
    ''' <summary>
    ''' 49 slots, of which each language branch fills only 0 to 13. An index means the same message
    ''' in both languages, so code can pick a message by number whatever the language is. Entries 12
    ''' and 13 double as the status-bar texts for disconnected and connected.
    ''' </summary>
    Public STR_Text(48) As String ' Set MsgBox Index
    ''' <summary>
    ''' 65 slots, of which only 0 to 5 are filled: red, green and blue share, hold time, cross-fade
    ''' time and step editing. This module only stores them and attaches none of them to a control.
    ''' </summary>
    Public Tooltiptexte(64) As String

    ''' <summary>
    ''' Active_Language has no declared type, so it is taken as Object and compared against the two
    ''' exact strings "Deutsch" and "Englisch". Any other value, Nothing included, matches neither
    ''' case, so every text stays as it was and only the form is repainted. Both branches set the
    ''' same controls and table entries, so switching back and forth leaves no text of the other
    ''' language behind in them.
    ''' </summary>
    Public Sub Switch_Language(ByVal Active_Language)

        ' The With block targets Main's default form instance. The SetToolTip calls below name
        ' Main explicitly, which refers to that same instance.
        With Main
            Select Case Active_Language
                'Setzt das Programm auf Deutsch
                Case "Deutsch"
                    ' The window title is the same in both languages.
                    .Text = "RGB-Controller MS-35"
                    .laden1.Text = "Laden"
                    .laden2.Text = "Laden"
                    .Speichern1.Text = "Speichern"
                    ' Each second-tab control copies its first-tab twin's text, so the twin must
                    ' be set on the line before.
                    .Speichern2.Text = .Speichern1.Text
                    .Send_PRG1.Text = "Sequenz Übertragen"
                    .Send_PRG2.Text = .Send_PRG1.Text
                    .ExitPrg.Text = "Programm beenden"
                    .P1.Text = "1: Farbwechsel (standard)"
                    .P2.Text = "2: Farbwechsel (langsam)"
                    .P3.Text = "3: Farbwechsel (ständig)"
                    .P4.Text = "4: Gewitter"
                    .P5.Text = "5: Kaminfeuer"
                    .P6.Text = "6: Sonnen Auf- und Untergang"
                    .P7.Text = "7: Farbblitze"
                    .P8.Text = "8: Benutzer Programm 1"
                    .P9.Text = "9: Benutzer Programm 2"
                    .TabPage1.Text = "Benutzer Programm 1 (Programm 8)"
                    .TabPage2.Text = "Benutzer Programm 2 (Programm 9)"
                    .TabPage4.Text = "Steuerung"
                    .EndeToolStripMenuItem.Text = "Programm beenden?"
                    .InfoToolStripMenuItem.Text = "Info"
                    .HilfeStripMenuItem1.Text = "Hilfe"
                    .EinstellungenToolStripMenuItem.Text = "Einstellungen"
                    .VerbindungToolStripMenuItem.Text = "Verbindungseinstellungen"
                    .FirmwarerevisionToolStripMenuItem.Text = "Firmwareversion anzeigen"
                    .SpeedComboBox.Text = "Geschwindigkeit"
                    .BrightnessComboBox.Text = "Helligkeit"
                    .Label12.Text = "Überblend - Zeit"
                    .Label2.Text = .Label12.Text
                    .Label11.Text = "Haltezeit"
                    .Label3.Text = .Label11.Text
                    .Label_1.Text = "Anzahl der Farbwechsel"
                    ' Label_2 on the second tab takes Label_1's text, so Label_1 must be set before
                    ' this line.
                    .Label_2.Text = .Label_1.Text

                    ' These entries must be written before the status label below reads entries 12
                    ' and 13. Otherwise, on the first call the label would get Nothing, and on
                    ' later calls it would keep the previous language's text.
                    STR_Text(0) = "Programm beenden?"
                    STR_Text(1) = "Fehler bei Dateizugriff"
                    STR_Text(2) = "Kein COM-Port im System verfügbar!" & vbNewLine &
                        "BRAMENEX USB PROGRAMMER (Galdanix Art.-Nr.: 197339) installiert und verbunden?"
                    STR_Text(3) = "Fehler bei Datenübertragung!" & vbCrLf & vbCrLf & "Korrekter COM-Port ausgewählt?" & vbCrLf &
                        "BRAMENEX USB PROGRAMMERs(Galdanix Art.-Nr.: 197339) installiert und verbunden?"
                    STR_Text(4) = "Verbindungsfehler!"
                    STR_Text(5) = "Verbindung zum RGB-Controller konnte nicht hergestellt werden!" & vbNewLine & vbNewLine &
                        "Korrekter COM-Port ausgewählt?" & vbNewLine &
                        "BRAMENEX USB PROGRAMMER(Galdanix Art.-Nr.: 197339) installiert und verbunden?"
                    STR_Text(6) = "Kritischer Fehler! Verbindung zum RGB-Controller unterbrochen!" & vbNewLine &
                        "Programm muss beendet werden."
                    STR_Text(7) = "Programm erfolgreich übertragen"
                    STR_Text(8) = "Übertragung fertig"
                    STR_Text(9) = "Kein COM-Port erkannt!"
                    STR_Text(10) = "Nicht verbunden!"
                    STR_Text(11) = "Keine Verbindung zum RGB-Controller!" & vbNewLine & "COM-Port wählen"
                    STR_Text(12) = "Nicht verbunden! COM-Port des BRAMENEX USB PROGRAMMERs wählen."
                    STR_Text(13) = "Verbunden"

                    ' Reads the connection flag only at the moment of the call. A later change of
                    ' Verbunden does not reach the label through this method; another call, or
                    ' other code, has to set it.
                    If .Verbunden = False Then
                        .StatusLabel.Text = STR_Text(12)
                    Else
                        .StatusLabel.Text = STR_Text(13)
                    End If

                    ' Repaints the status strip at once instead of waiting for the next paint
                    ' message, so the new status text shows immediately.
                    .StatusStrip1.Refresh()

                    ' SetToolTip replaces any tooltip the control already has, so repeated
                    ' language switches swap the text rather than adding a second one.
                    .ToolTip1.SetToolTip(Main.laden1, "Lade Programm")
                    .ToolTip1.SetToolTip(Main.Speichern1, "Programm abspeichern")
                    .ToolTip1.SetToolTip(Main.Send_PRG1, "Programm übertragen (Programm 8)")
                    .ToolTip1.SetToolTip(Main.laden2, "Lade Programm")
                    .ToolTip1.SetToolTip(Main.Speichern2, "Programm abspeichern")
                    .ToolTip1.SetToolTip(Main.Send_PRG2, "Programm übertragen (Programm 9)")
                    .ToolTip1.SetToolTip(Main.P1, "Programm 1 starten")
                    .ToolTip1.SetToolTip(Main.P2, "Programm 2 starten")
                    .ToolTip1.SetToolTip(Main.P3, "Programm 3 starten")
                    .ToolTip1.SetToolTip(Main.P4, "Programm 4 starten")
                    .ToolTip1.SetToolTip(Main.P5, "Programm 5 starten")
                    .ToolTip1.SetToolTip(Main.P6, "Programm 6 starten")
                    .ToolTip1.SetToolTip(Main.P7, "Programm 7 starten")
                    .ToolTip1.SetToolTip(Main.P8, "Programm 8 starten")
                    .ToolTip1.SetToolTip(Main.P9, "Programm 9 starten")
                    .ToolTip1.SetToolTip(Main.dunkler, "Helligkeit verringern")
                    .ToolTip1.SetToolTip(Main.heller, "Helligkeit erhöhen")
                    .ToolTip1.SetToolTip(Main.schneller, "Abspielgeschwindigkeit des Programms erhöhen")
                    .ToolTip1.SetToolTip(Main.langsamer, "Abspielgeschwindigkeit des Programms verlangsamen")
                    .ToolTip1.SetToolTip(Main.Play_Button, "Programm fortsetzen")
                    .ToolTip1.SetToolTip(Main.Pause_Button, "Programm pausieren")
                    ' Both step counters get the same tooltip text.
                    .ToolTip1.SetToolTip(Main.NumericUpDown1, "Anzahl der Programmschritte (Farbwechsel) festlegen")
                    .ToolTip1.SetToolTip(Main.NumericUpDown2, "Anzahl der Programmschritte (Farbwechsel) festlegen")

                    .ToolTip1.SetToolTip(Main.SpeedComboBox, "Abspielgeschwindigkeit des Programms festlegen")
                    .ToolTip1.SetToolTip(Main.BrightnessComboBox, "Helligkeit festlegen")
                    .ToolTip1.SetToolTip(Main.Off_Button, "RGB-Controller Ein- bzw. Ausschalten")
                    ' Each user-program tab tooltip names the program slot it belongs to, 8 or 9,
                    ' matching the tab captions set above.
                    .ToolTip1.SetToolTip(Main.TabPage1, "Benutzer Programm 1 (=Programm 8): Eigene Farbsequenz erstellen/speichern/laden/übertragen.")
                    .ToolTip1.SetToolTip(Main.TabPage2, "Benutzer Programm 2 (=Programm 9): Eigene Farbsequenz erstellen/speichern/laden/übertragen. ")
                    .ToolTip1.SetToolTip(Main.TabPage4, "Steuerung des RGB-Controllers (Programme starten, Pause, Fortsetzen, On/Off, Geschwindigkeit & Helligkeit einstellen)")

                    ' Overwrites whatever the COM-port combo currently shows with a prompt in the
                    ' chosen language.
                    Main.Com_Port_Combo.Text = "Wähle COM-Port"

                    ' These are only stored in the table here. No control receives them in this
                    ' method.
                    Tooltiptexte(0) = "Anteil der Farbe Rot"
                    Tooltiptexte(1) = "Anteil der Farbe Grün"
                    Tooltiptexte(2) = "Anteil der Farbe Blau"
                    ' A hold value of 10 is about 10 × 0.13 s = 1.3 s at maximum speed.
                    Tooltiptexte(3) = "Haltezeit der Farbe (1 = ca. 0,13s bei max. Geschwindigkeit)"
                    Tooltiptexte(4) = "Überblendzeit zur nächsten Farbe (1 = ca. 0,13s bei max. Geschwindigkeit)"
                    Tooltiptexte(5) = "Programmschritt editieren (mit Farb-Vorschau)"

                    ' The four group boxes on the control tab are relabelled last. Nothing earlier
                    ' in the branch reads them, so their order does not matter.
                    .GroupBox1.Text = "Programmwahl"
                    .GroupBox2.Text = "Geschwindigkeit"
                    .GroupBox3.Text = "Helligkeit"
                    .GroupBox4.Text = "Steuerung"


                ' Must be spelled exactly "Englisch"; "English" matches neither case and leaves
                ' the texts unchanged.
                Case "Englisch"
                    .Text = "RGB-Controller MS-35"
                    .laden1.Text = "Load"
                    ' Unlike the German branch, laden2 copies laden1 here, so laden1 has to be set
                    ' first.
                    .laden2.Text = .laden1.Text
                    .Speichern1.Text = "Save"
                    .Speichern2.Text = .Speichern1.Text
                    .Send_PRG1.Text = "Send program"
                    .Send_PRG2.Text = .Send_PRG1.Text
                    .P1.Text = "1: Colour change (standard)"
                    .P2.Text = "2: Colour change (slow fading)"
                    .P3.Text = "3: Colour change (no hold-time)"
                    .P4.Text = "4: Tempest"
                    .P5.Text = "5: Fireplace"
                    .P6.Text = "6: Sunrise and sunset"
                    .P7.Text = "7: Flashing Colours"
                    .P8.Text = "8: User-sequence  1"
                    .P9.Text = "9: User-sequence  2"
                    .ExitPrg.Text = "Exit program"
                    .SpeedComboBox.Text = "Speed"
                    .BrightnessComboBox.Text = "Brightness"
                    .Label12.Text = "cross-fade time"
                    .Label2.Text = .Label12.Text
                    .Label11.Text = "hold - time"
                    .Label3.Text = .Label11.Text

                    .TabPage1.Text = "User-sequence 1 (program 8)"
                    .TabPage2.Text = "User-sequence 2 (program 9)"
                    .TabPage4.Text = "Control"
                    .EndeToolStripMenuItem.Text = "Exit program"
                    .InfoToolStripMenuItem.Text = "Info"
                    .HilfeStripMenuItem1.Text = "Help"
                    .EinstellungenToolStripMenuItem.Text = "Setup"
                    .VerbindungToolStripMenuItem.Text = "Connection setup"
                    .FirmwarerevisionToolStripMenuItem.Text = "Show version of firmware"

                    .Label_1.Text = "Number of colour transitions"
                    ' Label_2 on the second tab takes Label_1's text, so Label_1 must be set before
                    ' this line.
                    .Label_2.Text = .Label_1.Text

                    ' The same indices as the German branch, so a message looked up by number
                    ' keeps its meaning after a language switch. A new message needs the same
                    ' index added in both branches.
                    STR_Text(0) = "Exit program?"
                    STR_Text(1) = "Error accessing data!"
                    STR_Text(2) = "No COM-Port available" & vbNewLine & vbNewLine &
                        "BRAMENEX USB PROGRAMMER (Galdanix order-no.: 197339) installed and connected?"
                    STR_Text(3) = "Error transmitting data!" & vbCrLf & vbCrLf & "Correct COM-Port choosen?" & vbCrLf &
                        "BRAMENEX USB PROGRAMMER (Galdanix order-no.: 197339) installed and connected?"
                    STR_Text(4) = "Connection to RGB-Controller cannot be established!"
                    STR_Text(5) = "Connection to RGB-Controller cannot be established!" & vbNewLine & vbNewLine &
                        "Correct COM-Port selected?" & vbNewLine &
                        "BRAMENEX USB PROGRAMMER(Galdanix order-no.: 197339) installed and connected?"
                    STR_Text(6) = "Critical Error! Connection to RGB Controller lost!" & vbNewLine &
                        "Program will be closed!"
                    STR_Text(7) = "Program transferred sucessfully"
                    STR_Text(8) = "Transmission complete"
                    STR_Text(9) = "No COM-Port available!"
                    STR_Text(10) = "Not connected!"
                    STR_Text(11) = "Not connected to RGB-Controller!" & vbNewLine & "Select COM-Port of BRAMENEX USB PROGRAMMER!"
                    STR_Text(12) = "Not connected! Select COM-Port of BRAMENEX USB PROGRAMMER."
                    STR_Text(13) = "Connected"

                    ' Same rule as in the German branch: entries 12 and 13 are already filled
                    ' above, and the label follows Verbunden as it is at this call.
                    If .Verbunden = False Then
                        .StatusLabel.Text = STR_Text(12)
                    Else
                        .StatusLabel.Text = STR_Text(13)
                    End If

                    ' Forces the status strip to show the English status text right away.
                    .StatusStrip1.Refresh()

                    ' Same controls as the German tooltip block, so none of them keeps a German
                    ' tooltip after the switch.
                    .ToolTip1.SetToolTip(Main.laden1, "Load program")
                    .ToolTip1.SetToolTip(Main.Speichern1, "Save program")
                    .ToolTip1.SetToolTip(Main.Send_PRG1, "Send program (as program 8)")
                    .ToolTip1.SetToolTip(Main.laden2, "Load program")
                    .ToolTip1.SetToolTip(Main.Speichern2, "Save program")
                    .ToolTip1.SetToolTip(Main.Send_PRG2, "Send program (as program 9)")
                    .ToolTip1.SetToolTip(Main.P1, "Start program 1")
                    .ToolTip1.SetToolTip(Main.P2, "Start program 2")
                    .ToolTip1.SetToolTip(Main.P3, "Start program 3")
                    .ToolTip1.SetToolTip(Main.P4, "Start program 4")
                    .ToolTip1.SetToolTip(Main.P5, "Start program 5")
                    .ToolTip1.SetToolTip(Main.P6, "Start program 6")
                    .ToolTip1.SetToolTip(Main.P7, "Start program 7")
                    .ToolTip1.SetToolTip(Main.P8, "Start program 8")
                    .ToolTip1.SetToolTip(Main.P9, "Start program 9")
                    .ToolTip1.SetToolTip(Main.dunkler, "Reduce brightness")
                    .ToolTip1.SetToolTip(Main.heller, "Increase brightness")
                    .ToolTip1.SetToolTip(Main.schneller, "Increase speed")
                    .ToolTip1.SetToolTip(Main.langsamer, "Reduce speed")
                    .ToolTip1.SetToolTip(Main.Play_Button, "Continue program")
                    .ToolTip1.SetToolTip(Main.Pause_Button, "Pause program")
                    .ToolTip1.SetToolTip(Main.NumericUpDown1, "Set number of program steps (colour transitions)")
                    .ToolTip1.SetToolTip(Main.NumericUpDown2, "Set number of program steps (colour transitions)")

                    .ToolTip1.SetToolTip(Main.SpeedComboBox, "Set speed")
                    .ToolTip1.SetToolTip(Main.BrightnessComboBox, "Set brightness")
                    .ToolTip1.SetToolTip(Main.Off_Button, "Turn RGB-Controller ON/OFF")
                    .ToolTip1.SetToolTip(Main.TabPage1, "Create your own colour seqence for user-program 1")
                    .ToolTip1.SetToolTip(Main.TabPage2, "Create your own colour seqence for user-program 2")
                    .ToolTip1.SetToolTip(Main.TabPage4, "Controls for the RGB-controller (Start programs, play, pause, on/off, set-speed & brightness)")

                    ' Replaces the combo's current text with the English selection prompt.
                    Main.Com_Port_Combo.Text = "Select COM-Port"

                    ' Same index layout as the German entries: 0 to 2 are the colour channels, 3
                    ' is hold time, 4 is cross-fade time and 5 is step editing.
                    Tooltiptexte(0) = "Set intensity of red channel"
                    Tooltiptexte(1) = "Set intensity of green channel"
                    Tooltiptexte(2) = "Set intensity of blue channel"
                    ' A hold value of 10 is about 10 × 0.13 s = 1.3 s at maximum speed.
                    Tooltiptexte(3) = "Set hold-time of colour (1 = approx 0,13s @max. speed)"
                    Tooltiptexte(4) = "Set cross-fade-time to next colour (1 = approx 0,13s @max. speed)"
                    Tooltiptexte(5) = "Edit programm step (with colour-preview)"

                    ' English group-box captions, matching the German ones index for index.
                    .GroupBox1.Text = "Select Program"
                    .GroupBox2.Text = "Speed"
                    .GroupBox3.Text = "Brightness"
                    .GroupBox4.Text = "Control"

            End Select

            ' Runs after either branch, and also when no case matched, so the whole form is
            ' repainted with whatever texts it now holds.
            .Refresh()
        End With

    End Sub


End Module
