''' <summary>
''' Holds one country's name and its fiter, Hyorou and Taisho counts behind set/get methods,
''' starting from a placeholder name and all counts at zero. The del_ functions lower a count by one
''' and return what remains, never going below zero.
''' </summary>
Public Class CountryData
    Private country_name As String
    Private fiter_count As Integer
    Private Hyorou_count As Integer
    Private Taisho_count As Integer
    Private Ocupied_Time As CommonDef.Timer ''領土を持っている時間

    Public Sub New()
        country_name = "未定義"
        fiter_count = 0
        Hyorou_count = 0
        Taisho_count = 0
        Ocupied_Time.Min = 0
        Ocupied_Time.Sec = 0
    End Sub

    ''国の名前設定
    Public Sub set_name(ByVal c_name As String)
        country_name = c_name
    End Sub
    ''国の名前取得

    Public Function get_name() As String
        Return country_name
    End Function
    ''ファイター数の設定

    Public Sub set_f_count(ByVal f_count As Integer)

        fiter_count = f_count
    End Sub
    ''ファイター取得

    Public Function get_f_count()

        Return fiter_count

    End Function
    '' 大将数取得

    Public Function get_t_count()

        Return Taisho_count

    End Function
    '' 兵糧数設定(回復用)
    Public Sub set_h_count(ByVal h_count As Integer)
        Hyorou_count = h_count
    End Sub


    '' 兵糧取得
    Public Function get_h_count()

        Return Hyorou_count

    End Function

    ''兵糧数減らす
    Public Function del_h_count() As Integer

        ' The result does not show a refusal: from 1 it returns 0, and at 0 it shows a message box
        ' and falls through to the default return of 0.
        If Hyorou_count > 0 Then
            Hyorou_count = Hyorou_count - 1
            Return Hyorou_count
        Else

            MsgBox("兵糧が残っていません")

        End If

    End Function
    ''大将数設定(回復用)
    Public Sub set_t_count(ByVal t_count As Integer)
        Taisho_count = t_count
    End Sub


    ''大将数減らす
    Public Function del_t_count() As Integer

        ' Same rule as del_h_count: 2 gives 1, 1 gives 0, and 0 shows a message and returns 0.
        If Taisho_count > 0 Then
            Taisho_count = Taisho_count - 1
            Return Taisho_count
        Else

            MsgBox("大将が残っていません")

        End If

    End Function

End Class
