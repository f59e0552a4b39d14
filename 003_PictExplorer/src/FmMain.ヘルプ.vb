Partial Public Class FmMain

#Region "ヘルプバー"
    ''' <summary>
    ''' 上のヘルプバーを出す
    ''' </summary>
    Public Sub 表示コマンドヘルプバーオン()
        上バーヘルプバー.Visible = True
    End Sub

    ''' <summary>
    ''' 上のヘルプバーをしまう（メニューの「ヘルプ」か上バーの「ヘルプバー」でまた出せる）
    ''' </summary>
    Public Sub 表示コマンドTB81ヘルプバーオフ()
        上バーヘルプバー.Visible = False
    End Sub
#End Region

#Region "このメニューのPDF（確認なしで開く）"
    ''' <summary>
    ''' Items in this region pass True, which matches the region heading about opening without
    ''' confirmation. The コマンドプレゼン routines in the other part of the class pass False after their
    ''' own message boxes.
    ''' </summary>
    Private Sub TSM強制プレゼン２_Click(sender As Object, e As EventArgs) Handles TSM強制プレゼン２.Click
        Dim hlp As New 説明PDF表示クラス : hlp.プレゼン２写真帳にするを表示する(True)
    End Sub

    Private Sub TSM強制プレゼン３_Click(sender As Object, e As EventArgs) Handles TSM強制プレゼン３.Click
        Dim hlp As New 説明PDF表示クラス : hlp.プレゼン３仕分け整理を表示する(True)
    End Sub

    Private Sub TSM強制プレゼン４_Click(sender As Object, e As EventArgs) Handles TSM強制プレゼン４.Click
        Dim hlp As New 説明PDF表示クラス : hlp.プレゼン４文字入れを表示する(True)
    End Sub

    Private Sub TSM強制プレゼン５_Click(sender As Object, e As EventArgs) Handles TSM強制プレゼン５.Click
        Dim hlp As New 説明PDF表示クラス : hlp.プレゼン５画像編集を表示する(True)
    End Sub

    Private Sub TSM強制プレゼン６_Click(sender As Object, e As EventArgs) Handles TSM強制プレゼン６.Click
        Dim hlp As New 説明PDF表示クラス : hlp.プレゼン６印刷データ化を表示する(True)
    End Sub

    Private Sub TSM強制プレゼン７_Click(sender As Object, e As EventArgs) Handles TSM強制プレゼン７.Click
        Dim hlp As New 説明PDF表示クラス : hlp.プレゼン７ファイルの仕組み表示(True)
    End Sub
#End Region

#Region "説明書"
    ''' <summary>
    ''' Two launchers sit side by side here: one for the old manual and one for the new manual, each
    ''' through a fresh 説明PDF表示クラス.
    ''' </summary>
    Private Sub ToolStripMenuItem39_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem39.Click
        Dim hlp As New 説明PDF表示クラス : hlp.プレゼン０旧説明書起動()
    End Sub

    Private Sub ToolStripMenuItem41_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem41.Click
        Dim hlp As New 説明PDF表示クラス : hlp.プレゼン０新説明書起動()
    End Sub
#End Region

#Region "プレゼン（ヘルプバーの各項目）"
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        コマンドプレゼン２写真帳()
    End Sub

    Private Sub 文字のサイズ変更ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 文字のサイズ変更ToolStripMenuItem.Click
        コマンドプレゼン４文字サイズ()
    End Sub

    Private Sub 写真帳のページレイアウトToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 写真帳のページレイアウトToolStripMenuItem.Click
        コマンドプレゼン６ページレイアウト()
    End Sub

    ''' <summary>
    ''' This item shows the photo-sort message and then the folder-sort message.
    ''' 写真の並べ替えToolStripMenuItem1 shows only the photo one.
    ''' </summary>
    Private Sub 写真の並べ替えToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 写真の並べ替えToolStripMenuItem.Click
        コマンドプレゼン６写真並べ替え()
        コマンドプレゼン６フォルダ並べ替え()
    End Sub

    Private Sub 写真の並べ替えToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 写真の並べ替えToolStripMenuItem1.Click
        コマンドプレゼン６写真並べ替え()
    End Sub

    Public Sub コマンドプレゼン６写真並べ替え()
        MsgBox(
    "－－－－－－－－－－－－－－－－" & vbCrLf &
        "　　　　写真の並べ替え方法　　　　" & vbCrLf &
        "－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
        "●「写真の並べ替え」はフォルダ画面で" & vbCrLf &
        "　「縮小写真」をドラッグドロップしてください" & vbCrLf)
    End Sub

    Private Sub ファイルやフォルダの登録設定機能ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ファイルやフォルダの登録設定機能ToolStripMenuItem.Click
        コマンドプレゼン７登録設定機能()
    End Sub

    ''' <summary>
    ''' 左上の「登録・設定・機能」ボタンを黄色にして開き、説明のあと元に戻す
    ''' </summary>
    Public Sub コマンドプレゼン７登録設定機能()
        プレゼン中ツールバーバー着色()
        ' The button is coloured and its drop-down opened before the modal box appears. The yellow
        ' button the text mentions is then visible, with its list open, while the box waits.
        BTN左ツールフォルダ.BackColor = Color.Yellow
        BTN左ツールフォルダ.ShowDropDown()

        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　登録・設定できること　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "画面左上の黄色い「登録・設定・機能」ボタンから" & vbCrLf & vbCrLf &
               "●取込先・ボツ箱などのフォルダの登録" & vbCrLf &
               "●お気に入り・アルバム・クイック仕分けの登録" & vbCrLf &
               "●ページレイアウト・書式" & vbCrLf &
               "●データの一括削除、設定のリセット" & vbCrLf &
               "ができます" & vbCrLf)

        Dim hlp As New 説明PDF表示クラス
        hlp.プレゼン７ファイルの仕組み表示(False)

        ' Teardown runs in reverse order of setup. The drop-down closes, the button gets its
        ' default colour back, and then プレゼン中ツールバーバー脱色 undoes the earlier 着色.
        BTN左ツールフォルダ.HideDropDown()
        BTN左ツールフォルダ.BackColor = SystemColors.Control
        プレゼン中ツールバーバー脱色()
    End Sub
#End Region

#Region "情報"
    Private Sub バージョン情報ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles バージョン情報ToolStripMenuItem.Click
        ' Joins the version text from 標準 with the stored update time str起動ファイル更新日時.
        MsgBox(標準.文字列バージョン情報() & vbCrLf & vbCrLf & "更新日：" & str起動ファイル更新日時)
    End Sub

    Private Sub 起動回数ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 起動回数ToolStripMenuItem.Click
        ' The count comes from 初回実行設定, a settings object separate from 設定.
        MsgBox("起動回数：" & 初回実行設定.Default.起動回数 & "回")
    End Sub

    Private Sub 現在のフォルダパスToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 現在のフォルダパスToolStripMenuItem.Click
        ' Shows 設定.Default.dir現在, the same folder that the copy and paste routines combine with
        ' bare file names.
        MsgBox("現在のフォルダ：" & vbCrLf & 設定.Default.dir現在)
    End Sub

    Private Sub 保存できないメッセージToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 保存できないメッセージToolStripMenuItem.Click
        保存できないメッセージ()
    End Sub
#End Region

#Region "初回の説明（テスト表示）"
    Private Sub ToolStripMenuItem32_テスト_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem32.Click
        ' Each test item builds 確認ダイアログ with a different constructor number. ShowDialog makes the
        ' dialog modal, so the main form waits until it closes.
        Dim dlg As New 確認ダイアログ(2) : dlg.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem35_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem35.Click
        Dim dlg As New 確認ダイアログ(8) : dlg.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem38_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem38.Click
        Dim dlg As New 確認ダイアログ(18) : dlg.ShowDialog()
    End Sub
#End Region

End Class
