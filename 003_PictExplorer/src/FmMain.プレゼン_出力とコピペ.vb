Option Explicit On
Imports System.IO
Imports System.Runtime.InteropServices

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

#Region "FmMainTile"

#End Region

#Region "#P────プレゼン系────"
    ''' <summary>
    ''' Each コマンドプレゼン routine here follows one pattern. One or two modal message boxes explain a
    ''' feature, then a new 説明PDF表示クラス opens the matching help PDF. These routines pass False, while
    ''' the help menu items that open a PDF directly pass True.
    ''' </summary>
    Public Sub コマンドプレゼン５サイズ縮小()
        MsgBox(
               "●写真のサイズを縮小して、ファイルサイズを小さくできます" & vbCrLf & vbCrLf &
               "－－－－－－－－－－" & vbCrLf &
               "　　使い方　　　　" & vbCrLf &
               "－－－－－－－－－－" & vbCrLf & vbCrLf &
               "・縮小したい画像を選択して右クリックメニューから" & vbCrLf &
               "「写真のデータサイズを縮小」を実行してください" & vbCrLf)
        ' The PDF opens only after the message box is closed, because MsgBox blocks until the user
        ' dismisses it.
        Dim hlp As New 説明PDF表示クラス
        hlp.プレゼン５画像編集を表示する(False)

    End Sub

    ''' <summary>
    ''' This menu item leads only to an explanation. The routine it calls changes no colour.
    ''' </summary>
    Private Sub 文字に着色するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 文字に着色するToolStripMenuItem.Click

        コマンドプレゼン４文字着色()

    End Sub
    Public Sub コマンドプレゼン４文字着色()
        MsgBox(
    "文字色は変更できません" & vbCrLf & vbCrLf &
        "－－－－－－－－－－－－－－－－" & vbCrLf &
        "　　　文字の着色方法　　　　" & vbCrLf &
        "－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
        "●コメント欄の文字色は変更できません" & vbCrLf & vbCrLf &
        "●オートシェイプの文字色は変更できます" & vbCrLf)

        Dim hlp As New 説明PDF表示クラス
        hlp.プレゼン４文字入れを表示する(False)
    End Sub
    Public Sub コマンドプレゼン４文字サイズ()
        MsgBox(
    vbCrLf &
        "－－－－－－－－－－－－－－－－" & vbCrLf &
        "　　　文字サイズの変更　　　　" & vbCrLf &
        "－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
        "●文字全体のサイズはフォントの設定で変更できます" & vbCrLf & vbCrLf &
        "●個別の写真の文字サイズの設定は" & vbCrLf &
        "　2021年１月現在できません" & vbCrLf &
        "　現在実装中です" & vbCrLf)

        ' Text size and text colour share the 文字入れ PDF, so both text topics lead to the same
        ' document.
        Dim hlp As New 説明PDF表示クラス
        hlp.プレゼン４文字入れを表示する(False)
    End Sub

    Public Sub コマンドプレゼン６ページレイアウト()
        MsgBox(
    vbCrLf &
        "－－－－－－－－－－－－－－－－" & vbCrLf &
        "　ページレイアウト・書式　　　　" & vbCrLf &
        "－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
        "●コメント欄の行数を設定できます" & vbCrLf & vbCrLf &
        "●幅や高さの設定はできません" & vbCrLf & vbCrLf &
        "●「画面上の見た目」の幅は調整できます" & vbCrLf & vbCrLf &
        "●印刷時のフォントは設定できます" & vbCrLf)

        ' Opening the layout dialog is optional. The help PDF below opens whichever button is
        ' pressed.
        If MsgBox("ページレイアウトを開きますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            標準.呼出コマンドページレイアウト設定ダイアログ()

        End If

        Dim hlp As New 説明PDF表示クラス
        hlp.ページレイアウト書式を表示()
    End Sub
    Private Sub 文字データの保存方式ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 文字データの保存方式ToolStripMenuItem.Click
        コマンドプレゼン６ページレイアウト()


    End Sub

    ''' <summary>
    ''' Opens the page-layout dialog directly, without the explanation that コマンドプレゼン６ページレイアウト shows
    ''' first.
    ''' </summary>
    Private Sub ToolStripMenuItem36_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem36.Click
        標準.呼出コマンドページレイアウト設定ダイアログ()

    End Sub

    Private Sub フォルダの並べ替えToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles フォルダの並べ替えToolStripMenuItem.Click
        コマンドプレゼン６フォルダ並べ替え()


    End Sub

    ''' <summary>
    ''' The Handles clause wires this to 取り込みToolStripMenuItem, so that item starts the album
    ''' walkthrough whatever the method's name says.
    ''' </summary>
    Private Sub 複数の写真帳をまとめて扱うToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 取り込みToolStripMenuItem.Click
        コマンドプレゼン２アルバムを作る()

    End Sub
    ''' <summary>
    ''' Unlike most presentation routines, this one opens no PDF. It only explains that sorting is
    ''' limited to folders registered in an album.
    ''' </summary>
    Public Sub コマンドプレゼン６フォルダ並べ替え()
        MsgBox(
    "「アルバムに登録しているフォルダ」は並べ替えできます" & vbCrLf &
        "※普通のフォルダは並べ替えできません" & vbCrLf & vbCrLf &
        "－－－－－－－－－－－－－－－－" & vbCrLf &
        "　　　　フォルダの並べ替え方法　　　　" & vbCrLf &
        "－－－－－－－－－－－－－－－－" & vbCrLf &
        "●アルバムツリーを表示して" & vbCrLf &
        "ツリーの右クリックメニューから並べ替えできます" & vbCrLf)

    End Sub

    Public Sub コマンド便利ツール_フォルダ月単位でまとめる()

        ' Any answer other than Yes returns at once, so no folder is touched without confirmation.
        If MsgBox("フォルダを月ごとにまとめますか？" & vbCrLf & vbCrLf &
                  "－－－－－－－－－－－－－－－－－－" & vbCrLf &
                  "　　フォルダを月ごとにまとめる　　　　" & vbCrLf &
                  "－－－－－－－－－－－－－－－－－－" & vbCrLf &
                  "フォルダが多くなったとき、月ごとにフォルダをまとめるボタンです" & vbCrLf & vbCrLf, MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        ' 標準.コマンドフォルダまとめる月単位 works on the configured folder コピー先フォルダパス２ and returns how many
        ' folders it grouped. Only a positive count leads to navigation and a reload.
        Dim cnt As Integer = 標準.コマンドフォルダまとめる月単位(設定.Default.コピー先フォルダパス２)
        If cnt > 0 Then
            設定.Default.dir現在 = 設定.Default.コピー先フォルダパス２
            PictLoad(設定.Default.dir現在)
            TV更新()
            最新の情報に更新()

            MsgBox(cnt & "個のフォルダを月毎にまとめました")
        Else
            MsgBox("フォルダを月毎にまとめられませんでした")

        End If

    End Sub


    ''' <summary>
    ''' The two boxes appear one after the other. Printing, web-page saving, PDF saving and Excel
    ''' saving all end at the same プレゼン６印刷データ化 PDF.
    ''' </summary>
    Public Sub コマンドプレゼン７印刷()
        MsgBox(
    "各画面からいろんな帳票を印刷できます" & vbCrLf & vbCrLf &
        "－－－－－－－－－－" & vbCrLf &
        "　　印刷できるもの　　　　" & vbCrLf &
        "－－－－－－－－－－" & vbCrLf & vbCrLf &
        "●拡大写真　（拡大印刷）" & vbCrLf &
        "●カタログ　（写真を並べて印刷）" & vbCrLf &
        "●写真帳形式" & vbCrLf &
        "●表紙" & vbCrLf)
        MsgBox(
    "－－－－－－－－－－" & vbCrLf &
        "　　　ヒント　　　　" & vbCrLf &
        "－－－－－－－－－－" & vbCrLf &
        "●Microsoft Print to PDFと連携してPDF化して、" & vbCrLf &
        "　印刷プレビューできるようになりました" & vbCrLf &
        "●印刷スプールを改善して、印刷動作が改善しました" & vbCrLf)

        Dim hlp As New 説明PDF表示クラス
        hlp.プレゼン６印刷データ化を表示する(False)
    End Sub

    Public Sub コマンドプレゼン７ホームページ保存()
        MsgBox(
    "写真帳をホームページ形式で保存できます" & vbCrLf & vbCrLf &
        "－－－－－－－－－－" & vbCrLf &
        "ホームページ形式とは　　　　" & vbCrLf &
        "－－－－－－－－－－" & vbCrLf & vbCrLf &
        "●特定のソフトがなくても、ホームページのように写真を閲覧できます" & vbCrLf &
        "●データの取り扱いがわかりやすく、最も評判の良い保存形式です" & vbCrLf)

        Dim hlp As New 説明PDF表示クラス
        hlp.プレゼン６印刷データ化を表示する(False)

    End Sub
    Public Sub コマンドプレゼン７PDF保存()
        MsgBox(
    "写真帳をPDF形式で保存できます" & vbCrLf &
        "－－－－－－－－－－－－－－－" & vbCrLf &
        "　　２つの形式があります　　" & vbCrLf &
        "－－－－－－－－－－－－－－－" & vbCrLf &
        "●各画面の「データ化」メニューからPDF化する方法" & vbCrLf &
        "●各画面の「印刷」ボタンから仮想プリンタでPDF化する方法" & vbCrLf)
        MsgBox(
    "－－－－－－－－－－－－－－－" & vbCrLf &
        "　　　　　　ヒント　　" & vbCrLf &
        "－－－－－－－－－－－－－－－" & vbCrLf &
        "●仮想プリンタ　Microsoft Print to PDF を使うプレビューを実装しました" & vbCrLf &
        "●今後、PDF化してからの印刷を推奨します" & vbCrLf)

        Dim hlp As New 説明PDF表示クラス
        hlp.プレゼン６印刷データ化を表示する(False)
    End Sub
    Public Sub コマンドプレゼン７エクセル保存()

        MsgBox(
    "エクセル保存には2つの形式があります" & vbCrLf & "－－－－－－－－－－" & vbCrLf &
        "　　説明　　" & vbCrLf &
        "－－－－－－－－－－" & vbCrLf & vbCrLf &
        "【従来方式】　動作環境により正常動作しないことがあります" & vbCrLf &
        "【新方式β版】　テスト版ですが推奨です" & vbCrLf)
        MsgBox(
    "－－－－－－－－－－" & vbCrLf &
        "　　ヒント　　" & vbCrLf &
        "－－－－－－－－－－" & vbCrLf & vbCrLf &
        "●エクセルのひな形ファイルは編集できます" & vbCrLf &
        "●ひな形編集は自己解決できる方のみご利用ください" & vbCrLf)

        Dim hlp As New 説明PDF表示クラス
        hlp.プレゼン６印刷データ化を表示する(False)
    End Sub

    ''' <summary>
    ''' Forwards straight to the template editor form, with no explanation first.
    ''' </summary>
    Public Sub コマンドプレゼン７エクセルひな形編集()
        標準.呼出コマンドエクセルひな形フォーム()
    End Sub


    Private Sub ファイルの仕組みToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ファイルの仕組みToolStripMenuItem.Click
        コマンドプレゼン８ファイルの仕組み()

    End Sub

    Public Sub コマンドプレゼン８ファイルの仕組み()
        MsgBox(
    "－－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
        "　　工事写真エクスプローラのデータの仕組み　　" & vbCrLf &
        "－－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
        "●工事写真エクスプローラのデータの仕組みをPDFにまとめました" & vbCrLf)

        Dim hlp As New 説明PDF表示クラス
        ' The routine numbered ８ opens the PDF method numbered ７.
        hlp.プレゼン７ファイルの仕組み表示(False)
    End Sub

    ''' <summary>
    ''' The drop button stays pink while the explanations are open. It is switched to yellow
    ''' afterward, so it stays marked when the user returns to the form.
    ''' </summary>
    Public Sub コマンドプレゼン２写真帳()
        メインバーのBTN２写真帳ドロップ.BackColor = Color.HotPink
        MsgBox(
    "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
        "　　写真帳とは？　　" & vbCrLf &
        "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
        "●　「フォルダの写真」　＝　「工事写真帳」　です" & vbCrLf & vbCrLf &
        "●　フォルダの写真をそのまま工事写真にします" & vbCrLf)
        MsgBox(
    "画面上の「写真帳にする」ボタン" & vbCrLf &
        "を押してください")
        Dim hlp As New 説明PDF表示クラス
        hlp.プレゼン２写真帳にするを表示する(False)
        メインバーのBTN２写真帳ドロップ.BackColor = Color.Yellow

    End Sub

    ''' <summary>
    ''' Switches TC1 to tab index 2 and refreshes the tree, so the album tree the message describes
    ''' is on screen. EV1 is pink only while the walkthrough runs and returns to the window colour
    ''' at the end. The new-album button is left yellow as the next thing to press.
    ''' </summary>
    Public Sub コマンドプレゼン２アルバムを作る()
        TC1.SelectedIndex = 2
        TV更新()
        EV1.BackColor = Color.HotPink
        BTN左ツール新規アルバム.BackColor = Color.Yellow


        MsgBox(
    "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
        "　　アルバム機能とは？　　" & vbCrLf &
        "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
        "●複数の写真帳（フォルダ）を" & vbCrLf &
        "　１つの写真アルバムとして扱えます" & vbCrLf)
        MsgBox(
    "画面左のピンクがアルバムツリーです" & vbCrLf & vbCrLf &
        "画面左上の黄色い" & vbCrLf &
        "「新規アルバム」ボタンを押してください", MsgBoxStyle.OkOnly)

        Dim hlp As New 説明PDF表示クラス
        hlp.プレゼン２写真帳にするを表示する(False)
        EV1.BackColor = SystemColors.Window

    End Sub

    Private Sub フォルダの一覧をテキストファイルに保存ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        MsgBox("実装中")
        Exit Sub
    End Sub


    ''' <summary>
    ''' Explanation only: two boxes in sequence and no PDF.
    ''' </summary>
    Public Sub コマンドプレゼン４コピペ()
        MsgBox(
            "コピー貼付け機能は" & vbCrLf &
    "●ファイルのコピー" & vbCrLf &
    "●クリップボードに画像コピー" & vbCrLf &
    "●図形描画のコピー貼付け" & vbCrLf &
    "などがありますが、それぞれ右クリックから実行できます")
        MsgBox(
    "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
        "　　コピー～貼付け　の使えるところ　　" & vbCrLf &
        "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
        "●フォルダ画面でのファイルのコピー～貼付け" & vbCrLf &
        "●フォルダ画面での写真の文字データのコピー貼付け" & vbCrLf &
        "●写真拡大画面で、画像データのクリップボードへのコピー" & vbCrLf &
        "●クリップボードに画像コピー" & vbCrLf &
        "●写真拡大画面でオートシェイプのコピー貼付け" & vbCrLf)
    End Sub


    Private Sub ToolStripMenuItem37_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem37.Click
        コマンドプレゼン８ファイルの仕組み()

    End Sub
    Private Sub ToolStripMenuItem31_Click(sender As Object, e As EventArgs)
        コピペコマンドコピータイトル()

    End Sub

    Private Sub ToolStripMenuItem22_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem22.Click
        コピペコマンド貼付タイトル()

    End Sub

    Private Sub ToolStripMenuItem32_Click(sender As Object, e As EventArgs)
        コピペコマンドコピーコメント()

    End Sub


    Private Sub ToolStripMenuItem33_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem33.Click
        コピペコマンド貼付コメント()

    End Sub

    ''' <summary>
    ''' Copies one field of the single selected photo into a shared buffer in モジュール宣言用: True copies
    ''' the title (ttl) and False the comment (cmt). The selection is read as bare file names of
    ''' selected JPGs of any flag colour. Any count other than exactly one, including none, shows a
    ''' message and stores nothing, so the previous buffer survives.
    ''' </summary>
    Public Sub コピペコマンド_クリップボード文字列セット(タイトルです As Boolean)
        Dim lst As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.F名, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て)
        If lst.Count <> 1 Then
            MsgBox("写真を一つだけ選択してから実行してください")
            Exit Sub
        End If
        Dim intext As Integer = 0
        Dim fn As String = lst(0)
        ' The list holds bare names, so the full path is rebuilt from 設定.Default.dir現在. The photo
        ' is therefore looked up in the current folder.
        Dim fullpath As String = IO.Path.Combine(設定.Default.dir現在, fn)
        Dim FIL As New ファイルプロパティクラス(fullpath)
        If タイトルです = True Then
            モジュール宣言用.モジュ_コピペ文字列タイトル = FIL.ttl
            ' The label is set before the empty check, so it shows the real empty text while the
            ' buffer gets the marker "空っぽ". The marker lets paste tell a copied empty field (clear
            ' the target) apart from "", which means nothing was ever copied (refuse to paste).
            Lbタイトルコピペ文字列.Text = モジュール宣言用.モジュ_コピペ文字列タイトル
            If モジュール宣言用.モジュ_コピペ文字列タイトル = "" Then
                モジュール宣言用.モジュ_コピペ文字列タイトル = "空っぽ"
            End If
        Else
            モジュール宣言用.モジュ_コピペ文字列コメント = FIL.cmt
            LBコメントコピペ文字列.Text = モジュール宣言用.モジュ_コピペ文字列コメント

            If モジュール宣言用.モジュ_コピペ文字列コメント = "" Then
                モジュール宣言用.モジュ_コピペ文字列コメント = "空っぽ"
            End If
        End If
        ' Tints SCコピペ khaki once a copy has been taken. Me.Refresh repaints at once instead of
        ' waiting for the message loop.
        SCコピペ.BackColor = Color.Khaki
        FIL = Nothing
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Copies the title, then the comment. Each call makes its own selection check, so a wrong
    ''' selection shows the warning twice.
    ''' </summary>
    Public Sub コピペコマンドコピー両方()
        コピペコマンド_クリップボード文字列セット(True)
        コピペコマンド_クリップボード文字列セット(False)
    End Sub
    Public Sub コピペコマンドコピータイトル()
        コピペコマンド_クリップボード文字列セット(True)
    End Sub
    Public Sub コピペコマンドコピーコメント()
        コピペコマンド_クリップボード文字列セット(False)
    End Sub
    ''' <summary>
    ''' Writes the buffered title or comment into every selected photo. It does not check
    ''' 設定ファイルを生成しない itself; the public paste routines do that before calling it.
    ''' </summary>
    Public Sub コピペコマンド_値貼付け(タイトルです As Boolean)
        Dim fz As Boolean = True
        Console.WriteLine("コピペコマンド_値貼付け")
        Dim strClipbord As String = ""
        If タイトルです = True Then
            strClipbord = モジュール宣言用.モジュ_コピペ文字列タイトル
        Else
            strClipbord = モジュール宣言用.モジュ_コピペ文字列コメント
        End If


        ' An empty buffer means nothing was copied and ends the call here. The "空っぽ" marker is
        ' turned back into "", so the loop writes an empty value.
        If strClipbord = "" Then
            MsgBox("貼り付けるクリップボードが空です")
            Exit Sub
        ElseIf strClipbord = "空っぽ" Then
            '空っぽにする必要がある
            strClipbord = ""

        End If

        '選択写真を取得
        Dim lst As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.F名, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て)
        ' The selection is read after the buffer check, so an empty buffer reports before a
        ' missing selection does.
        If lst.Count < 1 Then
            MsgBox("写真が選択されていません")

            Exit Sub
        Else
            無効化()
            モジュール宣言用.モジュール宣言用_処理中断 = False

            プログレスバー.Maximum = lst.Count + 1
            プログレスバー.Minimum = 0
            プログレスバー.Visible = True
            ' The progress bar's Maximum is the count plus one while Value counts 1 up to the
            ' count. With three photos, Maximum is 4 and Value reaches 3 before the bar is hidden.
            Dim intProgBar As Integer = 0

            For Each fn As String In lst
                intProgBar += 1
                プログレスバー.Value = intProgBar
                ' The abort flag is cleared before the loop and checked before each file. An abort
                ' keeps the files already written and skips the rest. Exit For still reaches the
                ' code that hides the bar and calls 有効化, so the controls come back either way.
                If モジュール宣言用.モジュール宣言用_処理中断 = True Then
                    Exit For
                End If
                Dim fullpath As String = IO.Path.Combine(設定.Default.dir現在, fn)
                Dim fil As New ファイルプロパティクラス(fullpath)

                ' Case fz compares タイトルです with fz, which is set to True above. The first branch
                ' therefore handles the title and Case Else the comment.
                Select Case タイトルです
                    Case fz
                        ' In overwrite mode the field is replaced. In append mode, toggled through
                        ' Chコピペ上書き, the buffer is added on a new line unless the field is empty.
                        ' Example: existing "A" with buffer "B" gives "A" & vbCrLf & "B"; an
                        ' existing "" gives "B".
                        If モジュール宣言用.モジュ_コピペ追記する = False Then
                            fil.ttl = strClipbord
                        Else
                            If fil.ttl = "" Then
                                fil.ttl = strClipbord
                            Else
                                fil.ttl = fil.ttl & vbCrLf & strClipbord

                            End If
                        End If

                    Case Else
                        If モジュール宣言用.モジュ_コピペ追記する = False Then
                            fil.cmt = strClipbord
                        Else
                            If fil.cmt = "" Then
                                fil.cmt = strClipbord
                            Else
                                fil.cmt = fil.cmt & vbCrLf & strClipbord

                            End If
                        End If

                End Select

                ' The change is saved through メモ保存 before the tile is updated from the same path,
                ' so the thumbnail update comes after the save.
                fil.メモ保存("")
                fil = Nothing
                Me.Refresh()
                プラ_メインタイルズ.サムネイル_指定タイルの情報更新(fullpath)
            Next
            プログレスバー.Visible = False
            有効化()
            プラ_メインタイルズ.選択ファイルを再選択(lst)

        End If

    End Sub
    ''' <summary>
    ''' Pastes the comment first, then the title, each as a full pass over the selection with its
    ''' own progress bar. A buffer of "" is skipped, while "空っぽ" still runs and clears that field.
    ''' If both buffers are "", only a message appears.
    ''' </summary>
    Public Sub コピペコマンド貼付両方()
        ' The 設定ファイルを生成しない check comes first, so with that setting nothing is read or written.
        If 設定.Default.設定ファイルを生成しない = True Then
            保存できないメッセージ()
            Exit Sub
        End If
        Dim lst As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.F名, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て)

        ' This check repeats the one in 値貼付け, so an empty selection gets one message here rather
        ' than one per field.
        If lst.Count < 1 Then
            MsgBox("写真が選択されていません")
            Exit Sub
        End If
        If モジュール宣言用.モジュ_コピペ文字列タイトル = "" And モジュール宣言用.モジュ_コピペ文字列コメント = "" Then
            MsgBox("文字コピーのクリップボードが空です")

        Else
            If モジュール宣言用.モジュ_コピペ文字列コメント <> "" Then

                コピペコマンド_値貼付け(False)
            End If
            If モジュール宣言用.モジュ_コピペ文字列タイトル <> "" Then
                コピペコマンド_値貼付け(True)

            End If

        End If

    End Sub
    Public Sub コピペコマンド貼付タイトル()
        If 設定.Default.設定ファイルを生成しない = True Then
            保存できないメッセージ()
            Exit Sub
        End If
        コピペコマンド_値貼付け(True)

    End Sub

    Public Sub コピペコマンド貼付コメント()
        If 設定.Default.設定ファイルを生成しない = True Then
            保存できないメッセージ()
            Exit Sub
        End If
        コピペコマンド_値貼付け(False)

    End Sub
    Private Sub ToolStripMenuItem13_Click_1(sender As Object, e As EventArgs)
        MsgBox(
            "コピペ機能はショートカットキーの使用がおすすめです" & vbCrLf &
            "コントロールキーを押しながら、" & vbCrLf &
            "Ctrl＋「E」タイトル欄コピー" & vbCrLf &
            "Ctrl＋「R」タイトル欄貼付け" & vbCrLf &
            "Ctrl＋「D」コメント欄コピー" & vbCrLf &
            "Ctrl＋「F」コメント欄貼付け" & vbCrLf &
            "を押してください")

    End Sub

    ''' <summary>
    ''' Each mouse press flips the shared append flag that 値貼付け reads, then 表示更新メニューボタン更新 runs. That
    ''' flag, not the control's own state, decides between overwrite and append.
    ''' </summary>
    Private Sub Chコピペ上書き_MouseDown(sender As Object, e As MouseEventArgs) Handles Chコピペ上書き.MouseDown
        モジュール宣言用.モジュ_コピペ追記する = Not モジュール宣言用.モジュ_コピペ追記する
        表示更新メニューボタン更新()

    End Sub

#End Region


    Private Sub ライセンスキーを入力して広告を消すToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ライセンスキーを入力して広告を消すToolStripMenuItem.Click
        コマンドプレゼン０広告消す方法()
    End Sub

    Private Sub 写真帳のページレイアウトToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 写真帳のページレイアウトToolStripMenuItem1.Click
        呼出コマンドページレイアウト_メイン画面から()

    End Sub

    Private Sub 写真帳のフォント設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 写真帳のフォント設定ToolStripMenuItem.Click
        呼出コマンドページレイアウト_メイン画面から()

    End Sub

    Private Sub エクセル保存のひな形ファイル編集ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles エクセル保存のひな形ファイル編集ToolStripMenuItem.Click, エクセルのひな形ファイルToolStripMenuItem.Click
        標準.呼出コマンドエクセルひな形フォーム()

    End Sub


    Private Sub 工事写真エクスプローラが自動生成したファイルを一括で削除するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 工事写真エクスプローラが自動生成したファイルを一括で削除するToolStripMenuItem.Click, ToolStripMenuItem20.Click
        呼び出しコマンド設定ファイルフォルダ一括削除()

    End Sub

    Private Sub お気に入りフォルダを登録ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles お気に入りフォルダを登録ToolStripMenuItem.Click, BTN左ツールお気に.Click
        お気に入りに追加ボタン()

    End Sub

    Private Sub 新しいアルバムを登録ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 新しいアルバムを登録ToolStripMenuItem.Click, BTN左ツール新規アルバム.Click
        新しいアルバム作成ボタンを押した()

    End Sub

    Private Sub クイック仕分けフォルダを登録ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles クイック仕分けフォルダを登録ToolStripMenuItem.Click
        MsgBox("クイック仕分けフォルダは、" & vbCrLf & "登録したいフォルダの右クリックから登録してください")

    End Sub

    ''' <summary>
    ''' Three initialise items share this one handler and reach the same command.
    ''' </summary>
    Private Sub 設定を初期化するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 設定を初期化するToolStripMenuItem.Click, 初期化するToolStripMenuItem.Click, 設定を初期化するToolStripMenuItem1.Click
        コマンド設定初期化()

    End Sub

    Private Sub ToolStripButton9_Click_1(sender As Object, e As EventArgs) Handles 編集バーBTN１見る.Click
        写真を見る()

    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles 編集バーBTN２比べ.Click, 開くToolStripMenuItem.Click
        写真を比較()

    End Sub

    Private Sub ToolStripButton20_Click(sender As Object, e As EventArgs) Handles 編集バーBTN３束ね.Click, CMSサム_束ねる.Click, TSMフォルダを束ねる.Click
        コマンド３束ねる()

    End Sub

    Private Sub ToolStripButton3_Click_1(sender As Object, e As EventArgs) Handles 編集バーBTN４移す.Click, CMSサム_上のフォルダに移動.Click
        ひとつ上のフォルダに写真を移動()

    End Sub

    ''' <summary>
    ''' The toolbar copy button and the menu item both copy title and comment together.
    ''' </summary>
    Private Sub ToolStripButton5_Click_2(sender As Object, e As EventArgs) Handles 編集バーBTN５コピタイ.Click, 文字欄コピーToolStripMenuItem.Click
        コピペコマンドコピー両方()

    End Sub


    ''' <summary>
    ''' The four size buttons pass 1 to 4 to 写真をウインドウ幅に合わす.
    ''' </summary>
    Private Sub ToolStripButton24_Click(sender As Object, e As EventArgs) Handles サイズBTNのピッタリ小１.Click
        写真をウインドウ幅に合わす(1)
    End Sub

    Private Sub ToolStripButton25_Click(sender As Object, e As EventArgs) Handles サイズBTNのピッタリ小２.Click
        写真をウインドウ幅に合わす(2)

    End Sub

    Private Sub ToolStripButton26_Click(sender As Object, e As EventArgs) Handles サイズBTNのピッタリ小３.Click
        写真をウインドウ幅に合わす(3)

    End Sub

    Private Sub サイズBTNのピッタリ小４_Click(sender As Object, e As EventArgs) Handles サイズBTNのピッタリ小４.Click
        写真をウインドウ幅に合わす(4)
    End Sub

    Private Sub ToolStripMenuItem13_Click_2(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        余白写真挿入()
    End Sub

    Private Sub ToolStripMenuItem34_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem34.Click
        標準.コマンド余白写真登録()

    End Sub


    Private Sub 印刷時の広告を消す方法ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 印刷時の広告を消す方法ToolStripMenuItem.Click, 広告を非表示にするにはToolStripMenuItem.Click
        コマンドプレゼン０広告消す方法()

    End Sub

    Private Sub ライセンスキーの再申請ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        MsgBox("ライセンスキーの再申請はできません")
        MsgBox("ライセンスキーの申請は、購入時に「一度だけ」できます" & vbCrLf &
               "ライセンスキーの紛失やパソコンの変更時には" & vbCrLf &
            "改めて、ライセンスキーをお求めいただく必要があります。")
        If MsgBox("購入方法のホームページを表示しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim sURL As String = "https://ralremex.example/PictExpDif.htm"
            System.Diagnostics.Process.Start(sURL)
        End If


    End Sub

    Private Sub STEP１購入方法ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim sURL As String = "https://ralremex.example/PictExpDif.htm"
        System.Diagnostics.Process.Start(sURL)


    End Sub

    ''' <summary>
    ''' The menu item and toolbar button paste both fields through the same path as the single-field
    ''' paste buttons below.
    ''' </summary>
    Private Sub ToolStripButton4_Click_2(sender As Object, e As EventArgs) Handles 編集バーBTN７コピコメ.Click, 文字欄貼付けToolStripMenuItem.Click
        コピペコマンド貼付両方()

    End Sub

    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles 編集バーBTN６貼りタイ.Click
        コピペコマンド貼付タイトル()

    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles 編集バーBTN８貼りコメ.Click
        コピペコマンド貼付コメント()

    End Sub

    Private Sub ToolStripButton10_Click_2(sender As Object, e As EventArgs) Handles 編集バーBTN９一括.Click, タイトル欄一括入力ToolStripMenuItem.Click
        コメント一括呼び出し()
    End Sub

    ''' <summary>
    ''' 選択Files赤化緑化 takes a flag code. 1 is sent by the add-to-album and green items, 2 by the
    ''' exclude and red items, and 0 by the cancel and white items. Menu items and toolbar buttons
    ''' send the same code for the same colour.
    ''' </summary>
    Private Sub アルバムに追加ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        選択Files赤化緑化("", 1)

    End Sub

    Private Sub アルバムから除外ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem15.Click
        選択Files赤化緑化("", 2)

    End Sub

    Private Sub フラグを取り消すToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem16.Click
        選択Files赤化緑化("", 0)

    End Sub

    Private Sub ToolStripButton16_Click(sender As Object, e As EventArgs) Handles 編集バーBTN10色白.Click
        選択Files赤化緑化("", 0)

    End Sub

    Private Sub ToolStripButton18_Click(sender As Object, e As EventArgs) Handles 編集バーBTN11色緑.Click
        選択Files赤化緑化("", 1)

    End Sub

    Private Sub ToolStripButton17_Click_1(sender As Object, e As EventArgs) Handles 編集バーBTN12色赤.Click
        選択Files赤化緑化("", 2)

    End Sub

    Private Sub 写真のデータサイズを小さくするToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 写真のデータサイズを小さくするToolStripMenuItem.Click
        呼出コマンド画像リサイズ()
    End Sub

    Private Sub ToolStripButton15_Click(sender As Object, e As EventArgs) Handles 編集バーBTN13縮め.Click
        呼出コマンド画像リサイズ()

    End Sub

    ''' <summary>
    ''' Brightness cannot be changed here. Both the menu item and the button only direct the user to
    ''' the enlarged-photo view.
    ''' </summary>
    Private Sub 写真の明るさ変更ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 写真の明るさ変更ToolStripMenuItem1.Click
        MsgBox("明るさの変更はダブルクリックで写真を開いて" & vbCrLf & "画像を右クリックしてください。")
    End Sub

    Private Sub ToolStripButton22_Click(sender As Object, e As EventArgs) Handles 編集バーBTN14明る.Click
        MsgBox("明るさの変更はダブルクリックで写真を開いて" & vbCrLf & "画像を右クリックしてください。")
    End Sub


    ''' <summary>
    ''' Each rotation passes a label and an angle string. Left turns are sent as "270" rather than a
    ''' negative value, and the toolbar buttons repeat the menu values.
    ''' </summary>
    Private Sub 右回転ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 右回転ToolStripMenuItem.Click
        選択Files回転("右回転", "90")
    End Sub

    Private Sub 左回転ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 左回転ToolStripMenuItem.Click
        選択Files回転("左回転", "270")

    End Sub

    Private Sub 度回転ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 度回転ToolStripMenuItem.Click
        選択Files回転("180°回転", "180")

    End Sub

    Private Sub ToolStripButton14_Click(sender As Object, e As EventArgs) Handles 編集バーBTN15左回り.Click
        選択Files回転("左回転", "270")

    End Sub

    Private Sub ToolStripButton12_Click_1(sender As Object, e As EventArgs) Handles 編集バーBTN16回り180.Click
        選択Files回転("180°回転", "180")

    End Sub

    Private Sub ToolStripButton13_Click_1(sender As Object, e As EventArgs) Handles 編集バーBTN18右回り.Click
        選択Files回転("右回転", "90")

    End Sub

    ''' <summary>
    ''' Adds quick-sort folders from a context menu. If the menu was opened from the mini-pict view,
    ''' the selected folder paths are used: two or more are added together, a single one only if it
    ''' still exists, and none does nothing. Otherwise a stored right-click node supplies the path.
    ''' If neither applies, nothing happens. 固定 is passed through unchanged.
    ''' </summary>
    Private Sub クイックコマンド_追加_CMSから(Optional 固定 As Boolean = False)
        'CMSをクリックしたか？
        If プラ_CMSフォルダがミニピクトから呼び出されました = True Then
            Dim lst2 As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.フォ, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て)

            If lst2.Count > 1 Then

                プラ_仕分けストリップ.クイックノード複数追加して更新(lst2, 固定)
            Else

                If lst2.Count = 1 Then
                    Dim fn2 As String = lst2.Item(0)
                    If 標準.判定_フォルダは存在します(fn2) = True Then
                        プラ_仕分けストリップ.クイックノードFMメインから複数ダイアログ呼出して追加_更新(fn2, 固定)
                    End If
                Else
                End If
            End If
        ElseIf プラ_CMS呼び出しノード IsNot Nothing Then


            Dim ps As String = 右クリックのフォルダパス()
            プラ_仕分けストリップ.クイックノードFMメインから複数ダイアログ呼出して追加_更新(ps, 固定)

        Else
        End If

    End Sub

End Class
