Imports System.IO

''' <summary>
''' 1冊の写真帳。ルートフォルダと、並べる写真のフルパス（サブフォルダの写真も含む）
''' </summary>
Public Class 写真帳要素クラス
    Private プラ_ルートフォルダ As String
    Private プラ_ファイルリスト As List(Of String)
    Private プラ_強制二枚表示 As Boolean = False
    Private プラ_フォルダ名追記 As Boolean = False
    ''' <summary>
    ''' フォルダごとのフォルダ名自動記入先（フォルダ順配列クラス.フォルダ名自動記入先）
    ''' </summary>
    Private プラ_フォルダ別記入先 As New Dictionary(Of String, Integer)

    ''' <summary>
    ''' Callers set these public fields; this class never reads them itself.
    ''' </summary>
    Public 出力ID As String = ""
    Public 階層 As Integer = 0

    ''' <summary>
    ''' Settings are read immediately, so the two flags reflect the root folder as soon as the
    ''' object exists.
    ''' </summary>
    Public Sub New(ByVal 引ルートフォルダ As String, ByVal 引ファイルリスト As List(Of String))
        プラ_ルートフォルダ = 引ルートフォルダ
        プラ_ファイルリスト = 引ファイルリスト
        設定再読込()
    End Sub

    Public ReadOnly Property fileフルパスlist As List(Of String)
        Get
            ' Returns the caller's list object itself, not a copy, so changes made through it
            ' affect this album.
            Return プラ_ファイルリスト
        End Get
    End Property

    Public ReadOnly Property ルートフォルダ As String
        Get
            Return プラ_ルートフォルダ
        End Get
    End Property

    ''' <summary>
    ''' ルートフォルダの名前
    ''' </summary>
    Public ReadOnly Property オリジナル名 As String
        Get
            Return 標準.文字列フォルダ名取得(プラ_ルートフォルダ)
        End Get
    End Property

    ''' <summary>
    ''' ルートフォルダが２枚つづりに設定されている
    ''' </summary>
    Public ReadOnly Property ぷろぱてぃ強制二枚表示する As Boolean
        Get
            Return プラ_強制二枚表示
        End Get
    End Property

    ''' <summary>
    ''' ルートフォルダがフォルダ名を自動記入する設定
    ''' </summary>
    Public ReadOnly Property フォルダ名追記する As Boolean
        Get
            Return プラ_フォルダ名追記
        End Get
    End Property

    ''' <summary>
    ''' フォルダの設定を読み直す（フォルダ名自動入力ダイアログの後など）
    ''' </summary>
    Public Sub 設定再読込()
        プラ_フォルダ別記入先.Clear()
        ' The per-folder cache is cleared just before this line. Each folder's setting is
        ' therefore reread on its next lookup, while only the root's settings are read here.
        Dim 順 As New フォルダ順配列クラス
        順.読込(プラ_ルートフォルダ, False)
        プラ_強制二枚表示 = 順.強制二枚表示します
        プラ_フォルダ名追記 = (順.フォルダ名自動記入先 <> 0)
    End Sub

    ''' <summary>
    ''' 写真のフォルダがタイトルにフォルダ名を入れる設定なら、タイトルの頭に付ける文字列
    ''' </summary>
    Public Function 自動追記タイトル文字列(ByVal ファイルフルパス As String) As String
        Return 自動追記文字列(ファイルフルパス, 1)
    End Function

    ''' <summary>
    ''' 写真のフォルダがコメントにフォルダ名を入れる設定なら、コメントの頭に付ける文字列
    ''' </summary>
    Public Function 自動追記コメント文字列(ByVal ファイルフルパス As String) As String
        Return 自動追記文字列(ファイルフルパス, 2)
    End Function

    ''' <summary>
    ''' A 記入先 of 1 means the title and 2 means the comment. Each photo folder's setting is read once
    ''' and cached by directory until 設定再読込 clears it.
    ''' </summary>
    Private Function 自動追記文字列(ByVal ファイルフルパス As String, ByVal 記入先 As Integer) As String
        Dim フォルダ As String = Path.GetDirectoryName(ファイルフルパス)
        If Not プラ_フォルダ別記入先.ContainsKey(フォルダ) Then
            Dim 順 As New フォルダ順配列クラス
            順.読込(フォルダ, False)
            プラ_フォルダ別記入先(フォルダ) = 順.フォルダ名自動記入先
        End If
        ' For example, a folder set to 2 returns "" for the title call, and the folder name plus
        ' CRLF for the comment call.
        If プラ_フォルダ別記入先(フォルダ) <> 記入先 Then Return ""
        Return 標準.文字列フォルダ名取得fromファイルパス(ファイルフルパス) & vbCrLf
    End Function
End Class
