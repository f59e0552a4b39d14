Imports System.IO

''' <summary>
''' 1個のアルバム。アルバムフォルダと、そこに登録された親フォルダ（写真帳にするフォルダ）、タイトル、表紙。
''' アルバムフォルダ内のアルバムファイルにバイナリ保存する
''' </summary>
<Serializable>
Public Class アルバム型
    ''' <summary>
    ''' The title, the parent folder list, the cover and the element list are the values that 読込
    ''' takes over from a saved album file.
    ''' </summary>
    Public アルバムタイトル As String = ""
    Public パブ_親フォルダフルパスリスト As New List(Of String)
    Public パブ_表紙型 As New 表紙型
    ''' <summary>
    ''' Set only by 読込 and not taken from the saved file, so an album keeps working from whatever
    ''' folder it is read from. Until 読込 runs it is empty, and アルバムファイルパス then yields a bare file
    ''' name.
    ''' </summary>
    Private アルバムフォルダフルパス As String = ""
    ''' <summary>
    ''' 登録された親フォルダの要素（フォルダ順の並び、階層、枚数、詳細）。アルバム画面の一覧になる
    ''' </summary>
    Private 親フォルダ要素リスト As New List(Of フォルダ要素型)

    Public ReadOnly Property プロパ_アルバムタイトル As String
        Get
            Return アルバムタイトル
        End Get
    End Property

    Public ReadOnly Property プロパ_アルバムフォルダフルパス As String
        Get
            Return アルバムフォルダフルパス
        End Get
    End Property

    Private ReadOnly Property アルバムファイルパス As String
        Get
            ' The file name comes from fixed resources, so each album folder has exactly one album
            ' file location.
            Return Path.Combine(アルバムフォルダフルパス, My.Resources.工事概要ファイルの名前 & My.Resources.アルバムファイルの拡張子)
        End Get
    End Property

    ''' <summary>
    ''' アルバムフォルダのアルバムファイルを読む。ファイルが無ければタイトルはフォルダ名
    ''' </summary>
    Public Sub 読込(ByVal 引アルバムフォルダパス As String)
        アルバムフォルダフルパス = 引アルバムフォルダパス
        Dim 保存分 As アルバム型 = Nothing
        ' On success the four fields are copied from the saved instance. On failure only the title
        ' is reset, so a fresh instance keeps empty lists and a default cover.
        If FSOクラス.既存ファイル開く_表紙設定ファイル(アルバムファイルパス, 保存分) Then
            アルバムタイトル = 保存分.アルバムタイトル
            パブ_親フォルダフルパスリスト = 保存分.パブ_親フォルダフルパスリスト
            パブ_表紙型 = 保存分.パブ_表紙型
            親フォルダ要素リスト = 保存分.親フォルダ要素リスト
        Else
            アルバムタイトル = 標準.文字列フォルダ名取得(引アルバムフォルダパス)
        End If
    End Sub

    Public Sub 保存()
        Dim 保存先 As String = アルバムファイルパス
        ' The read-only attribute is cleared before writing, and the hidden attribute is set only
        ' if the file exists afterwards, because the write may not have produced a file.
        FSOクラス.読み取り専用あったので解除しました(保存先)
        FSOクラス.現在ファイル保存_表紙設定(Me, 保存先)
        If File.Exists(保存先) Then FSOクラス.設定確認後_隠し属性をセット(保存先)
    End Sub

    ''' <summary>
    ''' 親フォルダの要素リスト。引更新してからがTrueなら先にフォルダ順で取り直す
    ''' </summary>
    Public Function プロパ_出力フォルダ要素型リスト(ByVal 引更新してから As Boolean) As List(Of フォルダ要素型)
        ' With False the stored list object itself is returned, so changes made by the caller show
        ' up in this album.
        If 引更新してから Then 登録された親フォルダ要素リスト_を取得更新するVER2()
        Return 親フォルダ要素リスト
    End Function

    ''' <summary>
    ''' アルバムフォルダ以下をフォルダ順にたどり、登録された親フォルダをその順で並べ直す。
    ''' 前に数えた枚数や詳細は同じフォルダに引き継ぐ
    ''' </summary>
    Public Sub 登録された親フォルダ要素リスト_を取得更新するVER2()
        ' Builds a fresh list in folder order. The loop copies the counts and settings of each
        ' folder that was already known. A new folder keeps its defaults, and an old folder
        ' missing from 新リスト is dropped.
        Dim 新リスト As List(Of フォルダ要素型) = 標準.リスト取得_順番付親フォルダリスト_更新してから取得VER2(アルバムフォルダフルパス, Me)
        For Each 新要素 As フォルダ要素型 In 新リスト
            ' Paths are matched with 判定フォルダパス比較, not plain string equality.
            Dim 旧要素 As フォルダ要素型 = 親フォルダ要素リスト.Find(Function(要素) 標準.判定フォルダパス比較(要素.フォルダパス, 新要素.フォルダパス))
            If 旧要素 Is Nothing Then Continue For
            新要素.パブ_親以下の写真帳枚数 = 旧要素.パブ_親以下の写真帳枚数
            新要素.フォルダ名自動記入 = 旧要素.フォルダ名自動記入
            新要素.強制二枚表示します = 旧要素.強制二枚表示します
            新要素.フラグオンです = 旧要素.フラグオンです
            新要素.コメントメモ = 旧要素.コメントメモ
        Next
        親フォルダ要素リスト = 新リスト
    End Sub

    ''' <summary>
    ''' 並びはそのまま、無くなったフォルダや登録から外れたフォルダを除き、登録されたのに無いフォルダを後ろに足す
    ''' </summary>
    Public Sub 登録された親フォルダ要素リスト_を簡易更新_有無チェック順番無視()
        Dim 新リスト As New List(Of フォルダ要素型)
        For Each 要素 As フォルダ要素型 In 親フォルダ要素リスト
            ' Existing entries keep their order and are dropped if the folder is gone or no longer
            ' registered.
            If Not Directory.Exists(要素.フォルダパス) Then Continue For
            If Not パブ_親フォルダフルパスリスト.Exists(Function(親) 標準.判定フォルダパス比較(親, 要素.フォルダパス)) Then Continue For
            新リスト.Add(要素)
        Next
        ' Each added folder's depth is measured from the album folder. If this gives 2 and a
        ' parent gives 5, that parent's 階層 is 3.
        Dim 基準階層 As Integer = 標準.階層取得_フォルダ階数取得_円の個数カウント(アルバムフォルダフルパス)
        For Each 親 As String In パブ_親フォルダフルパスリスト
            If Not Directory.Exists(親) Then Continue For
            ' This skips parents already in the list, so a folder is never listed twice.
            If 新リスト.Exists(Function(要素) 標準.判定フォルダパス比較(要素.フォルダパス, 親)) Then Continue For
            Dim 追加 As New フォルダ要素型
            追加.フォルダパス = 親
            追加.オリジナル名 = 標準.文字列フォルダ名取得(親)
            追加.階層 = 標準.階層取得_フォルダ階数取得_円の個数カウント(親) - 基準階層
            新リスト.Add(追加)
        Next
        親フォルダ要素リスト = 新リスト
    End Sub

    ''' <summary>
    ''' 各親フォルダの写真帳の枚数（子フォルダの写真を含み、他の親フォルダの分は除く）を数える
    ''' </summary>
    Public Sub 登録された親フォルダ要素リスト_を枚数更新(ByVal 引プログレス As ProgressBar)
        進捗開始(引プログレス)
        ' Each element advances the bar by one, and 進捗開始 set Maximum to the element count, so the
        ' bar ends exactly full.
        For Each 要素 As フォルダ要素型 In 親フォルダ要素リスト
            要素.パブ_親以下の写真帳枚数 = 写真帳の枚数(要素.フォルダパス)
            進捗(引プログレス)
        Next
        引プログレス.Visible = False
    End Sub

    ''' <summary>
    ''' 各親フォルダのフォルダ設定（フォルダ名自動記入、２枚つづり、赤目印、メモ）を読む。引枚数も更新がTrueなら枚数も数える
    ''' </summary>
    Public Sub 登録された親フォルダ要素リスト_を詳細情報更新(ByVal 引枚数も更新 As Boolean, ByVal 引プログレス As ProgressBar)
        進捗開始(引プログレス)
        For Each 要素 As フォルダ要素型 In 親フォルダ要素リスト
            ' A new reader is used per folder, so one folder's settings never carry over to the
            ' next.
            Dim 順 As New フォルダ順配列クラス
            順.読込(要素.フォルダパス, False)
            要素.フォルダ名自動記入 = (順.フォルダ名自動記入先 <> 0)
            要素.強制二枚表示します = 順.強制二枚表示します
            要素.フラグオンです = 順.フラグオンです
            要素.コメントメモ = 順.コメントメモ
            ' With False the previous count is kept as it is.
            If 引枚数も更新 Then 要素.パブ_親以下の写真帳枚数 = 写真帳の枚数(要素.フォルダパス)
            進捗(引プログレス)
        Next
        引プログレス.Visible = False
    End Sub

    ''' <summary>
    ''' Removes every registered path that matches any excluded path under 判定フォルダパス比較.
    ''' </summary>
    Public Sub 指定フォルダリストを親フォルダから除外する(ByVal 引除外フォルダリスト As List(Of String))
        パブ_親フォルダフルパスリスト.RemoveAll(Function(親) 引除外フォルダリスト.Exists(Function(除外) 標準.判定フォルダパス比較(除外, 親)))
    End Sub

    Private Function 写真帳の枚数(ByVal フォルダパス As String) As Integer
        ' A missing folder counts as 0 instead of failing the listing.
        If Not Directory.Exists(フォルダパス) Then Return 0
        Return 標準.フォルダ以下_写真フルパスリスト_条件指定(フォルダパス, カタログ要素クラス.赤緑未.全て, Me, True, フォルダ回帰条件.子のみ).Count
    End Function

    ''' <summary>
    ''' Must run before the loop so that Maximum equals the element count. With an empty list the
    ''' bar is shown and then hidden again at once.
    ''' </summary>
    Private Sub 進捗開始(ByVal 引プログレス As ProgressBar)
        引プログレス.Minimum = 0
        引プログレス.Maximum = 親フォルダ要素リスト.Count
        引プログレス.Value = 0
        引プログレス.Visible = True
    End Sub

    Private Sub 進捗(ByVal 引プログレス As ProgressBar)
        引プログレス.Value += 1
        引プログレス.Refresh()
    End Sub
End Class
