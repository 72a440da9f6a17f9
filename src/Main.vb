' Drives an RGB light controller over a serial port from a Windows Forms window. It finds
' candidate ports through WMI, runs a handshake in Connect, and then sends each user action as a
' nine-byte frame through Write_RGBtoRS232, which appends a CRC-16 and waits for a one-byte reply.
' Two step programs are edited in table panels, mirrored in the PRG1 and PRG2 byte grids, saved to
' and loaded from comma-separated text files, and uploaded step by step. Delays use sleep, which
' pumps UI messages while Timer1 runs, so other handlers can run during any wait.
Imports VB = Microsoft.VisualBasic
Imports System.Management

Public Class Main
    ''' <summary>
    ''' Outgoing frame: seven payload bytes at indexes 0 to 6, then the checksum high and low bytes
    ''' at 7 and 8. Connect and Write_RGBtoRS232 both fill and send it, so its contents are only
    ''' meaningful right after one of them builds it.
    ''' </summary>
    Dim SENDEBUFFER(8) As Byte
    Dim PRG_TAB_INDEX2 As Byte

    ''' <summary>
    ''' Step data of program 1, five rows by 51 columns. Rows 0 to 2 hold R, G and B, and rows 3 and
    ''' 4 hold the values passed to add_rgbstep as H and Ü. The column is the step index. Columns
    ''' past Step_Nr1 keep whatever they held and are still written by Speichern1_Click.
    ''' </summary>
    Public PRG1(4, 50) As Byte
    ''' <summary>
    ''' Same layout for program 2, paired with Step_Nr2 and Speichern2_Click.
    ''' </summary>
    Public PRG2(4, 50) As Byte

    ''' <summary>
    ''' Colour that Timer2_Tick sends in the third to fifth frame bytes.
    ''' </summary>
    Public R As Byte
    Public G As Byte
    Public B As Byte

    ''' <summary>
    ''' Number of steps in program 1. It must track NumericUpDown1, because the ValueChanged handler
    ''' adds or removes a step only when the control's value differs from it.
    ''' </summary>
    Public Step_Nr1 As Byte
    Public Step_Nr2 As Byte


    Dim Test As New RGBSTEP

    Public AUTOSEARCH_FEHLER As Boolean
    ''' <summary>
    ''' Set by Timer1_Tick, then polled and cleared by sleep.
    ''' </summary>
    Public DelayEnde As Boolean
    ''' <summary>
    ''' Becomes true only after Connect's handshake and start-up commands succeed; Search_Ports and
    ''' every new Connect attempt clear it.
    ''' </summary>
    Public Verbunden As Boolean

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        'Threadübergreifende Operationen sind erlaubt
        Control.CheckForIllegalCrossThreadCalls = False

        ' Timer2 starts stopped. Once started it produces one frame about 100 ms later, because
        ' Timer2_Tick stops it after sending.
        Timer2.Enabled = False
        Timer2.Interval = 100

    End Sub
    ''' <summary>
    ''' Dispose followed by End ends the whole process, so nothing runs after the window has closed.
    ''' </summary>
    Private Sub Main_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
        End
    End Sub


    ''' <summary>
    ''' Asks for confirmation. On OK the port is closed and disposed before the form closes;
    ''' otherwise the close is cancelled. Calls to Me.Close elsewhere also pass through this prompt.
    ''' </summary>
    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim ANTWORT = MsgBox(Text_Set.STR_Text(0), (MsgBoxStyle.OkCancel Or MsgBoxStyle.Question))
        If (ANTWORT = vbOK) Then

            If (SerialPort.IsOpen) Then
                SerialPort.Close()
            End If
            SerialPort.Dispose()
        Else
            e.Cancel = True
        End If

    End Sub
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MY_TAB As TabPage

        ' If reading the saved language throws, the settings are reset and English is used.
        Try
            If My.Settings.Sprache = "Deutsch" Then
                Call Text_Set.Switch_Language("Deutsch")
                Me.DeutschToolStripMenuItem1.Checked = True
                Me.Com_Port_Combo.Text = "Wähle COM-Port"
                Me.Refresh()
            Else
                Call Text_Set.Switch_Language("Englisch")
                Me.EnglishToolStripMenuItem1.Checked = True
                Me.Com_Port_Combo.Text = "Select COM-Port"
                Me.Refresh()
            End If
        Catch ex As Exception
            Call My.Settings.Reset()
            Call Text_Set.Switch_Language("Englisch")
            Me.EnglishToolStripMenuItem1.Checked = True
            Me.Com_Port_Combo.Text = "Select COM-Port"
            Me.Refresh()
        End Try
        Verbunden = False
        ' If this changes the value while Step_Nr1 and Step_Nr2 are still 0, the ValueChanged
        ' handlers add the first step to each program table. Minimum is raised only afterwards.
        NumericUpDown1.Value = 1
        NumericUpDown2.Value = 1
        NumericUpDown1.Minimum = 1
        NumericUpDown2.Minimum = 1

        ' All device controls stay disabled until Connect succeeds.
        P1.Enabled = False
        P2.Enabled = False
        P3.Enabled = False
        P4.Enabled = False
        P8.Enabled = False
        P7.Enabled = False
        P6.Enabled = False
        P5.Enabled = False
        P9.Enabled = False

        heller.Enabled = False
        dunkler.Enabled = False
        schneller.Enabled = False
        langsamer.Enabled = False

        Play_Button.Enabled = False
        Off_Button.Enabled = False
        Pause_Button.Enabled = False

        Send_PRG2.Enabled = False
        Send_PRG1.Enabled = False

        SpeedComboBox.Enabled = False
        BrightnessComboBox.Enabled = False


        StatusLabel.Text = STR_Text(12)
        ' Every tab page gets the gradient painter.
        For Each MY_TAB In Me.TabControl1.TabPages
            AddHandler MY_TAB.Paint, AddressOf Me.TabPage1_Paint
        Next
        ' Mono's ToolStripComboBox does not pass on its combo box's Click.
        AddHandler Com_Port_Combo.ComboBox.Click, AddressOf Com_Port_Combo_Click
        ' Forces a full repaint on resize so the gradient covers the new area.
        Me.ResizeRedraw = True

    End Sub
    ''' <summary>
    ''' The count guard skips Connect when the list is empty. Any other selection, including the one
    ''' made in Main_Shown, opens that port and runs the handshake.
    ''' </summary>
    Private Sub Com_Port_Combo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_Port_Combo.SelectedIndexChanged
        Try
            If Not Com_Port_Combo.Items.Count <= 0 Then
                Call Connect()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Scans for ports once the window is visible and selects the first one, which connects to it
    ''' at once through Com_Port_Combo_SelectedIndexChanged.
    ''' </summary>
    Private Sub Main_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        SplashScreen1.Close()
        Call Search_Ports()
        Try
            If Not Com_Port_Combo.Items.Count <= 0 Then
                Com_Port_Combo.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills only the area being repainted with a diagonal gray-to-white gradient. Errors are
    ''' swallowed, for example when an empty clip rectangle keeps the brush from being built.
    ''' </summary>
    Private Sub TabPage1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TabPage1.Paint, TabPage2.Paint, TabPage4.Paint
        Dim lg As System.Drawing.Drawing2D.LinearGradientBrush

        Try
            lg = New System.Drawing.Drawing2D.LinearGradientBrush(e.ClipRectangle, Color.DarkGray, Color.WhiteSmoke, System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal)
            e.Graphics.FillRectangle(lg, e.ClipRectangle)
            lg.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the selected port and checks that the device answers. It clears UI state and
    ''' Verbunden, opens the port, and wakes the device with single bytes. It then sends one frame
    ''' starting with 253 and accepts the device only if the reply is byte 97 followed by the text
    ''' _C_RGB_1. On success it sends start-up commands and enables the controls. Every failure
    ''' jumps to Ende, which leaves the controls disabled.
    ''' </summary>
    Private Sub Connect()
        Dim INbyte(1) As Byte
        Dim CRC As UShort = 0
        Dim CKL, CKH, A, B As Byte
        Dim RN1 As String


        ' A pending Timer2 colour send must not fire while the port is reopened.
        If Timer2.Enabled = True Then Timer2.Stop()

        Try
            With SerialPort
                .BaudRate = 38400
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
                .Handshake = IO.Ports.Handshake.None
                ' Closing first lets another port be opened after an earlier connection.
                If .IsOpen = True Then .Close()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            GoTo Ende
        End Try

        Me.P1.Enabled = False
        Me.P2.Enabled = False
        Me.P3.Enabled = False
        Me.P4.Enabled = False
        Me.P8.Enabled = False
        Me.P7.Enabled = False
        Me.P6.Enabled = False
        Me.P5.Enabled = False
        Me.P9.Enabled = False

        Me.heller.Enabled = False
        Me.dunkler.Enabled = False
        Me.schneller.Enabled = False
        Me.langsamer.Enabled = False

        Me.Play_Button.Enabled = False
        Me.Off_Button.Enabled = False
        Me.Pause_Button.Enabled = False

        Me.Send_PRG2.Enabled = False
        Me.Send_PRG1.Enabled = False


        Me.SpeedComboBox.Enabled = False
        Me.BrightnessComboBox.Enabled = False
        Verbunden = False

        StatusLabel.Text = STR_Text(12)
        ' SelectedItem is one of the port names added by Search_Ports.
        SerialPort.PortName = Me.Com_Port_Combo.SelectedItem


        Try
            Cursor.Current = Cursors.WaitCursor
            SerialPort.Open()

        Catch ex As IO.IOException
            MsgBox(STR_Text(5), MsgBoxStyle.OkOnly, "Error")
            If SerialPort.IsOpen = True Then SerialPort.Close()
            GoTo Ende
        End Try

        SerialPort.DiscardInBuffer()
        SerialPort.DiscardOutBuffer()

        Cursor.Current = Cursors.WaitCursor


        ' The handshake allows 600 ms for the reply byte, twice the 300 ms that Write_RGBtoRS232
        ' uses.
        SerialPort.ReadTimeout = 600
        ' Checksum over the payload 253,0,0,0,0,0,0, computed byte by byte from 0, the same way
        ' Write_RGBtoRS232 does it.
        CRC = 0
        CRC = CRCBerechnung(CRC, 253)
        CRC = CRCBerechnung(CRC, 0)
        CRC = CRCBerechnung(CRC, 0)
        CRC = CRCBerechnung(CRC, 0)
        CRC = CRCBerechnung(CRC, 0)
        CRC = CRCBerechnung(CRC, 0)
        CRC = CRCBerechnung(CRC, 0)

        ' Of the four outputs, only the last two are used: CKH becomes frame byte 7 and CKL frame
        ' byte 8.
        Call Bytes2Long.Long2Bytes(CRC, A, B, CKH, CKL)

        SENDEBUFFER(0) = 253
        SENDEBUFFER(1) = 0
        SENDEBUFFER(2) = 0
        SENDEBUFFER(3) = 0
        SENDEBUFFER(4) = 0
        SENDEBUFFER(5) = 0
        SENDEBUFFER(6) = 0
        SENDEBUFFER(7) = CKH
        SENDEBUFFER(8) = CKL

        Try
            Cursor.Current = Cursors.WaitCursor
            SerialPort.DiscardInBuffer()
            SerialPort.DiscardOutBuffer()
            ' Wake-up loop: sends only the first frame byte, 253, up to ten times at about 50 ms
            ' intervals. It stops as soon as any byte comes back and then waits 300 ms for the
            ' rest to arrive before that data is discarded.
            For B = 0 To 9
                SerialPort.Write(SENDEBUFFER, 0, 1)
                Call sleep(50)

                If SerialPort.BytesToRead > 0 Then
                    Call sleep(300)
                    Exit For
                End If
            Next
            SerialPort.DiscardInBuffer()
            SerialPort.DiscardOutBuffer()
            ' The full frame goes out only after the wake-up replies are discarded, so the next
            ' byte read is its answer.
            SerialPort.Write(SENDEBUFFER, 0, 9)

            ' Read blocks up to ReadTimeout; if no byte arrives, a TimeoutException is raised and
            ' handled below.
            SerialPort.Read(INbyte, 0, 1)
            Call sleep(300)

            ' After the 300 ms pause, ReadExisting returns everything the device sent after its
            ' first reply byte.
            RN1 = SerialPort.ReadExisting
            SerialPort.DiscardInBuffer()
            SerialPort.DiscardOutBuffer()

            ' Both parts must match: a first byte of 97 and a remainder of exactly _C_RGB_1.
            ' Anything else is treated as the wrong device, and the port is closed.
            If ((INbyte(0) <> 97) Or (RN1 <> "_C_RGB_1")) Then
                MsgBox(STR_Text(5), MsgBoxStyle.OkOnly, STR_Text(4))
                If SerialPort.IsOpen = True Then SerialPort.Close()
                GoTo Ende
            End If

        Catch ex As TimeoutException

            My.Settings.COMPORT_NAME = "empty"
            MsgBox(STR_Text(5), MsgBoxStyle.OkOnly, STR_Text(4))
            If SerialPort.IsOpen = True Then SerialPort.Close()
            GoTo Ende
        End Try

        Cursor.Current = Cursors.WaitCursor

        ' Start-up sequence, with a pause after each frame: command 10 with bytes 1,1, then the
        ' brightness and speed reset, then three colour frames.
        Call sleep(200)
        Call Write_RGBtoRS232(10, 1, 1, 0, 0, 0, 0)
        Call sleep(450)

        ' Selecting index 0 fires the SelectedIndexChanged handlers, which send command 12 with 1
        ' and command 11 with 1. This happens only if the index actually changes.
        BrightnessComboBox.SelectedIndex = 0
        Call sleep(50)
        SpeedComboBox.SelectedIndex = 0
        Call sleep(250)
        ' Using the layout Timer2_Tick uses, these put 255 in the G slot, then in the B slot, and
        ' finally send all zeros.
        Call Write_RGBtoRS232(1, 0, 0, 255, 0, 0, 0)
        Call sleep(300)
        Call Write_RGBtoRS232(1, 0, 0, 0, 255, 0, 0)
        Call sleep(300)
        Call Write_RGBtoRS232(1, 0, 0, 0, 0, 0, 0)
        Call sleep(50)


        ' Verbunden becomes true only here, after every step above has succeeded.
        Verbunden = True

        Me.P1.Enabled = True
        Me.P2.Enabled = True
        Me.P3.Enabled = True
        Me.P4.Enabled = True
        Me.P8.Enabled = True
        Me.P7.Enabled = True
        Me.P6.Enabled = True
        Me.P5.Enabled = True
        Me.P9.Enabled = True

        ' heller and schneller stay disabled because brightness and speed are at index 0, where
        ' their click handlers cannot lower the index further.
        Me.dunkler.Enabled = True
        Me.langsamer.Enabled = True

        Me.Play_Button.Enabled = True
        Me.Off_Button.Enabled = True
        Me.Pause_Button.Enabled = True

        Me.Send_PRG2.Enabled = True
        Me.Send_PRG1.Enabled = True

        Me.SpeedComboBox.Enabled = True
        Me.BrightnessComboBox.Enabled = True


        StatusLabel.Text = STR_Text(13)
' Shared exit for success and for every failure path.
Ende:
        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' One step of the bitwise CRC-16 with the reflected polynomial A001 hex. The byte is XORed
    ''' into the low bits, then eight times the register shifts right, XORing the polynomial
    ''' whenever the bit shifted out was 1. Starting from 0, feeding byte 1 gives 1, then A001,
    ''' F001, D801, CC01, C601, C301, C181 and finally C0C1 hex. Calling it for each byte in order
    ''' yields the checksum of the whole payload.
    ''' </summary>
    Private Function CRCBerechnung(ByVal CRC As UShort, ByVal C As Byte) As UShort
        Dim K As Byte = 0
        Dim Polynom As UShort = &HA001
        CRC = CRC Xor C
        For K = 0 To 7
            If ((CRC And 1) <> 0) Then
                CRC = (CRC >> 1) Xor Polynom
            Else
                CRC >>= 1
            End If
        Next
        Return CRC
    End Function

    ''' <summary>
    ''' Sends one command frame and waits for a reply byte of 97. The seven arguments become frame
    ''' bytes 0 to 6, followed by their CRC high and low bytes. If the reply differs, it
    ''' resynchronises by sending the first byte alone until the device answers, then resends once;
    ''' a second wrong reply asks the user to retry or cancel. Port errors and read timeouts save an
    ''' empty port name and end the program.
    ''' </summary>
    Public Sub Write_RGBtoRS232(ByVal B1 As Byte, ByVal B2 As Byte, ByVal B3 As Byte, ByVal B4 As Byte, ByVal B5 As Byte, ByVal B6 As Byte, ByVal B7 As Byte)
        Dim INbyte(1) As Byte
        Dim CKL, CKH, A, B As Byte
        Dim CRC As UShort = 0

        ' Commands issued before a connection, or after the port has closed, are dropped without a
        ' message.
        If Not (SerialPort.IsOpen) Then Exit Sub
        Try
            SerialPort.DiscardInBuffer()
            SerialPort.DiscardOutBuffer()
            ' Allows 300 ms for each reply byte; a timeout in the loop below ends the program.
            SerialPort.ReadTimeout = 300

            CRC = CRCBerechnung(CRC, B1)
            CRC = CRCBerechnung(CRC, B2)
            CRC = CRCBerechnung(CRC, B3)
            CRC = CRCBerechnung(CRC, B4)
            CRC = CRCBerechnung(CRC, B5)
            CRC = CRCBerechnung(CRC, B6)
            CRC = CRCBerechnung(CRC, B7)
            ' As in Connect, only the last two outputs go into the frame.
            Call Bytes2Long.Long2Bytes(CRC, A, B, CKH, CKL)

            SENDEBUFFER(0) = B1
            SENDEBUFFER(1) = B2
            SENDEBUFFER(2) = B3
            SENDEBUFFER(3) = B4
            SENDEBUFFER(4) = B5
            SENDEBUFFER(5) = B6
            SENDEBUFFER(6) = B7
            SENDEBUFFER(7) = CKH
            SENDEBUFFER(8) = CKL
        Catch ex As IO.IOException
            My.Settings.COMPORT_NAME = "empty"
            My.Settings.Save()
            MsgBox(STR_Text(6), MsgBoxStyle.Critical, "Bramenex USB-Programmer disconnected")
            Me.Close()
            End
        Catch ex As TimeoutException
            My.Settings.COMPORT_NAME = "empty"
            My.Settings.Save()
            MsgBox(STR_Text(6), MsgBoxStyle.Critical, "connection lost")
            Me.Close()
            End

        End Try

        ' The loop body runs once on success. Only the Retry answer jumps to SendAgain, which sits
        ' just before Loop, so the send restarts from Do with the same buffer.
        Do
            Try
                SerialPort.Write(SENDEBUFFER, 0, 9)
                SerialPort.Read(INbyte, 0, 1)
                ' On a wrong reply byte, any pending Timer2 send is stopped, both buffers are
                ' cleared, and a short pause follows before resynchronising.
                If INbyte(0) <> 97 Then
                    If Timer2.Enabled = True Then Timer2.Stop()
                    SerialPort.DiscardInBuffer()
                    SerialPort.DiscardOutBuffer()
                    Call sleep(20)
                    ' Sends only frame byte 0, up to nine times at about 100 ms intervals, until
                    ' the device sends anything back; whatever comes back is then discarded.
                    For A = 0 To 8
                        SerialPort.Write(SENDEBUFFER, 0, 1)
                        Call sleep(100)
                        If SerialPort.BytesToRead > 0 Then
                            SerialPort.DiscardInBuffer()
                            SerialPort.DiscardOutBuffer()
                            Exit For
                        End If
                    Next
                    ' After 250 ms the full frame is sent again and a single reply byte is read.
                    Call sleep(250)
                    SerialPort.Write(SENDEBUFFER, 0, 9)
                    SerialPort.Read(INbyte, 0, 1)
                    If INbyte(0) <> 97 Then
                        If Timer2.Enabled = True Then Timer2.Stop()
                        If MsgBox(STR_Text(3), MsgBoxStyle.RetryCancel) = MsgBoxResult.Cancel Then

                            Me.Close()
                            End

                        Else
                            ' Retry repeats the whole send from the top of the loop.
                            GoTo SendAgain
                        End If
                    End If
                End If
            Catch ex As IO.IOException
                My.Settings.COMPORT_NAME = "empty"
                My.Settings.Save()
                MsgBox(STR_Text(6), MsgBoxStyle.Critical, "Bramenex USB-Programmer disconnected")
                Me.Close()
                End

            Catch ex As TimeoutException
                My.Settings.COMPORT_NAME = "empty"
                My.Settings.Save()
                MsgBox(STR_Text(6), MsgBoxStyle.Critical, "connection lost")
                If SerialPort.IsOpen = True Then SerialPort.Close()
                Me.Close()
                End
            End Try
            ' Reached after a reply of 97, either on the first try or after resynchronising.
            Exit Do
SendAgain:
        Loop
    End Sub
    ''' <summary>
    ''' Removes the six controls of the last column. It assumes each step adds six controls in order
    ''' and that ColumnCount still holds the old step count. With ColumnCount 4 it removes indexes
    ''' 23, 22, 21, 20, 19 and 18, highest first, so each index is still valid when it is removed.
    ''' </summary>
    Sub Remove_Last_step(ByVal Target As TableLayoutPanel)

        With Target
            .Controls.RemoveAt(.ColumnCount * 6 - 1)
            .Controls.RemoveAt(.ColumnCount * 6 - 2)
            .Controls.RemoveAt(.ColumnCount * 6 - 3)
            .Controls.RemoveAt(.ColumnCount * 6 - 4)
            .Controls.RemoveAt(.ColumnCount * 6 - 5)
            .Controls.RemoveAt(.ColumnCount * 6 - 6)
        End With
        Target = Nothing
    End Sub
    ''' <summary>
    ''' Keeps the tab control 10 pixels narrower than the window and both panels 55 pixels narrower
    ''' than the tab control.
    ''' </summary>
    Private Sub Main_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        'RESIZE TAB CONTROL
        Me.TabControl1.Width = Me.Size.Width - 10
        Me.Panel1.Width = Me.TabControl1.Width - 55
        Me.Panel2.Width = Me.TabControl1.Width - 55

    End Sub
    ''' <summary>
    ''' Waits about Time milliseconds without freezing the window. Timer1 is started with that
    ''' interval, and the loop pumps messages with DoEvents until Timer1_Tick sets DelayEnde. Other
    ''' handlers, including clicks, can run during the wait. Time must be positive, because a Timer
    ''' interval of zero or less throws. Timer1 and DelayEnde are shared, so only one wait at a time
    ''' is assumed.
    ''' </summary>
    Public Sub sleep(ByRef Time As Integer)
        Timer1.Interval = Time
        Timer1.Start()

        Do Until DelayEnde

            System.Threading.Thread.Sleep(1)
            Application.DoEvents()

        Loop
        ' Stopping Timer1 and clearing the flag prepares both for the next call.
        Timer1.Stop()
        DelayEnde = False
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        DelayEnde = True
    End Sub
    ''' <summary>
    ''' Sends the colour held in R, G and B as command 1, then stops, so each start of Timer2 yields
    ''' exactly one frame.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Call Write_RGBtoRS232(1, 0, R, G, B, 0, 0)
        Timer2.Stop()
    End Sub


    ''' <summary>
    ''' Shared by all nine program buttons. Each sends command 10 with byte 1 and its own Tag as the
    ''' third byte. Controls are disabled while brightness and speed are reset and the command is
    ''' sent, and re-enabled afterwards.
    ''' </summary>
    Private Sub P1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P1.Click, P2.Click, P3.Click, P4.Click, P5.Click, P6.Click, P7.Click, P8.Click, P9.Click

        Cursor.Current = Cursors.WaitCursor

        P1.Enabled = False
        P2.Enabled = False
        P3.Enabled = False
        P4.Enabled = False
        P8.Enabled = False
        P7.Enabled = False
        P6.Enabled = False
        P5.Enabled = False
        P9.Enabled = False


        Me.heller.Enabled = False
        Me.dunkler.Enabled = False
        Send_PRG1.Enabled = False
        Send_PRG2.Enabled = False

        ' Tag is late-bound and compared as a number. Only tags 4 and 5 switch speed adjustment
        ' off, but the speed reset below may change langsamer again through its handler.
        If sender.Tag = 4 Or sender.Tag = 5 Then
            Me.schneller.Enabled = False
            Me.langsamer.Enabled = False
            Me.SpeedComboBox.Enabled = False

        Else
            Me.langsamer.Enabled = True
            Me.SpeedComboBox.Enabled = True
        End If

        ' Resetting both boxes to index 0 sends commands 12 and 11 through their
        ' SelectedIndexChanged handlers, when the index changes, before the program command goes
        ' out.
        Me.BrightnessComboBox.SelectedIndex = 0
        Call sleep(20)
        Me.SpeedComboBox.SelectedIndex = 0
        Call sleep(20)

        Me.Play_Button.Enabled = False
        Me.Off_Button.Enabled = False
        Me.Pause_Button.Enabled = False

        ' A pending single-colour send must not arrive after the program command.
        Me.Timer2.Stop()

        Call Write_RGBtoRS232(10, 1, sender.Tag, 0, 0, 0, 0)
        Call sleep(300)

        Cursor.Current = Cursors.Default

        P1.Enabled = True
        P2.Enabled = True
        P3.Enabled = True
        P4.Enabled = True
        P7.Enabled = True
        P6.Enabled = True
        P5.Enabled = True
        P9.Enabled = True
        P8.Enabled = True

        Send_PRG1.Enabled = True
        Send_PRG2.Enabled = True

        ' heller stays disabled because brightness is back at index 0.
        dunkler.Enabled = True
        Play_Button.Enabled = True
        Off_Button.Enabled = True
        Pause_Button.Enabled = True

    End Sub

    ''' <summary>
    ''' heller lowers the brightness index by one, down to 0; the SelectedIndexChanged handler then
    ''' sends the new value.
    ''' </summary>
    Private Sub heller_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles heller.Click
        If BrightnessComboBox.SelectedIndex > 0 Then
            BrightnessComboBox.SelectedIndex = BrightnessComboBox.SelectedIndex - 1
        End If
    End Sub
    ''' <summary>
    ''' dunkler raises the brightness index up to 2, the highest that
    ''' BrightnessComboBox_SelectedIndexChanged handles.
    ''' </summary>
    Private Sub dunkler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dunkler.Click
        If BrightnessComboBox.SelectedIndex < 2 Then
            BrightnessComboBox.SelectedIndex = BrightnessComboBox.SelectedIndex + 1
        End If
    End Sub

    'Schneller
    Private Sub schneller_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles schneller.Click
        ' Lowers the speed index, down to 0; the change sends command 11 through
        ' SpeedComboBox_SelectedIndexChanged.
        If SpeedComboBox.SelectedIndex > 0 Then
            SpeedComboBox.SelectedIndex = (SpeedComboBox.SelectedIndex - 1)
            SpeedComboBox.SelectedItem = SpeedComboBox.Items(SpeedComboBox.SelectedIndex)
            SpeedComboBox.Select(SpeedComboBox.SelectedIndex, 1)
        End If
    End Sub
    'Langsamer
    Private Sub langsamer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles langsamer.Click
        ' Raises the speed index up to 7, which the handler sends as 128.
        If SpeedComboBox.SelectedIndex < 7 Then
            SpeedComboBox.SelectedIndex = (SpeedComboBox.SelectedIndex + 1)
            SpeedComboBox.SelectedItem = SpeedComboBox.Items(SpeedComboBox.SelectedIndex)
            SpeedComboBox.Select(SpeedComboBox.SelectedIndex, 1)
        End If
    End Sub
    ''' <summary>
    ''' Hands the building of one step's controls to a new RGBSTEP. It passes the step index, the
    ''' target table, the program number, and the same five values the loaders store in PRG rows 0
    ''' to 4.
    ''' </summary>
    Sub add_rgbstep(ByVal Index As Byte, ByVal Ziel As TableLayoutPanel, ByVal PRGNR As Byte, ByVal R As Byte, ByVal G As Byte, ByVal B As Byte, ByVal H As Byte, ByVal Ü As Byte)

        Dim RGB As New RGBSTEP

        Call RGB.ADD(Index, Ziel, PRGNR, R, G, B, H, Ü)
    End Sub


    ''' <summary>
    ''' Keeps the program 1 table matched to the counter. A higher value adds one default step
    ''' (black, last two values 1) at index Step_Nr1 - 1. A lower value removes the last step's
    ''' controls before ColumnCount shrinks, since Remove_Last_step reads the old ColumnCount. Each
    ''' change adds or removes a single column. Equal values do nothing, and the loaders rely on
    ''' that.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged

        If NumericUpDown1.Value > Step_Nr1 Then
            Step_Nr1 = NumericUpDown1.Value
            Call add_rgbstep(Step_Nr1 - 1, Me.PRG1_TableLayoutPanel, 1, 0, 0, 0, 1, 1)
            PRG1_TableLayoutPanel.ColumnCount = Step_Nr1
        ElseIf (NumericUpDown1.Value < Step_Nr1) And (NumericUpDown1.Value > 0) Then
            Step_Nr1 = NumericUpDown1.Value
            Call Remove_Last_step(Me.PRG1_TableLayoutPanel)
            PRG1_TableLayoutPanel.ColumnCount = Step_Nr1
        End If
    End Sub
    ''' <summary>
    ''' Same logic as NumericUpDown1_ValueChanged, for program 2.
    ''' </summary>
    Private Sub NumericUpDown2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        If NumericUpDown2.Value > Step_Nr2 Then
            Step_Nr2 = NumericUpDown2.Value
            Call add_rgbstep(Step_Nr2 - 1, Me.PRG2_TableLayoutPanel, 2, 0, 0, 0, 1, 1)
            PRG2_TableLayoutPanel.ColumnCount = Step_Nr2
        ElseIf (NumericUpDown2.Value < Step_Nr2) And (NumericUpDown2.Value > 0) Then
            Step_Nr2 = NumericUpDown2.Value
            Call Remove_Last_step(Me.PRG2_TableLayoutPanel)
            PRG2_TableLayoutPanel.ColumnCount = Step_Nr2
        End If
    End Sub
    ''' <summary>
    ''' Uploads program 1: command 2 with the step count, then for each step command 3 with its
    ''' index, R, G, B, and rows 4 then 3 of PRG1, then command 10 with bytes 1 and 8. With three
    ''' steps that is five frames. All controls are disabled during the upload, and Timer2 is
    ''' stopped so no colour frame can slip in between.
    ''' </summary>
    Private Sub Send_PRG1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Send_PRG1.Click
        Dim H As Byte


        Timer2.Stop()
        Cursor.Current = Cursors.WaitCursor

        P1.Enabled = False
        P2.Enabled = False
        P3.Enabled = False
        P4.Enabled = False
        P8.Enabled = False
        P7.Enabled = False
        P6.Enabled = False
        P5.Enabled = False
        P9.Enabled = False

        heller.Enabled = False
        dunkler.Enabled = False
        schneller.Enabled = False
        langsamer.Enabled = False
        Play_Button.Enabled = False
        Off_Button.Enabled = False
        Pause_Button.Enabled = False
        Send_PRG1.Enabled = False
        Send_PRG2.Enabled = False

        Call Write_RGBtoRS232(2, Step_Nr1, 0, 0, 0, 0, 0)
        ' Thread.Sleep blocks the UI thread, so unlike sleep, no other handler runs between these
        ' frames.
        Threading.Thread.Sleep(220)

        For H = 0 To Step_Nr1 - 1
            ' Row 4 goes out before row 3, the reverse of the order in which the loaders fill
            ' them.
            Call Write_RGBtoRS232(3, H, PRG1(0, H), PRG1(1, H), PRG1(2, H), PRG1(4, H), PRG1(3, H))
            Threading.Thread.Sleep(100)
        Next
        Call Write_RGBtoRS232(10, 1, 8, 0, 0, 0, 0)
        Call sleep(200)

        ' Resetting to index 0 sends brightness and speed through the change handlers, matching
        ' the heller and schneller states set below.
        BrightnessComboBox.SelectedIndex = 0
        Call sleep(20)
        SpeedComboBox.SelectedIndex = 0
        Call sleep(20)

        P1.Enabled = True
        P2.Enabled = True
        P3.Enabled = True
        P4.Enabled = True
        P8.Enabled = True
        P7.Enabled = True
        P6.Enabled = True
        P5.Enabled = True
        P9.Enabled = True

        heller.Enabled = False
        dunkler.Enabled = True
        schneller.Enabled = False
        langsamer.Enabled = True
        Play_Button.Enabled = True
        Off_Button.Enabled = True
        Pause_Button.Enabled = True


        Cursor.Current = Cursors.Default
        ' The send buttons are re-enabled only after the confirmation box is closed.
        MsgBox("Prg. 1: " & STR_Text(7), MsgBoxStyle.OkOnly, STR_Text(8))

        Send_PRG1.Enabled = True
        Send_PRG2.Enabled = True
    End Sub
    ''' <summary>
    ''' Mirror of Send_PRG1_Click for program 2, using commands 4 and 5 and a final command 10 with
    ''' bytes 1 and 9.
    ''' </summary>
    Private Sub Send_PRG2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Send_PRG2.Click
        Dim h As Byte


        Timer2.Stop()
        Cursor.Current = Cursors.WaitCursor

        P1.Enabled = False
        P2.Enabled = False
        P3.Enabled = False
        P4.Enabled = False
        P8.Enabled = False
        P7.Enabled = False
        P6.Enabled = False
        P5.Enabled = False
        P9.Enabled = False

        heller.Enabled = False
        dunkler.Enabled = False
        schneller.Enabled = False
        langsamer.Enabled = False
        Play_Button.Enabled = False
        Off_Button.Enabled = False
        Pause_Button.Enabled = False
        Send_PRG1.Enabled = False
        Send_PRG2.Enabled = False


        Call Write_RGBtoRS232(4, Step_Nr2, 0, 0, 0, 0, 0)
        Threading.Thread.Sleep(220)

        For h = 0 To Step_Nr2 - 1
            Call Write_RGBtoRS232(5, h, PRG2(0, h), PRG2(1, h), PRG2(2, h), PRG2(4, h), PRG2(3, h))
            Threading.Thread.Sleep(100)
        Next
        Call Write_RGBtoRS232(10, 1, 9, 0, 0, 0, 0)
        Call sleep(200)

        BrightnessComboBox.SelectedIndex = 0
        Call sleep(20)
        SpeedComboBox.SelectedIndex = 0
        Call sleep(20)

        P1.Enabled = True
        P2.Enabled = True
        P3.Enabled = True
        P4.Enabled = True
        P8.Enabled = True
        P7.Enabled = True
        P6.Enabled = True
        P5.Enabled = True
        P9.Enabled = True

        heller.Enabled = False
        dunkler.Enabled = True
        schneller.Enabled = False
        langsamer.Enabled = True
        Play_Button.Enabled = True
        Off_Button.Enabled = True
        Pause_Button.Enabled = True

        Cursor.Current = Cursors.Default


        MsgBox("Prg. 2: " & STR_Text(7), MsgBoxStyle.OkOnly, STR_Text(8))

        Send_PRG1.Enabled = True
        Send_PRG2.Enabled = True
    End Sub
    ''' <summary>
    ''' Writes program 1 as text: first Step_Nr1, then 51 lines, one per PRG1 column, each with five
    ''' comma-separated numbers in row order 0 to 4. For example, a one-step red program begins with
    ''' 1 and then 255,0,0,1,1. Any error jumps to Fehler and shows a message; a cancelled dialog
    ''' writes nothing.
    ''' </summary>
    Private Sub Speichern1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Speichern1.Click

        Dim FILENAME As String
        Dim TEXT As String
        Dim Z As Byte

        On Error GoTo Fehler
        Me.SaveFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath
        If Me.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            FILENAME = Me.SaveFileDialog1.FileName
            ' The first write replaces any existing file; every later write appends.
            My.Computer.FileSystem.WriteAllText(FILENAME, Step_Nr1.ToString, False)
            My.Computer.FileSystem.WriteAllText(FILENAME, vbCrLf, True)

            For Z = 0 To 50
                TEXT = PRG1(0, Z).ToString & "," & PRG1(1, Z).ToString & "," & PRG1(2, Z).ToString & "," & PRG1(3, Z).ToString & "," & (PRG1(4, Z))

                My.Computer.FileSystem.WriteAllText(FILENAME, TEXT, True)
                My.Computer.FileSystem.WriteAllText(FILENAME, vbCrLf, True)
            Next
        End If
        Exit Sub
Fehler:
        MsgBox(STR_Text(1), MsgBoxStyle.Exclamation)
    End Sub
    ''' <summary>
    ''' Same file format as Speichern1_Click, for program 2.
    ''' </summary>
    Private Sub Speichern2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Speichern2.Click

        Dim FILENAME As String
        Dim TEXT As String
        Dim Z As Byte

        On Error GoTo Fehler
        Me.SaveFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath
        If Me.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            FILENAME = Me.SaveFileDialog1.FileName
            My.Computer.FileSystem.WriteAllText(FILENAME, Step_Nr2.ToString, False)
            My.Computer.FileSystem.WriteAllText(FILENAME, vbCrLf, True)

            For Z = 0 To 50
                TEXT = PRG2(0, Z).ToString & "," & PRG2(1, Z).ToString & "," & PRG2(2, Z).ToString & "," & PRG2(3, Z).ToString & "," & (PRG2(4, Z))

                My.Computer.FileSystem.WriteAllText(FILENAME, TEXT, True)
                My.Computer.FileSystem.WriteAllText(FILENAME, vbCrLf, True)
            Next
        End If
        Exit Sub
Fehler:
        MsgBox(STR_Text(1), MsgBoxStyle.Exclamation)

    End Sub
    ''' <summary>
    ''' Reads a file in the format Speichern1_Click writes. The text is split on CRLF into at most
    ''' 52 parts, and the first part is the step count, which must be 1 to 51. Each of the following
    ''' count lines is split on commas into five numbers that build a table step and fill PRG1
    ''' column Z - 1. A bad count, a non-number, a value outside 0 to 255, or a missing line or
    ''' field ends at Fehler.
    ''' </summary>
    Private Sub laden1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles laden1.Click

        Dim Z As Byte
        Dim FILENAME As String
        Dim B() As String
        Dim INHALT As String
        Dim LINES() As String
        Dim INTEGER_VALUE As Byte

        On Error GoTo Fehler
        Me.OpenFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath
        If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FILENAME = Me.OpenFileDialog1.FileName

            INHALT = My.Computer.FileSystem.ReadAllText(FILENAME)
            LINES = Split(INHALT, vbCrLf, 52)
            ' Assigning to a Byte overflows for counts above 255, which also ends at Fehler.
            INTEGER_VALUE = CInt(LINES(0))

            If (INTEGER_VALUE < 52) And (INTEGER_VALUE > 0) Then
                ' Step_Nr1 is set before the counter, so the ValueChanged handler sees equal
                ' values and neither adds nor removes a column.
                Step_Nr1 = INTEGER_VALUE
                Me.NumericUpDown1.Value = Step_Nr1

                Cursor.Current = Cursors.WaitCursor
                Me.PRG1_TableLayoutPanel.Controls.Clear()
                ' Auto sizing is switched off while the columns are rebuilt and switched back on
                ' afterwards.
                Me.PRG1_TableLayoutPanel.AutoSize = False

                For Z = 1 To INTEGER_VALUE

                    ' A valid line has five fields, taken as R, G, B and the two values stored in
                    ' rows 3 and 4.
                    B = Split(LINES(Z), ",", 52)
                    add_rgbstep(Z - 1, Me.PRG1_TableLayoutPanel, 1, CInt(B(0)), CInt(B(1)), CInt(B(2)), CInt(B(3)), CInt(B(4)))
                    PRG1(0, Z - 1) = CInt(B(0))
                    PRG1(1, Z - 1) = CInt(B(1))
                    PRG1(2, Z - 1) = CInt(B(2))
                    PRG1(3, Z - 1) = CInt(B(3))
                    PRG1(4, Z - 1) = CInt(B(4))
                Next
                Me.PRG1_TableLayoutPanel.ColumnCount = INTEGER_VALUE
                Me.PRG1_TableLayoutPanel.AutoSize = True
                Cursor.Current = Cursors.Default
                ' Successful loads return here. Falling out of the If means the count was out of
                ' range, and execution continues into Fehler.
                Exit Sub
            End If
        Else
            Exit Sub
        End If

' Error path: shows a message and leaves exactly one black step with last values 1, matching the
' defaults that NumericUpDown1_ValueChanged uses. Step_Nr1 is again set before the counter, so the
' counter change adds nothing.
Fehler:
        MsgBox(STR_Text(1), MsgBoxStyle.Exclamation)
        Me.PRG1_TableLayoutPanel.Controls.Clear()
        Call add_rgbstep(0, Me.PRG1_TableLayoutPanel, 1, 0, 0, 0, 1, 1)
        PRG1(0, 0) = 0
        PRG1(1, 0) = 0
        PRG1(2, 0) = 0
        PRG1(3, 0) = 1
        PRG1(4, 0) = 1

        Step_Nr1 = 1
        Me.NumericUpDown1.Value = Step_Nr1
    End Sub
    ''' <summary>
    ''' Same as laden1_Click, for program 2 and PRG2.
    ''' </summary>
    Private Sub laden2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles laden2.Click

        Dim Z As Byte
        Dim FILENAME As String
        Dim B() As String
        Dim INHALT As String
        Dim LINES() As String
        Dim INTEGER_VALUE As Byte

        On Error GoTo Fehler
        Me.OpenFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath
        If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FILENAME = Me.OpenFileDialog1.FileName

            INHALT = My.Computer.FileSystem.ReadAllText(FILENAME)
            LINES = Split(INHALT, vbCrLf, 52)
            INTEGER_VALUE = CInt(LINES(0))

            If (INTEGER_VALUE < 52) And (INTEGER_VALUE > 0) Then
                Step_Nr2 = INTEGER_VALUE
                Me.NumericUpDown2.Value = Step_Nr2

                Cursor.Current = Cursors.WaitCursor
                Me.PRG2_TableLayoutPanel.Controls.Clear()
                Me.PRG2_TableLayoutPanel.AutoSize = False

                For Z = 1 To INTEGER_VALUE

                    B = Split(LINES(Z), ",", 52)
                    add_rgbstep(Z - 1, Me.PRG2_TableLayoutPanel, 2, CInt(B(0)), CInt(B(1)), CInt(B(2)), CInt(B(3)), CInt(B(4)))

                    PRG2(0, Z - 1) = CInt(B(0))
                    PRG2(1, Z - 1) = CInt(B(1))
                    PRG2(2, Z - 1) = CInt(B(2))
                    PRG2(3, Z - 1) = CInt(B(3))
                    PRG2(4, Z - 1) = CInt(B(4))
                Next
                Me.PRG2_TableLayoutPanel.ColumnCount = INTEGER_VALUE
                Me.PRG2_TableLayoutPanel.AutoSize = True
                Cursor.Current = Cursors.Default
                Exit Sub
            End If
        Else
            Exit Sub
        End If

Fehler:
        MsgBox(STR_Text(1), MsgBoxStyle.Exclamation)
        Me.PRG2_TableLayoutPanel.Controls.Clear()
        Call add_rgbstep(0, Me.PRG2_TableLayoutPanel, 2, 0, 0, 0, 1, 1)

        PRG2(0, 0) = 0
        PRG2(1, 0) = 0
        PRG2(2, 0) = 0
        PRG2(3, 0) = 1
        PRG2(4, 0) = 1
        Step_Nr2 = 1
        Me.NumericUpDown2.Value = Step_Nr2
    End Sub



    ''' <summary>
    ''' Acts only when the item ends up checked. It unchecks English, saves the choice for the next
    ''' start, and switches the texts. When connected, the port box text is then set to the open
    ''' port's name.
    ''' </summary>
    Private Sub DeutschToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeutschToolStripMenuItem1.Click

        If DeutschToolStripMenuItem1.Checked = True Then

            EnglishToolStripMenuItem1.Checked = False
            My.Settings.Sprache = "Deutsch"
            My.Settings.Save()
            Me.Refresh()
            Call Switch_Language("Deutsch")
            If Verbunden = True Then Com_Port_Combo.Text = SerialPort.PortName

        End If


    End Sub
    ''' <summary>
    ''' English counterpart of the German menu handler.
    ''' </summary>
    Private Sub EnglishToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem1.Click

        If EnglishToolStripMenuItem1.Checked = True Then
            DeutschToolStripMenuItem1.Checked = False
            My.Settings.Sprache = "Englisch"
            My.Settings.Save()
            Me.Refresh()
            Call Switch_Language("Englisch")
            If Verbunden = True Then Com_Port_Combo.Text = SerialPort.PortName

        End If
    End Sub
    ''' <summary>
    ''' Closing goes through the FormClosing confirmation.
    ''' </summary>
    Private Sub ExitPrg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitPrg.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Stops any pending colour frame and sends command 10 with byte 6.
    ''' </summary>
    Private Sub Pause_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pause_Button.Click
        Timer2.Stop()
        Call Write_RGBtoRS232(10, 6, 0, 0, 0, 0, 0)
    End Sub
    ''' <summary>
    ''' Stops any pending colour frame and sends command 10 with byte 7.
    ''' </summary>
    Private Sub Play_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Play_Button.Click
        Timer2.Stop()
        Call Write_RGBtoRS232(10, 7, 0, 0, 0, 0, 0)
    End Sub
    ''' <summary>
    ''' Sends command 10 with byte 8 and, after the 500 ms pause, re-enables every control,
    ''' including heller and schneller.
    ''' </summary>
    Private Sub Off_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Off_Button.Click

        Cursor.Current = Cursors.WaitCursor

        P1.Enabled = False
        P2.Enabled = False
        P3.Enabled = False
        P4.Enabled = False
        P8.Enabled = False
        P7.Enabled = False
        P6.Enabled = False
        P5.Enabled = False
        P9.Enabled = False

        heller.Enabled = False
        dunkler.Enabled = False
        schneller.Enabled = False
        langsamer.Enabled = False

        Play_Button.Enabled = False
        Off_Button.Enabled = False
        Pause_Button.Enabled = False
        Send_PRG1.Enabled = False
        Send_PRG2.Enabled = False


        Call Me.Timer2.Stop()
        Call Write_RGBtoRS232(10, 8, 0, 0, 0, 0, 0)
        Call sleep(500)
        Cursor.Current = Cursors.Default

        P1.Enabled = True
        P2.Enabled = True
        P3.Enabled = True
        P4.Enabled = True
        P8.Enabled = True
        P7.Enabled = True
        P6.Enabled = True
        P5.Enabled = True
        P9.Enabled = True

        heller.Enabled = True
        dunkler.Enabled = True
        schneller.Enabled = True
        langsamer.Enabled = True

        Play_Button.Enabled = True
        Off_Button.Enabled = True
        Pause_Button.Enabled = True

        Send_PRG1.Enabled = True
        Send_PRG2.Enabled = True
    End Sub

    Private Sub InfoToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem2.Click
        AboutBox.Show()
    End Sub
    ''' <summary>
    ''' Sends command 255 and, after 200 ms, shows whatever text the device sent after the reply
    ''' byte that Write_RGBtoRS232 already consumed.
    ''' </summary>
    Private Sub FirmwareversionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirmwareversionToolStripMenuItem.Click
        Dim RN As String
        If Verbunden = True Then
            Call Write_RGBtoRS232(255, 0, 0, 0, 0, 0, 0)
            Call Me.sleep(200)
            RN = SerialPort.ReadExisting
            MsgBox("Firmwareversion: " & ChrW(10) & RN, , "Version")
        Else
            MsgBox(STR_Text(10), MsgBoxStyle.Exclamation, STR_Text(10))
        End If
    End Sub
    ''' <summary>
    ''' Enables langsamer below index 7 and schneller above index 0, then sends command 11 with 2
    ''' raised to the index. Index 0 gives 1, index 3 gives 8, and index 7 gives 128, which still
    ''' fits in a byte.
    ''' </summary>
    Private Sub SpeedComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpeedComboBox.SelectedIndexChanged
        If SpeedComboBox.SelectedIndex > 6 Then
            langsamer.Enabled = False
        Else
            langsamer.Enabled = True
        End If
        If SpeedComboBox.SelectedIndex < 1 Then
            schneller.Enabled = False
        Else
            schneller.Enabled = True
        End If
        Call Write_RGBtoRS232(11, 2 ^ (SpeedComboBox.SelectedIndex), 0, 0, 0, 0, 0)
    End Sub
    ''' <summary>
    ''' Enables dunkler below index 2 and heller above index 0, then sends command 12 with the index
    ''' plus one, so the three entries send 1, 2 and 3.
    ''' </summary>
    Private Sub BrightnessComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrightnessComboBox.SelectedIndexChanged
        If BrightnessComboBox.SelectedIndex > 1 Then
            dunkler.Enabled = False
        Else
            dunkler.Enabled = True
        End If
        If BrightnessComboBox.SelectedIndex < 1 Then
            heller.Enabled = False
        Else
            heller.Enabled = True
        End If
        Call Write_RGBtoRS232(12, (BrightnessComboBox.SelectedIndex + 1), 0, 0, 0, 0, 0)
    End Sub
    ''' <summary>
    ''' Attached in Main_Load. Each click on the port box rescans and clears the list, resets
    ''' Verbunden and disables the device controls.
    ''' </summary>
    Private Sub Com_Port_Combo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Call Search_Ports()
    End Sub
    ''' <summary>
    ''' Maps port names such as COM3 to the device names that WMI reports for Win32_PnPEntity
    ''' entries of the serial class. A device matches when its name ends with the port in
    ''' parentheses, so a name ending in (COM3) gives the key COM3. Dictionary.Add throws if two
    ''' devices end with the same port. Ports with no matching device are left out.
    ''' </summary>
    Public Function SerialFriendlyNames() As Dictionary(Of String, String)

        ' Declare variables
        Dim ports As New Dictionary(Of String, String)
        Dim name, comName As String
        Dim PnPEntities As ManagementObjectCollection
        Dim Searcher As ManagementObjectSearcher
        ' Get all COM ports currently available 
        Dim coms As String() = IO.Ports.SerialPort.GetPortNames()

        ' Get all PnPEntities of class '{4D36E978-E325-11CE-BFC1-08002BE10318}' (serial communications)
        Searcher = New ManagementObjectSearcher("Select * from Win32_PnPEntity Where ClassGuid='{4D36E978-E325-11CE-BFC1-08002BE10318}'")
        PnPEntities = Searcher.Get()

        ' Loop through all PnPEntities found
        For Each obj As ManagementObject In PnPEntities

            ' Assign Name property to variable
            name = obj("Name")

            ' Try each port for that name
            For Each comName In coms

                ' Port found in name?
                If name.EndsWith(String.Format("({0})", comName)) Then

                    ' Add it to return collection
                    ports.Add(comName, name)

                End If

            Next comName

        Next obj
        ' Releases the WMI collection and searcher once the names have been copied.
        PnPEntities.Dispose()
        Searcher.Dispose()

        ' Return all ports found
        Return ports

    End Function


    ''' <summary>
    ''' Rebuilds the port list. It disables the device controls, clears Verbunden and the list, then
    ''' adds only ports whose device name, up to and including the parenthesis before COM, equals
    ''' one of two fixed prefixes. With no match it closes the splash screen and shows a notice.
    ''' Finally it sets the same line settings Connect uses, with a 300 ms read timeout.
    ''' </summary>
    Private Sub Search_Ports()
        Dim Treiber_name As String
        Dim Z As KeyValuePair(Of String, String)
        Dim Num As String

        StatusStrip1.Text = STR_Text(12)

        Cursor.Current = Cursors.WaitCursor

        Me.P1.Enabled = False
        Me.P2.Enabled = False
        Me.P3.Enabled = False
        Me.P4.Enabled = False
        Me.P8.Enabled = False
        Me.P7.Enabled = False
        Me.P6.Enabled = False
        Me.P5.Enabled = False
        Me.P9.Enabled = False
        Me.heller.Enabled = False
        Me.dunkler.Enabled = False
        Me.Send_PRG1.Enabled = False
        Me.Send_PRG2.Enabled = False
        Verbunden = False
        StatusLabel.Text = STR_Text(12)
        ' Refreshing shows the status text at once, before the WMI query blocks the thread.
        StatusStrip1.Refresh()

        If Com_Port_Combo.Items.Count <> 0 Then Com_Port_Combo.Items.Clear()
        If My.Settings.Sprache = "Deutsch" Then
            Com_Port_Combo.Text = "Wähle COM-Port"
        Else
            Com_Port_Combo.Text = "Select COM-Port"
        End If
        ''COMBOBOX HIER BEFÜLLEN
        For Each Z In Me.SerialFriendlyNames

            ' InStr is 1-based, so Left keeps the text through the parenthesis. For a name like
            ' Bridge (COM5), InStr returns 8 and Num is Bridge (. Without (COM, InStr returns 0
            ' and Num is empty, which matches no case.
            Num = VB.Left(Z.Value, InStr((Z.Value), "(COM"))

            ' Only these two exact prefixes add a port. The list holds just the port name, which
            ' Connect later uses as PortName.
            Select Case Num

                Case "Galdanix USB to UART Bridge - COM ("
                    Treiber_name = "Galdanix / Silabs VCP"
                    Com_Port_Combo.Items.Add(Z.Key)

                Case "Silicon Labs CP210x USB to UART Bridge ("

                    Treiber_name = "Galdanix / Silabs VCP"
                    Com_Port_Combo.Items.Add(Z.Key)

            End Select
        Next

        If Me.Com_Port_Combo.Items.Count = 0 Then
            SplashScreen1.Close()
            MsgBox(STR_Text(2), MsgBoxStyle.Information, STR_Text(9))
        End If

        ' Any exception here is swallowed, which also skips restoring the default cursor.
        Try
            ' Configure Port
            With SerialPort
                .BaudRate = 38400
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
                .Handshake = IO.Ports.Handshake.None
                .ReceivedBytesThreshold = 1
                .ReadTimeout = 300

            End With
            Cursor.Current = Cursors.Default

        Catch ex As Exception

        End Try


    End Sub

End Class
