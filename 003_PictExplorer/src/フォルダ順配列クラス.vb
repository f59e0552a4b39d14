Imports System.IO

''' <summary>
''' 1個のフォルダの中の写真とサブフォルダの並び順。フォルダ内のフォルダ順ファイルに保存する。
''' フォルダの設定（２枚つづり、フォルダ名の自動記入、赤目印、メモ）もここに持つ
''' </summary>
<Serializable>
Public Class フォルダ順配列クラス
    ''' <summary>
    ''' The whole object is saved by binary serialization into the order file.
    ''' </summary>
    Public 写真順配列 As New List(Of カタログ保存要素型)
    ''' <summary>
    ''' サブフォルダ名の並び
    ''' </summary>
    Public フォルダ名順 As New List(Of String)
    Public 強制二枚表示します As Boolean = False
    ''' <summary>
    ''' フォルダ名を写真の文字に自動で入れる先。0 入れない、1 タイトル、2 コメント
    ''' </summary>
    Public フォルダ名自動記入先 As Integer = 0
    Public フラグオンです As Boolean = False
    Public コメントメモ As String = ""

    ''' <summary>
    ''' The folder path is not saved; 読込 sets it each time, so a loaded file is not tied to where it
    ''' was written.
    ''' </summary>
    <NonSerialized>
    Private フォルダパス As String = ""

    Private ReadOnly Property 順ファイルパス As String
        Get
            Return Path.Combine(フォルダパス, My.Resources.フォルダ順ファイルの名前)
        End Get
    End Property

    ''' <summary>
    ''' 保存された並びを読み、無くなったものは除き、新しいものは名前順で後ろに足す。
    ''' 引写真のみがTrueならjpgだけ、Falseなら図面など他のファイルも並べる
    ''' </summary>
    Public Sub 読込(ByVal 引フォルダパス As String, ByVal 引写真のみ As Boolean)
        フォルダパス = 引フォルダパス
        写真順配列 = New List(Of カタログ保存要素型)
        フォルダ名順 = New List(Of String)
        強制二枚表示します = False
        フォルダ名自動記入先 = 0
        フラグオンです = False
        コメントメモ = ""
        ' A missing folder leaves every field at its default and reads nothing.
        If Not Directory.Exists(フォルダパス) Then Exit Sub

        If File.Exists(順ファイルパス) Then
            Try
                ' An unreadable order file is ignored, and Nothing lists from an older save are
                ' replaced by empty ones.
                Dim 保存分 As フォルダ順配列クラス = CType(FSOクラス.LoadFromBinaryFile(順ファイルパス), フォルダ順配列クラス)
                If 保存分.写真順配列 IsNot Nothing Then 写真順配列 = 保存分.写真順配列
                If 保存分.フォルダ名順 IsNot Nothing Then フォルダ名順 = 保存分.フォルダ名順
                強制二枚表示します = 保存分.強制二枚表示します
                フォルダ名自動記入先 = 保存分.フォルダ名自動記入先
                フラグオンです = 保存分.フラグオンです
                コメントメモ = 保存分.コメントメモ
            Catch ex As Exception
                '読めない順ファイルは無いものとして名前順にする
            End Try
        End If

        Dim ファイル名リスト As New List(Of String)
        For Each フルパス As String In Directory.GetFiles(フォルダパス)
            ' Hidden files are left out, including any memo text file or order file marked hidden.
            If (File.GetAttributes(フルパス) And FileAttributes.Hidden) = FileAttributes.Hidden Then Continue For
            Dim ファイル名 As String = Path.GetFileName(フルパス)
            If ファイル名 = My.Resources.フォルダ順ファイルの名前 Then Continue For
            Dim 拡張子 As String = Path.GetExtension(フルパス).ToUpper
            If 引写真のみ AndAlso 拡張子 <> ".JPG" AndAlso 拡張子 <> ".JPEG" Then Continue For
            ファイル名リスト.Add(ファイル名)
        Next
        ファイル名リスト.Sort()
        写真順配列.RemoveAll(Function(要素) IsNothing(要素) OrElse Not 名前あり(ファイル名リスト, 要素.ファイル名))
        ' Saved names not in the folder are dropped (case ignored), and new files are added in
        ' name order after the saved ones. For example, saved [c, a] with files a, b, c, d gives
        ' [c, a, b, d].
        For Each ファイル名 As String In ファイル名リスト
            If Not 写真順配列.Exists(Function(要素) 同じ名前(要素.ファイル名, ファイル名)) Then
                写真順配列.Add(New カタログ保存要素型 With {.ファイル名 = ファイル名})
            End If
        Next

        Dim サブフォルダ名リスト As New List(Of String)
        For Each サブフォルダ As String In Directory.GetDirectories(フォルダパス)
            サブフォルダ名リスト.Add(Path.GetFileName(サブフォルダ))
        Next
        サブフォルダ名リスト.Sort()
        フォルダ名順.RemoveAll(Function(名) Not 名前あり(サブフォルダ名リスト, 名))
        ' Subfolders follow the same rule: kept in saved order, missing ones removed, new ones
        ' added in name order.
        For Each 名 As String In サブフォルダ名リスト
            If Not 名前あり(フォルダ名順, 名) Then フォルダ名順.Add(名)
        Next
    End Sub

    ''' <summary>
    ''' 読込んだフォルダに保存する。設定で隠す指定なら隠しファイルにする
    ''' </summary>
    Public Sub 保存()
        Dim 保存先 As String = 順ファイルパス
        ' The hidden attribute is set only when the binary save reports success.
        If 標準.MEをバイナリデータに保存する(保存先, Me) Then
            FSOクラス.設定確認後_隠し属性をセット(保存先)
        End If
    End Sub

    ''' <summary>
    ''' サブフォルダのフルパス（末尾の円なし）を保存された並びで
    ''' </summary>
    Public ReadOnly Property フルパスリスト_フォルダ名順から As String()
        Get
            ' Each saved name is joined to the folder path with Path.Combine, so no separator is
            ' added at the end.
            Return フォルダ名順.Select(Function(名) サブフォルダのパス(名)).ToArray
        End Get
    End Property

    Public ReadOnly Property プロパ_フォ順_フォルダ内のフォ要素リストを取得 As List(Of フォルダ要素型)
        Get
            Dim 戻り As New List(Of フォルダ要素型)
            For Each 名 As String In フォルダ名順
                戻り.Add(New フォルダ要素型 With {.フォルダパス = サブフォルダのパス(名), .オリジナル名 = 名})
            Next
            Return 戻り
        End Get
    End Property

    Private Function サブフォルダのパス(ByVal 名 As String) As String
        Return Path.Combine(フォルダパス, 名)
    End Function

    Private Shared Function 同じ名前(ByVal A As String, ByVal B As String) As Boolean
        ' Names are compared ignoring case, since Windows file names are not case-sensitive.
        Return StrComp(A, B, CompareMethod.Text) = 0
    End Function

    Private Shared Function 名前あり(ByVal リスト As List(Of String), ByVal 名 As String) As Boolean
        Return リスト.Exists(Function(要素) 同じ名前(要素, 名))
    End Function
End Class
