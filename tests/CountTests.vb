''' <summary>
''' Checks the countdown rules of the two count holders directly.
''' </summary>
Public Class CountTests

    <Fact>
    Public Sub MitudomoeCountsReport1ThenAt0Report2AndStayAt0()
        ' MitudomoeClass's delete methods return 1 while a count remains after the decrement, 2
        ' when it reaches zero, and 0 once it is already zero. Traced from 2 commanders that gives
        ' 1, 2, 0, and from 1 ration it gives 2, 0.
        Dim m As New MitudomoeClass
        m.Set_T_Count(2)
        m.Set_H_Count(1)
        Assert.Equal(1, m.Del_T_Count())
        Assert.Equal(2, m.Del_T_Count())
        Assert.Equal(0, m.Del_T_Count())
        Assert.Equal(0, m.Get_T_Count())
        Assert.Equal(2, m.Del_H_Count())
        Assert.Equal(0, m.Del_H_Count())
        Assert.Equal(0, m.Get_H_Count())
    End Sub

    <Fact>
    Public Sub CountryDataCountsDownAndWarnsAt0()
        Run(Sub()
                ' CountryData's delete methods instead return the remaining count. Asked to go
                ' below zero, they show a warning box and leave the count at 0, so 2 rations read
                ' 1, then 0, then warn.
                Dim c As New CountryData
                c.set_t_count(1)
                Assert.Equal(0, c.del_t_count())
                AnswerMsgBox(DialogResult.OK)
                Assert.Equal(0, c.del_t_count())
                Assert.Equal("大将が残っていません", LastMsgBox)
                Assert.Equal(0, c.get_t_count())
                c.set_h_count(2)
                Assert.Equal(1, c.del_h_count())
                AnswerMsgBox(DialogResult.OK)
                c.del_h_count()
                c.del_h_count()
                Assert.Equal("兵糧が残っていません", LastMsgBox)
                Assert.Equal(0, c.get_h_count())
            End Sub)
    End Sub
End Class
