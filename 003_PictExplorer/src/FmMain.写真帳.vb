''' <summary>
''' フォルダ画面から写真帳（AForm）を開く
''' </summary>
Partial Public Class FmMain

    ''' <summary>
    ''' The four entry points below only choose a selection filter, a colour-mark filter and the
    ''' message for an empty result; the shared routine then reads the current folder's tiles in
    ''' screen order.
    ''' </summary>
    Public Sub 写真帳表示_全てのファイル()
        今のフォルダの写真帳表示(タイルズ.選択必要.全て, タイルズ.赤緑未.全て, "フォルダに写真がありません")
    End Sub

    Public Sub 写真帳表示_選択中のファイル()
        今のフォルダの写真帳表示(タイルズ.選択必要.選択中, タイルズ.赤緑未.全て, "写真が選択されていません")
    End Sub

    Public Sub 写真帳表示_みどりのファイル()
        今のフォルダの写真帳表示(タイルズ.選択必要.全て, タイルズ.赤緑未.緑, "「みどり色」チェックの写真がありません")
    End Sub

    Public Sub 写真帳表示_あかのファイル()
        今のフォルダの写真帳表示(タイルズ.選択必要.全て, タイルズ.赤緑未.赤, "「赤色」チェックの写真がありません")
    End Sub

    ''' <summary>
    ''' 今のフォルダの写真（画面の並び順）から選んで写真帳にする。写真が追加されたら開き直す
    ''' </summary>
    Private Sub 今のフォルダの写真帳表示(引選択 As タイルズ.選択必要, 引赤緑未 As タイルズ.赤緑未, 引無いときのメッセージ As String)
        ' Only JPG tiles are taken, as full paths, narrowed by the caller's selection and mark
        ' choices.
        Dim ファイルリスト As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, 引選択, 引赤緑未)
        If ファイルリスト.Count = 0 Then
            MsgBox(引無いときのメッセージ)
            Exit Sub
        End If
        ' True means photos were added while the book was open and the folder is already reloaded,
        ' so calling this routine again with the same filters rebuilds the list with the new
        ' photos and reopens the book.
        If 写真帳画面を開く(設定.Default.dir現在, ファイルリスト, Nothing) Then
            今のフォルダの写真帳表示(引選択, 引赤緑未, 引無いときのメッセージ)
        End If
    End Sub

    ''' <summary>
    ''' フォルダの中の写真だけ（サブフォルダは含まない）を写真帳にする
    ''' </summary>
    Private Sub フォルダの写真帳表示(引フォルダパス As String)
        ' Passing no album together with 両方不要 keeps the search to the folder itself, so photos in
        ' subfolders are left out.
        Dim ファイルリスト As List(Of String) = 標準.フォルダ以下_写真フルパスリスト_条件指定(引フォルダパス, カタログ要素クラス.赤緑未.全て, Nothing, False, フォルダ回帰条件.両方不要)
        If ファイルリスト.Count = 0 Then
            MsgBox("フォルダに写真がありません")
            Exit Sub
        End If
        If 写真帳画面を開く(引フォルダパス, ファイルリスト, Nothing) Then
            フォルダの写真帳表示(引フォルダパス)
        End If
    End Sub

    ''' <summary>
    ''' サブフォルダを含めて写真帳にする（アルバムのフォルダだけ。他の親フォルダの分は除く）
    ''' </summary>
    Private Sub サブフォルダ含む写真帳表示(引フォルダパス As String)
        ' Without an album the request goes to the general subfolder command instead of a list
        ' built here.
        Dim アルバム As アルバム型 = 所属アルバム取得(引フォルダパス)
        If アルバム Is Nothing Then
            コマンドプレゼン０サブフォルダを写真帳()
            Exit Sub
        End If
        ' With the album and 子のみ, the walk also goes into the child folders of the chosen folder.
        Dim ファイルリスト As List(Of String) = 標準.フォルダ以下_写真フルパスリスト_条件指定(引フォルダパス, カタログ要素クラス.赤緑未.全て, アルバム, True, フォルダ回帰条件.子のみ)
        If ファイルリスト.Count = 0 Then
            MsgBox("選択したフォルダに写真が確認できません。")
            Exit Sub
        End If
        If 写真帳画面を開く(引フォルダパス, ファイルリスト, アルバム) Then
            サブフォルダ含む写真帳表示(引フォルダパス)
        End If
    End Sub

    ''' <summary>
    ''' 写真帳画面を開く。閉じた後、フォルダ画面に戻るときや写真が追加されたときはフォルダを読み直す。
    ''' 写真が追加されたらTrue（開き直す）
    ''' </summary>
    Private Function 写真帳画面を開く(引ルートフォルダ As String, 引ファイルリスト As List(Of String), 引アルバム As アルバム型) As Boolean
        ' The album flag is passed twice to the form and also decides whether the album is
        ' attached.
        Dim アルバムから As Boolean = 引アルバム IsNot Nothing
        Dim 写真帳 As New AForm(New 写真帳要素クラス(引ルートフォルダ, 引ファイルリスト), アルバムから, アルバムから, IL1)
        If アルバムから Then 写真帳.setアルバム型(引アルバム)
        写真帳.ShowDialog()

        ' The reload is of the current folder (dir現在), not of the book's root folder, because the
        ' folder screen shows the current one.
        If 写真帳.並替にフォルダを読み込むぞフラグ Or 写真帳.単に閉じますフラグ Or 写真帳.ただ今写真が追加されましたフラグ Then
            PictLoad(設定.Default.dir現在)
        End If
        ' Returning the added flag lets each caller reopen the book with a fresh list.
        Return 写真帳.ただ今写真が追加されましたフラグ
    End Function

    Private Sub T全部写真帳_Click(sender As Object, e As EventArgs) Handles T全部写真帳.Click
        写真帳表示_全てのファイル()
    End Sub

    Private Sub ToolStripMenuItem29_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem29.Click
        写真帳表示_選択中のファイル()
    End Sub

    Private Sub ToolStripMenuItem30_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem30.Click
        写真帳表示_みどりのファイル()
    End Sub

    Private Sub CMSフォルダ_写真帳サブ含まず_Click(sender As Object, e As EventArgs) Handles CMSフォルダ_写真帳サブ含まず.Click
        フォルダの写真帳表示(右クリックのフォルダパス())
    End Sub

    ''' <summary>
    ''' The folder context menu and the album button both open the subfolder-including book for the
    ''' right-clicked folder.
    ''' </summary>
    Private Sub CMSフォルダ_写真帳サブ含む_Click(sender As Object, e As EventArgs) Handles CMSフォルダ_写真帳サブ含む.Click, CMSアル_写真帳左BTN.Click
        サブフォルダ含む写真帳表示(右クリックのフォルダパス())
    End Sub

End Class
