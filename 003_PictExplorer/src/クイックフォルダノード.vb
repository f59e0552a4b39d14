''' <summary>
''' クイックフォルダの1件。設定.クイックフォルダリスト に保存される
''' </summary>
Public Class クイックフォルダノード
    Public パス As String = ""
    Public 読み名 As String = ""
    ''' <summary>
    ''' 【固定タイプ】のボタン（全部リセットでも消えない）
    ''' </summary>
    Public 固定 As Boolean = False
End Class
