Partial Public Class FmMain

#Region "設定"
    ''' <summary>
    ''' 確認してから設定を初期化し、画面を初期の状態にする
    ''' </summary>
    Public Sub コマンド設定初期化()
        If MsgBox("アプリの設定を初期化しますか？" & vbCrLf & vbCrLf &
                  "●フォルダの登録、お気に入り、アルバム、クイック仕分けボタン、" & vbCrLf &
                  "　表示やデータ保存の設定が最初の状態に戻ります" & vbCrLf &
                  "●写真と文字のデータは消えません", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        標準.設定初期化()
        '表示中のフォルダはそのまま（なくなっていれば起動時と同じアプリフォルダ）
        設定.Default.dir現在 = If(判定_フォルダは存在します(プラ_表示中フォルダ), プラ_表示中フォルダ, モジュ_マイドキュ内アプリフォルダ)

        表示モード反映()
        ' After the reset the screen is brought in line with the new values: display mode, then
        ' folder tree, then menu and button states.
        TV更新()
        表示更新メニューボタン更新()
        MsgBox("設定を初期化しました")
    End Sub

    ''' <summary>
    ''' The message explains that a settings reset leaves the license registration as it is.
    ''' </summary>
    Private Sub アプリライセンスキーはどうなるToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles アプリライセンスキーはどうなるToolStripMenuItem.Click
        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　設定の初期化とライセンスキー　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●設定を初期化しても、ライセンスの登録はそのままです" & vbCrLf &
               "●ライセンスキーはアプリの設定とは別に扱っています" & vbCrLf)
    End Sub

    ''' <summary>
    ''' データファイル（文字・図形などのファイル）を隠しファイルにするかを切り替える。これから保存するファイルに効く
    ''' </summary>
    Public Sub オンオフ切替_隠しファイル()
        設定.Default.設定ファイルを隠す = Not 設定.Default.設定ファイルを隠す
        表示更新メニューボタン更新()
    End Sub
#End Region

#Region "ライセンス"
    ''' <summary>
    ''' ライセンスの手順メニュー（Step１～４）をマウスの位置に出す
    ''' </summary>
    Public Sub ライセンスメニュー表示()
        ' The step menu appears at the mouse pointer's screen position.
        CMSライセンス.Show(Cursor.Position)
    End Sub

    ''' <summary>
    ''' Every license entry point (status box, menus and toolbar button) opens the same step menu.
    ''' </summary>
    Private Sub ライセンスBOX_Click(sender As Object, e As EventArgs) Handles ライセンスBOX.Click, ライセンスキーを登録するToolStripMenuItem.Click, ライセンスキー登録ToolStripMenuItem.Click,
                                                                             ライセンスキーToolStripMenuItem.Click, ライセンスキーToolStripMenuItem1.Click, ToolStripButton2.Click
        ライセンスメニュー表示()
    End Sub

    Private Sub Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem.Click
        Dim dlg As New 振込通知(1)
        dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' After key entry the status bar is refreshed, since the registered version may have changed.
    ''' </summary>
    Private Sub Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem.Click
        Dim dlg As New ライセンスキー入力フォーム
        dlg.ShowDialog()
        ライセンス表示更新()
    End Sub

    ''' <summary>
    ''' 今の版（モジュール宣言用_LcVer）を状態バーに出す
    ''' </summary>
    Public Sub ライセンス表示更新()
        ' The name comes from DsoModel.LcName for the current version number, and any version
        ' above 0 counts as registered, e.g. 0 shows 未登録.
        TB無料か製品か.Text = DsoModel.LcName(モジュール宣言用_LcVer)
        ライセンスBOX.Text = If(モジュール宣言用_LcVer > 0, "登録済", "未登録")
    End Sub

    Private Sub 発行ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 発行ToolStripMenuItem.Click
        Dim dlg As New 振込通知(3)
        dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' 無料版の出力に入る広告の消し方。ライセンスキーを登録するならライセンスの手順メニューを出す
    ''' </summary>
    Public Sub コマンドプレゼン０広告消す方法()
        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　広告を消す方法　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●無料版では、印刷・PDF・エクセル・ホームページの出力に" & vbCrLf &
               "　広告や「無料版」の文字が入ります" & vbCrLf & vbCrLf &
               "●ライセンスキーを登録すると広告は消えます" & vbCrLf)

        ' Only Yes leads on to the license step menu.
        If MsgBox("ライセンスキーを登録しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ライセンスメニュー表示()
        End If
    End Sub

    ''' <summary>
    ''' 購入方法のホームページを開く
    ''' </summary>
    Public Sub ホームページコマンド_購入方法ホームページ()
        ' The download button and the contact command both end up on this page.
        Dim sURL As String = "https://ralremex.example/PictExpDif.htm"
        標準.デスクトップで開く(sURL)
    End Sub

    Private Sub 製品版DL_Click(sender As Object, e As EventArgs) Handles 製品版DL.Click
        'ダウンロードのページはコードにない。最新版・製品版は購入方法のページから
        ホームページコマンド_購入方法ホームページ()
    End Sub

    ''' <summary>
    ''' The contact command opens the purchase page only after a Yes.
    ''' </summary>
    Private Sub お問い合わせToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles お問い合わせToolStripMenuItem.Click, ToolStripButton1.Click
        'お問い合わせのページはコードにない。ホームページから
        If MsgBox("お問い合わせ、ご意見、ご要望はホームページからお寄せください" & vbCrLf & vbCrLf &
                  "ホームページを表示しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ホームページコマンド_購入方法ホームページ()
        End If
    End Sub
#End Region

End Class
