''' <summary>
''' Dialog for choosing the winner of a solo match between the attacker and defender members
''' currently selected on KeisokuMain. It shows both names on two checkable controls and keeps
''' exactly one checked after any click. It closes only once one is checked, and Get_Result then
''' returns that name.
''' </summary>
Public Class setSoloResult_Wnd

    Private Sub setSoloResult_Wnd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Att_Menber.Text = CStr(My.Forms.KeisokuMain.Att_Solo_MenberList.SelectedItem)
        Def_Menber.Text = CStr(My.Forms.KeisokuMain.Def_Solo_MenberList.SelectedItem)
    End Sub

    Private Sub commit_SoloWin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commit_SoloWin.Click
        ' Only the commit button enforces this check; closing the form another way skips it.
        If Att_Menber.Checked = False And Def_Menber.Checked = False Then
            MsgBox("勝利者がチェックされていません！")
            Exit Sub
        End If
        Me.Close()
    End Sub

    Private Sub Att_Menber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Att_Menber.Click
        ' Clicking either control checks it and unchecks the other.
        Att_Menber.Checked = True
        If Def_Menber.Checked = True Then
            Def_Menber.Checked = False
        End If

    End Sub

    Private Sub Def_Menber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Def_Menber.Click
        Def_Menber.Checked = True
        If Att_Menber.Checked = True Then
            Att_Menber.Checked = False
        End If
    End Sub
    Public Function Get_Result() As Object
        ' Whenever the attacker is unchecked, the defender's name is returned, even if neither
        ' control was checked.
        If Att_Menber.Checked = True Then
            Return Att_Menber.Text
        Else
            Return Def_Menber.Text
        End If
    End Function
End Class
