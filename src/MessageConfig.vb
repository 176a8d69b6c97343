Public Class MessageConfig

    ''' <summary>
    ''' Only closes the form; it does not read or store either text.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'フォームを閉じる
        Me.Close()

    End Sub
End Class
