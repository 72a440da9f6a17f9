Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program as its users start it (My.Application's start, on one STA thread), with no
''' bridge plugged in; lets a test drive its main window on that thread; answers its modal windows
''' as a user would and records what they said; reads the controller stand-in's log (stubs/start.sh
''' sets RGB_PNP_DEVICES and RGB_CONTROLLER_LOG).
''' </summary>
Public Module TheProgram
    Public Window As RGB_Controller.Main
    ''' <summary>What the window showed when the start had finished: each control's name (an unnamed one's parent and index), then its text and Enabled.</summary>
    Public ReadOnly StartState As New Dictionary(Of String, String)
    Public ReadOnly FormsSeen As New HashSet(Of String)
    Public ReadOnly DevicesFile As String = Environment.GetEnvironmentVariable("RGB_PNP_DEVICES")
    Public ReadOnly BridgeLine As String = File.ReadAllText(DevicesFile).Trim()

    Private ReadOnly Said As New List(Of String)
    Private ReadOnly Replies As New Queue(Of Action(Of Form))
    Private ReadOnly Answered As New HashSet(Of Form)
    Private Answering As Boolean
    Private ReadOnly StartLock As New Object

    Public Sub Start()
        SyncLock StartLock
            If Window IsNot Nothing Then Return
            File.WriteAllText(DevicesFile, "")
            Replies.Enqueue(Click("OK"))
            Dim UiThread As New Thread(
                Sub()
                    RGB_Controller.My.MySettings.Default.Reset()
                    Dim Answerer As New System.Windows.Forms.Timer With {.Interval = 50}
                    AddHandler Answerer.Tick, AddressOf AnswerDialogs
                    Answerer.Start()
                    GetType(RGB_Controller.Main).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
                End Sub)
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.IsBackground = True
            UiThread.Start()

            Dim Clock = Stopwatch.StartNew()
            Do While Window Is Nothing OrElse Replies.Count > 0
                If Clock.Elapsed.TotalSeconds > 60 Then Throw New TimeoutException("the program did not start")
                Thread.Sleep(50)
            Loop
            Window.Invoke(Sub() Record(Window, "Main"))
        End SyncLock
    End Sub

    Private Sub Record(ByVal Parent As Object, ByVal ParentName As String)
        Dim Children As IEnumerable = If(TypeOf Parent Is ToolStrip, DirectCast(Parent, ToolStrip).Items, If(TypeOf Parent Is ToolStripDropDownItem, DirectCast(Parent, ToolStripDropDownItem).DropDownItems, If(TypeOf Parent Is Control, DirectCast(Parent, Control).Controls, New Object() {})))
        Dim Index = 0
        For Each Child As Object In Children
            Dim Name As String = CallByName(Child, "Name", CallType.Get)
            If Name = "" Then Name = ParentName & "(" & Index & ")"
            StartState(Name) = CallByName(Child, "Text", CallType.Get) & "|" & CallByName(Child, "Enabled", CallType.Get)
            Record(Child, Name)
            Index += 1
        Next
    End Sub

    ''' <summary>Runs Action on the program's thread, as its own events run.</summary>
    Public Sub Ui(ByVal Action As Action)
        Start()
        Window.Invoke(Action)
    End Sub

    Public Function Ui(Of T)(ByVal Read As Func(Of T)) As T
        Start()
        Return DirectCast(Window.Invoke(Read), T)
    End Function

    ''' <summary>
    ''' Runs Action on the program's thread; the windows it opens get the Answers in turn (one that
    ''' finds none is closed). Returns what they said: title, then ": " and the message.
    ''' </summary>
    Public Function Dialogs(ByVal Action As Action, ByVal ParamArray Answers() As Action(Of Form)) As List(Of String)
        Start()
        SyncLock Said
            Said.Clear()
            For Each Answer In Answers
                Replies.Enqueue(Answer)
            Next
        End SyncLock
        Ui(Action)
        SyncLock Said
            Replies.Clear()
            Return New List(Of String)(Said)
        End SyncLock
    End Function

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        If Answering Then Return
        Answering = True
        Try
            Answered.RemoveWhere(Function(Dialog) Not Dialog.Visible)
            For Each Open As Form In New ArrayList(Application.OpenForms)
                FormsSeen.Add(Open.Name)
                If Open.Name = "Main" AndAlso Open.Visible Then Window = Open
                If Not Open.Modal OrElse Not Open.Visible OrElse Answered.Contains(Open) Then Continue For
                Answered.Add(Open)
                Dim Reply As Action(Of Form) = Nothing
                SyncLock Said
                    Dim Message = Open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    Said.Add(Open.Text & ": " & If(Message Is Nothing, "", Message.GetValue(Open)))
                    If Replies.Count > 0 Then Reply = Replies.Dequeue()
                End SyncLock
                Try
                    If Reply Is Nothing Then Open.Close() Else Reply(Open)
                Catch Failure As Exception
                    SyncLock Said
                        Said.Add("reply failed: " & Failure.ToString())
                    End SyncLock
                End Try
            Next
        Finally
            Answering = False
        End Try
    End Sub

    Private Iterator Function AllControls(ByVal Parent As Control) As IEnumerable(Of Control)
        For Each Child As Control In Parent.Controls
            Yield Child
            For Each Grandchild In AllControls(Child)
                Yield Grandchild
            Next
        Next
    End Function

    ''' <summary>Lets the program run its own events for a while, as a user who waits.</summary>
    Public Sub Wait(ByVal Milliseconds As Integer)
        Dim Clock = Stopwatch.StartNew()
        Do While Clock.ElapsedMilliseconds < Milliseconds
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>Shows the tab page that holds the button, then clicks it.</summary>
    Public Sub Press(ByVal Target As Control)
        Dim Page = Target.Parent
        Do Until TypeOf Page Is TabPage
            Page = Page.Parent
        Loop
        Window.TabControl1.SelectedTab = Page
        DirectCast(Target, Button).PerformClick()
    End Sub

    ''' <summary>Clicks the window's button with this text.</summary>
    Public Function Click(ByVal ButtonText As String) As Action(Of Form)
        Return Sub(Dialog) AllControls(Dialog).OfType(Of Button)().First(Function(Found) Found.Text = ButtonText).PerformClick()
    End Function

    ''' <summary>Types the path into a file dialog's name box and clicks its Open or Save button.</summary>
    Public Function ChooseFile(ByVal Path As String) As Action(Of Form)
        Return Sub(Dialog)
                   AllControls(Dialog).OfType(Of ComboBox)().First(Function(Box) Box.DropDownStyle = ComboBoxStyle.DropDown).Text = Path
                   AllControls(Dialog).OfType(Of Button)().First(Function(Found) Found.Text = "Open" OrElse Found.Text = "Save").PerformClick()
               End Sub
    End Function

    ''' <summary>The lines that the controller stand-in has logged, one a command it took.</summary>
    Public Function ControllerLog() As String()
        Using Reader As New StreamReader(New FileStream(Environment.GetEnvironmentVariable("RGB_CONTROLLER_LOG"), FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Return Reader.ReadToEnd().Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    ''' <summary>Runs Action as Dialogs does and returns what the controller logged meanwhile.</summary>
    Public Function Frames(ByVal Action As Action, ByVal ParamArray Answers() As Action(Of Form)) As String()
        Dim Before = ControllerLog().Length
        Dialogs(Action, Answers)
        Return ControllerLog().Skip(Before).ToArray()
    End Function

    ''' <summary>Names these devices in the WMI stand-in's list, clicks the port list and chooses Port.</summary>
    Public Function ChoosePort(ByVal Port As String, ByVal ParamArray Devices() As String) As List(Of String)
        Start()
        File.WriteAllLines(DevicesFile, Devices)
        Return Dialogs(Sub()
                           ' A user's click reaches the hosted combo box, not the ToolStripComboBox.
                           GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Window.Com_Port_Combo.ComboBox, {EventArgs.Empty})
                           Window.Com_Port_Combo.SelectedItem = Port
                       End Sub, Click("OK"))
    End Function

    ''' <summary>Plugs the stand-in's bridge in and connects to it, unless connected.</summary>
    Public Sub Connected()
        If Ui(Function() Window.Verbunden) Then Return
        ChoosePort(BridgePort, BridgeLine)
    End Sub

    Public Function BridgePort() As String
        Return BridgeLine.Substring(BridgeLine.LastIndexOf("(") + 1).TrimEnd(")"c)
    End Function

End Module
