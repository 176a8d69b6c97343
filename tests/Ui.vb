Imports System.Collections.Concurrent
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers. Each test body runs on a thread of its own, so the program's default form
''' instances (thread-bound) are new for every test; a loopback TcpListener stands for the server.
''' </summary>
Friend Module Ui
    Public LastMsgBox As String

    Public ReadOnly Property Forms As Global.WindowsApplication1.My.MyProject.MyForms
        Get
            Return Global.WindowsApplication1.My.MyProject.Forms
        End Get
    End Property

    Public Sub Run(ByVal body As Action)
        Dim err As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    err = ex
                                End Try
                                Try
                                    ' The receive loop ends before the forms go, or it reports their loss in a message box.
                                    Forms.KeisokuMain.RecThread_Stat = "0"
                                    If Forms.KeisokuMain.workerThread IsNot Nothing Then Forms.KeisokuMain.workerThread.Join(5000)
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        f.Dispose()
                                    Next
                                Catch ex As Exception
                                    If err Is Nothing Then err = ex
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        If Not t.Join(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("the form is stuck, maybe in a dialog")
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    ''' <summary>Lets the form's messages and timers run until cond holds (or 15 s pass).</summary>
    Public Function Pump(ByVal cond As Func(Of Boolean), Optional ByVal seconds As Integer = 15) As Boolean
        Dim limit As Date = Now.AddSeconds(seconds)
        Do Until cond() OrElse Now > limit
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return cond()
    End Function

    ''' <summary>Acts once on the first visible form of that type name, e.g. a modal dialog.</summary>
    Public Sub WhenShown(ByVal typeName As String, ByVal act As Action(Of Form))
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                    If f.GetType().Name = typeName AndAlso f.Visible Then
                                        tm.Stop()
                                        act(f)
                                        Exit For
                                    End If
                                Next
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Answers the next message box with result and keeps its text in LastMsgBox.</summary>
    Public Sub AnswerMsgBox(ByVal result As DialogResult)
        LastMsgBox = Nothing
        WhenShown("MessageBoxForm", Sub(f)
                                        LastMsgBox = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                                        f.DialogResult = result
                                    End Sub)
    End Sub

    ''' <summary>Connects through 接続設定 → 接続 and confirms the join.</summary>
    Public Function Connect() As FakeIrc
        Dim srv As New FakeIrc
        Forms.KeisokuMain.Show()
        Forms.KeisokuMain.intPortNo = srv.Port
        Forms.KeisokuMain.接続設定ToolStripMenuItem.PerformClick()
        Forms.ConnectConfig.ComboBox1.Text = "localhost"
        Forms.ConnectConfig.ConnectBtn.PerformClick()
        srv.Accept()
        srv.WaitFor("JOIN")
        srv.Send(":KEISOKU_EX0!guest@localhost JOIN :#sangoku@ymt")
        Assert.True(Pump(Function() Forms.KeisokuMain.Start_btn.Enabled))
        Return srv
    End Function
    ''' <summary>戦闘設定 → 決定 with 魏 attacking 呉 in the first city; each side: strength, rations, commanders.</summary>
    Public Sub Configure(ByVal att() As Integer, ByVal def() As Integer)
        Forms.KeisokuMain.戦闘設定ToolStripMenuItem.PerformClick()
        With Forms.WarConfig
            .AttCountry_ListBox.SelectedIndex = 0
            .DefCountry_ListBox.SelectedIndex = 1
            .AttTotal_TextBox.Text = att(0)
            .AttHyourou_TextBox.Text = att(1)
            .AttKing_TextBox.Text = att(2)
            .DefTotal_TextBox.Text = def(0)
            .DefHyourou_TextBox.Text = def(1)
            .DefKing_TextBox.Text = def(2)
            .CityWar_ListBox.SelectedIndex = 0
            .ConfigSet_Btn.PerformClick()
        End With
    End Sub

    ''' <summary>Presses start and waits out the 5 … 1 countdown.</summary>
    Public Sub StartBattle(ByVal srv As FakeIrc, ByVal startBtn As Button)
        startBtn.PerformClick()
        srv.WaitFor("＠戦闘開始！")
    End Sub

End Module

Friend Class FakeIrc
    Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)
    Private Client As TcpClient
    Private ReadOnly Lines As New ConcurrentQueue(Of String)

    Public Sub New()
        Listener.Start()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(Listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Public Sub Accept()
        Dim ar As IAsyncResult = Listener.BeginAcceptTcpClient(Nothing, Nothing)
        Assert.True(Pump(Function() ar.IsCompleted))
        Client = Listener.EndAcceptTcpClient(ar)
        Dim st As NetworkStream = Client.GetStream()
        Dim t As New Thread(Sub()
                                ' The program ends some lines with CR alone, so split on CR and on LF.
                                Dim line As New IO.MemoryStream
                                Try
                                    Dim c As Integer = st.ReadByte()
                                    Do While c <> -1
                                        If c <> 13 And c <> 10 Then
                                            line.WriteByte(c)
                                        ElseIf line.Length > 0 Then
                                            Lines.Enqueue(Text.Encoding.UTF8.GetString(line.ToArray()))
                                            line.SetLength(0)
                                        End If
                                        c = st.ReadByte()
                                    Loop
                                Catch
                                End Try
                            End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

    ''' <summary>Skips lines up to the first that contains text and returns it.</summary>
    Public Function WaitFor(ByVal text As String, Optional ByVal seconds As Integer = 15) As String
        Dim found As String = Nothing
        Pump(Function()
                 Dim l As String = Nothing
                 Do While found Is Nothing AndAlso Lines.TryDequeue(l)
                     If l.Contains(text) Then found = l
                 Loop
                 Return found IsNot Nothing
             End Function, seconds)
        Assert.True(found IsNot Nothing, "no line with " & text)
        Return found
    End Function

    ''' <summary>The lines that arrive within the time, without waiting for any.</summary>
    Public Function Drain(Optional ByVal millis As Integer = 300) As String
        Pump(Function() False, 0)
        Thread.Sleep(millis)
        Application.DoEvents()
        Dim l As String = Nothing, all As String = ""
        Do While Lines.TryDequeue(l)
            all &= l & vbLf
        Loop
        Return all
    End Function

    Public Sub Send(ByVal line As String, Optional ByVal enc As Text.Encoding = Nothing)
        Dim b() As Byte = If(enc, Text.Encoding.ASCII).GetBytes(line & vbCrLf)
        Client.GetStream().Write(b, 0, b.Length)
    End Sub
End Class
