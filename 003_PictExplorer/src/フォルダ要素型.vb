''' <summary>
''' フォルダ1個分の要素。お気に入りツリー（設定）やアルバムの親フォルダ一覧に使う
''' </summary>
<Serializable>
Public Class フォルダ要素型
    ''' <summary>
    ''' Built from フォルダ順配列クラス, this is the subfolder's full path, and オリジナル名 is its own name.
    ''' </summary>
    Public フォルダパス As String = ""
    Public オリジナル名 As String = ""
    Public 階層 As Integer = 0

    '以下はアルバムの親フォルダ一覧で、枚数更新・詳細情報更新のときに入る
    Public パブ_親以下の写真帳枚数 As Integer = 0
    Public フォルダ名自動記入 As Boolean = False
    Public 強制二枚表示します As Boolean = False
    Public フラグオンです As Boolean = False
    Public コメントメモ As String = ""
End Class
