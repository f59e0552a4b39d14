Imports System.IO

''' <summary>
''' メイン画面のフォルダツリー（EV1 EV2）。タブごとに フォルダ・お気に入り・アルバム・本棚 を表示する。
''' ノードの Tag に ノード基底クラス（単一フォルダ親ノード、最近使ったフォルダの各ノード）を持つ。
''' サブフォルダはノードを開いたときに読む（読むまでは空の仮ノードを1個だけ持つ）
''' </summary>
Public Class エクスプローラパネル
    Inherits TreeView

    ''' <summary>
    ''' Tooltips are turned on because every node carries its path as ToolTipText. HideSelection is
    ''' off so the selected folder stays highlighted when focus leaves the tree.
    ''' </summary>
    Public Sub New()
        ShowNodeToolTips = True
        HideSelection = False
        AllowDrop = True
    End Sub

#Region "タブごとの表示"
    ''' <summary>
    ''' フォルダタブ：特殊フォルダ、取込先、最近使ったフォルダ、ドライブ
    ''' </summary>
    Public Sub フォルダツリー表示(最近使ったフォルダリスト As List(Of String))
        ' BeginUpdate pairs with EndUpdate at the end. Clearing first drops whatever the previous
        ' tab showed.
        BeginUpdate()
        Nodes.Clear()
        フォルダノード追加(Nodes, ノード種別.デスクトップ, モジュ_デスクトップパス, "デスクトップ")
        フォルダノード追加(Nodes, ノード種別.マイドキュメント, モジュ_マイドキュメントパス, "マイドキュメント")
        フォルダノード追加(Nodes, ノード種別.マイピクチャー, モジュ_マイピクチャパス, "マイピクチャ")
        フォルダノード追加(Nodes, ノード種別.マイダウンロード, モジュ_ダウンロードパス, "ダウンロード")
        フォルダノード追加(Nodes, ノード種別.コピー先１フォルダ, 設定.Default.コピー先フォルダパス１, "取込先フォルダ")
        フォルダノード追加(Nodes, ノード種別.コピー先２フォルダ, 設定.Default.コピー先フォルダパス２, "カレンダーフォルダ")

        ' Heading node with an empty path, so ノードのパス returns "" and フォルダを表示 skips it.
        Dim 最近 As TreeNode = ノード作成(New 単一フォルダ親ノード(ノード種別.最近使ったフォルダ, "", "最近使ったフォルダ"))
        ' A Nothing list leaves the heading empty. Recent entries go straight through ノード作成, so
        ' they get no placeholder child and cannot be expanded.
        If IsNothing(最近使ったフォルダリスト) = False Then
            For Each パス As String In 最近使ったフォルダリスト
                最近.Nodes.Add(ノード作成(New 最近使ったフォルダの各ノード(パス)))
            Next
        End If
        Nodes.Add(最近)

        Dim マイコン As TreeNode = ノード作成(New 単一フォルダ親ノード(ノード種別.マイコンピュータ, "", "コンピュータ"))
        ' Only fixed, removable, network and CD drives are listed, and every other drive type is
        ' skipped.
        For Each ドライブ As DriveInfo In DriveInfo.GetDrives()
            Dim 種別 As ノード種別
            Select Case ドライブ.DriveType
                Case DriveType.Fixed : 種別 = ノード種別.一般ドライブ
                Case DriveType.Removable : 種別 = ノード種別.リムーバブルディスク
                Case DriveType.Network : 種別 = ノード種別.ネットワークドライブ
                Case DriveType.CDRom : 種別 = ノード種別.CD
                Case Else : Continue For
            End Select
            ' A drive that is not ready, such as an empty removable drive, is skipped before its
            ' folders are touched.
            If ドライブ.IsReady = False Then Continue For
            ' Both names go through the same normalizing function and are compared without regard
            ' to case, so differently written forms of the system drive still match.
            If StrComp(文字列パス大文字円付(ドライブ.Name), 文字列パス大文字円付(モジュ_システムドライブ), CompareMethod.Text) = 0 Then
                種別 = ノード種別.システムドライブ
            End If
            フォルダノード追加(マイコン.Nodes, 種別, ドライブ.Name, ドライブ.Name)
        Next
        Nodes.Add(マイコン)
        マイコン.Expand()
        EndUpdate()
    End Sub

    ''' <summary>
    ''' お気に入りタブ：設定.お気に入りツリー のフォルダ
    ''' </summary>
    Public Sub お気に入りツリー表示()
        BeginUpdate()
        Nodes.Clear()
        If IsNothing(設定.Default.お気に入りツリー) = False Then
            For Each 要素 As フォルダ要素型 In 設定.Default.お気に入りツリー
                Dim 名前 As String = 要素.オリジナル名
                ' An empty stored name falls back to the folder's own name.
                If 名前 = "" Then 名前 = 文字列フォルダ名取得(要素.フォルダパス)
                If 判定_フォルダは存在します(要素.フォルダパス) Then
                    フォルダノード追加(Nodes, ノード種別.お気に入りノード, 要素.フォルダパス, 名前)
                Else
                    フォルダノード追加(Nodes, ノード種別.お気に入りNotFound, 要素.フォルダパス, 名前)
                End If
            Next
        End If
        EndUpdate()
    End Sub

    ''' <summary>
    ''' アルバムタブ：設定.新アルバムパスツリー のアルバムフォルダ（開くと中のフォルダ）
    ''' </summary>
    Public Sub アルバムツリー表示()
        アルバムノード表示(ノード種別.アルバム_青_登録済み, ノード種別.アルバム_灰_登録済NotFound)
    End Sub

    ''' <summary>
    ''' 本棚タブ：設定.新アルバムパスツリー のアルバムを本（キングファイル）として並べる
    ''' </summary>
    Public Sub 本棚ツリー表示()
        アルバムノード表示(ノード種別.キングファイル, ノード種別.キングファイルNotFound)
    End Sub

    ''' <summary>
    ''' Shared by the album and bookshelf tabs. An existing folder is read as an album to get its
    ''' title, which is the saved title or the folder name. A missing folder shows its folder name
    ''' and is grayed by ノード作成.
    ''' </summary>
    Private Sub アルバムノード表示(ある種別 As ノード種別, ない種別 As ノード種別)
        BeginUpdate()
        Nodes.Clear()
        If IsNothing(設定.Default.新アルバムパスツリー) = False Then
            For Each パス As String In 設定.Default.新アルバムパスツリー
                If 判定_フォルダは存在します(パス) Then
                    Dim アルバム As New アルバム型
                    アルバム.読込(パス)
                    フォルダノード追加(Nodes, ある種別, パス, アルバム.プロパ_アルバムタイトル)
                Else
                    フォルダノード追加(Nodes, ない種別, パス, 文字列フォルダ名取得(パス))
                End If
            Next
        End If
        EndUpdate()
    End Sub
#End Region

#Region "ノード"
    ''' <summary>
    ''' ノードが指すフォルダのパス。見出しや仮ノードは空
    ''' </summary>
    Public Function ノードのパス(ノード As TreeNode) As String
        ' A null node, or a Tag that is not ノード基底クラス (as on a placeholder child), gives "".
        If IsNothing(ノード) Then Return ""
        Dim 中身 As ノード基底クラス = TryCast(ノード.Tag, ノード基底クラス)
        If IsNothing(中身) Then Return ""
        Return 中身.GetPath()
    End Function

    Public Function ノードの種別(ノード As TreeNode) As ノード種別
        If IsNothing(ノード) Then Return ノード種別.指定なし
        Dim 中身 As ノード基底クラス = TryCast(ノード.Tag, ノード基底クラス)
        If IsNothing(中身) Then Return ノード種別.指定なし
        Return 中身.種別
    End Function

    ''' <summary>
    ''' パスの空いたフォルダは足さない
    ''' </summary>
    Private Sub フォルダノード追加(先 As TreeNodeCollection, 種別 As ノード種別, パス As String, 名前 As String)
        ' An empty or Nothing path adds nothing, which is how unset copy-target settings stay out
        ' of the tree.
        If IsNothing(パス) OrElse パス = "" Then Exit Sub
        Dim ノード As TreeNode = ノード作成(New 単一フォルダ親ノード(種別, パス, 名前))
        ' 中にフォルダがあれば開けるように仮ノードを付ける（本棚の本は開かない）
        If 種別 <> ノード種別.キングファイル AndAlso サブフォルダがある(パス) Then
            ノード.Nodes.Add(New TreeNode(""))
        End If
        先.Add(ノード)
    End Sub

    Private Function ノード作成(中身 As ノード基底クラス) As TreeNode
        Dim ノード As New TreeNode(中身.タイトル)
        ノード.Tag = 中身
        ノード.ToolTipText = 中身.GetPath()
        ノード.ImageIndex = 図番号(中身.種別)
        ノード.SelectedImageIndex = ノード.ImageIndex
        If 中身.種別 = ノード種別.お気に入りNotFound OrElse 中身.種別 = ノード種別.アルバム_灰_登録済NotFound OrElse 中身.種別 = ノード種別.キングファイルNotFound Then
            ノード.ForeColor = Color.Gray
        End If
        Return ノード
    End Function

    ''' <summary>
    ''' IL1 の図の番号
    ''' </summary>
    Private Function 図番号(種別 As ノード種別) As Integer
        Select Case 種別
            Case ノード種別.マイピクチャー : Return 11
            Case ノード種別.ネットワークドライブ : Return 57
            Case ノード種別.最近使ったフォルダ, ノード種別.最近使ったフォルダの各ノード : Return 62
            Case ノード種別.マイダウンロード : Return 64
            Case ノード種別.コピー先１フォルダ, ノード種別.コピー先２フォルダ : Return 15
            Case ノード種別.キングファイル, ノード種別.キングファイルNotFound : Return 14
            Case ノード種別.アルバム_青_登録済み, ノード種別.アルバム_灰_登録済NotFound : Return 35
            Case ノード種別.アルバム_白_登録フォルダ以下 : Return 63
            ' Every kind not listed here, including plain folders and drives, uses image 6.
            Case Else : Return 6
        End Select
    End Function

    Private Function サブフォルダがある(パス As String) As Boolean
        Try
            ' Any failure, such as access denied or a missing folder, counts as having no
            ' subfolders, so no placeholder is added.
            Return Directory.EnumerateDirectories(パス).Any()
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 開くときにサブフォルダを読む。アルバムの中は登録フォルダ以下、ボツ箱の中はボツ箱の子
    ''' </summary>
    Protected Overrides Sub OnBeforeExpand(e As TreeViewCancelEventArgs)
        Dim ノード As TreeNode = e.Node
        ' A single child with no Tag marks an unloaded node. Once loaded, every child has a Tag,
        ' so later expansions do not reload.
        If ノード.Nodes.Count = 1 AndAlso IsNothing(ノード.Nodes(0).Tag) Then
            ノード.Nodes.Clear()
            Dim 親の種別 As ノード種別 = ノードの種別(ノード)
            Dim 子の種別 As ノード種別 = ノード種別.普通のフォルダ
            ' Children inherit their kind: album folders give white album children, and trash
            ' folders give trash children. Everything else starts as a plain folder.
            Select Case 親の種別
                Case ノード種別.アルバム_青_登録済み, ノード種別.アルバム_白_登録フォルダ以下
                    子の種別 = ノード種別.アルバム_白_登録フォルダ以下
                Case ノード種別.ボツ箱フォルダ, ノード種別.ボツ箱フォルダの子フォルダ
                    子の種別 = ノード種別.ボツ箱フォルダの子フォルダ
            End Select
            For Each サブ As DirectoryInfo In サブフォルダ一覧(ノードのパス(ノード))
                Dim 種別 As ノード種別 = 子の種別
                ' Only under plain folders is a subfolder with the trash folder's name marked as
                ' trash.
                If 子の種別 = ノード種別.普通のフォルダ AndAlso サブ.Name = My.Resources.ゴミ箱フォルダの名称 Then
                    種別 = ノード種別.ボツ箱フォルダ
                End If
                フォルダノード追加(ノード.Nodes, 種別, サブ.FullName, サブ.Name)
            Next
        End If
        ' The base call comes after loading, so BeforeExpand handlers already see the real
        ' children.
        MyBase.OnBeforeExpand(e)
    End Sub

    ''' <summary>
    ''' 隠しフォルダを除いて名前順
    ''' </summary>
    Private Function サブフォルダ一覧(パス As String) As List(Of DirectoryInfo)
        Dim 一覧 As New List(Of DirectoryInfo)
        ' A folder that cannot be read yields the folders gathered so far, possibly none, instead
        ' of an error.
        Try
            For Each サブ As DirectoryInfo In New DirectoryInfo(パス).GetDirectories()
                If (サブ.Attributes And FileAttributes.Hidden) = FileAttributes.Hidden Then Continue For
                一覧.Add(サブ)
            Next
        Catch ex As Exception
            'アクセスできないフォルダは空
        End Try
        一覧.Sort(Function(A, B) String.Compare(A.Name, B.Name, StringComparison.CurrentCultureIgnoreCase))
        Return 一覧
    End Function

    ''' <summary>
    ''' 指定フォルダのノードまでツリーを開いて選ぶ。そのフォルダを含むノードのうち一番深いものからたどる
    ''' </summary>
    Public Sub フォルダを表示(パス As String)
        Dim 今 As TreeNode = Nothing
        Dim 候補 As New List(Of TreeNode)
        ' Only top-level nodes and the drives under the computer node are starting candidates.
        ' Deeper nodes are reached by the loop below.
        For Each ノード As TreeNode In Nodes
            候補.Add(ノード)
            If ノードの種別(ノード) = ノード種別.マイコンピュータ Then
                For Each 子 As TreeNode In ノード.Nodes
                    候補.Add(子)
                Next
            End If
        Next
        For Each ノード As TreeNode In 候補
            If ノードのパス(ノード) = "" Then Continue For
            If 含む(ノードのパス(ノード), パス) Then
                If IsNothing(今) OrElse 比較用(ノードのパス(ノード)).Length > 比較用(ノードのパス(今)).Length Then 今 = ノード
            End If
        Next
        ' With no root containing the path, nothing is selected.
        If IsNothing(今) Then Exit Sub

        ' Each Expand loads the children, and the first child containing the path becomes the next
        ' step. If no child matches, for example a hidden folder, the nearest ancestor is
        ' selected.
        Do While 比較用(ノードのパス(今)) <> 比較用(パス)
            今.Expand()
            Dim 次 As TreeNode = Nothing
            For Each 子 As TreeNode In 今.Nodes
                If ノードのパス(子) <> "" AndAlso 含む(ノードのパス(子), パス) Then
                    次 = 子
                    Exit For
                End If
            Next
            If IsNothing(次) Then Exit Do
            今 = 次
        Loop
        SelectedNode = 今
        今.EnsureVisible()
    End Sub

    ''' <summary>
    ''' 区切りをそろえ、末尾に区切りを付けた大文字のフルパス（円でもスラッシュでも同じになる）
    ''' </summary>
    Private Shared Function 比較用(パス As String) As String
        Dim 結果 As String = パス.Replace("\"c, Path.DirectorySeparatorChar)
        Try
            結果 = Path.GetFullPath(結果)
        Catch ex As Exception
        End Try
        ' The trailing separator keeps a prefix test from matching a partial name: C:\AB\ does not
        ' start with C:\A\.
        If Not 結果.EndsWith(Path.DirectorySeparatorChar) Then 結果 &= Path.DirectorySeparatorChar
        ' Normalizing failures keep the raw string, so an unparsable path still compares as text.
        Return 結果.ToUpperInvariant
    End Function

    ''' <summary>
    ''' パスが上のフォルダそのものか、その下にあるか
    ''' </summary>
    Private Shared Function 含む(上 As String, パス As String) As Boolean
        Return 比較用(パス).StartsWith(比較用(上))
    End Function
#End Region

End Class
