' Shows a photo book as pages of MiniPict tiles, using the full-path list held by the 写真帳要素クラス
' passed to the constructor, with a folder list (LV1) and numbered tabs (TC1) for moving between
' pages. The constructor builds one LV1 row per run of files from the same folder and picks a
' layout number, then 画面更新 rebuilds the tiles with タイル生成 and loads page 1 with PictLoad_写真帳. The
' layout object プラ立方体 and the 1-based page number プラ現P are shared by paging, printing, blank-photo
' insertion and the folder jump, so タイル生成 must run before any of them. Printing and export hand
' the whole element, or a new element built from part of its list, to printing and output classes.
' Several actions set one of the public flags and then close the form.
Partial Friend Class AForm
    ''' <summary>
    ''' Source of every photo path on this form; its list order defines the global photo numbers
    ''' used for paging and printing.
    ''' </summary>
    Dim プラ_写真帳要素 As 写真帳要素クラス

    ''' <summary>
    ''' A global photo number n (1-based) is found at index n - 1 of this list.
    ''' </summary>
    Public Function 写真のフルパスリスト() As List(Of String)

        Return プラ_写真帳要素.fileフルパスlist
    End Function

    ''' <summary>
    ''' Tile array walked by すべての選択を解除; the tiles created by タイル生成 go into プラ写真帳タイルズ instead.
    ''' </summary>
    Public プラAtile() As MiniPict
    ''' <summary>
    ''' Rebuilt by タイル生成 with one tile per grid slot on a page, indexed from 0 in slot order.
    ''' </summary>
    Dim プラ写真帳タイルズ As タイルズ
    ''' <summary>
    ''' Layout object built in タイル生成 from the display format and the photo count; it supplies tiles
    ''' per page, page count, total count and the page-and-slot to global-number mapping.
    ''' </summary>
    Dim プラ立方体 As 立方体
    ''' <summary>
    ''' Current page, 1-based; set by the Shown handler, the tab MouseUp handler, the folder-list
    ''' double-click and 画面更新.
    ''' </summary>
    Private プラ現P As Integer
    Private プラ全P As Integer
    Private プラ全写 As Integer
    Dim プラ_アルバム As New アルバム型
    ''' <summary>
    ''' Tile that was last right-clicked; the context-menu handlers for rotating, blank-photo
    ''' insertion and 豆図 act on it.
    ''' </summary>
    Dim プラクリックされたタイル As MiniPict
    Dim プラタイルドラッグ中 As Boolean = False
    ''' <summary>
    ''' True when opened from an album; this changes the folder icons, where the initial layout
    ''' comes from and where a layout change is saved.
    ''' </summary>
    Dim プラアルバムから呼出中 As Boolean = False
    Dim プラ_アルバム編集フォーム As アルバム編集フォーム = Nothing
    Dim プラ_本棚フォーム As 本棚フォーム = Nothing
    ''' <summary>
    ''' Layout number; the Select blocks handle 1 to 4 and 9 (two photos per page), and any other
    ''' value falls back to the layout of 1.
    ''' </summary>
    Dim プラ写真帳表示形式 As Integer
    ''' <summary>
    ''' Public flags; each is set to True just before Me.Close, so whoever holds the form can tell
    ''' why it closed.
    ''' </summary>
    Public 単に閉じますフラグ As Boolean = False
    Public 並替にフォルダを読み込むぞフラグ As Boolean = False
    Public ただ今写真が追加されましたフラグ As Boolean = False


    ''' <summary>
    ''' Stores the optional forms only when they are given, fills LV1, chooses the layout, and
    ''' finally builds and loads the first page through 画面更新.
    ''' </summary>
    Public Sub New(ByVal 引数写真帳要素 As 写真帳要素クラス, ByVal 引アルバムから呼出中 As Boolean, ByVal 引サブフォルダ含む As Boolean, 引イメージリスト As ImageList, Optional ByRef 引アルバム編集フォーム As アルバム編集フォーム = Nothing, Optional ByRef 引本棚フォーム As 本棚フォーム = Nothing)
        InitializeComponent()

        ' The panel is visible while the setting says no settings file is created; clicking
        ' PB保存オンボタン clears the setting and hides the panel.
        Me.Pn保存オン.Visible = 設定.Default.設定ファイルを生成しない

        If IsNothing(引アルバム編集フォーム) = False Then
            プラ_アルバム編集フォーム = 引アルバム編集フォーム
        End If
        If IsNothing(引本棚フォーム) = False Then
            プラ_本棚フォーム = 引本棚フォーム
        End If
        プラアルバムから呼出中 = 引アルバムから呼出中
        ' The image list provides the folder icons; the indexes chosen below refer to it.
        LV1.SmallImageList = 引イメージリスト

        プラ_写真帳要素 = 引数写真帳要素

        Dim my閉ファイル As Integer
        Dim my開ファイル As Integer

        ' From an album the root row gets icon 35 and every later folder row gets 63; otherwise
        ' every row gets icon 6.
        If プラアルバムから呼出中 Then
            my閉ファイル = 35
            my開ファイル = 63
        Else
            my閉ファイル = 6
            my開ファイル = 6
        End If

        LV1.Clear()
        LV1.View = View.Details
        LV1.AllowColumnReorder = False
        LV1.CheckBoxes = False
        LV1.FullRowSelect = True
        LV1.Sorting = SortOrder.None

        LV1.Columns.Clear()
        ' A single column as wide as the list, so each row shows only the folder name and its
        ' photo count.
        LV1.Columns.Add("表示中のフォルダ一覧", LV1.Width, HorizontalAlignment.Left)

        Dim i As Integer = 0
        Dim wFoルダ名 As String = ""
        Dim WLI As New ListViewItem

        wFoルダ名 = 文字列フォルダ名取得(プラ_写真帳要素.ルートフォルダ)

        Dim nフォルラ順配列クラス As New フォルダ順配列クラス
        nフォルラ順配列クラス.読込(プラ_写真帳要素.ルートフォルダ, False)

        ' The root row always comes first, with Tag 0, even when the root holds no photos
        ' directly.
        WLI = New ListViewItem(wFoルダ名)
        WLI.ToolTipText = プラ_写真帳要素.ルートフォルダ
        WLI.ImageIndex = my閉ファイル
        ' Tag holds the running file counter i; LV1_MouseDoubleClick turns it into a page number.
        WLI.Tag = i
        LV1.Items.Add(WLI)

        Dim wFoルダ中のファイル数 As Integer = 0


        ' A new row starts only when a file's folder name differs from the previous file's, so
        ' each row counts a consecutive run of files in list order.
        For Each fFile As String In プラ_写真帳要素.fileフルパスlist

            wFoルダ中のファイル数 = wFoルダ中のファイル数 + 1
            ' i is the 1-based global number of the current file; when a new row starts, its Tag
            ' is the number of that row's first photo, for example 6 when the root holds five
            ' photos.
            i = i + 1
            Dim nFフォルダ文字列 As String = 文字列フォルダ名取得fromファイルパス(fFile)
            If wFoルダ名 <> nFフォルダ文字列 Then
                ' Reset to 1 because the current file is the first of the new folder.
                wFoルダ中のファイル数 = 1

                Dim tTt As String = System.IO.Path.GetDirectoryName(fFile)
                wFoルダ名 = nFフォルダ文字列

                WLI = New ListViewItem(wFoルダ名)
                WLI.ToolTipText = tTt
                WLI.ImageIndex = my開ファイル
                WLI.Tag = i
                LV1.Items.Add(WLI)
            End If

            ' Rewritten on every file, so the last pass leaves the final count, e.g. three files
            ' in B give "B (3枚)".
            WLI.SubItems(0).Text = wFoルダ名 & " (" & wFoルダ中のファイル数.ToString & "枚)"


        Next

        ' From an album the layout follows the element's forced two-up property (9, otherwise 1);
        ' otherwise the saved user setting is used.
        If プラアルバムから呼出中 Then
            If プラ_写真帳要素.ぷろぱてぃ強制二枚表示する Then
                プラ写真帳表示形式 = 9
            Else
                プラ写真帳表示形式 = 1
            End If
        Else
            プラ写真帳表示形式 = 設定.Default.写真帳_表示形式
        End If

        画面更新()

        Me.Text = 文字列フォルダ名取得(プラ_写真帳要素.ルートフォルダ)

    End Sub


    ''' <summary>
    ''' Rebuilds PN1 with one tile per grid slot of a single page, sized from the screen height, and
    ''' recreates プラ立方体 for the current layout and photo count.
    ''' </summary>
    Public Sub タイル生成()
        Dim i As Integer
        Dim gコメント幅 As Integer

        ' PN1 is hidden and its layout suspended while the old tiles are removed and the new ones
        ' are added; it is resumed and shown again at the end.
        PN1.Visible = False
        PN1.SuspendLayout()
        PN1.Controls.Clear()

        Select Case プラ写真帳表示形式
            ' Layouts 1, 2 and unknown values use (3,1), layouts 3 and 4 use (3,2), and 9 uses
            ' (2,1); each also gets the total photo count so the object can report pages.
            Case 1, 2 : プラ立方体 = New 立方体(3, 1, 写真のフルパスリスト.Count, True)
            Case 3, 4 : プラ立方体 = New 立方体(3, 2, 写真のフルパスリスト.Count, True)
            Case 9 : プラ立方体 = New 立方体(2, 1, 写真のフルパスリスト.Count, True)
            Case Else : プラ立方体 = New 立方体(3, 1, 写真のフルパスリスト.Count, True)
        End Select

        Dim 写余白ううえ As Integer = 2
        Dim 写余白うした As Integer = 8
        Dim 写余白上 As Integer = 30
        Dim 写余白した As Integer = 10
        Dim 写余白うたて As Integer = 10
        Dim 写余白うよこ As Integer = 10

        Dim 行分割数 As Integer = プラ立方体.GET_行分割数
        Dim 列分割数 As Integer = プラ立方体.GET_列分割数

        Dim 縦合計 As Integer
        Dim 写真領域高さ As Integer

        Dim 写真領域幅 As Integer

        Dim Zコメント幅 As Integer
        Dim Z全体幅 As Integer
        Dim 写余白その他 As Integer = 100
        縦合計 = TB1.Height + TC1.Height + 写余白ううえ * 2 + 写余白上 + 写余白した + 写余白その他 + Z全体幅 * 3

        ' The height is taken from the screen that holds the form, so the tile size follows the
        ' monitor the form is on.
        Dim スクリーン As Screen = Screen.FromControl(Me)
        Dim 画面縦解像度 As Integer = スクリーン.Bounds.Height
        Dim 余り領域 As Integer = 画面縦解像度 - 縦合計

        ' The free height is split into thirds and the photo height is four thirds of one third;
        ' for example, 700 free pixels give Floor(700/3)=233, then Floor(233*4/3)=310.
        Dim 余り領域の分割数 As Integer = Math.Floor(余り領域 / 3)
        写真領域高さ = Math.Floor(余り領域の分割数 * 4 / 3)

        ' Layouts 1 to 4 and 9 all take the comment width from the same setting; any other value
        ' leaves Zコメント幅 at 0.
        Select Case プラ写真帳表示形式

            Case 1, 4
                '3枚表示　コメント中のためコメント幅を取る
                gコメント幅 = 設定.Default.setコメント幅

                Zコメント幅 = gコメント幅


            Case 2, 9, 3
                gコメント幅 = 設定.Default.setコメント幅

                Zコメント幅 = gコメント幅
        End Select

        写真領域幅 = 写真領域高さ * 3 / 4 + 3

        Z全体幅 = 写真領域高さ + Zコメント幅
        プラ写真帳タイルズ = Nothing
        プラ写真帳タイルズ = New タイルズ

        ' A second 立方体 sized to exactly rows × columns, used only to turn tile number i into its
        ' row and column on the panel.
        Dim 写貼り付け立方 As New 立方体(行分割数, 列分割数, 行分割数 * 列分割数, True)


        ' Creates one tile per slot (rows × columns); the tiles are reused for every page by
        ' PictLoad_写真帳.
        For i = 1 To (行分割数 * 列分割数)


            Dim mp As New MiniPict


            ' The first argument is 42/6 = 7 or 48/6 = 8; in layout 3 tiles 1–3 get 7 and later
            ' tiles 8, and layout 4 is the reverse.
            Select Case プラ写真帳表示形式
                Case 1, 9
                    mp.コントロール配置(42 / 6, (写真領域高さ))
                Case 2
                    mp.コントロール配置(48 / 6, (写真領域高さ))
                Case 3
                    If i > 3 Then
                        mp.コントロール配置(48 / 6, (写真領域高さ))
                    Else
                        mp.コントロール配置(42 / 6, (写真領域高さ))
                    End If
                Case 4
                    If i > 3 Then
                        mp.コントロール配置(42 / 6, (写真領域高さ))
                    Else
                        mp.コントロール配置(48 / 6, (写真領域高さ))
                    End If
                Case Else
                    mp.コントロール配置(42 / 6, (写真領域高さ))
            End Select


            ' Tiles stay hidden until PictLoad_写真帳 gives them a file.
            mp.Visible = False
            mp.親フォーム = 2

            ' The position comes from the margins, the tile's own size after コントロール配置, and the
            ' tile's row and column.
            mp.Location = ポイント_カタログ_形状(写余白うたて, 写余白上, mp.Height, mp.Width, 写余白ううえ, 写余白うした, 写貼り付け立方.GET_今行_今枚目より(i), 写貼り付け立方.GET_今列_今枚目より(i))


            ' Every tile event is routed to this form's handlers, so selection and drag state live
            ' here and not in the tiles.
            AddHandler mp.LBダブルクリック, AddressOf Minipictダブルクリック
            AddHandler mp.LBマウスクリック, AddressOf minipictマウスクリック
            AddHandler mp.TXゲットフォーカス, AddressOf minipictゲットフォーカス
            AddHandler mp.LB右クリック, AddressOf Minipict右クリック
            AddHandler mp.LBドラッグドロップ, AddressOf minipictドラッグドロップ
            AddHandler mp.LBマウスムーブ, AddressOf minipictマウスムーブ
            AddHandler mp.LBマウスダウン, AddressOf minipictマウスダウン
            AddHandler mp.LBドラッグオーバー, AddressOf minipictドラッグオーバー
            AddHandler mp.LBドラッグリーブ, AddressOf minipictドラッグリーブ

            mp.SET写真帳(プラ_写真帳要素)

            プラ写真帳タイルズ.Add(mp)
            PN1.Controls.Add(mp)

            ' After the last tile, a 1×1 PictureBox is placed beyond its right and bottom edges
            ' plus margins, marking the extent of the content, and PN1 and the form are set to
            ' 1×1.
            If i = (行分割数 * 列分割数) Then


                Dim g_pb As New PictureBox
                g_pb.Width = 1
                g_pb.Height = 1
                g_pb.Visible = True
                g_pb.Left = mp.Left + mp.Width + 写余白うよこ
                g_pb.Top = mp.Top + mp.Height + 写余白した

                PN1.Size = New Size(1, 1)
                Me.Size = New Size(1, 1)
                PN1.Controls.Add(g_pb)
            End If
        Next
        PN1.ResumeLayout()
        PN1.Visible = True


    End Sub


    Private Sub minipictドラッグドロップ(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)


    End Sub

    ''' <summary>
    ''' Point.Empty means no left-button press is being tracked on a checked tile.
    ''' </summary>
    Dim mouseDownPoint As Point = Point.Empty
    Dim ドラッグ前の色 As Color = Color.Lime
    Dim ドラッグ中の色 As Color = Color.DimGray

    ''' <summary>
    ''' A press is tracked only on a tile whose 枠 is checked and only for the left button; any other
    ''' button clears the tracking.
    ''' </summary>
    Private Sub minipictマウスダウン(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim it As MiniPict = CType(sender, MiniPict)

        If it.枠.Checked Then
            If e.Button = MouseButtons.Left Then
                mouseDownPoint = New Point(e.X, e.Y)
            Else
                mouseDownPoint = Point.Empty
            End If
        End If


    End Sub

    ''' <summary>
    ''' Once the pointer leaves the system drag rectangle centred on the press point, the user is
    ''' told reordering is not possible here and tracking is cleared, so the message appears once
    ''' per press. With a 4×4 drag size and a press at (100,50), the rectangle is (98,48,4,4), and
    ''' moving to x=102 is already outside it.
    ''' </summary>
    Private Sub minipictマウスムーブ(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If mouseDownPoint.IsEmpty Then
        Else
            Dim dragRect As New Rectangle(
                CInt(mouseDownPoint.X - (SystemInformation.DragSize.Width / 2)),
                CInt(mouseDownPoint.Y - (SystemInformation.DragSize.Height / 2)),
                SystemInformation.DragSize.Width,
                SystemInformation.DragSize.Height)
            If dragRect.Contains(e.X, e.Y) = False Then

                MsgBox("写真帳画面では並べ替えできません" & vbCrLf & "写真帳を閉じてフォルダ画面から並べ替えしてください")
                mouseDownPoint = Point.Empty

            End If
        End If

    End Sub

    Sub AFORM上でドラッグドロップ実行(DD As ドラッグドロップクラス)
    End Sub

    Public Sub minipictドラッグオーバー(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

    End Sub

    ''' <summary>
    ''' Leaving a tile during a drag clears the drag selection across all tiles.
    ''' </summary>
    Private Sub minipictドラッグリーブ(sender As Object, e As EventArgs)
        プラ写真帳タイルズ.サムネイルドラッグ選択解除()
    End Sub
    ''' <summary>
    ''' Focusing a tile's text field makes that tile the only selected one.
    ''' </summary>
    Public Sub minipictゲットフォーカス(sender As Object, e As EventArgs)
        Dim it As MiniPict = CType(sender, MiniPict)
        プラ写真帳タイルズ.サムネイルすべて選択解除()
        it.タイル選択()
    End Sub

    ''' <summary>
    ''' Clearing the press point first keeps a finished click from later raising the reordering
    ''' message in the move handler.
    ''' </summary>
    Private Sub minipictマウスクリック(ByVal sender As Object, ByVal e As MouseEventArgs)

        mouseDownPoint = Point.Empty

        Dim it As MiniPict = CType(sender, MiniPict)
        ' A plain left click with no modifier clears every selection before the clicked tile is
        ' selected below.
        If My.Computer.Keyboard.CtrlKeyDown = False And My.Computer.Keyboard.ShiftKeyDown = False Then
            If e.Button = MouseButtons.Right Then


            Else


                プラ写真帳タイルズ.サムネイルすべて選択解除()
            End If

        End If

        ' Shift plus a non-right button passes the tile's file name to the collection so it can
        ' select from the earlier selection up to this tile.
        If My.Computer.Keyboard.ShiftKeyDown Then
            If e.Button = MouseButtons.Right Then

            Else

                プラ写真帳タイルズ.シフト押しながらクリック(it.F名)
            End If
        End If

        ' Comparisons bind tighter than And, so this reads as Ctrl held And (button is Right) =
        ' False; Ctrl-click toggles, every other case selects.
        If My.Computer.Keyboard.CtrlKeyDown And e.Button = MouseButtons.Right = False Then

            it.タイル選択切り替え()
        Else
            it.タイル選択()

        End If

        PN1.Focus()

    End Sub


    ''' <summary>
    ''' The menu is shown at the click point relative to the clicked tile, which is kept for the
    ''' menu handlers.
    ''' </summary>
    Public Sub Minipict右クリック(ByVal sender As Object, ByVal e As MouseEventArgs)
        プラクリックされたタイル = CType(sender, MiniPict)

        Me.マイCMS.Show(プラクリックされたタイル, New Point(e.X, e.Y))

    End Sub
    ''' <summary>
    ''' Opens SForm modally with the clicked path and the paths of every tile in the collection (no
    ''' selection or colour filter), then reloads the page once it closes.
    ''' </summary>
    Public Sub Minipictダブルクリック(sender As Object, e As MouseEventArgs)
        Dim it As MiniPict = CType(sender, MiniPict)
        プラ写真帳タイルズ.サムネイルすべて選択解除()
        Dim すべての写真のファイルorフルパス_シーケンス As List(Of String) = プラ写真帳タイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.全て, タイルズ.赤緑未.全て)
        PN1.Focus()

        Dim sFormは123 As New SForm(it.Fパス, すべての写真のファイルorフルパス_シーケンス, プラ写真帳タイルズ)
        mouseDownPoint = Point.Empty
        sFormは123.ShowDialog()
        sFormは123.Dispose()

        PictLoad_写真帳()
    End Sub

    ''' <summary>
    ''' Fills the reused tiles with the current page's photos, then runs the tile updates in a fixed
    ''' order, from low-quality thumbnails through to high-quality ones.
    ''' </summary>
    Sub PictLoad_写真帳()
        モジュ_重複実行チェック用時間文字列 = DateTimeOffset.Now.ToString("mmssfff")
        Dim gあたらしいTimeオリジナル As String = モジュ_重複実行チェック用時間文字列

        Cursor.Current = Cursors.WaitCursor

        ' Every top-level control is disabled while the tiles are refilled and enabled again
        ' before the slower tile updates start.
        PN1.SuspendLayout()
        For Each ctrl As Control In Me.Controls
            ctrl.Enabled = False
        Next ctrl

        Cursor.Current = Cursors.WaitCursor
        タブ更新(プラ立方体.GET_全頁数)


        ' The tabs have just been rebuilt from the page count; the 1-based page becomes a 0-based
        ' tab index.
        TC1.SelectedIndex = (プラ現P - 1)

        プラ写真帳タイルズ.初期化()

        ' Each slot gets the global number for (current page, slot); a number above the total
        ' photo count means the slot is past the last photo, so it is hidden.
        For i = 1 To (プラ立方体.GET_壱頁内の要素数)


            プラ写真帳タイルズ(i - 1).ResumeLayout()


            Dim 表示中の頁の全体での枚目 As Integer = プラ立方体.GET_全体での枚目取得(プラ現P, i)

            If 表示中の頁の全体での枚目 > プラ立方体.GET_全枚数 Then
                プラ写真帳タイルズ(i - 1).SuspendLayout()
                プラ写真帳タイルズ(i - 1).Visible = False
            Else
                ' Global numbers are 1-based, so the list index is one less.
                Dim すべての写真のファイルorフルパス_シーケンス As String = 写真のフルパスリスト()(表示中の頁の全体での枚目 - 1)
                プラ写真帳タイルズ(i - 1).Setファイル(すべての写真のファイルorフルパス_シーケンス, True)
                プラ写真帳タイルズ(i - 1).Visible = True

            End If


        Next

        For Each ctrl As Control In Me.Controls
            ctrl.Enabled = True
        Next ctrl

        プラ写真帳タイルズ.低画質サムネイルに更新(gあたらしいTimeオリジナル)

        プラ写真帳タイルズ.図形読込(gあたらしいTimeオリジナル)

        プラ写真帳タイルズ.写真の情報を更新(gあたらしいTimeオリジナル)

        ' When the element appends folder names, the tiles' comment fields are made read-only.
        If プラ_写真帳要素.フォルダ名追記する Then
            プラ写真帳タイルズ.コメント欄を編集不可能にする(gあたらしいTimeオリジナル)
        End If

        プラ写真帳タイルズ.豆図読込(gあたらしいTimeオリジナル)


        プラ写真帳タイルズ.高画質サムネイルに更新(gあたらしいTimeオリジナル)
        モジュ_重複実行チェック用時間文字列 = ""

        Cursor.Current = Cursors.Default          'ここから通常のカーソル
        PN1.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Shows a fixed series of message boxes with one-second pauses; answering Yes at the end calls
    ''' this method again, adding one level of recursion for each repeat.
    ''' </summary>
    Private Sub プレゼン_はじめて写真帳にしたメッセージ()
        MsgBox("うまく写真帳にできましたか？")
        MsgBox("とてもかんたんにできましたが、" & vbCrLf & "写真帳ソフトに必要な機能は" & vbCrLf & "きちんとありますのでご紹介します。")
        System.Threading.Thread.Sleep(1000)

        MsgBox("まず上のツールバーをみてください。" & vbCrLf & "「印刷」「データ保存」" & vbCrLf & "がわかりますか？")
        MsgBox("ここから、印刷したり、" & vbCrLf & "PDF保存、ﾎｰﾑﾍﾟｰｼﾞ保存、エクセル保存" & vbCrLf & "など写真帳を出力できます。")
        System.Threading.Thread.Sleep(1000)

        MsgBox("画面の右欄を見てください。" & vbCrLf & "フォルダ名が表示されているのがわかりますか？" & vbCrLf)
        MsgBox("「工事写真エクスプローラ」では、" & vbCrLf & "写真帳にするときに、サブフォルダを含めて" &
         vbCrLf & "工事写真帳にすることもできます。" & vbCrLf & vbCrLf &
           "右欄には現在写真帳になっているフォルダの一覧が表示されます。")
        System.Threading.Thread.Sleep(1000)

        MsgBox("最後に、" & vbCrLf & "おすすめの機能をひとつ紹介します。")
        System.Threading.Thread.Sleep(1000)
        MsgBox("ツールバーの「フォルダ名文字」のボタンがわかりますか？")
        MsgBox("このボタンで写真の文字欄に、フォルダ名を自動的に表示できます")
        MsgBox("慣れるとほんとに便利ですので" & vbCrLf & "是非ご利用ください")
        System.Threading.Thread.Sleep(1000)

        If MsgBox("「写真帳」機能の紹介は以上です。" & vbCrLf &
                  "もう一度読みますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            プレゼン_はじめて写真帳にしたメッセージ()
        End If

    End Sub

    ''' <summary>
    ''' Both settings stores are saved whenever the form closes, including the closes triggered by
    ''' export, insertion and the flag-setting handlers.
    ''' </summary>
    Private Sub AForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        初回実行設定.Default.Save()
        設定.Default.Save()
    End Sub

    ''' <summary>
    ''' Tabs are labelled 1 to 頁数; a page count of 0 or less leaves no tabs.
    ''' </summary>
    Sub タブ更新(ByVal 頁数 As Integer)
        TC1.TabPages.Clear()
        Dim i As Integer
        For i = 1 To 頁数
            Dim aUraTabPage As New TabPage
            aUraTabPage.Text = CStr(i)
            TC1.TabPages.Add(aUraTabPage)
        Next


    End Sub
    ''' <summary>
    ''' Turns the 0-based tab index into the 1-based page and reloads; -1 means no tab is selected.
    ''' </summary>
    Private Sub TC1_MouseUp(sender As Object, e As MouseEventArgs) Handles TC1.MouseUp

        If TC1.SelectedIndex < 0 Then
            Exit Sub
        End If
        プラ現P = TC1.SelectedIndex + 1

        PictLoad_写真帳()

    End Sub
    ''' <summary>
    ''' Prints the paths taken from the tile collection with no filters, wrapped in a new element
    ''' that uses the same root folder.
    ''' </summary>
    Private Sub このページ印刷実行()

        Dim 表示形式_temp As Integer = プラ写真帳表示形式


        Dim 印刷オブジェ As New 印刷クラス
        Dim sentouNoPage As Integer = プラ立方体.GET_全体での枚目取得(プラ現P, 1)


        Dim kプリントしたいファイルorフルパスリスト As New List(Of String)
        Dim kプリントしたいページ数リスト As New List(Of Integer)

        kプリントしたいファイルorフルパスリスト = プラ写真帳タイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.全て, タイルズ.赤緑未.全て)

        Dim nさんだがね As New 写真帳要素クラス(プラ_写真帳要素.ルートフォルダ, kプリントしたいファイルorフルパスリスト)
        ' Layout 9 switches the printer object to its two-photo format before printing.
        If プラ写真帳表示形式 = 9 Then
            印刷オブジェ.二枚書式を指定する()
        End If

        印刷オブジェ.写真帳印刷_単写真帳(nさんだがね, 表示形式_temp)


    End Sub
    ''' <summary>
    ''' Prints the original element in full, in the current layout.
    ''' </summary>
    Private Sub 全ページ印刷実行()

        Dim 表示形式_temp As Integer = プラ写真帳表示形式

        Dim vbよさん As New 印刷クラス
        If プラ写真帳表示形式 = 9 Then
            vbよさん.二枚書式を指定する()
        End If
        vbよさん.写真帳印刷_単写真帳(プラ_写真帳要素, 表示形式_temp)

    End Sub
    ''' <summary>
    ''' Collects the photos from the first slot of the start page to the last slot of the end page,
    ''' and prints them as a new element with the same root.
    ''' </summary>
    Private Sub ページ指定印刷実行(ByVal 引開始 As Integer, ByVal 引終了 As Integer)

        Dim 表示形式_temp As Integer = プラ写真帳表示形式


        Dim 印刷オブジェ As New 印刷クラス
        Dim 中介ファイルorフルパスリスト As New List(Of String)
        Dim 中介Pnoリスト As New List(Of Integer)


        Dim 開始する写真の全体枚目 As Integer = プラ立方体.GET_全体での枚目取得(引開始, 1)

        Dim 終了する頁の最後の写真の全体枚目 As Integer = プラ立方体.GET_全体での枚目取得(引終了, プラ立方体.GET_壱頁内の要素数)

        ' The end page may be only partly filled; if its last slot works out to 12 but there are
        ' 10 photos, printing stops at photo 10.
        If 終了する頁の最後の写真の全体枚目 > プラ_写真帳要素.fileフルパスlist.Count Then
            終了する頁の最後の写真の全体枚目 = プラ_写真帳要素.fileフルパスlist.Count
        End If

        ' Loops over 1-based global numbers, so each list index is one less.
        For iy = 開始する写真の全体枚目 To 終了する頁の最後の写真の全体枚目
            Dim すべての写真のファイルorフルパス_シーケンス As String = プラ_写真帳要素.fileフルパスlist(iy - 1)
            中介ファイルorフルパスリスト.Add(すべての写真のファイルorフルパス_シーケンス)

        Next

        Dim さんだがね As New 写真帳要素クラス(プラ_写真帳要素.ルートフォルダ, 中介ファイルorフルパスリスト)
        If プラ写真帳表示形式 = 9 Then
            印刷オブジェ.二枚書式を指定する()
        End If
        印刷オブジェ.写真帳印刷_単写真帳(さんだがね, 表示形式_temp)


    End Sub

    Private Sub このページ印刷(sender As Object, e As EventArgs) Handles このページを印刷ToolStripMenuItem.Click
        このページ印刷実行()
    End Sub

    Private Sub 全ページ印刷(sender As Object, e As EventArgs) Handles 全ページ印刷ToolStripMenuItem.Click
        全ページ印刷実行()
    End Sub


    Sub タイルクリック(ByVal it As MiniPict)

        すべての選択を解除()
        it.タイル選択()

    End Sub

    ''' <summary>
    ''' Does nothing when PN1 has no controls; empty entries in プラAtile are skipped.
    ''' </summary>
    Sub すべての選択を解除()

        If PN1.Controls.Count = 0 Then
            Exit Sub
        End If

        For Each sTile As MiniPict In プラAtile


            If IsNothing(sTile) Then
            Else

                sTile.タイル選択解除()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens SForm with a list holding only the clicked photo, so that viewer has just one image.
    ''' </summary>
    Sub 画像ダブルクリック(ByVal it As MiniPict)

        すべての選択を解除()


        PN1.Focus()
        Dim すべての写真のファイルorフルパス_シーケンス As New List(Of String)
        すべての写真のファイルorフルパス_シーケンス.Add(it.Fパス)
        Dim sFormは As New SForm(it.Fパス, すべての写真のファイルorフルパス_シーケンス, プラ写真帳タイルズ)

        sFormは.ShowDialog()
        sFormは.Dispose()

    End Sub

    Private Sub ホームページ形式に出力ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ホームページ形式に出力ToolStripMenuItem.Click

        写真帳から出力(出力方法.HTML)

    End Sub

    Private Sub エクセル形式に出力ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles エクセル形式に出力ToolStripMenuItem.Click

        MsgBox("エクセル出力はとても不安定ですので動作しない場合がございます" & vbCrLf & "動作しない場合は新方式をご利用ください")

        写真帳から出力(出力方法.XLS)

    End Sub

    Private Sub エクセルファイルに保存新方式ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles エクセルファイルに保存新方式ToolStripMenuItem.Click

        写真帳から出力(出力方法.XLSX)

    End Sub


    Private Sub PDF形式に保存テスト版ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PDF形式に保存テスト版ToolStripMenuItem.Click

        写真帳から出力(出力方法.PDF)

    End Sub

    Sub setアルバム型(引数キングファイル As アルバム型)
        プラ_アルバム = 引数キングファイル
    End Sub

    ''' <summary>
    ''' Exports the whole photo book as PDF, XLS, XLSX or HTML; an empty photo list makes it do
    ''' nothing, and after any export the form closes.
    ''' </summary>
    Private Sub 写真帳から出力(どっち As 出力方法)
        If 写真のフルパスリスト().Count = 0 Then
            Exit Sub
        End If
        Dim aclass As New List(Of 写真帳要素クラス)
        aclass.Add(プラ_写真帳要素)
        ' The exporters are given an album whose cover object has been created if it was missing.
        If プラ_アルバム.パブ_表紙型 Is Nothing Then
            プラ_アルバム.パブ_表紙型 = New 表紙型
        End If
        Select Case どっち
            Case 出力方法.PDF

                Dim pdfオブジェ As New PDF出力クラス
                ' Layout 9 uses the two-photo format; otherwise the three-photo format is chosen
                ' only when not opened from an album and the element's forced two-up property is
                ' set.
                If プラ写真帳表示形式 = 9 Then
                    pdfオブジェ.二枚書式を指定する()
                Else
                    If プラアルバムから呼出中 = False And プラ_写真帳要素.ぷろぱてぃ強制二枚表示する Then
                        pdfオブジェ.三枚書式を指定する()
                    End If
                End If
                pdfオブジェ.PDF全体出力(aclass, プラ_アルバム)


            Case 出力方法.XLS

                XL全体出力(aclass, プラ_アルバム)
            Case 出力方法.XLSX
                Dim E新X As New 新エクセル出力クラス
                E新X.全体出力(aclass, プラ_アルバム)

            Case 出力方法.HTML
                ' For HTML, the user may first edit the cover; the dialog's cover data is copied
                ' into this form's album before output.
                If MsgBox("表紙を編集しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    Dim a表紙フォーム As New 表紙フォーム
                    a表紙フォーム.写真帳から出力用にボタン更新()
                    a表紙フォーム.setデフォルトアルバム型()
                    a表紙フォーム.ShowDialog()
                    プラ_アルバム.パブ_表紙型.コピー(a表紙フォーム.getキング情報().パブ_表紙型)
                End If

                Dim HP_J As New HP出力クラス
                If プラ写真帳表示形式 = 9 Then
                    HP_J.二枚書式を指定する()
                Else
                    If プラアルバムから呼出中 = False And プラ_写真帳要素.ぷろぱてぃ強制二枚表示する Then
                        HP_J.三枚書式を指定する()
                    End If
                End If


                HP_J.HP全体出力(aclass, プラ_アルバム)

        End Select
        Me.Close()
    End Sub

    Private Sub 各種設定ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        呼出コマンドページレイアウト設定ダイアログ()
    End Sub

    ''' <summary>
    ''' Each time the form is shown, page 1 is loaded again.
    ''' </summary>
    Private Sub AForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown


        プラ現P = 1

        PictLoad_写真帳()

    End Sub
    ''' <summary>
    ''' Each layout menu item carries its layout number in Tag.
    ''' </summary>
    Private Sub 表示形式ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
    Handles 表示形式ToolStripMenuItem.Click, 枚表示内側ToolStripMenuItem.Click, 枚表示コメント左側ToolStripMenuItem.Click, 枚表示外側ToolStripMenuItem.Click, ToolStripMenuItem1.Click


        Dim aTS As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

        プラ写真帳表示形式 = CType(aTS.Tag, Integer)

        ' From an album, the choice is saved through the folder order object as its forced two-up
        ' flag (True only for 9); otherwise it goes into the user setting.
        If プラアルバムから呼出中 Then
            Dim nフォルラ順配列クラス As New フォルダ順配列クラス
            nフォルラ順配列クラス.読込(プラ_写真帳要素.ルートフォルダ, False)

            If プラ写真帳表示形式 = 9 Then
                MsgBox("レイアウトを2段組にします")
                nフォルラ順配列クラス.強制二枚表示します = True
            Else
                nフォルラ順配列クラス.強制二枚表示します = False
            End If
            nフォルラ順配列クラス.保存()

        Else
            設定.Default.写真帳_表示形式 = プラ写真帳表示形式
        End If

        画面更新()

    End Sub

    ''' <summary>
    ''' Tiles must be rebuilt before loading, because the new layout can change the number and size
    ''' of tiles per page.
    ''' </summary>
    Private Sub 画面更新()
        '画面呼び戻し処理関係、ここから
        タイル生成()

        プラ現P = 1
        タブ更新(プラ現P)
        PictLoad_写真帳()

        ' Resets the drop box colour in case a drag left it in the "dragging" colour.
        Ch1.BackColor = ドラッグ前の色
    End Sub

    ''' <summary>
    ''' The rotate commands act on the tile that was right-clicked, stored by Minipict右クリック.
    ''' </summary>
    Private Sub 右回転ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles 右回転ToolStripMenuItem.Click

        プラクリックされたタイル.右回転処理()

    End Sub

    Private Sub 左回転ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles 左回転ToolStripMenuItem.Click
        プラクリックされたタイル.左回転処理()
    End Sub

    Private Sub 度回転ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
       Handles 度回転ToolStripMenuItem.Click
        プラクリックされたタイル.度回転処理()
    End Sub

    ''' <summary>
    ''' Inserts blank photos after the last visible tile of the current page, and only if the page
    ''' has free slots.
    ''' </summary>
    Private Sub 余白写真挿入処理上ボタンから(引数挿入枚数 As Integer)
        Dim g As Integer = プラ写真帳タイルズ.Count
        If g = 0 Then
            Return
        End If

        Dim 壱頁内の現在枚数 As Integer = 0
        Dim クリックされた時の挿入する画像の位置が画面左端にある = True
        Dim 最後の画像を含有する画像 As MiniPict = Nothing


        ' The loop counts visible tiles and remembers the last visible one, which becomes the
        ' insertion point.
        For i = 0 To プラ写真帳タイルズ.Count - 1

            Dim wtile As MiniPict = プラ写真帳タイルズ(i)

            If wtile.Visible Then
                壱頁内の現在枚数 = 壱頁内の現在枚数 + 1
                最後の画像を含有する画像 = wtile
            End If
        Next

        If IsNothing(最後の画像を含有する画像) Then
            MsgBox("エラーです、処理を中断します")
            Exit Sub
        End If

        ' For example, 3 slots per page with 2 visible tiles leaves 1 free slot; asking for 2 then
        ' needs confirmation, and 0 free slots stops the insertion.
        Dim 空き枚数 As Integer = プラ立方体.GET_壱頁内の要素数 - 壱頁内の現在枚数

        If 空き枚数 <= 0 Then
            MsgBox("現在表示中の画面には余白ファイルを入れる余裕がありません")
            MsgBox("写真と写真の間に入れる場合は、右クリックから挿入してください")
            Exit Sub
        End If

        If 空き枚数 < 引数挿入枚数 Then
            If MsgBox("空白部分より多く挿入しようとしています。続けますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        余白写真挿入処理実行(引数挿入枚数, 最後の画像を含有する画像, クリックされた時の挿入する画像の位置が画面左端にある)
    End Sub

    ''' <summary>
    ''' Answering No cancels with a hint that the tile before the wanted position should be clicked,
    ''' because insertion always goes after the clicked tile.
    ''' </summary>
    Private Sub 余白写真挿入処理右クリックから(引数挿入枚数 As Integer)
        If MsgBox("クリックした写真の後ろに余白写真を挿入しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            MsgBox("クリックした写真の前に余白写真を挿入したいときは" & vbCrLf & "ひとつ上の写真をクリックしてください")
            Exit Sub
        End If

        Dim クリックされた時の挿入する画像の位置が画面左端にある = True

        余白写真挿入処理実行(引数挿入枚数, プラクリックされたタイル, クリックされた時の挿入する画像の位置が画面左端にある)
    End Sub

    ''' <summary>
    ''' After insertion the form sets the added-photo flag, then closes and disposes itself, so the
    ''' photo book is not reloaded here.
    ''' </summary>
    Private Sub 余白写真挿入処理実行(引数挿入枚数 As Integer, 引数タイル As MiniPict, 引数後に挿入します As Boolean)

        Dim YO_オブジェ As New 余白処理クラス
        YO_オブジェ.余白写真挿入処理実行(引数挿入枚数, 引数タイル, 引数後に挿入します)

        ただ今写真が追加されましたフラグ = True
        MsgBox("余白写真を挿入しました。写真帳を一旦閉じます")
        Me.Close()
        MyBase.Dispose()
    End Sub


    ''' <summary>
    ''' The five menu items insert 1 to 5 blank photos after the right-clicked tile.
    ''' </summary>
    Private Sub 枚挿入ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
            Handles 枚挿入ToolStripMenuItem.Click

        余白写真挿入処理右クリックから(1)

    End Sub

    Private Sub 枚挿入ToolStripMenuItem1_Click(sender As Object, e As EventArgs) _
        Handles 枚挿入ToolStripMenuItem1.Click

        余白写真挿入処理右クリックから(2)
    End Sub

    Private Sub 枚挿入ToolStripMenuItem2_Click(sender As Object, e As EventArgs) _
        Handles 枚挿入ToolStripMenuItem2.Click

        余白写真挿入処理右クリックから(3)
    End Sub

    Private Sub 枚挿入ToolStripMenuItem3_Click(sender As Object, e As EventArgs) _
        Handles 枚挿入ToolStripMenuItem3.Click
        余白写真挿入処理右クリックから(4)
    End Sub

    Private Sub 枚挿入ToolStripMenuItem4_Click(sender As Object, e As EventArgs) _
        Handles 枚挿入ToolStripMenuItem4.Click
        余白写真挿入処理右クリックから(5)
    End Sub

    ''' <summary>
    ''' The file is picked starting in the clicked photo's folder; the tile is redrawn only when the
    ''' result is "成功".
    ''' </summary>
    Private Sub 豆図登録ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles 豆図登録ToolStripMenuItem.Click

        Dim A豆様 As New お豆さんクラス(プラクリックされたタイル.Fパス)
        Dim f_dir As String = System.IO.Path.GetDirectoryName(プラクリックされたタイル.Fパス)

        If A豆様.ファイルを選択して豆図に設定(f_dir) = "成功" Then

            プラクリックされたタイル.Refresh()
        End If

    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        Dim 表紙F As New 表紙フォーム
        表紙F.setデフォルトアルバム型()
        表紙F.ShowDialog()
        表紙F.Dispose()
    End Sub

    Private Sub ToolStripLabel1_Click(sender As Object, e As EventArgs)

        MsgBox("この工事写真帳はアルバム（ｷﾝｸﾞﾌｧｲﾙ）内の親フォルダです")

    End Sub

    ''' <summary>
    ''' Jumps to the page holding the first photo of the double-clicked folder row.
    ''' </summary>
    Private Sub LV1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles LV1.MouseDoubleClick

        Try


            ' An empty selection makes SelectedItems(0) throw, which ends in the Catch below,
            ' where the form closes.
            If IsNothing(LV1.SelectedItems) Then
                Exit Sub
            End If
            If IsNothing(LV1.SelectedItems(0)) Then
                Exit Sub
            End If
            Dim 一頁に記入できる数 As Integer = プラ立方体.GET_壱頁内の要素数

            Dim a粋パーンas As Integer = CType(LV1.SelectedItems(0).Tag, Integer)
            Dim a粋 As Integer = 0
            ' Ceiling division of the row's first photo number by the slots per page: with 3 per
            ' page, Tag 7 gives (7+2)\3 = 3 and Tag 6 gives 2.
            a粋 = (a粋パーンas + 一頁に記入できる数 - 1) \ 一頁に記入できる数
            ' The root row has Tag 0, which gives page 0 and is moved up to page 1.
            If a粋 = 0 Then
                a粋 = 1
            End If

            TC1.SelectedIndex = (a粋 - 1)
            If TC1.SelectedIndex < 0 Then
                Exit Sub
            End If

            プラ現P = a粋

            PictLoad_写真帳()
        Catch aE As Exception
            MsgBox("表示エラーです")

            ' Any failure while jumping shows a message and closes the form.
            Me.Close()
        End Try
    End Sub

    Private Sub 印刷プレビューToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 印刷プレビューToolStripMenuItem.Click
        MsgBox("印刷プレビューは印刷ダイアログで" & vbCrLf & "PDFでプレビューを選んでください")

    End Sub

    Private Sub 書式レイアウト設定ToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub フォルダ名を表示するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        コマンドフォルダ名表示を設定する()
    End Sub

    ''' <summary>
    ''' Does nothing but show a message while settings cannot be saved; after OK, the element
    ''' rereads its settings and the page reloads.
    ''' </summary>
    Sub コマンドフォルダ名表示を設定する()

        If 設定.Default.設定ファイルを生成しない Then
            保存できないメッセージ()
            Return
        End If
        Dim フォルダー名自動入力 As New フォルダ名自動入力ダイアログ(), wダイアログ結果 As DialogResult
        フォルダー名自動入力.NEW直後のSET写真帳要素(プラ_写真帳要素)

        wダイアログ結果 = フォルダー名自動入力.ShowDialog()
        If wダイアログ結果 = Windows.Forms.DialogResult.OK Then
            プラ_写真帳要素.設定再読込()
            PictLoad_写真帳()

        End If

    End Sub

    ''' <summary>
    ''' Stores the root as the current folder and sets the reorder flag before closing, so the
    ''' folder view can be opened there.
    ''' </summary>
    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        MsgBox("「写真の並べ替え」はフォルダ画面で「縮小写真」をドラッグドロップしてください")
        If MsgBox("並べ替えるために「写真帳画面」を閉じて「フォルダ画面」を表示しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            設定.Default.dir現在 = プラ_写真帳要素.ルートフォルダ()

            並替にフォルダを読み込むぞフラグ = True
            Me.Close()

        End If

    End Sub

    Private Sub 印刷用フォントの変更ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        呼出コマンド印刷フォントダイアログ呼出()
    End Sub

    Private Sub 画面表示用フォントの変更ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        呼出コマンド画面フォントダイアログ呼出()
    End Sub

    Private Sub 文字欄の書式設定ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        呼出コマンドページレイアウト設定ダイアログ()
    End Sub

    ''' <summary>
    ''' Reads a range such as "4-12", checks it against the page count from プラ立方体, and prints it
    ''' with ページ指定印刷実行.
    ''' </summary>
    Private Sub ページ指定印刷ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles ページ指定印刷ToolStripMenuItem.Click
        Dim 説明メッセージ As String = "印刷するページ範囲を「●-●」で指定してください。" & vbCrLf &
                              vbCrLf & "【P4～P12の入力例】" & vbCrLf & "4-12"
        Dim nられた文字 As String = InputBox(説明メッセージ, Title:="ページを指定して印刷", DefaultResponse:="00-00",
                                              XPos:=200, YPos:=100)
        ' Empty input, including Cancel, and input shorter than 3 characters end the command
        ' silently.
        If nられた文字 = "" Then
            Exit Sub
        End If

        If nられた文字.Length < 3 Then
            Exit Sub
        End If

        ' Narrow conversion turns full-width digits and hyphens into half-width ones, so "４－１２" is
        ' accepted.
        nられた文字 = StrConv(nられた文字, vbNarrow)
        If 0 <= nられた文字.IndexOf("-") Then


        Else
            MsgBox("文字「-」が見つかりません" & vbCrLf & "数値を「-」で区切って入力してください")
            Exit Sub
        End If
        Dim Atexts As String() = nられた文字.Split("-")

        Dim itemsyuki As New List(Of String)

        For Each Aitem As String In Atexts
            itemsyuki.Add(Aitem)
        Next

        ' Exactly one "-" is required; "1-2-3" splits into three parts and is rejected.
        If itemsyuki.Count <> 2 Then

            MsgBox("入力値が不正です。" & vbCrLf & "「-」で区切ってページ数を入力してください")
        Else
            Dim nIntかな, 開始ページ, 終了ページ As Integer

            If Int32.TryParse(itemsyuki(0), nIntかな) = True Then

            Else
                MsgBox("入力値が不正です。開始頁が数値ではありません" & vbCrLf & "「-」で区切って開始頁、終了頁を入力してください")
                Exit Sub

            End If

            If Int32.TryParse(itemsyuki(1), nIntかな) = True Then

            Else
                MsgBox("入力値が不正です。終了頁が数値ではありません" & vbCrLf & "「-」で区切って開始頁、終了頁を入力してください")
                Exit Sub

            End If


            開始ページ = 0
            終了ページ = 0
            開始ページ = itemsyuki(0)
            終了ページ = itemsyuki(1)


            ' The start must be at least 1 and less than the end; the default "00-00" fails the
            ' first check.
            If 開始ページ < 1 Then

                MsgBox("開始ページは1ページ以上としてください" & vbCrLf & "「-」で区切って開始頁、終了頁を入力してください")
                Exit Sub
            End If

            If 開始ページ > 終了ページ Then
                MsgBox("終了ページが開始ページより小さいです" & vbCrLf & "「-」で区切って開始頁、終了頁を入力してください")
                Exit Sub

            End If

            If 開始ページ = 終了ページ Then


                MsgBox("開始ページと終了ページが同じです" & vbCrLf & "「-」で区切って開始頁、終了頁を入力してください")
                Exit Sub
            End If

            ' The start must be below the last page, while an end past it is cut back; with 10
            ' pages, "4-12" prints pages 4 to 10.
            If 開始ページ >= プラ立方体.GET_全頁数 Then
                MsgBox("開始ページが大きすぎます" & vbCrLf & "「-」で区切って開始頁、終了頁を入力してください")
                Exit Sub
            End If

            If 終了ページ > プラ立方体.GET_全頁数 Then
                終了ページ = プラ立方体.GET_全頁数
            End If


            MsgBox("P" & 開始ページ & "　～　" & "P" & 終了ページ & "　を印刷します。" & vbCrLf & "印刷の設定をしてください。")
            ページ指定印刷実行(開始ページ, 終了ページ)
        End If


    End Sub

    ''' <summary>
    ''' Dropping on the drop box, the folder list or the tile panel all lead to the same handling of
    ''' the dropped paths.
    ''' </summary>
    Private Sub Ch1_DragDrop(sender As Object, e As DragEventArgs) Handles Ch1.DragDrop, LV1.DragDrop, PN1.DragDrop
        Ch1.BackColor = ドラッグ前の色

        Dim nin As New List(Of String)

        Dim ary As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())

        For Each nf As String In ary
            nin.Add(nf)

        Next
        ドラッグドロップ後の処理(nin)

    End Sub

    ''' <summary>
    ''' The drop box colour changes for any drag, but a copy effect is offered only for file drops.
    ''' </summary>
    Private Sub Ch1_DragEnter(sender As Object, e As DragEventArgs) Handles Ch1.DragEnter, LV1.DragEnter, PN1.DragEnter
        Ch1.BackColor = ドラッグ中の色
        If e.Data.GetDataPresent(DataFormats.FileDrop) = True Then
            'ドラッグされているのがファイルなら
            e.Effect = DragDropEffects.Copy

        End If
    End Sub

    Private Sub Ch1_DragLeave(sender As Object, e As EventArgs) Handles Ch1.DragLeave, LV1.DragLeave, PN1.DragLeave
        Ch1.BackColor = ドラッグ前の色

    End Sub
    ''' <summary>
    ''' Sorts the dropped paths into JPEG files to add, folders, non-JPEG files and others, then,
    ''' after confirmation, copies the JPEGs into the root folder.
    ''' </summary>
    Private Sub ドラッグドロップ後の処理(ByVal 引フルパスリスト As List(Of String))
        Dim ファイルリスト As New List(Of String)
        Dim フォルダ数 As Integer = 0
        Dim フォルダ内ファイル数 As Integer = 0
        Dim JPGGEー以外のファイル数 As Integer = 0
        Dim それ以外 As Integer = 0
        Dim Aファイルパス As String
        For Each Aファイルパス In 引フルパスリスト

            ' Result 0 is handled as a folder, 1 as a file, and any other value as neither.
            Select Case 判定Exists(Aファイルパス)
                Case 0
                    フォルダ数 = フォルダ数 + 1
                    Dim FILES() As String
                    ' Only .jpg and .jpeg files directly inside the folder are collected;
                    ' subfolders are not searched.
                    FILES = System.IO.Directory.GetFiles(Aファイルパス, "*.jpg")

                    For Each FILE As String In FILES
                        ファイルリスト.Add(FILE)
                        フォルダ内ファイル数 = フォルダ内ファイル数 + 1
                    Next

                    Dim FILES2() As String
                    FILES2 = System.IO.Directory.GetFiles(Aファイルパス, "*.jpeg")
                    '絞り込んだファイルの名を繰り返し処理する
                    For Each FILE As String In FILES2
                        ファイルリスト.Add(FILE)
                        フォルダ内ファイル数 = フォルダ内ファイル数 + 1

                    Next


                Case 1

                    Dim ext As String = System.IO.Path.GetExtension(Aファイルパス)

                    ' Upper-casing the extension makes the match case-insensitive, so ".Jpg" is
                    ' accepted too.
                    Select Case ext.ToUpper
                        ' 拡張子を画像に限定する

                        Case ".JPG", ".JPEG"
                            ファイルリスト.Add(Aファイルパス)
                        Case Else
                            JPGGEー以外のファイル数 = JPGGEー以外のファイル数 + 1

                    End Select
                Case Else
                    それ以外 = それ以外 + 1
            End Select


        Next

        ' Setting TopMost on and off brings the form to the front before the message boxes appear.
        Me.TopMost = True
        Me.TopMost = False
        MsgBox("写真帳にファイルが投げこまれました")
        If ファイルリスト.Count < 1 Then
            MsgBox("投入されたファイルには写真ファイルがありません")
        Else
            ' The number of dropped files is the list total minus the files found in folders; for
            ' example, 2 files plus a folder with 5 JPEGs gives 7 − 5 = 2.
            MsgBox("投入されたファイルは" & vbCrLf & "・写真ファイルの数は " & (ファイルリスト.Count - フォルダ内ファイル数) & "個 です" & vbCrLf & "・フォルダが " & フォルダ数 & "個" &
                   " です" & vbCrLf & "・フォルダ内のファイルの数が " & フォルダ内ファイル数 & "個 です" & vbCrLf & "・JPG,JPEG以外のファイルの数が " &
                   JPGGEー以外のファイル数 &
                   "個 です")

            If MsgBox("これらの写真を写真帳に追加しますか?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                MsgBox("処理を取りやめます")
                Exit Sub
            End If

            ドロップしたリストをルートフォルダにコピーする(ファイルリスト)
            ただ今写真が追加されましたフラグ = True
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Copies each file into the root folder and checks for it under the name the copy routine
    ''' returns; missing files are listed in a notepad message.
    ''' </summary>
    Private Sub ドロップしたリストをルートフォルダにコピーする(ByVal 引フルパスリスト As List(Of String))
        Dim ToDirPath As String = プラ_写真帳要素.ルートフォルダ

        Cursor.Current = Cursors.WaitCursor

        Dim 警告文 As String = ""


        プログレスバー.Maximum = 引フルパスリスト.Count
        プログレスバー.Value = 0
        プログレスバー.Visible = True

        For Each Aファイルパス In 引フルパスリスト
            プログレスバー.Value += 1

            Dim reNamedStr As String

            ' The returned name can differ from the source name, so the check uses that name and
            ' not the original one.
            reNamedStr = FS上のファイルコピームーブ処理(Aファイルパス, ToDirPath, "コピー")
            Dim aFilePath As String = System.IO.Path.Combine(ToDirPath, reNamedStr)

            If System.IO.File.Exists(aFilePath) = False Then
                警告文 = 警告文 + vbCrLf & Aファイルパス

            End If

        Next
        If 警告文 <> "" Then
            MsgBox("いくつかのファイルのコピーがうまくいきませんでした。" & vbCrLf & "失敗したファイルをメモ帳で表示します。" & vbCrLf & "メモ帳はそのまま閉じても問題ありません")
            Dim メモ帳表示オブジェ As New メモ帳MSGクラス(メモ帳MSGファイルフルパス())
            メモ帳表示オブジェ.MsgBox(警告文)

        End If

        プログレスバー.Visible = False
        Me.ResumeLayout()

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub Ch1_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch1.MouseDown
        MsgBox("ここに写真をドラッグドロップで投入すると、写真帳に写真が追加されます")
    End Sub

    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles ToolStripButton7.Click
        MsgBox("写真の追加は、右下の四角の中に写真ファイルをドラッグドロップしてください")
    End Sub

    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click, 写真を削除ToolStripMenuItem.Click
        MsgBox("写真の削除はフォルダ画面から行ってください")
        If MsgBox("「フォルダ画面」を表示しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            設定.Default.dir現在 = プラ_写真帳要素.ルートフォルダ()

            単に閉じますフラグ = True
            Me.Close()

        End If

    End Sub

    Private Sub 電子納品改ざん防止機能ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 電子納品改ざん防止機能ToolStripMenuItem.Click
        呼び出しコマンド改ざん防止ダイアログ()
    End Sub


    Private Sub オリジナル余白写真の登録ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
    Handles オリジナル余白写真の登録ToolStripMenuItem.Click
        コマンド余白写真登録()
    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        呼出コマンドページレイアウト設定ダイアログ()
    End Sub

    Private Sub ToolStripButton10_Click(sender As Object, e As EventArgs) Handles ToolStripButton10.Click
        MsgBox("工事写真エクスプローラには「元に戻す」機能はありません")
    End Sub

    Private Sub ToolStripButton13_Click(sender As Object, e As EventArgs) Handles ToolStripButton13.Click
        呼出コマンドページレイアウト設定ダイアログ()
    End Sub

    Private Sub ToolStripButton11_Click(sender As Object, e As EventArgs) Handles ToolStripButton11.Click
        MsgBox("全体の文字サイズは変更できますが、" & vbCrLf & "個別の文字サイズの変更はできません。" & vbCrLf & "今後のバージョンアップで実装の予定です")
        呼出コマンドページレイアウト設定ダイアログ()
    End Sub

    Private Sub ToolStripButton12_Click(sender As Object, e As EventArgs) Handles ToolStripButton12.Click
        MsgBox("文字色は変更できません")
    End Sub

    ''' <summary>
    ''' Turns saving of the settings file back on and hides the notice panel.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PB保存オンボタン.Click
        設定.Default.設定ファイルを生成しない = False
        Pn保存オン.Visible = False
    End Sub
End Class
