''' <summary>
''' Lets the user pick one of three options and hands the pick back as a one-character string
''' through Get_Result. Load selects the first option. Each click handler checks its own control and
''' clears the other two, which keeps exactly one checked. The button only closes the form.
''' </summary>
Public Class MituResult

    Private Sub MituResult_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Mitu_Result_Gi.Checked = True
        Mitu_Result_Go.Checked = False
        Mitu_Result_Syk.Checked = False
    End Sub

    Private Sub Mitu_Result_Gi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mitu_Result_Gi.Click
        Mitu_Result_Gi.Checked = True
        Mitu_Result_Go.Checked = False
        Mitu_Result_Syk.Checked = False

    End Sub

    Private Sub Mitu_Result_Go_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mitu_Result_Go.Click
        Mitu_Result_Gi.Checked = False
        Mitu_Result_Go.Checked = True
        Mitu_Result_Syk.Checked = False
    End Sub

    Private Sub Mitu_Result_Syk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mitu_Result_Syk.Click
        Mitu_Result_Gi.Checked = False
        Mitu_Result_Go.Checked = False
        Mitu_Result_Syk.Checked = True
    End Sub

    Private Sub Mitu_Result_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mitu_Result_Btn.Click
        'フォームを閉じる
        Me.Close()
    End Sub

    ''' <summary>
    ''' No return type is declared, so this returns Object. Anything other than the first two
    ''' options falls through to 蜀, so Mitu_Result_Syk is never read.
    ''' </summary>
    Public Function Get_Result()
        If (Mitu_Result_Gi.Checked = True) Then
            Get_Result = "魏"
        ElseIf (Mitu_Result_Go.Checked = True) Then
            Get_Result = "呉"
        Else
            Get_Result = "蜀"
        End If

    End Function
End Class
