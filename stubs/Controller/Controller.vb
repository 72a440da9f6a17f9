' Stand-in for the RGB controller behind the USB-to-UART bridge: a console program that reads the
' bridge's bytes on standard input and answers on standard output (socat joins it to the pty).
' Frames are nine bytes: seven payload bytes, then the CRC-16 of those seven (polynomial &HA001
' reflected, start 0), high byte then low byte. A good frame is answered with 97; a frame with a
' wrong CRC, and bytes that stop short of a frame for 20 ms, are dropped and answered with NAK.
' It keeps the lamp's state and writes one line a command to the file that RGB_CONTROLLER_LOG
' names, or to standard error.
Imports System.Collections.Concurrent
Imports System.IO

Module Controller
    Const ACK As Byte = 97
    Const NAK As Byte = 21
    Const IDENTITY As String = "_C_RGB_1"
    Const VERSION_TEXT As String = "RGB controller stand-in 1.0"

    Private Colour As Byte() = {0, 0, 0}
    Private Sequence As Byte = 1
    Private Playing As Boolean = True
    Private SwitchedOn As Boolean = True
    Private SpeedDivisor As Byte = 1
    Private Brightness As Byte = 1
    Private ProgramSteps(1) As Byte
    ' Per user program and step: R, G, B, fade, hold.
    Private ProgramData(1, 255, 4) As Byte

    Private Output As Stream
    Private Log As TextWriter

    Sub Main()
        Dim Input As Stream = Console.OpenStandardInput()
        Dim Received As New BlockingCollection(Of Integer)
        Dim Frame As New List(Of Byte)
        Dim Value As Integer
        Dim LogPath As String = Environment.GetEnvironmentVariable("RGB_CONTROLLER_LOG")

        Output = Console.OpenStandardOutput()
        If String.IsNullOrEmpty(LogPath) Then
            Log = Console.Error
        Else
            Log = New StreamWriter(LogPath, True) With {.AutoFlush = True}
        End If

        Dim Reader As New Threading.Thread(
            Sub()
                Dim InByte As Integer
                Do
                    InByte = Input.ReadByte()
                    Received.Add(InByte)
                Loop Until InByte < 0
            End Sub)
        Reader.IsBackground = True
        Reader.Start()

        Do
            If Received.TryTake(Value, If(Frame.Count = 0, Threading.Timeout.Infinite, 20)) Then
                If Value < 0 Then Exit Do
                Frame.Add(CByte(Value))
                If Frame.Count = 9 Then
                    Receive(Frame.ToArray())
                    Frame.Clear()
                End If
            Else
                Log.WriteLine("dropped {0} byte(s) short of a frame", Frame.Count)
                Answer(NAK)
                Frame.Clear()
            End If
        Loop
    End Sub

    Private Function Checksum(ByVal Frame As Byte()) As UShort
        Dim CRC As UShort = 0
        For Index As Integer = 0 To 6
            CRC = CRC Xor Frame(Index)
            For Bit As Integer = 1 To 8
                CRC = If((CRC And 1US) <> 0, (CRC >> 1) Xor &HA001US, CRC >> 1)
            Next
        Next
        Return CRC
    End Function

    Private Sub Answer(ByVal Bytes As Byte())
        Output.Write(Bytes, 0, Bytes.Length)
        Output.Flush()
    End Sub

    Private Sub Answer(ByVal OneByte As Byte)
        Answer(New Byte() {OneByte})
    End Sub

    Private Sub Receive(ByVal Frame As Byte())
        Dim CRC As UShort = Checksum(Frame)
        If Frame(7) <> (CRC >> 8) OrElse Frame(8) <> (CRC And &HFFUS) Then
            Log.WriteLine("dropped frame with wrong CRC: {0}", String.Join(",", Frame))
            Answer(NAK)
            Return
        End If
        Dim Reply As String = ""
        Dim UserProgram As Integer = If(Frame(0) < 4, 0, 1)
        Select Case Frame(0)
            Case 1
                Colour = New Byte() {Frame(2), Frame(3), Frame(4)}
                Log.WriteLine("colour {0} {1} {2}", Colour(0), Colour(1), Colour(2))
            Case 2, 4
                ProgramSteps(UserProgram) = Frame(1)
                Log.WriteLine("user program {0}: {1} steps", UserProgram + 1, Frame(1))
            Case 3, 5
                For Field As Integer = 0 To 4
                    ProgramData(UserProgram, Frame(1), Field) = Frame(Field + 2)
                Next
                Log.WriteLine("user program {0} step {1}: {2} {3} {4} fade {5} hold {6}", UserProgram + 1, Frame(1), Frame(2), Frame(3), Frame(4), Frame(5), Frame(6))
            Case 10
                Select Case Frame(1)
                    Case 1
                        Sequence = Frame(2)
                        Playing = True
                        Log.WriteLine("start sequence {0}", Sequence)
                    Case 6
                        Playing = False
                        Log.WriteLine("pause")
                    Case 7
                        Playing = True
                        Log.WriteLine("play")
                    Case 8
                        SwitchedOn = Not SwitchedOn
                        Log.WriteLine("on/off: {0}", If(SwitchedOn, "on", "off"))
                    Case Else
                        Log.WriteLine("unknown control {0}", Frame(1))
                End Select
            Case 11
                SpeedDivisor = Frame(1)
                Log.WriteLine("speed divisor {0}", SpeedDivisor)
            Case 12
                Brightness = Frame(1)
                Log.WriteLine("brightness {0}", Brightness)
            Case 253
                Log.WriteLine("identify")
                Reply = IDENTITY
            Case 255
                Log.WriteLine("version")
                Reply = VERSION_TEXT
            Case Else
                Log.WriteLine("unknown command {0}", Frame(0))
        End Select
        ' The log line is written before the 97, so a sender that has its answer finds it there.
        Answer(ACK)
        If Reply <> "" Then Answer(Text.Encoding.ASCII.GetBytes(Reply))
    End Sub

End Module
