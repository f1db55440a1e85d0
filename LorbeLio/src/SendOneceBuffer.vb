''' <summary>
''' Keeps queued strings plus a timestamp. deque returns only the latest entry and empties the whole
''' buffer. Send tells whether at least 500 milliseconds have passed since NewTime.
''' </summary>
Public Class SendOneceBuffer
    Dim Que(65535) As String
    Dim Index As Integer
    Dim time As Date

    '佇列取資料不刪除
    Function deque() As Object
        ' Returns "" when nothing is queued.
        If Index > 0 AndAlso Que(Index - 1) <> Nothing Then
            Dim temp As String = Que(Index - 1)
            Clear()
            Return temp
        End If
        Return ""
    End Function
    '佇列存資料
    Sub Enque(ByVal T As Object)
        Que(Index) = T
        Index = Index + 1
    End Sub

    '清除佇列資料
    Sub Clear()
        Index = 0
        For i = 0 To Que.Length - 1
            Que(i) = Nothing
        Next
    End Sub

    Property NewTime As Object
        Get
            Return time
        End Get
        Set(value As Object)
            time = value
        End Set
    End Property
    Function Send(ByVal NowTime As DateTime) As Object
        Dim LastTime As DateTime = time.AddMilliseconds(500)
        ' For example, with NewTime at 10:00:00.000, a NowTime of 10:00:00.499 gives False and
        ' 10:00:00.500 gives True.
        If NowTime >= LastTime Then
            Return True
        Else
            Return False
        End If
    End Function


End Class
