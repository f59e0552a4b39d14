''' <summary>
''' Holds import options as public fields with fixed defaults; nothing here checks or links them, so
''' any caller may change them in any order.
''' </summary>
Public Class 取込設定クラス
    ''' <summary>
    ''' Defaults to an empty string rather than Nothing, so a fresh instance holds no source folder.
    ''' </summary>
    Public コピー元フォルダパス As String = ""
    Public ch1コピー後削除 As Boolean = True
    Public ch2取込日でフォルダ分け As Boolean = False
    Public ch3取込み後リネームする As Boolean = False
    Public ch4コピー後フォルダを開かない As Boolean = False
    Public ch5撮影日毎に仕分ける As Boolean = True
    Public ch11バックアップにも仕分けする As Boolean = True
    Public ch12取込み日でフォルダ分けする As Boolean = False
    Public ch13リネームする As Boolean = False
    Public ch14撮影日毎に仕分けする As Boolean = True
    Public ch101コピー後フォルダを開く As Boolean = False
    Public ch102サブフォルダ作らない As Boolean = False
    Public ch103サブフォルダ作らない As Boolean = False
End Class
