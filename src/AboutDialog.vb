''' <summary>
''' Shows the about box and closes it when its button is clicked.
''' </summary>
Public Class AboutDialog

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'フォームを閉じる
        Me.Close()
    End Sub
End Class
