' Shows the folders registered in an album as an index list drawn inside a framed picture, opens
' one folder's photos in a photo-book window, and sends selected or all folders to print, Excel,
' web page or PDF output. The constructor builds the column layout. On Shown the album's folder
' list gets a quick refresh and is drawn, then a BackgroundWorker re-reads the list off the UI
' thread and redraws when it completes. Each row holds its folder path in sub-item 3, and the
' actions on selected rows read the path back from there, so the column order in the initializer
' and the row builder must stay in step. Two flags decide whether rows show real counts and
' details or "-" placeholders, and a third switches the list from the framed layout to filling the
' panel.
Imports ClosedXML.Excel
Imports System.ComponentModel

Public Class アルバム編集フォーム
    ''' <summary>
    ''' The album this form reads and edits; the cover dialog replaces it wholesale, and the
    ''' background worker refreshes it.
    ''' </summary>
    Private プラ_アルバム型 As New アルバム型
    Private プラ_アルバムのフォルダフルパス As String
    ''' <summary>
    ''' When True, チェック後印刷または各種出力 selects every row before reading the selection, so the "all
    ''' folders" menu items reuse the selected-folders path; each menu handler sets it before
    ''' calling.
    ''' </summary>
    Private プラ_全てのフォルダを出力処理する As Boolean
    ''' <summary>
    ''' When True the list fills the panel and the first column is 250 pixels narrower than the
    ''' list; several handlers set it True and nothing here sets it back.
    ''' </summary>
    Private プラ_リストを最大化する As Boolean = False
    ''' <summary>
    ''' Read by the caller after this form closes; set True when the photo-book window asked to go
    ''' back to the folder screen for reordering.
    ''' </summary>
    Public 並べ替えにフォルダに戻るぞ As Boolean = False
    ''' <summary>
    ''' Alternates between 0 and 1 for row stripes; it is not reset per redraw, so the starting
    ''' stripe of a redraw depends on how many rows the previous draw added.
    ''' </summary>
    Private プラ_色 As Integer = 0
    ''' <summary>
    ''' Set by Button7; until then the four detail columns show "-".
    ''' </summary>
    Private プラ_詳細読込済 As Boolean = False
    ''' <summary>
    ''' Set by Button1; until then the count column shows "-".
    ''' </summary>
    Private プラ_枚数読込済 As Boolean = False

    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach to each new worker assigned to this field.
    ''' </summary>
    Friend WithEvents 影で働くクラスくん As BackgroundWorker

    Public Sub New(引アルバム型 As アルバム型, 引イメージリスト As ImageList)
        InitializeComponent()
        ' The caller's image list is shared and later passed on to AForm, so the row icon index 35
        ' refers to that list.
        ImageList1 = 引イメージリスト
        LV1.SmallImageList = ImageList1
        プログレスくん.Visible = False
        プラ_アルバム型 = 引アルバム型

        ' Builds the headers now so the list has columns before any album data is drawn.
        Call リストビュー初期化インデックス画面()

        プラ_全てのフォルダを出力処理する = False
    End Sub

    ''' <summary>
    ''' Order matters: quick refresh, draw, then the background full refresh, whose completion
    ''' handler draws again.
    ''' </summary>
    Private Sub アルバム編集フォーム_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        プラ_アルバム型.登録された親フォルダ要素リスト_を簡易更新_有無チェック順番無視()

        Call 画面更新_呼び出し()

        Call 陰で_親フォルダリストのフォルダ順を更新する()


    End Sub

    ''' <summary>
    ''' Resizes before rebuilding rows because the initializer sizes the first column from
    ''' LV1.Width, which the resize sets.
    ''' </summary>
    Public Sub 画面更新_呼び出し()
        Me.Text = プラ_アルバム型.アルバムタイトル
        Call インデックス画面リサイズ()
        With New フォントクラス
            LV1.Font = .フォントサイズセット(10, LV1.Font)
        End With
        Call 画面更新_MEのアルバム型をリストに反映_実施コード()
        Call インデックス画面リサイズ()
    End Sub

    ''' <summary>
    ''' Draws the album title vertically in the rectangle of the ラベル位置 control, shifted into
    ''' PictureBox1 coordinates by subtracting PictureBox1.Left; only the horizontal offset is
    ''' adjusted.
    ''' </summary>
    Private Sub PictureBox1_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox1.Paint

        Dim alTitel As String = プラ_アルバム型.アルバムタイトル
        ' The leading @ in the font name asks for the vertical-writing face of the font.
        Dim addr As New Font("@ＭＳ ゴシック", 16, FontStyle.Bold)
        '文字の向きをタテにする
        Dim sf As New System.Drawing.StringFormat()
        sf.FormatFlags = System.Drawing.StringFormatFlags.DirectionVertical
        sf.LineAlignment = StringAlignment.Center
        Dim rect As New Rectangle(ラベル位置.Left - PictureBox1.Left, ラベル位置.Top, ラベル位置.Width, ラベル位置.Height)   '文字を描画する範囲を決定

        e.Graphics.DrawString(alTitel, addr, Brushes.Black, rect, sf)
        sf.Dispose()
        addr.Dispose()

    End Sub

    ''' <summary>
    ''' Rebuilds all rows from the album's output folder list; the sub-items are added in the same
    ''' order as the columns made by リストビュー初期化インデックス画面.
    ''' </summary>
    Private Sub 画面更新_MEのアルバム型をリストに反映_実施コード()
        Call リストビュー初期化インデックス画面()
        ' A Nothing list leaves only the empty headers.
        If IsNothing(プラ_アルバム型.プロパ_出力フォルダ要素型リスト(False)) Then Exit Sub
        For Each 一時フォル要素 As フォルダ要素型 In プラ_アルバム型.プロパ_出力フォルダ要素型リスト(False)
            If IsNothing(一時フォル要素) = False Then

                Dim val As String = 一時フォル要素.オリジナル名
                ' Adds one full-width double space per level above 1: level 3 gets two prefixes,
                ' levels 0 and 1 get none.
                For I = 1 To 一時フォル要素.階層
                    If I = 1 Then Continue For
                    val = "　　" & val
                Next
                Dim 新リスト As New ListViewItem(val)
                新リスト.ImageIndex = 35
                新リスト.ToolTipText = 一時フォル要素.フォルダパス
                ' The count column shows "-" until Button1 has loaded counts.
                If プラ_枚数読込済 Then
                    新リスト.SubItems.Add(一時フォル要素.パブ_親以下の写真帳枚数)
                Else
                    新リスト.SubItems.Add("-")
                End If

                新リスト.SubItems.Add(標準.文字列フォルダ名取得(一時フォル要素.フォルダパス))
                新リスト.SubItems.Add(一時フォル要素.フォルダパス)
                ' Without loaded details, all four detail columns get "-" so the column count
                ' stays the same.
                If プラ_詳細読込済 Then
                    If 一時フォル要素.フォルダ名自動記入 Then
                        新リスト.SubItems.Add("表示")
                    Else
                        新リスト.SubItems.Add("非表示")
                    End If


                    ' The layout column shows two or three photos per page.
                    If 一時フォル要素.強制二枚表示します Then
                        新リスト.SubItems.Add("２枚")
                    Else
                        新リスト.SubItems.Add("３枚")
                    End If

                    If 一時フォル要素.フラグオンです Then
                        新リスト.SubItems.Add("あり")
                    Else
                        新リスト.SubItems.Add("なし")
                    End If

                    新リスト.SubItems.Add(一時フォル要素.コメントメモ)
                Else
                    新リスト.SubItems.Add("-")
                    新リスト.SubItems.Add("-")
                    新リスト.SubItems.Add("-")
                    新リスト.SubItems.Add("-")

                End If

                ' Swaps the field before colouring, so consecutive rows alternate between the two
                ' greys.
                Select Case プラ_色
                    Case 0
                        プラ_色 = 1
                        新リスト.BackColor = Color.FromArgb(245, 245, 245)
                    Case Else
                        プラ_色 = 0
                        新リスト.BackColor = Color.FromArgb(225, 225, 225)
                End Select

                LV1.Items.Add(新リスト)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Clear removes both items and columns, so every redraw starts from an empty list.
    ''' </summary>
    Public Sub リストビュー初期化インデックス画面()

        LV1.Clear()

        LV1.View = View.Details
        LV1.AllowColumnReorder = False
        LV1.CheckBoxes = False
        LV1.FullRowSelect = True
        LV1.Sorting = Windows.Forms.SortOrder.None
        LV1.Columns.Clear()
        Dim DDDD As String = "工事写真アルバムフォルダ一覧"
        Dim space As Integer = 250
        If プラ_リストを最大化する = True Then
            ' In maximized mode the first column is the list width minus 250 pixels.
            LV1.Columns.Add(DDDD, LV1.Width - space, HorizontalAlignment.Left)
        Else
            LV1.Columns.Add(DDDD, LV1.Width, HorizontalAlignment.Left)
        End If
        LV1.Columns.Add("枚数", 35, HorizontalAlignment.Left)
        ' Zero width hides the folder name and path columns while keeping them; sub-item 3 is
        ' where other methods read each row's path.
        LV1.Columns.Add("ﾌｫﾙﾀﾞ名", 0, HorizontalAlignment.Left)
        LV1.Columns.Add("ﾌｫﾙﾀﾞの場所", 0, HorizontalAlignment.Left)
        LV1.Columns.Add("ﾌｫ名自動", 75, HorizontalAlignment.Left)
        LV1.Columns.Add("ﾚｲｱｳﾄ", 40, HorizontalAlignment.Left)
        LV1.Columns.Add("目印", 40, HorizontalAlignment.Left)
        LV1.Columns.Add("メモ", 100, HorizontalAlignment.Left)

    End Sub

    ''' <summary>
    ''' Requires exactly one selected row, collects only the photos directly in that folder filtered
    ''' by 範囲, and opens them in a modal AForm.
    ''' </summary>
    Private Sub 写真帳で開く(選択インデックスコレクション As ListView.SelectedIndexCollection, 範囲 As カタログ要素クラス.赤緑未)


        If 選択インデックスコレクション.Count <> 1 Then
            MsgBox("要素が選択されていないか複数選択されています。")
            Exit Sub
        End If
        Dim そのフォルダの場所 As String = 設定.Default.dir現在
        For Each 選択インデックス対象 As Integer In 選択インデックスコレクション
            '以下操作対象の写真帳のフォルダパスをとってくる
            Dim 対象フォルダパス As String = LV1.Items(選択インデックス対象).SubItems(3).Text
            If System.IO.Directory.Exists(対象フォルダパス) = False Then
                MsgBox("フォルダが見つかりません")
                Exit Sub
            End If
            Dim filenameリスト As New List(Of String)
            ' The child-only search means photos in subfolders are not included.
            filenameリスト = 標準.フォルダ以下_写真フルパスリスト_条件指定(対象フォルダパス, 範囲, プラ_アルバム型, True, フォルダ回帰条件.子のみ)
            ' Any range other than 全て is reported as having no green-checked photos.
            If filenameリスト.Count = 0 Then
                Select Case 範囲
                    Case カタログ要素クラス.赤緑未.全て
                        MsgBox("選択したアルバムに写真が確認できません。")
                    Case Else
                        MsgBox("選択したアルバムには、緑色にチェックされた写真が確認できません。")
                End Select
                Exit Sub
            End If

            Dim カタログ要素 As 写真帳要素クラス = New 写真帳要素クラス(対象フォルダパス, filenameリスト)

            ' AForm gets this form and Nothing for the bookshelf form.
            Dim 本棚フォーム_を_未選択でモデルウインドウとして立ち上げる As 本棚フォーム = Nothing
            Dim アルバム編集フォーム_を_未選択でモデルウインドウとして立ち上げる As アルバム編集フォーム = Me

            Dim AFORM2 As New AForm(カタログ要素, True, True, ImageList1, アルバム編集フォーム_を_未選択でモデルウインドウとして立ち上げる, 本棚フォーム_を_未選択でモデルウインドウとして立ち上げる)
            AFORM2.setアルバム型(プラ_アルバム型)
            AFORM2.ShowDialog()
            ' If photos were added, the method calls itself to reopen the window with the new file
            ' list; the counts are refreshed only after that nested window closes.
            If AFORM2.ただ今写真が追加されましたフラグ Then
                Call 写真帳で開く(選択インデックスコレクション, 範囲)
                プラ_アルバム型.登録された親フォルダ要素リスト_を枚数更新(プログレスくん)
            End If
            ' Closes this form with the reorder flag set so the caller can switch to the folder
            ' screen.
            If AFORM2.並替にフォルダを読み込むぞフラグ Then
                並べ替えにフォルダに戻るぞ = True
                Me.Close()
            End If
            If AFORM2.単に閉じますフラグ Then
                Me.Close()
            End If
        Next


    End Sub

    ''' <summary>
    ''' Turning TopMost on then off brings the window to the front without keeping it always on top.
    ''' </summary>
    Private Sub アルバム編集フォーム_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        TopMost = True
        TopMost = False
    End Sub

    ''' <summary>
    ''' Disables every control, re-reads the folder list, builds photo-book elements for all
    ''' folders, keeps those whose root matches a selected row's path, asks for confirmation, then
    ''' runs output method 1 to 5.
    ''' </summary>
    Private Sub 選択中の登録フォルダ達を各種出力(選択インデックスコレクション As ListView.SelectedIndexCollection, 引赤緑未 As カタログ要素クラス.赤緑未, 出力方法 As Integer)

        If 選択インデックスコレクション.Count = 0 Then
            MsgBox("要素が選択されていません。")
            Exit Sub
        End If
        For Each CT As Control In Me.Controls
            CT.Enabled = False
        Next
        MsgBox("フォルダの登録内容を確認します")

        プラ_アルバム型.登録された親フォルダ要素リスト_を取得更新するVER2()
        Dim 写真帳要素リスト As New List(Of 写真帳要素クラス)
        写真帳要素リスト = 写真帳要素リスト取得_出力フォ達指定(引赤緑未, プラ_アルバム型.プロパ_出力フォルダ要素型リスト(False))
        Dim tg_path_String = ""
        Dim i_日付を用いた出力ID_String = ""
        Dim 出力する写真帳要素リスト As New List(Of 写真帳要素クラス)

        For Each temp写真帳要素 As 写真帳要素クラス In 写真帳要素リスト
            Dim 出力するIf As Boolean = False
            ' An element is kept if its root matches any selected path.
            For Each 選択インデックス対象 As Integer In 選択インデックスコレクション
                tg_path_String = LV1.Items(選択インデックス対象).SubItems(3).Text
                If 標準.判定フォルダパス比較(tg_path_String, temp写真帳要素.ルートフォルダ()) Then
                    出力するIf = True
                End If

            Next
            If 出力するIf Then
                出力する写真帳要素リスト.Add(temp写真帳要素)
            End If
        Next

        ' If nothing matched, no output runs and the method only re-enables the controls.
        If 出力する写真帳要素リスト.Count > 0 Then
            Dim whatYOURoutput As String = ""
            ' The label names the output in the confirmation message.
            Select Case 出力方法
                Case 1 : whatYOURoutput = "印刷出力"
                Case 2 : whatYOURoutput = "エクセル出力"
                Case 3 : whatYOURoutput = "ホームページ出力"
                Case 4 : whatYOURoutput = "PDF出力"
                Case 5 : whatYOURoutput = "エクセル出力(新方式)"
            End Select
            ' Answering No re-enables the controls before leaving, since they were disabled above.
            If MsgBox(出力する写真帳要素リスト.Count & "個のフォルダが選択されています。" & vbCrLf & whatYOURoutput & "を継続してもよろしいですか", vbYesNo, "確認") = vbNo Then
                For Each CT As Control In Me.Controls
                    CT.Enabled = True
                Next
                Exit Sub
            End If
            ' Case 2 is the older Excel route; case 5 uses the new Excel class.
            Select Case 出力方法
                Case 1
                    Dim 印刷クラスくん As New 印刷クラス
                    印刷クラスくん.写真帳一括印刷出力(出力する写真帳要素リスト, プラ_アルバム型)
                Case 2
                    標準.XL全体出力(出力する写真帳要素リスト, プラ_アルバム型)
                Case 3
                    Dim HP出力クラスくん As New HP出力クラス
                    HP出力クラスくん.HP全体出力(出力する写真帳要素リスト, プラ_アルバム型)
                Case 4
                    Dim PDF出力クラスくん As New PDF出力クラス
                    PDF出力クラスくん.PDF全体出力(出力する写真帳要素リスト, プラ_アルバム型)
                Case 5
                    Dim ex As New 新エクセル出力クラス
                    ex.全体出力(出力する写真帳要素リスト, プラ_アルバム型)
            End Select

        End If
        For Each CT As Control In Me.Controls
            CT.Enabled = True
        Next
    End Sub

    ''' <summary>
    ''' Shows a progress window and builds one photo-book element per existing folder, with the
    ''' photos directly inside it, its level, and a three-digit output ID.
    ''' </summary>
    Public Function 写真帳要素リスト取得_出力フォ達指定(仮赤緑 As カタログ要素クラス.赤緑未, 仮フォルダ要素リスト As List(Of フォルダ要素型)) As List(Of 写真帳要素クラス)
        Dim tmp写真帳要素リスト As New List(Of 写真帳要素クラス)
        Dim Pg As New プログレスフォーム
        Pg.Show()
        Pg.TopMost = True
        Pg.LB1.Text = "ファイルのリストを作成中"
        Pg.Refresh()
        Dim COUNTs As Integer = 1
        ' Value goes up once per element, skipped ones included, so it ends exactly at Maximum.
        Pg.PB1.Maximum = 仮フォルダ要素リスト.Count
        Pg.PB1.Value = 0
        For Each 探す古いフォルダ要素 As フォルダ要素型 In 仮フォルダ要素リスト
            Pg.PB1.Value += 1
            If IsNothing(探す古いフォルダ要素) Then
                Continue For
            End If

            Dim 軟体対象写真帳_ルートフォルダパス As String = 探す古いフォルダ要素.フォルダパス
            If System.IO.Directory.Exists(軟体対象写真帳_ルートフォルダパス) = False Then
                Continue For
            End If

            Dim catalogfileリストタンマ As New List(Of String)
            catalogfileリストタンマ = 標準.フォルダ以下_写真フルパスリスト_条件指定(軟体対象写真帳_ルートフォルダパス, 仮赤緑, プラ_アルバム型, True, フォルダ回帰条件.子のみ)
            Dim カタログ要素 As New 写真帳要素クラス(軟体対象写真帳_ルートフォルダパス, catalogfileリストタンマ)
            カタログ要素.出力ID = Format(COUNTs, "000")
            COUNTs += 1
            カタログ要素.階層 = 探す古いフォルダ要素.階層
            tmp写真帳要素リスト.Add(カタログ要素)
        Next
        Pg.Close()
        Return tmp写真帳要素リスト

    End Function

    ''' <summary>
    ''' Fits the frame picture to the panel height and keeps its 408:544 width-to-height ratio, then
    ''' places the list at fixed fractions of that picture.
    ''' </summary>
    Private Sub インデックス画面リサイズ()


        PB.Dock = DockStyle.None
        Pn3.BackColor = Color.Black
        LV1.BackColor = Color.FromArgb(245, 245, 245)


        ' Because PB is as tall as the panel, PB.Top works out to 0, so LV1.Top needs no frame
        ' offset.
        PB.Height = Pn3.Height
        PB.Width = PB.Height * 408 / 544
        PB.Left = (Pn3.Width - PB.Width) / 2
        PB.Top = (Pn3.Height - PB.Height) / 2

        If プラ_リストを最大化する = True Then
            LV1.Dock = DockStyle.Fill
        Else


            LV1.Dock = DockStyle.None
            ' Example: at a panel height of 544 the frame is 408 wide, and the list sits 33 down,
            ' is 503 tall, starts 38 right of the frame and is 282 wide.
            LV1.Top = PB.Height * 33 / 544
            LV1.Height = PB.Height * 503 / 544
            LV1.Left = PB.Left + (PB.Width * 38 / 408)
            LV1.Width = PB.Width * 282 / 408
        End If

    End Sub

    ''' <summary>
    ''' The colour filter here is always 全て, so all photos are output whatever their check colour.
    ''' </summary>
    Public Sub チェック後印刷または各種出力(出力方法 As Integer)
        If プラ_全てのフォルダを出力処理する = True Then
            For Each CT As ListViewItem In LV1.Items
                CT.Selected = True
            Next
        End If

        Dim 赤緑未 As カタログ要素クラス.赤緑未 = カタログ要素クラス.赤緑未.全て
        Dim L As ListView.SelectedIndexCollection = LV1.SelectedIndices
        If L.Count = 0 Then
            MsgBox("フォルダが選択されていません")
            Exit Sub
        End If
        Call 選択中の登録フォルダ達を各種出力(L, 赤緑未, 出力方法)
    End Sub

    ''' <summary>
    ''' Saves the album before closing.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        プラ_アルバム型.保存()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Takes back the album edited in the modal cover dialog and saves it at once.
    ''' </summary>
    Public Sub 表紙呼び出しボタン()
        Dim フォーム As New 表紙フォーム()
        フォーム.setアルバム型(プラ_アルバム型)
        フォーム.ShowDialog()

        プラ_アルバム型 = フォーム.getキング情報
        プラ_アルバム型.保存()

    End Sub

    ''' <summary>
    ''' Keeps the frame and list in proportion whenever the panel changes size.
    ''' </summary>
    Private Sub Pn3_Resize(sender As Object, e As EventArgs) Handles Pn3.Resize
        インデックス画面リサイズ()
    End Sub

    Public Sub インデックス一覧印刷()
        MsgBox("この機能は現在調整中です")
    End Sub

    Private Sub LV1_DoubleClick(sender As Object, e As EventArgs) Handles LV1.DoubleClick
        写真帳を開くコード()
    End Sub

    ''' <summary>
    ''' The double-click path skips this check and relies on the one inside 写真帳で開く.
    ''' </summary>
    Private Sub 写真帳を開くToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 写真帳を開くToolStripMenuItem.Click
        If LV1.SelectedIndices.Count = 1 Then
            写真帳を開くコード()
        Else
            MsgBox("複数の写真を同時に開けません")
        End If
    End Sub

    Public Sub 写真帳を開くコード()
        Dim 選択インデックス As ListView.SelectedIndexCollection = LV1.SelectedIndices
        Call 写真帳で開く(選択インデックス, カタログ要素クラス.赤緑未.全て)
    End Sub

    ''' <summary>
    ''' Draws once with the list maximized, loads the details with the progress bar, then draws
    ''' again with the new values.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        プラ_詳細読込済 = True
        プラ_リストを最大化する = True
        Call インデックス画面リサイズ()
        Call 画面更新_呼び出し()
        プラ_アルバム型.登録された親フォルダ要素リスト_を詳細情報更新(False, プログレスくん)
        Call 画面更新_呼び出し()

    End Sub

    Private Sub ToolStripDropDownButton3_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton3.Click
        表紙呼び出しボタン()
    End Sub

    ''' <summary>
    ''' Output method numbers used by the menu handlers: 1 print, 2 older Excel, 3 web page, 4 PDF,
    ''' 5 new Excel.
    ''' </summary>
    Private Sub 選択中のフォルダを印刷(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click, ToolStripMenuItem8.Click
        プラ_全てのフォルダを出力処理する = False
        Call チェック後印刷または各種出力(1)
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        プラ_全てのフォルダを出力処理する = True
        Call チェック後印刷または各種出力(1)
    End Sub

    Private Sub 選択中のフォルダToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 選択中のフォルダToolStripMenuItem.Click, ToolStripMenuItem9.Click
        プラ_全てのフォルダを出力処理する = False
        Call チェック後印刷または各種出力(3)

    End Sub

    Private Sub 全てのフォルダToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 全てのフォルダToolStripMenuItem.Click
        プラ_全てのフォルダを出力処理する = True
        Call チェック後印刷または各種出力(3)
    End Sub

    Private Sub 選択中のフォルダをデータ化ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 選択中のフォルダをデータ化ToolStripMenuItem.Click, ToolStripMenuItem12.Click
        プラ_全てのフォルダを出力処理する = False
        Call チェック後印刷または各種出力(4)

    End Sub

    Private Sub 全てのフォルダをデータ化ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 全てのフォルダをデータ化ToolStripMenuItem.Click
        プラ_全てのフォルダを出力処理する = True
        Call チェック後印刷または各種出力(4)
    End Sub

    Private Sub 選択中のフォルダをデータ化ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 選択中のフォルダをデータ化ToolStripMenuItem1.Click
        MsgBox("エクセル出力は不安定ですので正常動作しない場合がございます" & vbCrLf & "動作しない場合は新方式をご利用ください")
        プラ_全てのフォルダを出力処理する = False
        Call チェック後印刷または各種出力(2)
    End Sub

    Private Sub 全てのフォルダをデータ化ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 全てのフォルダをデータ化ToolStripMenuItem1.Click
        MsgBox("エクセル出力は不安定ですので正常動作しない場合がございます" & vbCrLf & "動作しない場合は新方式をご利用ください")
        プラ_全てのフォルダを出力処理する = True
        Call チェック後印刷または各種出力(2)
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Dim ccc As New 登録文字列クラス
        ccc.アルバム機能_かんたんヘルプメッセージ()
    End Sub

    Private Sub PB_Click(sender As Object, e As EventArgs) Handles PB.Click
        プラ_リストを最大化する = True
        Call 画面更新_呼び出し()

    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        MsgBox("フォルダ一覧を書き出します")
        Call インデックス一覧印刷()

    End Sub

    Private Sub ウインドウズのエクスプローラで開くToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ウインドウズのエクスプローラで開くToolStripMenuItem.Click
        ' Exactly one row is needed; its folder opens through 標準.デスクトップで開く after an existence
        ' check.
        If LV1.SelectedIndices.Count = 1 Then
            Dim L As ListView.SelectedIndexCollection = LV1.SelectedIndices
            For Each 選択インデックス対象 As Integer In L
                '以下操作対象の写真帳のフォルダパスをとってくる
                Dim 対象フォルダパス As String = LV1.Items(選択インデックス対象).SubItems(3).Text
                If System.IO.Directory.Exists(対象フォルダパス) = False Then
                    MsgBox("フォルダが見つかりません")
                    Exit Sub
                End If
                標準.デスクトップで開く(対象フォルダパス)
            Next
        Else
            MsgBox("フォルダをひとつだけ選択してください")
        End If
    End Sub

    Private Sub 文章にフォルダ名を表示するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 文章にフォルダ名を表示するToolStripMenuItem.Click
        Dim L As ListView.SelectedIndexCollection = LV1.SelectedIndices
        If L.Count = 0 Then
            MsgBox("フォルダが選択されていません")
            Exit Sub
        End If
        Call 選択中の登録フォルダ達をフォルダ名自動表示(L)

    End Sub

    ''' <summary>
    ''' Builds a photo-book element rooted at the album folder whose file list is a made-up file
    ''' name in each selected folder, so the auto-name dialog receives the selected folders as its
    ''' targets.
    ''' </summary>
    Private Sub 選択中の登録フォルダ達をフォルダ名自動表示(選択インデックスコレクション As ListView.SelectedIndexCollection)


        ' Stops before any change when the settings say no settings file is to be created.
        If 設定.Default.設定ファイルを生成しない Then
            共有.保存できないメッセージ()
            Exit Sub
        End If

        If 選択インデックスコレクション.Count = 0 Then
            MsgBox("要素が選択されていません。")
            Exit Sub
        End If

        For Each CT As Control In Me.Controls
            CT.Enabled = False
        Next
        Dim index As Integer
        Dim tg_path_String = ""

        Dim 所属している全てのフォルダ As New List(Of String)
        For Each index In 選択インデックスコレクション
            tg_path_String = LV1.Items(index).SubItems(3).Text
            所属している全てのフォルダ.Add(tg_path_String)
        Next

        Dim 架空のフォルダF名 As String = ""
        Dim 架空ファイルF名 As String = ""
        Dim リスト要素フルパス As New List(Of String)
        For Each 架空のフォルダF名 In 所属している全てのフォルダ
            架空ファイルF名 = System.IO.Path.Combine(架空のフォルダF名, "架空ファイル.jpg")
            リスト要素フルパス.Add(架空ファイルF名)
        Next

        Dim ダミー要素 As New 写真帳要素クラス(プラ_アルバム型.プロパ_アルバムフォルダフルパス, リスト要素フルパス)
        Dim fn自動 As New フォルダ名自動入力ダイアログ()
        fn自動.NEW直後のSET写真帳要素(ダミー要素)

        fn自動.アルバムから呼び出し()

        ' Reloads the details and redraws only on OK; the controls are re-enabled either way.
        If fn自動.ShowDialog() = DialogResult.OK Then
            プラ_リストを最大化する = True
            プラ_アルバム型.登録された親フォルダ要素リスト_を詳細情報更新(False, プログレスくん)
            画面更新_呼び出し()
        End If
        For Each CT As Control In Me.Controls
            CT.Enabled = True
        Next
    End Sub

    '以下バックグランド関係
    'VER２

    Private Sub この中にバックグランドで動作するコードを記述する(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles 影で働くクラスくん.DoWork

        プラ_アルバム型.登録された親フォルダ要素リスト_を取得更新するVER2()
    End Sub

    'BackgroundWorker1で.ReportProgressメソッドが呼ばれたときに発生する
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles 影で働くクラスくん.ProgressChanged
        ' The percentage replaces the window title until the next redraw sets it back to the album
        ' title.
        Me.Text = e.ProgressPercentage
    End Sub

    'BackgroundWorker1の処理が完了したときに発生する
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles 影で働くクラスくん.RunWorkerCompleted
        ' On failure the list stays as drawn by the Shown handler.
        If e.Error IsNot Nothing Then
            MsgBox("フォルダ一覧の更新に失敗しました" & vbCrLf & e.Error.Message)
            Exit Sub
        End If
        Call 画面更新_呼び出し()

    End Sub
    ''' <summary>
    ''' Creates a new worker on each call; WithEvents reattaches the handlers to it.
    ''' </summary>
    Private Sub 陰で_親フォルダリストのフォルダ順を更新する()

        影で働くクラスくん = New BackgroundWorker()
        影で働くクラスくん.WorkerReportsProgress = True
        影で働くクラスくん.RunWorkerAsync()


    End Sub

    ''' <summary>
    ''' Same sequence as Button7, but for photo counts, and ends by bringing the window to the
    ''' front.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click


        プラ_枚数読込済 = True
        プラ_リストを最大化する = True
        Call インデックス画面リサイズ()
        Call 画面更新_呼び出し()
        プラ_アルバム型.登録された親フォルダ要素リスト_を枚数更新(プログレスくん)
        Call 画面更新_呼び出し()
        TopMost = True
        TopMost = False

    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        Dim L As ListView.SelectedIndexCollection = LV1.SelectedIndices
        If L.Count = 0 Then
            MsgBox("フォルダが選択されていません")
            Exit Sub
        End If
        Call 選択中の登録フォルダ達を親フォルダリストから除外する(L)
    End Sub

    ''' <summary>
    ''' Collects the paths of the selected rows, removes them from the album's parent folder list,
    ''' re-reads the list and redraws, with the controls disabled meanwhile.
    ''' </summary>
    Private Sub 選択中の登録フォルダ達を親フォルダリストから除外する(選択インデックスコレクション As ListView.SelectedIndexCollection)

        Dim p As Integer = 選択インデックスコレクション.Count

        If p = 0 Then
            MsgBox("要素が選択されていません。")
            Exit Sub
        End If
        For Each CT As Control In Me.Controls
            CT.Enabled = False
        Next

        Dim index As Integer
        Dim tg_path_String = ""

        Dim 所属している全てのフォルダ As New List(Of String)
        For Each index In 選択インデックスコレクション
            tg_path_String = LV1.Items(index).SubItems(3).Text
            所属している全てのフォルダ.Add(tg_path_String)
        Next

        プラ_アルバム型.指定フォルダリストを親フォルダから除外する(所属している全てのフォルダ)
        プラ_アルバム型.登録された親フォルダ要素リスト_を取得更新するVER2()
        Call 画面更新_呼び出し()

        For Each CT As Control In Me.Controls
            CT.Enabled = True
        Next

    End Sub

    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click
        プラ_全てのフォルダを出力処理する = False
        Call チェック後印刷または各種出力(5)
    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        プラ_全てのフォルダを出力処理する = True
        Call チェック後印刷または各種出力(5)
    End Sub

    ''' <summary>
    ''' Dragging is not supported here; the messages point the user to the album tree on the folder
    ''' screen.
    ''' </summary>
    Private Sub LV1_ItemDrag(sender As Object, e As ItemDragEventArgs) Handles LV1.ItemDrag
        MsgBox("この画面では" & vbCrLf & "並べ替えできません")
        MsgBox("フォルダ画面に戻って" & vbCrLf & "画面左のアルバムツリーを右クリックして" & vbCrLf & "並べ替えてください")
    End Sub

    Private Sub 電子納品改ざん防止機能ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 電子納品改ざん防止機能ToolStripMenuItem.Click
        Call 標準.呼び出しコマンド改ざん防止ダイアログ()
    End Sub

    Private Sub 写真帳の書式レイアウトToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 写真帳の書式レイアウトToolStripMenuItem.Click
        Call 標準.呼出コマンドページレイアウト設定ダイアログ()

    End Sub

    ''' <summary>
    ''' Shows the same reordering guidance as the drag handler, as a single message.
    ''' </summary>
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        MsgBox("－－－－－－－－－－－－－－－－" & vbCrLf &
               "　アルバムの写真帳の並べ替え方法　　　　" & vbCrLf &
               "－－－－－－－－－－－－－－－－" & vbCrLf & vbCrLf &
               "●この画面からは並べ替えできません" & vbCrLf &
               "●現在の「アルバム画面」を閉じたら、画面左にアルバムツリーがあります" & vbCrLf &
               "●アルバムツリーの右クリックから写真帳（フォルダ）を並べ替えすることができます" & vbCrLf)
    End Sub
End Class
