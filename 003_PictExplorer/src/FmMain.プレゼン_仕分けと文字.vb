' Each routine here is a guided tour of one feature of the form. It shows a chain of modal message
' boxes, then opens an explanatory PDF through a new 説明PDF表示クラス instance. Several tours first
' paint the controls they describe (mostly hot pink) so the colors stay visible behind every
' message box. After the PDF call they set those controls back to fixed colors rather than to
' values saved beforehand. The ToolStrip click handlers only forward to the public tour routines.
' The network tours can also build a Google search URL from a UTF-8, URL-encoded query and open it
' with 標準.デスクトップで開く.
Option Strict Off
Imports System.Text
Imports System.Web
Imports ClosedXML.Excel
Imports System.Management
Imports System.Drawing.Printing
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form


#Region "プレゼン"

#Region "プレゼン３１適正仕分け"

    ''' <summary>
    ''' MsgBox blocks until the user dismisses it, so the PDF below opens only after the text has
    ''' been read.
    ''' </summary>
    Public Sub コマンドプレゼン３１似た写真を比べる()
        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　似た写真を並べて比べる　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●よく似た写真をイイ感じに並べて比較できます" & vbCrLf & vbCrLf & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　使い方　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●フォルダ写真の右クリックメニュー" & vbCrLf &
               "　「写真を並べて比較する」" & vbCrLf
               )
        ' A fresh viewer object is made on each call; this tour, the bundling tour and several
        ' others all open the same sorting-and-organizing PDF with the argument False.
        Dim fm As New 説明PDF表示クラス
        fm.プレゼン３仕分け整理を表示する(False)

    End Sub

    ''' <summary>
    ''' Menu entry that starts the side-by-side comparison tour.
    ''' </summary>
    Private Sub 似た写真を並べて比較するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 似た写真を並べて比較するToolStripMenuItem.Click
        コマンドプレゼン３１似た写真を比べる()
    End Sub

    ''' <summary>
    ''' Menu entry that starts the bundling tour.
    ''' </summary>
    Private Sub 束ねる機能を使うToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 束ねる機能を使うToolStripMenuItem.Click
        コマンドプレゼン３１束ねる()
    End Sub
    ''' <summary>
    ''' Follows the same message-then-PDF pattern as the comparison tour and opens the same PDF.
    ''' </summary>
    Public Sub コマンドプレゼン３１束ねる()

        MsgBox(vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　写真を「束ねる」機能　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "まるで紙の写真を束ねるように" & vbCrLf &
               "選択した写真を「ひとつのフォルダ」にまとめます" & vbCrLf & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　使い方　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●フォルダ写真の右クリックメニュー" & vbCrLf &
               "　「写真を束ねる」" & vbCrLf
               )
        Dim fm As New 説明PDF表示クラス
        fm.プレゼン３仕分け整理を表示する(False)

    End Sub

#End Region

#Region "クイック仕分けボタン」"
    ''' <summary>
    ''' Two boxes are shown in turn, an introduction and then usage, before the PDF.
    ''' </summary>
    Public Sub コマンドプレゼン３１クイック機能()
        MsgBox(vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　「クイック仕分けボタン」の紹介　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "選んだ写真を「ワンクリック」で" & vbCrLf &
               "登録したフォルダに移動する機能です" & vbCrLf & vbCrLf
                    )

        MsgBox(vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　　使い方　　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●工事写真エクスプローラのいたるところに" & vbCrLf &
               "　クイック仕分けボタンは配置されています" & vbCrLf
                    )

        Dim fm As New 説明PDF表示クラス
        fm.プレゼン３仕分け整理を表示する(False)

    End Sub

#End Region

#Region "削除の仕組み"
    ''' <summary>
    ''' The text states that deletion moves files to a reject folder. This routine only displays
    ''' that text and touches no files itself.
    ''' </summary>
    Public Sub コマンドプレゼン３１削除の仕組み()

        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　「削除」　の仕組み　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "「削除」しても" & vbCrLf & vbCrLf &
               "●「実際には削除されません」" & vbCrLf &
               "●「ボツ箱フォルダ」に移動されます" & vbCrLf &
               "●　だから→　気軽に削除できます" & vbCrLf
                    )

        MsgBox(vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　　ヒント　　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●好みに合わせて「ボツ箱フォルダ」の場所を指定できます" & vbCrLf &
               "　　　◇ファイルと同じ場所" & vbCrLf &
               "　　　◇ドライブの最上位フォルダ" & vbCrLf & vbCrLf &
               "●「ボツ箱フォルダ」は一括削除できます" & vbCrLf
                    )


        Dim fm As New 説明PDF表示クラス
        fm.プレゼン３仕分け整理を表示する(False)
    End Sub
#End Region

#Region "フォルダツリー"
    ''' <summary>
    ''' Both panel toggle buttons, both panel bars and EV1/EV2 are highlighted so the message can
    ''' point to "the pink buttons".
    ''' </summary>
    Public Sub コマンドプレゼン３２フォルダツリー()

        BTN開閉左.BackColor = Color.HotPink
        BTN開閉右.BackColor = Color.HotPink
        パネルバー左.BackColor = Color.HotPink
        パネルバー右.BackColor = Color.HotPink

        EV1.BackColor = Color.Yellow
        EV2.BackColor = Color.Yellow

        ' Control reaches the first pair of toggle calls only after this box is closed, so the
        ' user sees the highlight before the layout changes.
        MsgBox(vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　２つのフォルダツリーの紹介　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●画面両側に２つのフォルダツリーがあります" & vbCrLf & vbCrLf &
               "●ピンクのボタンで自由に開閉できます" & vbCrLf & vbCrLf
               )

        パネル開閉_開閉ボタン押した_左()
        パネル開閉_開閉ボタン押した_右()

        ' This hint is shown while the panels are in their toggled state, so the wider view is on
        ' screen as it is described.
        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　　ヒント　　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●開閉すると一時的に画面が広げられます" & vbCrLf & vbCrLf
               )

        パネル開閉_開閉ボタン押した_左()   'もとに戻す
        パネル開閉_開閉ボタン押した_右()

        ' The PDF opens with the layout already restored by the second pair of toggle calls.
        Dim fm As New 説明PDF表示クラス
        fm.プレゼン３仕分け整理を表示する(False)

        ' Restore colors are hard-coded per side: Navy on the left, Red on the right, and White
        ' for EV1/EV2. Whatever colors these controls had before the tour are not kept.
        BTN開閉左.BackColor = Color.Navy
        パネルバー左.BackColor = Color.Navy
        BTN開閉右.BackColor = Color.Red
        パネルバー右.BackColor = Color.Red

        EV1.BackColor = Color.White
        EV2.BackColor = Color.White


    End Sub
#End Region

    ''' <summary>
    ''' Switches TC1 to its second tab (index 1) and calls TV更新 before highlighting EV1. The tab is
    ''' not switched back at the end, so the form stays on that tab.
    ''' </summary>
    Public Sub コマンドプレゼン３２お気に入り()
        TC1.SelectedIndex = 1
        TV更新()
        EV1.BackColor = Color.HotPink
        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　　お気に入り　機能　　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●よく使うフォルダをお気に入りツリーに登録できます" & vbCrLf & vbCrLf &
               "●右クリックで簡単に登録できます" & vbCrLf
               )
        MsgBox("工事写真エクスプローラで一番人気の機能です。" & vbCrLf & vbCrLf &
               "みなさん「お気に入りツリー」で作業しています" & vbCrLf & vbCrLf &
               "ぜひご利用ください！" & vbCrLf
               )
        Dim fm As New 説明PDF表示クラス
        fm.プレゼン３仕分け整理を表示する(False)

        ' Only EV1's color is reset; the tab selection from the start remains.
        EV1.BackColor = Color.White


    End Sub

#Region "プレゼン４文字入れ"
    ''' <summary>
    ''' Text-entry overview; it opens the text-entry PDF (プレゼン４文字入れを表示する) instead of the sorting
    ''' one.
    ''' </summary>
    Public Sub コマンドプレゼン４文字入れ()
        MsgBox("－－－－－－－－－－－－－－" & vbCrLf &
               "　　こんなことできるかな？　　" & vbCrLf &
               "－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "たぶんできます！" & vbCrLf & vbCrLf &
               "－－－－－－－－－－－－－－" & vbCrLf &
               "　　文字入力の補助機能　　" & vbCrLf &
               "－－－－－－－－－－－－－－" & vbCrLf &
               "◎コメント文字のコピー貼付" & vbCrLf &
               "◎文字の一括入力" & vbCrLf &
               "●よく使う文字の登録" & vbCrLf &
               "●フォルダ名の自動入力" & vbCrLf &
               "●連番入力" & vbCrLf &
               "●撮影日入力" & vbCrLf
               )
        MsgBox("－－－－－－－－－－－－－－" & vbCrLf &
               "　　きっとみつかります　　" & vbCrLf &
               "－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "こんな機能がほしいと思ったら" & vbCrLf &
               "探してみてください！" & vbCrLf
               )

        Dim fm As New 説明PDF表示クラス
        fm.プレゼン４文字入れを表示する(False)

    End Sub
#End Region

    ''' <summary>
    ''' The return strip and its four large buttons are painted pink. The drop-down is opened so its
    ''' menu is already visible when the first box appears.
    ''' </summary>
    Public Sub コマンドプレゼン３２ここに戻るボタン()
        TS戻るストリップ.BackColor = Color.HotPink
        TSB戻る大1.BackColor = Color.HotPink
        TSB戻る大2.BackColor = Color.HotPink
        TSB戻る大3.BackColor = Color.HotPink
        TSB戻る大4.BackColor = Color.HotPink
        ' ShowDropDown opens the menu programmatically; a modal MsgBox shown next may close or
        ' keep it depending on focus handling in WinForms.
        TSBここに戻るドロップ.ShowDropDown()

        MsgBox("画面右下のピンクをご覧ください" & vbCrLf &
               "「ここに戻るボタン」です"
               )
        MsgBox("－－－－－－－－－－－－－－" & vbCrLf &
               "　　「ここに戻る」　機能とは？　　　" & vbCrLf &
               "－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "今表示中のフォルダに簡単に戻れる機能です。" & vbCrLf & vbCrLf &
               "「戻るボタン」にフォルダを登録して使います" & vbCrLf
               )

        MsgBox("－－－－－－－－－－－－－－" & vbCrLf &
               "　　使い方　　　" & vbCrLf &
               "－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "ボタンクリックだけの簡単操作です" & vbCrLf & vbCrLf &
               "【クリック】　⇒　フォルダを登録" & vbCrLf & vbCrLf &
               "【クリック】　⇒　フォルダに移動" & vbCrLf & vbCrLf &
               "【右クリック】⇒　登録フォルダをクリア" & vbCrLf
               )

        ' PDF opens after all three explanation boxes have been dismissed.
        Dim fm As New 説明PDF表示クラス
        fm.プレゼン３仕分け整理を表示する(False)

        ' Every return-strip item, including the drop-down button that was never painted, is set
        ' to SystemColors.Control.
        TS戻るストリップ.BackColor = SystemColors.Control
        TSBここに戻るドロップ.BackColor = SystemColors.Control
        TSB戻る大1.BackColor = SystemColors.Control
        TSB戻る大2.BackColor = SystemColors.Control
        TSB戻る大3.BackColor = SystemColors.Control
        TSB戻る大4.BackColor = SystemColors.Control
    End Sub

    ''' <summary>
    ''' This handler starts the history tour コマンドプレゼン３２履歴.
    ''' </summary>
    Private Sub クイック仕分けボタンを使うToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles クイック仕分けボタンを使うToolStripMenuItem1.Click
        コマンドプレゼン３２履歴()
    End Sub

    Private Sub アドレスに直接入力するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles アドレスに直接入力するToolStripMenuItem.Click
        コマンドプレゼン３２アドレス直接入力()
    End Sub

    ''' <summary>
    ''' The three network menu entries below each start a tour that leads into the network-drive
    ''' explanation.
    ''' </summary>
    Private Sub データを共有して利用するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles データを共有して利用するToolStripMenuItem.Click
        コマンドプレゼン３３ネットワーク共有フォルダ()
    End Sub

    Private Sub ネットワーク上のフォルダを見るToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ネットワーク上のフォルダを見るToolStripMenuItem.Click
        コマンドプレゼン３３ネットワーク社内ラン()
    End Sub

    Private Sub クラウド上のフォルダを利用するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles クラウド上のフォルダを利用するToolStripMenuItem.Click
        コマンドプレゼン３３ネットワーククラウド()
    End Sub
    ''' <summary>
    ''' Highlights the history button for the duration of the box and the PDF call, then resets it
    ''' to SystemColors.Control.
    ''' </summary>
    Public Sub コマンドプレゼン３２履歴()

        ノーマルBTN履歴.BackColor = Color.HotPink

        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　履歴、最近使ったフォルダ　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "最近使ったフォルダに簡単に移動できます" & vbCrLf & vbCrLf &
               "●ツールバーの「履歴」" & vbCrLf &
               "●フォルダツリーの「最近使ったフォルダ」" & vbCrLf
               )
        Dim fm As New 説明PDF表示クラス
        fm.プレゼン３仕分け整理を表示する(False)

        ノーマルBTN履歴.BackColor = SystemColors.Control


    End Sub

    ''' <summary>
    ''' Both the move button and the address bar are painted so the message "the pink part" covers
    ''' both.
    ''' </summary>
    Public Sub コマンドプレゼン３２アドレス直接入力()

        ノーマルTB203移動.BackColor = Color.HotPink
        アドレスバー.BackColor = Color.HotPink

        MsgBox("ツールバーのピンクがアドレスバーです")

        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　アドレスバーの使い方　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●アドレスバーに「フォルダのパス」を入力すれば" & vbCrLf &
               "アドレス指定でフォルダを簡単に開けます" & vbCrLf
               )

        Dim fm As New 説明PDF表示クラス
        fm.プレゼン３仕分け整理を表示する(False)

        ノーマルTB203移動.BackColor = SystemColors.Control
        アドレスバー.BackColor = SystemColors.Control


    End Sub

    ''' <summary>
    ''' After its own message this tour chains into コマンドプレゼン３３ネットワークドライブ, which shows further boxes,
    ''' may open a search and opens the sharing PDF. No PDF call is made here.
    ''' </summary>
    Public Sub コマンドプレゼン３３ネットワーク共有フォルダ()
        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　共有フォルダのデータを使う方法　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●本ソフトではネットワーク上のデータは" & vbCrLf &
               "　そのままでは扱えません" & vbCrLf & vbCrLf &
               "●共有フォルダ上のデータの場合、" & vbCrLf &
               "　ネットワークドライブに登録すれば使えます" & vbCrLf
               )

        コマンドプレゼン３３ネットワークドライブ()

    End Sub
    ''' <summary>
    ''' Warning text only; it then continues with the same network-drive tour as the shared-folder
    ''' entry.
    ''' </summary>
    Public Sub コマンドプレゼン３３ネットワーク社内ラン()
        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　社内LANのデータを使う方法　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●「社内LAN上のフォルダ」を" & vbCrLf &
               "　ネットワークドライブに登録できれば「動作はする」かもしれませんが" & vbCrLf &
               "　本ソフトは大規模ネットワーク上での利用は想定していません" & vbCrLf & vbCrLf &
               "　予期せぬ重大なトラブル防止のため、絶対にご利用されないようお願いします。" & vbCrLf
  )

        コマンドプレゼン３３ネットワークドライブ()
    End Sub

    ''' <summary>
    ''' Repeats the network-drive definition inline instead of calling コマンドプレゼン３３ネットワークドライブ, because
    ''' its search queries name a cloud service rather than the OS.
    ''' </summary>
    Public Sub コマンドプレゼン３３ネットワーククラウド()
        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　クラウド上のデータを使う方法　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●「クラウド上のフォルダ」を" & vbCrLf &
               "　ネットワークドライブに登録できれば使えるかもしれませんが" & vbCrLf &
               "　本ソフトはクラウド上での利用は想定していません" & vbCrLf & vbCrLf &
               "※ご利用される場合は自己責任で慎重にご利用ください。" & vbCrLf
  )

        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　ネットワークドライブとは？　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●「ネットワークドライブ」は、ネットワークで接続された" & vbCrLf &
               "　別のコンピュータにあるフォルダを、" & vbCrLf &
               "　自分のパソコンのドライブのように扱う機能のことです。" & vbCrLf)


        ' Answering No skips the browser entirely and goes straight to the sharing PDF at the end.
        If MsgBox("クラウドの「ネットワークドライブの登録方法」を表示しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            Dim str As String = ""
            ' A Yes answer uses a fixed OneDrive query; No asks for the service name.
            If MsgBox("ご利用のクラウドは「　OneDrive　」ですか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                str = HttpUtility.UrlEncode("OneDrive　ネットワークドライブ　方法", Encoding.GetEncoding("utf-8"))
            Else


                ' InputBox returns an empty string when cancelled. In that case the query still
                ' goes out, made only of the fixed words after the name.
                Dim cloudName = InputBox("ご利用のクラウドサービス名を入力してください" & vbCrLf & "記入例：　OneDrive", "サービス名入力", "OneDrive")

                ' UTF-8 URL encoding percent-escapes the Japanese words and the full-width spaces
                ' (U+3000 becomes the bytes E3 80 80 in percent form), while ASCII letters such as
                ' "OneDrive" pass through unchanged.
                str = HttpUtility.UrlEncode(cloudName & "　クラウド　ネットワークドライブ　方法", Encoding.GetEncoding("utf-8"))

            End If

            ' ie=UTF-8 tells the search page that the q value is UTF-8, matching the encoding used
            ' to build it.
            Dim SearchUrl = "https://www.google.co.jp/search?ie=UTF-8&q=" & str
            ' The URL goes to the default browser.
            標準.デスクトップで開く(SearchUrl)
        End If


        ' Runs whether or not the search was opened, so every path through this tour ends with the
        ' sharing PDF.
        Dim fm As New 説明PDF表示クラス
        fm.共有で使う方法を表示する()

    End Sub

    ''' <summary>
    ''' Called directly by the shared-folder and LAN tours, so its PDF call is the one they rely on
    ''' to end their flow.
    ''' </summary>
    Public Sub コマンドプレゼン３３ネットワークドライブ()
        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　ネットワークドライブとは？　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●「ネットワークドライブ」は、ネットワークで接続された" & vbCrLf &
               "　別のコンピュータにあるフォルダを、" & vbCrLf &
               "　自分のパソコンのドライブのように扱う機能のことです。" & vbCrLf)

        If MsgBox("「ネットワークドライブの登録方法」を表示しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            Dim str As String = ""

            ' Yes picks a query that mentions WINDOWS10; any other answer drops the version number
            ' and searches for Windows in general.
            If MsgBox("ご利用のOSは「　Windows10　」ですか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                str = HttpUtility.UrlEncode("ネットワークドライブ　割り当て　方法　WINDOWS10", Encoding.GetEncoding("utf-8"))
            Else
                str = HttpUtility.UrlEncode("ネットワークドライブ　割り当て　方法　WINDOWS", Encoding.GetEncoding("utf-8"))

            End If

            Dim pageUrl = "https://www.google.co.jp/search?ie=UTF-8&q=" & str
            標準.デスクトップで開く(pageUrl)

        End If
        ' The sharing PDF is shown on both branches, after the optional browser launch.
        Dim fm As New 説明PDF表示クラス
        fm.共有で使う方法を表示する()
    End Sub

    ''' <summary>
    ''' Menu entry that starts the copy-and-paste tour.
    ''' </summary>
    Private Sub 文字のコピー貼付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 文字のコピー貼付けToolStripMenuItem.Click
        コマンドプレゼン４文字コピペ()

    End Sub
    ''' <summary>
    ''' Paints the copy-paste panel and the four edit-bar copy/paste buttons so they can be pointed
    ''' out.
    ''' </summary>
    Public Sub コマンドプレゼン４文字コピペ()

        SCコピペ.BackColor = Color.HotPink
        編集バーBTN５コピタイ.BackColor = Color.HotPink
        編集バーBTN６貼りタイ.BackColor = Color.HotPink
        編集バーBTN７コピコメ.BackColor = Color.HotPink
        編集バーBTN８貼りコメ.BackColor = Color.HotPink

        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　文字欄のコピー貼付け　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "文字欄を別の写真に" & vbCrLf &
               "簡単にコピーできます" & vbCrLf
               )

        ' Second box refers to the pink panel in the lower right, which is why the highlight is
        ' set before any message.
        MsgBox("画面右下のピンクが" & vbCrLf &
               "クリップボードの状態を表す、コピペパネルです" & vbCrLf & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　使い方　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "●縮小画像の右クリックメニュー" & vbCrLf &
               "●編集ツールバーのピンクボタン" & vbCrLf
               )


        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　ヒント　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●タイトル欄とコメント欄それぞれ分けて操作します" & vbCrLf &
               "●「上書き」が基本です、「追記」も選べます" & vbCrLf &
               "●ショートカットキーも使えます" & vbCrLf
               )


        ' The shortcut keys are listed as text only; no key handling is done in this routine.
        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　ショートカットキー　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "コピペではショートカットキーを使えます" & vbCrLf & vbCrLf &
               "【Ctrl】＋【Q】 ●文字欄の両方コピー" & vbCrLf &
               "【Ctrl】＋【W】 ●文字欄の両方貼付け" & vbCrLf &
               "【Ctrl】＋【E】 ●タイトル欄だけ貼付け" & vbCrLf &
               "【Ctrl】＋【D】 ●コメント欄だけ貼付け" & vbCrLf
               )

        Dim fm As New 説明PDF表示クラス
        fm.プレゼン４文字入れを表示する(False)


        ' Restores those five controls to Yellow, not to SystemColors.Control; the tour assumes
        ' Yellow is their normal color.
        SCコピペ.BackColor = Color.Yellow
        編集バーBTN５コピタイ.BackColor = Color.Yellow
        編集バーBTN６貼りタイ.BackColor = Color.Yellow
        編集バーBTN７コピコメ.BackColor = Color.Yellow
        編集バーBTN８貼りコメ.BackColor = Color.Yellow


    End Sub
    ''' <summary>
    ''' Plain two-box tour with no highlighting, ending in the text-entry PDF.
    ''' </summary>
    Public Sub コマンドプレゼン４文字一括()
        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　複数の写真に文字を一括入力　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "文字を一度にたくさんの写真に入力できます" & vbCrLf
            )
        MsgBox("－－－－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　使用方法　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "写真の右クリックメニュー「文字を一括入力」" & vbCrLf
            )


        Dim fm As New 説明PDF表示クラス
        fm.プレゼン４文字入れを表示する(False)

    End Sub

    ''' <summary>
    ''' Same pattern: an introduction box, a usage box, then the text-entry PDF.
    ''' </summary>
    Public Sub コマンドプレゼン４よく使う文字()
        MsgBox("－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　よく使う文字を登録　　　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "よく使う文字を登録して、ワンクリックで入力できます" & vbCrLf
             )
        MsgBox("－－－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　使い方　　　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "文字欄をダブルクリックしてください" & vbCrLf &
               "あとは直感で使えます" & vbCrLf
             )

        Dim fm As New 説明PDF表示クラス
        fm.プレゼン４文字入れを表示する(False)

    End Sub

    ''' <summary>
    ''' A single box covering the steps and a hint, then the text-entry PDF.
    ''' </summary>
    Public Sub コマンドプレゼン４フォルダ名表示()

        MsgBox("●フォルダ名を文字欄に自動表示できます" & vbCrLf & vbCrLf &
               "－－－－－－－－－－" & vbCrLf &
               "　　　表示方法　　　　" & vbCrLf &
               "－－－－－－－－－－" & vbCrLf &
               "手順１＿フォルダを「写真帳」で表示します" & vbCrLf &
               "手順２＿写真帳画面に「フォルダ名表示」のボタンがあります" & vbCrLf &
               "手順３＿どんな風に表示するか選びます" & vbCrLf & vbCrLf &
               "－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　ヒント　　　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－" & vbCrLf &
               "「文字一括入力」から文字列を直接入力もできます" & vbCrLf
             )
        Dim fm As New 説明PDF表示クラス
        fm.プレゼン４文字入れを表示する(False)

    End Sub


    ''' <summary>
    ''' Three boxes in order: the two methods, then the title-field method, then print-time
    ''' numbering, where the text states that a start value of zero shows no number.
    ''' </summary>
    Public Sub コマンドプレゼン４連番記入()

        MsgBox("●連番の記入方法は「２つ」あります" & vbCrLf & vbCrLf &
               "－－－－－－－－－－" & vbCrLf &
               "　　　記入方法　　　　" & vbCrLf &
               "－－－－－－－－－－" & vbCrLf & vbCrLf &
               "方法１＿タイトル欄に直接記入する方法" & vbCrLf & vbCrLf &
               "方法２＿印刷のときに自動表記させる方法" & vbCrLf
             )
        MsgBox("－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　タイトル欄に記入　　　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "手順１＿右クリックメニューで「文字を一括入力」" & vbCrLf &
               "手順２＿「連番登録」のタグ選択" & vbCrLf &
               "手順３＿入力実行" & vbCrLf & vbCrLf &
               "－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　ヒント　　　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－" & vbCrLf &
               "●何度でも、上書きできます" & vbCrLf &
               "●印刷の直前に値の確認が必要です" & vbCrLf
             )
        MsgBox("－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　印刷時に自動表記　　　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "写真帳の印刷ダイアログで" & vbCrLf &
               "「連番の初期値」に数字を入力します" & vbCrLf & vbCrLf &
               "－－－－－－－－－－－－－－－－" & vbCrLf &
               "　　　ヒント　　　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－" & vbCrLf &
               "●記入した数値からカウントアップします" & vbCrLf &
               "●デフォルト値は「ゼロ」です" & vbCrLf &
               "●「ゼロ」は連番を表示しません" & vbCrLf
             )

        Dim fm As New 説明PDF表示クラス
        fm.プレゼン４文字入れを表示する(False)

    End Sub


#End Region

#Region "プレゼン５画像編集"
    ''' <summary>
    ''' Image-editing tour; it opens the image-editing PDF with False, like the other tours.
    ''' </summary>
    Public Sub コマンドプレゼン５画像編集()

        MsgBox("●いろいろ画像編集できます" & vbCrLf & vbCrLf &
               "－－－－－－－－－－" & vbCrLf &
               "　　できること　　　　" & vbCrLf &
               "－－－－－－－－－－" & vbCrLf & vbCrLf &
               "・_回転" & vbCrLf &
               "・_明るさ変更" & vbCrLf &
               "・_トリミングしてJPGファイル保存" & vbCrLf &
               "・_図形描画で写真に落書き" & vbCrLf &
               "・_写真サイズを縮小" & vbCrLf
             )
        MsgBox(vbCrLf &
               "－－－－－－－－－－" & vbCrLf &
               "　　使用方法　　　　" & vbCrLf &
               "－－－－－－－－－－" & vbCrLf &
               "・_縮小画像の右クリックメニュー" & vbCrLf &
               "・_写真表示画面の右クリックメニュー" & vbCrLf & vbCrLf &
               "各所のボタンから直感的に操作できます" & vbCrLf
             )

        Dim fm As New 説明PDF表示クラス
        fm.プレゼン５画像編集を表示する(False)

    End Sub

    ''' <summary>
    ''' Drawing tour; it shares the image-editing PDF with コマンドプレゼン５画像編集.
    ''' </summary>
    Public Sub コマンドプレゼン５図形描画()
        MsgBox("●エクセルのように図形描画で写真に落書きできます" & vbCrLf & vbCrLf &
               "－－－－－－－－－－" & vbCrLf &
               "　　使い方　　　　" & vbCrLf &
               "－－－－－－－－－－" & vbCrLf & vbCrLf &
               "・写真を拡大表示して、ウインドウ下の図形描画ボタンから作図できます" & vbCrLf
             )
        MsgBox(vbCrLf &
               "－－－－－－－－－－" & vbCrLf &
               "　　ヒント　　　　" & vbCrLf &
               "－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●図形データは写真と同じ場所に別ファイルで保存されます" & vbCrLf &
               "●図形を画像に埋込保存することもできます" & vbCrLf
             )


        Dim fm As New 説明PDF表示クラス
        fm.プレゼン５画像編集を表示する(False)
    End Sub

#End Region

#Region "Windows デザイナーで管理されるコード"

#End Region

End Class
