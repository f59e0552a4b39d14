' Runs 50 parallel iterations that each sleep and add their index to a shared list, then shows the
' count.
Imports System.Threading

Class Test

    Friend Sub やれ()
        Dim aa As New List(Of String)
        Parallel.For(0, 50, Sub(i)
                                Thread.Sleep(100)
                                ' List is not thread-safe, so the adds are serialized; the order
                                ' of entries still varies.
                                SyncLock aa
                                    aa.Add(i.ToString())
                                End SyncLock
                            End Sub)
        ' Parallel.For returns only after every iteration finishes, so the count shown is 50.
        MsgBox("完了" & aa.Count)
    End Sub
End Class
