Partial Public Class ConnectConfig

    Public Sub New()
        InitializeComponent()
        ' Attached after InitializeComponent, which is what creates ConnectBtn.
        AddHandler ConnectBtn.Click, AddressOf ConnectBtn_Click
    End Sub

    ''' <summary>
    ''' Stores the chosen server and channel in KeisokuMain and sets its two status fields to "1"
    ''' before starting KeisokuMain.doWork on a new thread.
    ''' </summary>
    Private Sub ConnectBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '接続先設定
        KeisokuMain.strServerAdd = ComboBox1.Text
        KeisokuMain.ircChannelAdd = ComboBox2.Text
        KeisokuMain.ConnectStatus = "1"
        KeisokuMain.RecThread_Stat = "1"

        '受信スレッド起動
        KeisokuMain.workerThread = New System.Threading.Thread(AddressOf KeisokuMain.doWork)
        ' A background thread does not keep the process alive once all foreground threads have
        ' ended.
        KeisokuMain.workerThread.IsBackground = True
        KeisokuMain.workerThread.Start()

        Me.Hide()
    End Sub

End Class
