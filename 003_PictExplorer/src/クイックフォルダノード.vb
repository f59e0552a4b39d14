''' <summary>
''' クイックフォルダの1件。設定.クイックフォルダリスト に保存される
''' </summary>
Public Class クイックフォルダノード
    Public パス As String = ""
    Public 読み名 As String = ""
End Class
