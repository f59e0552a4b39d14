''' <summary>
''' Data holder kept as a user setting: both folder paths start empty, and of the boolean flags only
''' ch5 and ch14 start True.
''' </summary>
Public Class 取込設定クラス

    Public コピー元フォルダパス As String = ""
    Public バックアップ先フォルダパス As String = ""
    Public ch1 As Boolean = False
    Public ch2 As Boolean = False
    Public ch3 As Boolean = False
    Public ch4 As Boolean = False
    Public ch5 As Boolean = True
    Public ch11 As Boolean = False
    Public ch12 As Boolean = False
    Public ch13 As Boolean = False
    Public ch14 As Boolean = True

End Class
