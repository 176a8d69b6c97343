Public Class MessageConfig

    Private Sub MessageConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Msg_T_Text.Text = KeisokuMain.Msg_T_RefText
        Msg_H_Text.Text = KeisokuMain.Msg_H_RefText
    End Sub

    ''' <summary>
    ''' Stores both texts as the three-way battle's reaction words, then closes the form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        KeisokuMain.Msg_T_RefText = Msg_T_Text.Text
        KeisokuMain.Msg_H_RefText = Msg_H_Text.Text
        'フォームを閉じる
        Me.Close()

    End Sub
End Class
