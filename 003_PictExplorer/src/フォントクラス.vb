''' <summary>
''' Makes a new font with the same family, style and unit as the source, at another size.
''' </summary>
Public Class フォントクラス

    '書体とスタイルはそのままで、大きさだけ変えたフォントを返す
    Public Function フォントサイズセット(サイズ As Integer, 元フォント As Font) As Font
        Return New Font(元フォント.FontFamily, サイズ, 元フォント.Style, 元フォント.Unit)
    End Function

End Class
