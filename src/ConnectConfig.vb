Partial Public Class ConnectConfig

    Public Sub New()
        InitializeComponent()
        ' Attached after InitializeComponent, which is what creates ConnectBtn.
        AddHandler ConnectBtn.Click, AddressOf ConnectBtn_Click
    End Sub

End Class
