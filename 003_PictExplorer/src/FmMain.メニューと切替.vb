' Handles the main form's menu items, toolbar buttons and context-menu entries; most handlers only
' forward to command routines of the same partial class. A few routines are implemented here. The
' presentation routines colour toolbar controls, show an explanatory message box, then restore
' system colours. The toggle routines flip flags in 設定.Default and call 表示更新メニューボタン更新 so the
' buttons reflect the new state. Four numbered return-bookmark slots keep 1 and 2 in settings and
' 3 and 4 in モジュ_ fields; they are set, followed and cleared by 戻るクリック左/右 and drawn by 戻るポイント更新.
Option Strict Off
Imports System.ComponentModel

Imports System.Windows.Forms
Imports System
Imports System.Drawing
Imports Shell32
Imports LICENSE.標準ライセンス認証
Imports LICENSE.制限措置
Imports PictureExplorer.Z_HELP
Imports System.Management


    Imports PictExplorer.FmMain
Partial Public Class FmMain
    Inherits Form

    ''' <summary>
    ''' Paints the three upper toolbar strips pink to show that a presentation is running. It is
    ''' paired with プレゼン中ツールバーバー脱色, so any caller that colours the bars must also call that routine,
    ''' or the bars stay pink.
    ''' </summary>
    Public Sub プレゼン中ツールバーバー着色()

        上バーメイン上.BackColor = Color.HotPink
        上バーメイン中.BackColor = Color.HotPink
        上バーTS編集.BackColor = Color.HotPink


    End Sub

    ''' <summary>
    ''' Puts the same three toolbar strips back to SystemColors.Control, undoing プレゼン中ツールバーバー着色.
    ''' </summary>
    Public Sub プレゼン中ツールバーバー脱色()

        上バーメイン上.BackColor = SystemColors.Control
        上バーメイン中.BackColor = SystemColors.Control
        上バーTS編集.BackColor = SystemColors.Control


    End Sub

    ''' <summary>
    ''' Highlights the thumbnail-size and display buttons in yellow and opens the thumbnail
    ''' drop-down, so the user can see the controls while reading the explanation. Every colour set
    ''' here is reset after the message box closes.
    ''' </summary>
    Public Sub コマンドプレゼン３サムネイル写真閲覧()
        プレゼン中ツールバーバー着色()

        メインバーBTN３大きさ.BackColor = Color.Yellow
        サイズBTN1.BackColor = Color.Yellow
        サイズBTN2.BackColor = Color.Yellow
        サイズBTN3.BackColor = Color.Yellow
        サイズBTN4.BackColor = Color.Yellow
        サイズBTN5.BackColor = Color.Yellow
        サイズBTN6.BackColor = Color.Yellow

        メインバーBTN２縮小画像.BackColor = Color.Yellow
        メインバーBTN２縮小画像.ShowDropDown()

        表示Btn2.BackColor = Color.Yellow
        表示Btn3.BackColor = Color.Yellow
        表示Btn4.BackColor = Color.Yellow

        ' MsgBox is modal, so the yellow highlight and the open drop-down stay on screen exactly
        ' until the user dismisses it; the code below then undoes each change and closes the
        ' drop-down.
        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　写真を見やすく表示する　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "縮小画像の表示切替はツールバーで簡単です" & vbCrLf & vbCrLf &
               "いろんな設定で表示することができます" & vbCrLf)

        メインバーBTN３大きさ.BackColor = SystemColors.Control
        サイズBTN1.BackColor = SystemColors.Control
        サイズBTN2.BackColor = SystemColors.Control
        サイズBTN3.BackColor = SystemColors.Control
        サイズBTN4.BackColor = SystemColors.Control
        サイズBTN5.BackColor = SystemColors.Control
        サイズBTN6.BackColor = SystemColors.Control

        メインバーBTN２縮小画像.BackColor = SystemColors.Control
        メインバーBTN２縮小画像.ShowDropDown()

        表示Btn2.BackColor = SystemColors.Control
        表示Btn3.BackColor = SystemColors.Control
        表示Btn4.BackColor = SystemColors.Control
        メインバーBTN２縮小画像.HideDropDown()
        プレゼン中ツールバーバー脱色()
    End Sub

    ''' <summary>
    ''' Shows the red-checked files in photo-book form.
    ''' </summary>
    Private Sub 赤色チェックのファイルを写真帳形式で表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 赤色チェックのファイルを写真帳形式で表示ToolStripMenuItem.Click
        写真帳表示_あかのファイル()
    End Sub

    ''' <summary>
    ''' Wired to コメント欄のレイアウトフォントToolStripMenuItem, not to the item its name suggests; it opens the
    ''' page-layout settings dialog.
    ''' </summary>
    Private Sub 写真帳の書式レイアウトを設定するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コメント欄のレイアウトフォントToolStripMenuItem.Click
        呼出コマンドページレイアウト設定ダイアログ()
    End Sub

    Private Sub 写真を閲覧するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 写真を閲覧するToolStripMenuItem.Click
        写真を見る()
    End Sub

    Private Sub 本棚モードToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 本棚モードToolStripMenuItem.Click
        コマンドプレゼン２本棚モードで作る()
    End Sub

    ''' <summary>
    ''' Only explains the import feature; the actual import is run by the lower-left button handled
    ''' in TSB取込下_Click.
    ''' </summary>
    Public Sub コマンドプレゼン１取込()

        ' Turns the lower-left import button pink so that the two messages below can point the
        ' user to it.
        TSB左下取込.BackColor = Color.HotPink

        ' The image is cleared so that the two-line text set next has room on the button.
        TSB左下取込.Image = Nothing
        TSB左下取込.Text = "■写真取込■" & vbCrLf & "ここをクリック"

        MsgBox("－－－－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　デジカメ写真をパソコンに簡単コピー　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●ＳＤカード等からパソコンに写真をコピーするだけのシンプルな機能です" & vbCrLf & vbCrLf &
               "●毎回、同じ設定でワンクリックコピー" & vbCrLf)

        ' A second modal box that tells the user where to click, shown only after the first one
        ' closes.
        MsgBox(vbCrLf & "画面左上ピンクの「写真取込」から" & vbCrLf & "呼び出してください" & vbCrLf)

        ' Opens the import explanation document after both messages have been dismissed.
        Dim kbn As New 説明PDF表示クラス : kbn.プレゼン１取込を表示する(False)


    End Sub

    ''' <summary>
    ''' Bound to the title button TSBタイトル１取込, whatever the handler's name says.
    ''' </summary>
    Private Sub TSB01取込_Click(sender As Object, e As EventArgs) Handles TSBタイトル１取込.Click
        コマンドプレゼン１取込()
    End Sub

    ''' <summary>
    ''' Both this menu item and 縮小画像の大きさToolStripMenuItem start the same thumbnail presentation.
    ''' </summary>
    Private Sub 写真を要領よく閲覧するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 写真を要領よく閲覧するToolStripMenuItem.Click
        コマンドプレゼン３サムネイル写真閲覧()
    End Sub
    Private Sub フォルダツリーを使うToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles フォルダツリーを使うToolStripMenuItem.Click

        コマンドプレゼン３２フォルダツリー()

    End Sub

    Private Sub ToolStripMenuItem10_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click
        コマンドプレゼン３２お気に入り()

    End Sub

    Private Sub 文字を入力するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 文字を入力するToolStripMenuItem.Click
        コマンドプレゼン４文字入れ()

    End Sub
    Private Sub たくさんの写真に文字を一括入力するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles たくさんの写真に文字を一括入力するToolStripMenuItem.Click
        コマンドプレゼン４文字一括()
    End Sub

    Private Sub よく使う文字を登録するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles よく使う文字を登録するToolStripMenuItem.Click
        コマンドプレゼン４よく使う文字()

    End Sub

    ''' <summary>
    ''' Handles 方式を変更するToolStripMenuItem and changes where comment data is saved.
    ''' </summary>
    Private Sub 保存方式を設定するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 方式を変更するToolStripMenuItem.Click
        コマンドコメントデータの保存先変更()
    End Sub

    ''' <summary>
    ''' Handles コメントデータを相互変換するToolStripMenuItem and opens comment-data conversion.
    ''' </summary>
    Private Sub 文字データ形式を一括変換するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コメントデータを相互変換するToolStripMenuItem.Click
        コマンドコメントデータの相互変換呼出()

    End Sub
    Private Sub 画面フォントの設定ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        呼出コマンド画面フォントダイアログ呼出()

    End Sub
    Private Sub フォルダ名をコメント欄に表示ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles フォルダ名をコメント欄に表示ToolStripMenuItem.Click
        コマンドプレゼン４フォルダ名表示()
    End Sub

    Private Sub 写真に連番を記入ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 写真に連番を記入ToolStripMenuItem.Click
        コマンドプレゼン４連番記入()
    End Sub

    Private Sub 画像編集ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 画像編集ToolStripMenuItem.Click
        コマンドプレゼン５画像編集()
    End Sub

    Private Sub ToolStripMenuItem3_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        コマンドプレゼン５図形描画()
    End Sub

    Private Sub メール向けに画像サイズを縮小するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles メール向けに画像サイズを縮小するToolStripMenuItem.Click
        コマンドプレゼン５サイズ縮小()
    End Sub

    Private Sub ホームページ形式に出力ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ホームページ形式に出力ToolStripMenuItem.Click
        コマンドプレゼン７ホームページ保存()
    End Sub

    Private Sub PDF形式に保存テスト版ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PDF形式に保存テスト版ToolStripMenuItem.Click
        コマンドプレゼン７PDF保存()
    End Sub


    ''' <summary>
    ''' Redo and undo (next handler) both only report that the feature does not exist.
    ''' </summary>
    Private Sub 進むToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 進むToolStripMenuItem.Click
        MsgBox("「やり直す、元に戻す」機能はありません")

    End Sub

    Private Sub 元に戻すToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 元に戻すToolStripMenuItem.Click
        MsgBox("「やり直す、元に戻す」機能はありません")


    End Sub
    ''' <summary>
    ''' A single handler serves the cut, paste and copy menu items, and all three go to the same
    ''' copy-and-paste presentation.
    ''' </summary>
    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 切り取りToolStripMenuItem.Click, 貼り付けToolStripMenuItem.Click, コピーToolStripMenuItem.Click

        コマンドプレゼン４コピペ()

    End Sub

    ''' <summary>
    ''' Selects every thumbnail in the main tiles.
    ''' </summary>
    Public Sub コマンド全て選択()
        プラ_メインタイルズ.サムネイルすべて選択_全部()
        ' Moves focus to Pn1 after selecting, so the thumbnail panel rather than the menu has
        ' focus.
        Pn1.Focus()
    End Sub

    ''' <summary>
    ''' This menu item and すべて選択ToolStripMenuItem1 both run コマンド全て選択.
    ''' </summary>
    Private Sub すべて選択ToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles すべて選択ToolStripMenuItem.Click
        コマンド全て選択()
    End Sub

    Private Sub ツールバーToolStripMenuItem_Click(sender As Object, e As EventArgs)
        MsgBox("ツールバーのオンオフはできません")

    End Sub

    Private Sub 縮小画像の大きさToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 縮小画像の大きさToolStripMenuItem.Click
        コマンドプレゼン３サムネイル写真閲覧()


    End Sub

    ''' <summary>
    ''' Shared by the Tools menu and the title label; both only point the user to the help bar.
    ''' </summary>
    Private Sub ツールToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ツールToolStripMenuItem.Click, TSBタイトル０ラベル.Click
        MsgBox("本ソフトでできることは、" & vbCrLf &
               "ヘルプバーで全部わかります" & vbCrLf &
               "項目ごとに探してみてください")

    End Sub
    Private Sub 工事写真エクスプローラのデータの仕組みToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 工事写真エクスプローラのデータの仕組みToolStripMenuItem.Click
        コマンドプレゼン８ファイルの仕組み()
    End Sub

    ''' <summary>
    ''' Used by both the Help menu and the ask button; it opens the help bar first and then confirms
    ''' this in a message.
    ''' </summary>
    Private Sub ヘルプToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ヘルプToolStripMenuItem.Click, TSB教えてボタン.Click
        表示コマンドヘルプバーオン()
        MsgBox("ヘルプバーを開きました" & vbCrLf)

    End Sub
    Private Sub ウインドウToolStripMenuItem_Click(sender As Object, e As EventArgs)
        MsgBox("ツールバーの各ボタンから各ウインドウを開いてください")

    End Sub
    ''' <summary>
    ''' Unlike the title import button, this lower-left button starts the import itself.
    ''' </summary>
    Private Sub TSB取込下_Click(sender As Object, e As EventArgs) Handles TSB左下取込.Click

        取込()

    End Sub

    ''' <summary>
    ''' Opens the bulk-processing dialog modally and then reloads the current folder with PictLoad,
    ''' so the thumbnails match what remains on disk. The reload runs however the dialog was closed.
    ''' </summary>
    Public Sub 呼び出しコマンド設定ファイルフォルダ一括削除()

        Dim dlg As New ファイル一括処理ダイアログクラス

        dlg.ShowDialog()

        PictLoad(設定.Default.dir現在)

    End Sub

    Private Sub ファイルやフォルダの一括削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ファイルやフォルダの一括削除ToolStripMenuItem.Click
        コマンドプレゼン８一括削除()
    End Sub

    ''' <summary>
    ''' Explains the bulk delete, shows its explanation document, and runs the dialog only after a
    ''' Yes answer.
    ''' </summary>
    Private Sub コマンドプレゼン８一括削除()

        MsgBox("－－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & "ソフトのデータファイル等を一括削除できます　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●工事写真エクスプローラが自動生成するファイル等を一括削除する機能です" & vbCrLf & vbCrLf &
               "●現在表示中のフォルダ以下（サブフォルダ含む）にある設定ファイルを" & vbCrLf & "　全て削除します" & vbCrLf & vbCrLf &
               "●削除対象のファイルの種類選択できます" & vbCrLf)


        ' The explanation document opens before the Yes/No question, so the user can read it
        ' before deciding.
        Dim kbn As New 説明PDF表示クラス : kbn.プレゼン７ファイルの仕組み表示(False)


        ' Any answer other than Yes leaves everything untouched.
        If MsgBox("今すぐ実行しますか？", MsgBoxStyle.YesNo) = vbYes Then

            呼び出しコマンド設定ファイルフォルダ一括削除()

        End If


    End Sub

    ''' <summary>
    ''' Closes the help bar from its title strip.
    ''' </summary>
    Private Sub ToolStripButton10_Click_1(sender As Object, e As EventArgs) Handles TSBタイトル9メニュー閉じる.Click
        表示コマンドTB81ヘルプバーオフ()

    End Sub

    Private Sub ライセンスキー購入方法ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Ｓｔｅｐ１購入方法ToolStripMenuItem.Click


        ホームページコマンド_購入方法ホームページ()

    End Sub

    ''' <summary>
    ''' Reacts on MouseDown rather than Click, so the toggle fires as soon as the button is pressed.
    ''' </summary>
    Private Sub Ch設定を隠しファイル_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch設定を隠しファイル.MouseDown
        オンオフ切替_隠しファイル()

    End Sub
    ''' <summary>
    ''' Despite its name, it handles the Click of 設定ファイル選択モードToolStripMenuItem.
    ''' </summary>
    Private Sub CH複数選択モード_MouseDown(sender As Object, e As EventArgs) Handles 設定ファイル選択モードToolStripMenuItem.Click
        オンオフ切替_複数選択モード()
    End Sub

    ''' <summary>
    ''' MouseDown of the check control toggles whether the folder tree reacts during drag-over.
    ''' </summary>
    Private Sub Chツリー展開_MouseDown(sender As Object, e As MouseEventArgs) Handles Chツリー展開.MouseDown
        切替コマンド_ドラッグオーバーでツリー反応する()

    End Sub

    Private Sub CH設定作らない_MouseDown(sender As Object, e As MouseEventArgs) Handles CH設定作らない.MouseDown
        切替コマンド_設定ファイル作成しないオンオフ()

    End Sub

    ''' <summary>
    ''' Hides the startup panel PN起動時 and inverts the no-settings-file flag, so each click switches
    ''' the setting. The menu buttons are then refreshed to match.
    ''' </summary>
    Private Sub TSB設定作らないヒント_Click(sender As Object, e As EventArgs) Handles TSBヒント設定作らない.Click
        PN起動時.Visible = False
        設定.Default.設定ファイルを生成しない = Not 設定.Default.設定ファイルを生成しない
        表示更新メニューボタン更新()

    End Sub

    ''' <summary>
    ''' Unlike the toggle, this always turns settings-file creation back on, hides the startup panel
    ''' and refreshes the buttons.
    ''' </summary>
    Public Sub 切替コマンド設定ファイルを作る()

        PN起動時.Visible = False
        設定.Default.設定ファイルを生成しない = False
        表示更新メニューボタン更新()

    End Sub


    ''' <summary>
    ''' Flips multi-select mode. When the mode is on at entry, every thumbnail is deselected before
    ''' it is turned off, so no multiple selection survives into single-selection mode.
    ''' </summary>
    Public Sub 切替コマンド選択を複数にする()

        If 設定.Default.複数選択モード = True Then
            プラ_メインタイルズ.サムネイルすべて選択解除()

        End If

        設定.Default.複数選択モード = Not 設定.Default.複数選択モード

        表示更新メニューボタン更新()
    End Sub

    ''' <summary>
    ''' Sets the no-settings-file flag. Its Off counterpart clears it and the OnOff version inverts
    ''' it; all three refresh the menu buttons.
    ''' </summary>
    Public Sub 切替コマンド_設定ファイル作成しないオン()

        設定.Default.設定ファイルを生成しない = True
        表示更新メニューボタン更新()


    End Sub
    Public Sub 切替コマンド_設定ファイル作成しないオフ()

        設定.Default.設定ファイルを生成しない = False
        表示更新メニューボタン更新()


    End Sub

    Public Sub 切替コマンド_設定ファイル作成しないオンオフ()


        設定.Default.設定ファイルを生成しない = Not 設定.Default.設定ファイルを生成しない
        表示更新メニューボタン更新()


    End Sub

    ''' <summary>
    ''' The flag is inverted first and the message then reports the new state.
    ''' </summary>
    Public Sub 切替コマンド_ドラッグオーバーでツリー反応する()

        ' Boolean locals serve as Case labels, so the Select Case below branches on True and
        ' False.
        Dim オン As Boolean = True
        Dim オフ As Boolean = False
        設定.Default.ドラッグオーバーでツリー反応する = Not 設定.Default.ドラッグオーバーでツリー反応する

        Select Case 設定.Default.ドラッグオーバーでツリー反応する

            ' Reached when the toggle has just turned tree reaction off.
            Case オフ
                MsgBox("フォルダツリーでドラッグドロップ中に" & vbCrLf &
                "ツリーの展開やスクロールをしない設定にしました")

            ' Reached when it has just been turned on, with a hint to turn it off again if errors
            ' occur.
            Case オン
                MsgBox("フォルダツリーでドラッグドロップ中に" & vbCrLf &
            "ツリーの展開やスクロールをする設定にしました" & vbCrLf &
            "動作エラーが出る場合はこのチェックを外してください")

        End Select

        表示更新メニューボタン更新()

    End Sub

    ''' <summary>
    ''' The clear-address menu item and ここに戻る機能ToolStripMenuItem both start the same return-button
    ''' presentation.
    ''' </summary>
    Private Sub アドレスをクリアToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles アドレスをクリアToolStripMenuItem.Click
        コマンドプレゼン３２ここに戻るボタン()
    End Sub

    ''' <summary>
    ''' Right button clears bookmark slot 1; any other button, including left and middle, uses the
    ''' slot. The large and small buttons with the same number share one slot.
    ''' </summary>
    Private Sub TSB戻る大1_MouseDown(sender As Object, e As MouseEventArgs) Handles TSB戻る大1.MouseDown

        Select Case e.Button
            Case MouseButtons.Right
                戻るクリック右(1)
            Case Else
                戻るクリック左(1)
        End Select

    End Sub

    Private Sub TSB戻る大2_MouseDown(sender As Object, e As MouseEventArgs) Handles TSB戻る大2.MouseDown

        Select Case e.Button
            Case MouseButtons.Right
                戻るクリック右(2)
            Case Else
                戻るクリック左(2)
        End Select

    End Sub

    Private Sub TSB戻る大3_MouseDown(sender As Object, e As MouseEventArgs) Handles TSB戻る大3.MouseDown

        Select Case e.Button
            Case MouseButtons.Right
                戻るクリック右(3)
            Case Else
                戻るクリック左(3)
        End Select

    End Sub

    Private Sub TSB戻る大4_MouseDown(sender As Object, e As MouseEventArgs) Handles TSB戻る大4.MouseDown

        Select Case e.Button
            Case MouseButtons.Right
                戻るクリック右(4)
            Case Else
                戻るクリック左(4)
        End Select

    End Sub

    ''' <summary>
    ''' The small buttons map onto slots 1 to 4 exactly as the large buttons do.
    ''' </summary>
    Private Sub TSB戻る小1_MouseDown(sender As Object, e As MouseEventArgs) Handles TSB戻る小1.MouseDown

        Select Case e.Button
            Case MouseButtons.Right
                戻るクリック右(1)
            Case Else
                戻るクリック左(1)
        End Select

    End Sub

    Private Sub TSB戻る小2_MouseDown(sender As Object, e As MouseEventArgs) Handles TSB戻る小2.MouseDown

        Select Case e.Button
            Case MouseButtons.Right
                戻るクリック右(2)
            Case Else
                戻るクリック左(2)
        End Select

    End Sub

    Private Sub TSB戻る小3_MouseDown(sender As Object, e As MouseEventArgs) Handles TSB戻る小3.MouseDown

        Select Case e.Button
            Case MouseButtons.Right
                戻るクリック右(3)
            Case Else
                戻るクリック左(3)
        End Select

    End Sub

    Private Sub TSB戻る小4_MouseDown(sender As Object, e As MouseEventArgs) Handles TSB戻る小4.MouseDown

        Select Case e.Button
            Case MouseButtons.Right
                戻るクリック右(4)
            Case Else
                戻るクリック左(4)
        End Select

    End Sub

    ''' <summary>
    ''' Empties one bookmark slot. Slots 1 and 2 are cleared in the settings and slots 3 and 4 in
    ''' the module fields; a number outside 1 to 4 changes nothing, but the buttons are still
    ''' refreshed.
    ''' </summary>
    Public Sub 戻るクリック右(ByVal 番号 As Integer)

        Dim アドレス文字 As String = ""

        Select Case 番号

            Case 1

                設定.Default.戻るアドレス1 = ""

            Case 2

                設定.Default.戻るアドレス2 = ""


            Case 3

                モジュ_戻るアドレス3 = ""

            Case 4

                モジュ_戻るアドレス4 = ""

        End Select

        表示更新メニューボタン更新()


    End Sub

    ''' <summary>
    ''' Left click on a slot. Example: slot 2 is empty and the current folder is C:\A, so slot 2 is
    ''' set to C:\A and nothing else happens. Later, with C:\B open, the same click finds C:\A still
    ''' present and different from the current folder, so it becomes current and is loaded. If C:\A
    ''' had been deleted, the slot would be emptied instead.
    ''' </summary>
    Public Sub 戻るクリック左(ByVal 番号 As Integer)


        Dim アドレス文字 As String = ""

        Select Case 番号

            Case 1

                アドレス文字 = 設定.Default.戻るアドレス1

            Case 2

                アドレス文字 = 設定.Default.戻るアドレス2


            Case 3

                アドレス文字 = モジュ_戻るアドレス3

            Case 4

                アドレス文字 = モジュ_戻るアドレス4

        End Select


        ' An empty slot acts as "remember here": the current folder is stored, the buttons are
        ' redrawn and no navigation happens.
        If アドレス文字 = "" Then
            Select Case 番号

                Case 1

                    設定.Default.戻るアドレス1 = 設定.Default.dir現在

                Case 2

                    設定.Default.戻るアドレス2 = 設定.Default.dir現在

                Case 3

                    モジュ_戻るアドレス3 = 設定.Default.dir現在

                Case 4

                    モジュ_戻るアドレス4 = 設定.Default.dir現在

            End Select
            表示更新メニューボタン更新()

            Exit Sub


        End If

        ' A bookmark whose folder no longer exists is cleared rather than followed, so a stale
        ' slot shows as unregistered again.
        If 判定_フォルダは存在します(アドレス文字) = False Then

            Select Case 番号

                Case 1

                    設定.Default.戻るアドレス1 = ""

                Case 2

                    設定.Default.戻るアドレス2 = ""

                Case 3

                    モジュ_戻るアドレス3 = ""

                Case 4

                    モジュ_戻るアドレス4 = ""

            End Select
            表示更新メニューボタン更新()

            Exit Sub
        End If

        ' When the bookmarked folder is already the current one, the user only gets a message and
        ' no reload happens.
        If 判定フォルダパス比較(設定.Default.dir現在, アドレス文字) = True Then
            MsgBox(アドレス文字 & vbCrLf & 設定.Default.dir現在 & vbCrLf & "現在のフォルダと指定フォルダは同じアドレスです" & vbCrLf & "既にフォルダは開かれています")

            Exit Sub

        End If

        設定.Default.dir現在 = アドレス文字
        ' Loading happens only after dir現在 has been updated, so PictLoad and later code see the
        ' bookmarked folder as current.
        PictLoad(設定.Default.dir現在)
        Exit Sub


    End Sub


    ''' <summary>
    ''' Redraws the large and small buttons for one slot. A filled slot gets its own flag image
    ''' (red, blue, yellow or green resources for slots 1 to 4), the large button shows the folder
    ''' name and the small one its first character, with the full path as tooltip. An empty slot
    ''' gets the white flag and 未登録.
    ''' </summary>
    Public Sub 戻るポイント更新(ByVal 番号 As Integer)

        Dim アドレス文字 As String = ""

        Select Case 番号

            Case 1

                アドレス文字 = 設定.Default.戻るアドレス1

            Case 2

                アドレス文字 = 設定.Default.戻るアドレス2

            Case 3

                アドレス文字 = モジュ_戻るアドレス3

            Case 4

                アドレス文字 = モジュ_戻るアドレス4

        End Select


        ' The name and first character are worked out before the empty check, and are only used
        ' when the slot holds an address.
        Dim フォルダ名 = 文字列フォルダ名取得(アドレス文字)

        ' Takes one character from the left of the folder name for the narrow small button.
        Dim 一文字目 = 文字列取得左から(フォルダ名, 1, True)

        ' For an unregistered slot the small button keeps only the white flag and the tooltip
        ' explains the state.
        If アドレス文字 = "" Then

            Select Case 番号

                Case 1
                    TSB戻る大1.Image = My.Resources._2012旗大白
                    TSB戻る小1.Image = My.Resources._2012旗小白
                    TSB戻る大1.Text = "未登録"
                    TSB戻る小1.ToolTipText = "未登録"
                    TSB戻る小1.Text = ""

                Case 2
                    TSB戻る大2.Image = My.Resources._2012旗大白
                    TSB戻る小2.Image = My.Resources._2012旗小白
                    TSB戻る大2.Text = "未登録"
                    TSB戻る小2.ToolTipText = "未登録"
                    TSB戻る小2.Text = ""

                Case 3


                    TSB戻る大3.Image = My.Resources._2012旗大白
                    TSB戻る小3.Image = My.Resources._2012旗小白
                    TSB戻る大3.Text = "未登録"
                    TSB戻る小3.ToolTipText = "未登録"
                    TSB戻る小3.Text = ""

                Case 4


                    TSB戻る大4.Image = My.Resources._2012旗大白
                    TSB戻る小4.Image = My.Resources._2012旗小白
                    TSB戻る大4.Text = "未登録"
                    TSB戻る小4.ToolTipText = "未登録"
                    TSB戻る小4.Text = ""

            End Select

        Else
            Select Case 番号

                Case 1

                    TSB戻る大1.Image = My.Resources._2012旗大赤
                    TSB戻る小1.Image = My.Resources._2012旗小赤

                    TSB戻る大1.Text = フォルダ名
                    TSB戻る小1.ToolTipText = アドレス文字
                    TSB戻る小1.Text = 一文字目

                Case 2

                    TSB戻る大2.Image = My.Resources._2012旗大青
                    TSB戻る小2.Image = My.Resources._2012旗小青

                    TSB戻る大2.Text = フォルダ名
                    TSB戻る小2.ToolTipText = アドレス文字
                    TSB戻る小2.Text = 一文字目

                Case 3

                    TSB戻る大3.Image = My.Resources._2012旗大黄
                    TSB戻る小3.Image = My.Resources._2012旗小黄

                    TSB戻る大3.Text = フォルダ名
                    TSB戻る小3.ToolTipText = アドレス文字
                    TSB戻る小3.Text = 一文字目

                Case 4

                    TSB戻る大4.Image = My.Resources._2012旗大緑
                    TSB戻る小4.Image = My.Resources._2012旗小緑

                    TSB戻る大4.Text = フォルダ名
                    TSB戻る小4.ToolTipText = アドレス文字
                    TSB戻る小4.Text = 一文字目

            End Select

        End If


    End Sub

    Private Sub ここに戻る機能ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ここに戻る機能ToolStripMenuItem.Click
        コマンドプレゼン３２ここに戻るボタン()

    End Sub

    Private Sub 削除の仕組みの説明ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 削除の仕組みの説明ToolStripMenuItem.Click
        コマンドプレゼン３１削除の仕組み()

    End Sub

    ''' <summary>
    ''' This menu item and TSM左ボツ箱 open the same modal discard-box settings dialog.
    ''' </summary>
    Private Sub ボツ箱フォルダの場所の設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ボツ箱フォルダの場所の設定ToolStripMenuItem.Click
        Dim dlg As New ボツ箱設定ダイアログクラス

        dlg.ShowDialog()

    End Sub

    ''' <summary>
    ''' Goes straight to the bulk delete dialog, without the explanation and Yes/No prompt that
    ''' コマンドプレゼン８一括削除 shows first.
    ''' </summary>
    Private Sub ボツ箱フォルダの一括削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ボツ箱フォルダの一括削除ToolStripMenuItem.Click




        呼び出しコマンド設定ファイルフォルダ一括削除()

    End Sub

    Private Sub クイック仕分けボタンを使うToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles クイック仕分けボタンを使うToolStripMenuItem.Click
        コマンドプレゼン３１クイック機能()

    End Sub

    ''' <summary>
    ''' Opens the saving-format manual page in the desktop's default handler through 標準.デスクトップで開く.
    ''' </summary>
    Private Sub コメント保存形式の説明ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コメント保存形式の説明ToolStripMenuItem.Click

        Const URL保存形式の記述 As String = "http://manual.example/MNL/PXP003042.htm"
        標準.デスクトップで開く(URL保存形式の記述)

    End Sub
    Private Sub すべて選択ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles すべて選択ToolStripMenuItem1.Click

        コマンド全て選択()

    End Sub
    ''' <summary>
    ''' Permanently empties the discard box for the folder that is currently open.
    ''' </summary>
    Public Sub コマンドボツ箱削除の呼び出し()
        ボツ箱完全消去_実行(設定.Default.dir現在)

    End Sub

    ''' <summary>
    ''' This item and ToolStripMenuItem2 both open the tamper-protection dialog.
    ''' </summary>
    Private Sub 電子納品改ざん防止機能ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 電子納品改ざん防止機能ToolStripMenuItem.Click

        呼び出しコマンド改ざん防止ダイアログ()


    End Sub

    Private Sub TSB左下写真_Click(sender As Object, e As EventArgs) Handles TSB左下写真.Click

    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        呼び出しコマンド改ざん防止ダイアログ()

    End Sub

    Private Sub 印刷出力ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 印刷出力ToolStripMenuItem.Click
        コマンドプレゼン７印刷()

    End Sub


    Private Sub 月単位でフォルダをまとめるToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 月単位でフォルダをまとめるToolStripMenuItem.Click

        コマンド便利ツール_フォルダ月単位でまとめる()


    End Sub

    ''' <summary>
    ''' Toggles the lower-right settings panel and swaps the button icon to match its new
    ''' visibility.
    ''' </summary>
    Private Sub ToolStripButton5_Click_1(sender As Object, e As EventArgs) Handles TSB右下ばつ.Click
        P右下設定.Visible = Not P右下設定.Visible

        Select Case P右下設定.Visible

            Case True
                TSB右下ばつ.Image = My.Resources._2012ヘルプバー呼出
            Case False
                TSB右下ばつ.Image = My.Resources._2012たたむ２小

        End Select


    End Sub

    Private Sub 削除ボツ箱の設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM左ボツ箱.Click

        Dim dlg As New ボツ箱設定ダイアログクラス

        dlg.ShowDialog()


    End Sub

    ''' <summary>
    ''' Each of these handlers serves both a context-menu button and a left-pane menu item, for copy
    ''' targets 1 and 2 respectively.
    ''' </summary>
    Private Sub 取込先フォルダを変更するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CMSBTNコピ１.Click, TSM左コピー先１.Click
        コピー１選択_登録()
    End Sub

    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles CMSBTNコピ２.Click, TSM左コピー先2.Click


        コピー２選択_登録()
    End Sub

    Private Sub 余白写真ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 余白写真ToolStripMenuItem.Click
        余白写真挿入()

    End Sub

    ''' <summary>
    ''' Both registration menu items call the same 標準.コマンド余白写真登録 routine.
    ''' </summary>
    Private Sub オリジナル写真の登録ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles オリジナル写真の登録ToolStripMenuItem.Click
        標準.コマンド余白写真登録()

    End Sub

    Private Sub オリジナル予約写真の登録ToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles オリジナル予約写真の登録ToolStripMenuItem.Click
        標準.コマンド余白写真登録()

    End Sub

    Private Sub 余白写真を挿入するToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 余白写真を挿入するToolStripMenuItem.Click

        標準.コマンド説明余白写真のこと()

    End Sub

    ''' <summary>
    ''' Resets every MINIPICT drag-and-drop flag each time the album tree menu opens, so commands
    ''' picked from it start with those flags cleared.
    ''' </summary>
    Private Sub CMS3_Opening(sender As Object, e As CancelEventArgs) Handles CMSアルツリー.Opening


        MINIPICTのドラッグドロップ関係のフラグ全部初期化()

    End Sub

    Private Sub CMSアル_新規フォルダBTN_Click(sender As Object, e As EventArgs) Handles CMSアル_新規フォルダBTN.Click
        ' The new folder is created in the right-clicked album tree node's folder, not under the
        ' current folder.
        Dim 現在URL = 右クリックのフォルダパス()

        複数フォルダ新規作成ダイアログ呼び出し(現在URL)

    End Sub

    Private Sub エクセル保存の説明ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles エクセル保存の説明ToolStripMenuItem.Click


        コマンドプレゼン７エクセル保存()


    End Sub

    Private Sub エクセル書式の編集ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles エクセル書式の編集ToolStripMenuItem.Click
        コマンドプレゼン７エクセルひな形編集()
    End Sub

    ''' <summary>
    ''' Bound to two menu items; both open the cover form.
    ''' </summary>
    Private Sub 写真帳の表紙を表示するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 写真帳の表紙を表示するToolStripMenuItem.Click, 表紙ToolStripMenuItem.Click
        呼出コマンド表紙フォーム呼出()

    End Sub


    ''' <summary>
    ''' Only explains that ordinary folders cannot be made into a photo book including subfolders;
    ''' nothing is created.
    ''' </summary>
    Public Sub コマンドプレゼン０サブフォルダを写真帳()


        MsgBox(vbCrLf & "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & "　サブフォルダは写真帳にできません　　" &
      vbCrLf & "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
      vbCrLf & "一般のフォルダはサブフォルダを含んだ写真帳にできません。" & vbCrLf &
      vbCrLf & "サブフォルダを含めて写真帳にするには" & vbCrLf & "アルバム機能ならサブフォルダも写真帳にできます。" & vbCrLf)


        Exit Sub


    End Sub

    Private Sub サブフォルダを含めて写真帳にするToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles サブフォルダを含めて写真帳にするToolStripMenuItem.Click

        コマンドプレゼン０サブフォルダを写真帳()

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then groups the folders under copy target 1 by month. When at least
    ''' one folder was created, that target becomes the current folder and the thumbnails, tree and
    ''' view are refreshed.
    ''' </summary>
    Public Sub コマンド月でまとめるコピー先１()

        Dim メッそ = MsgBox(vbCrLf & "フォルダを月ごとにまとめますか？" & vbCrLf & vbCrLf & vbCrLf & "－－－－－－－－－－－－－－－－－－" & vbCrLf & "　　カレンダーフォルダを整理します　　　　" &
                            vbCrLf & "－－－－－－－－－－－－－－－－－－" & vbCrLf & "フォルダが増えすぎたときに、月ごとにフォルダをまとめるボタンです" & vbCrLf & vbCrLf, MsgBoxStyle.YesNo)

        ' Any answer other than Yes, including closing the box, cancels before anything is
        ' changed.
        If メッそ <> MsgBoxResult.Yes Then

            Exit Sub

        End If

        ' The returned count of created folders decides success; for example, 3 leads to the
        ' reload and the message "3個のフォルダを月毎にまとめました".
        Dim 合計作成数 = コマンドフォルダまとめる月単位(設定.Default.コピー先フォルダパス１)

        ' A count of zero or less leaves the current folder unchanged and only reports failure.
        If 合計作成数 > 0 Then

            設定.Default.dir現在 = 設定.Default.コピー先フォルダパス１

            'ミニピクト（サムネイルリスト）表示
            PictLoad(設定.Default.dir現在)

            ' The folder tree is refreshed as well, because the month folders created by the
            ' grouping must appear in it.
            TV更新()

            最新の情報に更新()


            MsgBox(合計作成数 & "個のフォルダを月毎にまとめました")

        Else


            MsgBox("フォルダを月毎にまとめられませんでした")

            Exit Sub

        End If

    End Sub
    ''' <summary>
    ''' Menu entry for grouping copy target 1 by month.
    ''' </summary>
    Private Sub ToolStripMenuItem21_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem21.Click
        コマンド月でまとめるコピー先１()

    End Sub

End Class
