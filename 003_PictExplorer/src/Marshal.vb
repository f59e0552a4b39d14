''' <summary>
''' System.Runtime.InteropServices.Marshal の ReleaseComObject だけを受ける。
''' ここでは Excel が COM でなく代わりのクラス（stubs の Excel）なので、COM でないものは何もせずに返す。
''' 名前空間 PictExplorer の型が Imports より先に見つかるので、呼ぶ側は書き換えずに済む。
''' </summary>
Friend NotInheritable Class Marshal

    Public Shared Function ReleaseComObject(o As Object) As Integer
        If Runtime.InteropServices.Marshal.IsComObject(o) Then
            Return Runtime.InteropServices.Marshal.ReleaseComObject(o)
        End If
        Return 0
    End Function

End Class
