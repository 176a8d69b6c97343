''' <summary>
''' Keeps two independent integer counters, each starting at zero. Callers set them directly, then
''' count them down one step at a time, and each step reports whether that counter has just run out.
''' </summary>
Public Class MitudomoeClass

    Private Hyorou_count As Integer = 0
    Private Taisho_count As Integer = 0
    Public Sub Set_H_Count(ByVal cnt As Integer)
        Hyorou_count = cnt
    End Sub

    Public Sub Set_T_Count(ByVal cnt As Integer)
        Taisho_count = cnt
    End Sub

    Public Function Get_H_Count()
        Return Hyorou_count
    End Function

    Public Function Get_T_Count()
        Return Taisho_count
    End Function

    ''' <summary>
    ''' Decrements only while the count is positive. Returns 0 when nothing was removed, 1 while
    ''' some remain, and 2 on the emptying step; for example, a count of 1 becomes 0 and returns 2.
    ''' </summary>
    Public Function Del_H_Count() As Integer
        Dim flg As Integer = 0
        If (Hyorou_count > 0) Then
            Hyorou_count = Hyorou_count - 1
            If (Hyorou_count = 0) Then
                flg = 2
            Else
                flg = 1
            End If
            Return flg
        Else
            Return flg
        End If
    End Function

    ''' <summary>
    ''' Uses the same 0/1/2 scheme as Del_H_Count, applied to Taisho_count.
    ''' </summary>
    Public Function Del_T_Count() As Integer
        Dim flg As Integer = 0
        If (Taisho_count > 0) Then
            Taisho_count = Taisho_count - 1
            If (Taisho_count = 0) Then
                flg = 2
            Else
                flg = 1
            End If
            Return flg
        Else
            Return flg
        End If
    End Function

End Class
