Imports System.IO

''' <summary>
''' 写真を大きく表示する画面。前後の写真へ移動、拡大表示、明るさ・コントラスト変更、図形と文字の描き込み
''' 図形は写真を替える時と閉じる時に、写真と同じ場所の図形ファイルへ保存する
''' </summary>
Public Class SForm
    Private プラ_m_path As String = ""
    ''' <summary>
    ''' Index into プラ_パスリスト. It is -1 if the opened path is not in the list, in which case 次の写真
    ''' moves to the first entry.
    ''' </summary>
    Private プラ_並i As Integer
    Private プラ_パスリスト As List(Of String)
    ''' <summary>
    ''' The bitmap shown in PB1. Brightness and contrast changes alter it in place; 画像読込 replaces it
    ''' to undo them.
    ''' </summary>
    Private プラ_m元画像 As Bitmap
    ''' <summary>
    ''' Set by 画像補正 and cleared when the photo is reloaded or saved. 今の写真を片付ける uses it to decide
    ''' whether to ask about saving.
    ''' </summary>
    Private プラ_画像補正済み As Boolean = False
    ''' <summary>
    ''' Remembered on right-button MouseDown so the context menu's 拡大表示 opens at the clicked point.
    ''' </summary>
    Private プラ_右クリック位置 As Point

#Region "図形"
    ''' <summary>
    ''' Replaced for every photo. PB1 gets the new instance through Set参照図形コレクション, so both must be
    ''' updated together.
    ''' </summary>
    Friend 図形コレクション As New 図形コレクションクラス
    Private 図形ハンドル As New 図形移動ハンドル
    ''' <summary>
    ''' Kept when moving between photos, so a shape copied on one photo can be pasted on another.
    ''' </summary>
    Private コピーした図形 As 図形オブジェクト
#End Region

    ''' <summary>
    ''' タイルズは呼び出し元が閉じた後に読み直すので、ここでは使わない
    ''' </summary>
    Public Sub New(ByVal ファイルパス As String, 表示する写真パスリスト As List(Of String), ByRef 仮タイルズ As タイルズ)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        プラ_パスリスト = 表示する写真パスリスト
        プラ_並i = 表示する写真パスリスト.IndexOf(ファイルパス)

        'ハンドルはPBの子にして、右クリックで図形メニューを出す
        PB1.Controls.Add(図形ハンドル)
        PB1.Set参照ハンドル(図形ハンドル)
        図形ハンドル.ContextMenuStrip = CMS図形

        'カラーボタンは画像の下端に色を塗るので、空の画像を持たせてから色を入れる
        BTN線色.Image = New Bitmap(16, 16)
        BTN線色.PaintColor = 設定.Default.図形線色
        BTN背景色.Image = New Bitmap(16, 16)
        BTN背景色.PaintColor = 設定.Default.図形背景色

        写真表示(ファイルパス)
    End Sub

#Region "写真の表示"
    ''' <summary>
    ''' Shapes are reset before the shape file is read. A missing or unreadable file therefore
    ''' leaves an empty collection rather than the previous photo's shapes.
    ''' </summary>
    Private Sub 写真表示(ファイルパス As String)
        プラ_m_path = ファイルパス
        画像読込()

        図形ハンドル.Visible = False
        PB1.setドローモード(図形オブジェクト.図形の種類.ノーマル)
        図形コレクション = New 図形コレクションクラス
        ' The shape file name is the full photo name with the resource extension appended, e.g.
        ' "a.jpg" plus that extension.
        Dim 図形パス As String = プラ_m_path & My.Resources.図形の拡張子
        If File.Exists(図形パス) Then
            Try
                図形コレクション = 図形コレクションクラス.読込(図形パス)
            Catch ex As Exception
                MsgBox("図形ファイルを読み込めませんでした")
            End Try
        End If
        PB1.Set参照図形コレクション(図形コレクション)

        ' Shows a 1-based position, e.g. index 0 of 12 photos gives "（1／12）".
        Me.Text = Path.GetFileName(プラ_m_path) & "　（" & (プラ_並i + 1) & "／" & プラ_パスリスト.Count & "）"
        BTN前へ.Enabled = プラ_並i > 0
        BTN次へ.Enabled = プラ_並i < プラ_パスリスト.Count - 1
        写真配置()
        PB1.Refresh()
    End Sub

    'ファイルを掴まないようにメモリに読んでから画像にする（EXIFはそのまま残る）
    Private Sub 画像読込()
        ' The old bitmap is disposed only after PB1 has been given the new one. PB1 therefore
        ' never points at a disposed image.
        Dim 前の画像 As Bitmap = プラ_m元画像
        プラ_画像補正済み = False
        Try
            プラ_m元画像 = New Bitmap(New MemoryStream(File.ReadAllBytes(プラ_m_path)))
        Catch ex As Exception
            プラ_m元画像 = My.Resources.ノーファイル
        End Try
        PB1.Image = プラ_m元画像
        If Not IsNothing(前の画像) Then 前の画像.Dispose()
    End Sub

    '縦横比を保ってパネルいっぱいに、真ん中に置く（図形は PB の大きさに対する割合で描かれる）
    Private Sub 写真配置()
        If IsNothing(プラ_m元画像) Then Exit Sub
        ' Skips layout while the panel has no area, e.g. when the window is minimised, so no
        ' zero-size bounds are set.
        If PN1.ClientSize.Width < 1 OrElse PN1.ClientSize.Height < 1 Then Exit Sub
        ' Uses the smaller ratio so the whole photo fits. Example: panel 1000×600 and image
        ' 4000×3000 give min(0.25, 0.2) = 0.2, so 800×600 at X = (1000-800)\2 = 100.
        Dim 倍率 As Double = Math.Min(PN1.ClientSize.Width / プラ_m元画像.Width, PN1.ClientSize.Height / プラ_m元画像.Height)
        Dim 幅 As Integer = CInt(プラ_m元画像.Width * 倍率)
        Dim 高 As Integer = CInt(プラ_m元画像.Height * 倍率)
        PB1.SetBounds((PN1.ClientSize.Width - 幅) \ 2, (PN1.ClientSize.Height - 高) \ 2, 幅, 高)
    End Sub

    Private Sub PN1_Resize(sender As Object, e As EventArgs) Handles PN1.Resize
        写真配置()
    End Sub

    '写真を替える前、閉じる前に
    Private Sub 今の写真を片付ける()
        ' Must run before プラ_並i changes, because both the save prompt and 図形保存 use the current
        ' プラ_m_path.
        If プラ_画像補正済み Then
            If MsgBox("明るさを変えた写真を保存しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                補正した写真を保存()
            End If
        End If
        図形保存()
    End Sub

    Private Sub 前の写真()
        If プラ_並i <= 0 Then Exit Sub
        今の写真を片付ける()
        プラ_並i -= 1
        写真表示(プラ_パスリスト(プラ_並i))
    End Sub

    Private Sub 次の写真()
        If プラ_並i >= プラ_パスリスト.Count - 1 Then Exit Sub
        今の写真を片付ける()
        プラ_並i += 1
        写真表示(プラ_パスリスト(プラ_並i))
    End Sub

    Private Sub BTN前へ_Click(sender As Object, e As EventArgs) Handles BTN前へ.Click
        前の写真()
    End Sub

    Private Sub BTN次へ_Click(sender As Object, e As EventArgs) Handles BTN次へ.Click
        次の写真()
    End Sub

    Private Sub BTN閉じる_Click(sender As Object, e As EventArgs) Handles BTN閉じる.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Also reached through BTN閉じる, because Me.Close raises FormClosing.
    ''' </summary>
    Private Sub SForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        今の写真を片付ける()
    End Sub

    ''' <summary>
    ''' 図形を選んでいる時は矢印キーをハンドルに回す
    ''' </summary>
    Private Sub SForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Left, Keys.PageUp
                ' When a shape is selected, Left and Right fall through without Handled, so the
                ' handle can move the shape. PageUp and PageDown still change photos.
                If 図形ハンドル.Visible AndAlso e.KeyCode = Keys.Left Then Exit Sub
                前の写真()
                e.Handled = True
            Case Keys.Right, Keys.PageDown
                If 図形ハンドル.Visible AndAlso e.KeyCode = Keys.Right Then Exit Sub
                次の写真()
                e.Handled = True
            Case Keys.Escape
                PB1.setドローモード(図形オブジェクト.図形の種類.ノーマル)
                PB1.Refresh()
            Case Keys.Delete
                図形削除()
            Case Keys.C
                If e.Control Then 図形コピー()
            Case Keys.V
                If e.Control Then 図形貼り付け()
        End Select
    End Sub
#End Region

#Region "拡大表示"
    '図形を描き込んだ画像を原寸で出す
    Private Sub 拡大表示(クリック位置 As Point)
        ' Copies the current bitmap, including any unsaved brightness changes. Shapes are then
        ' drawn at full pixel size, using the whole image as the reference size.
        Dim 図形入り画像 As New Bitmap(プラ_m元画像)
        Using g As Graphics = Graphics.FromImage(図形入り画像)
            Dim 全体 As New Rectangle(0, 0, 図形入り画像.Width, 図形入り画像.Height)
            図形コレクション.描画(g, 全体, 全体.Size)
        End Using
        Dim 拡大 As New 拡大写真表示フォーム(図形入り画像, PB1.Size, クリック位置, 1D)
        拡大.ShowDialog()
        拡大.Dispose()
        図形入り画像.Dispose()
        'PB上の大きさに戻す
        図形ハンドル.親リサイズ()
        PB1.Refresh()
    End Sub

    Private Sub PB1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PB1.MouseDoubleClick
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Double-clicks are ignored while a drawing mode is active.
        If PB1.ドローモード <> 図形オブジェクト.図形の種類.ノーマル Then Exit Sub
        拡大表示(e.Location)
    End Sub

    Private Sub PB1_MouseDown(sender As Object, e As MouseEventArgs) Handles PB1.MouseDown
        If e.Button = MouseButtons.Right Then プラ_右クリック位置 = e.Location
    End Sub

    Private Sub TSM拡大表示_Click(sender As Object, e As EventArgs) Handles TSM拡大表示.Click
        拡大表示(プラ_右クリック位置)
    End Sub
#End Region

#Region "明るさ・コントラスト"
    Private Sub 画像補正(明るさ As Integer, コントラスト As Integer)
        ' Changes プラ_m元画像 in place, so clicks add up. For example, three 明るく clicks apply +16
        ' three times.
        If 明るさ <> 0 Then 画像処理関係.明るさ補正(プラ_m元画像, 明るさ)
        If コントラスト <> 0 Then 画像処理関係.コントラスト補正(プラ_m元画像, コントラスト)
        プラ_画像補正済み = True
        PB1.Refresh()
    End Sub

    Private Sub TSM明るく_Click(sender As Object, e As EventArgs) Handles TSM明るく.Click
        画像補正(16, 0)
    End Sub
    Private Sub TSM暗く_Click(sender As Object, e As EventArgs) Handles TSM暗く.Click
        画像補正(-16, 0)
    End Sub
    Private Sub TSMコントラスト強く_Click(sender As Object, e As EventArgs) Handles TSMコントラスト強く.Click
        画像補正(0, 10)
    End Sub
    Private Sub TSMコントラスト弱く_Click(sender As Object, e As EventArgs) Handles TSMコントラスト弱く.Click
        画像補正(0, -10)
    End Sub

    Private Sub TSM補正を戻す_Click(sender As Object, e As EventArgs) Handles TSM補正を戻す.Click
        画像読込()
        PB1.Refresh()
    End Sub

    Private Sub TSM補正を保存_Click(sender As Object, e As EventArgs) Handles TSM補正を保存.Click
        If Not プラ_画像補正済み Then Exit Sub
        補正した写真を保存()
    End Sub

    ''' <summary>
    ''' 写真を上書きする。最初の元写真はボツ箱に「[明るさ変更前]」を付けて残す（回転と同じ）
    ''' </summary>
    Private Sub 補正した写真を保存()
        ' When this setting is on, nothing is written next to the photos.
        If 設定.Default.設定ファイルを生成しない Then
            共有.保存できないメッセージ()
            Exit Sub
        End If
        Try
            ' The backup is copied only if it does not exist yet. Later saves keep the photo as it
            ' was before the first change.
            Dim ボツ箱パス As String = パス取得_ボツ箱(Path.GetDirectoryName(プラ_m_path))
            Directory.CreateDirectory(ボツ箱パス)
            Dim 控えパス As String = Path.Combine(ボツ箱パス, "[明るさ変更前]" & Path.GetFileName(プラ_m_path))
            If Not File.Exists(控えパス) Then
                File.Copy(プラ_m_path, 控えパス)
            End If
            プラ_m元画像.Save(プラ_m_path, Imaging.ImageFormat.Jpeg)
            プラ_画像補正済み = False
        Catch ex As Exception
            MsgBox("写真を保存できませんでした")
        End Try
    End Sub
#End Region

#Region "図形"
    Private Sub 図形保存()
        If 設定.Default.設定ファイルを生成しない Then Exit Sub
        Dim 図形パス As String = プラ_m_path & My.Resources.図形の拡張子
        ' With no shapes left, no empty file is written.
        If 図形コレクション.Count = 0 Then
            '全部消したら図形ファイルも消す
            If File.Exists(図形パス) Then File.Delete(図形パス)
        Else
            If Not 図形コレクション.保存(図形パス) Then
                MsgBox("図形を保存できませんでした")
            End If
        End If
    End Sub

    Private Sub 描画モード開始(種類 As 図形オブジェクト.図形の種類)
        図形ハンドル.Visible = False
        PB1.setドローモード(種類)
    End Sub

    Private Sub BTN四角_Click(sender As Object, e As EventArgs) Handles BTN四角.Click
        描画モード開始(図形オブジェクト.図形の種類.四角)
    End Sub
    Private Sub BTN円_Click(sender As Object, e As EventArgs) Handles BTN円.Click
        描画モード開始(図形オブジェクト.図形の種類.円)
    End Sub
    Private Sub BTN楕円_Click(sender As Object, e As EventArgs) Handles BTN楕円.Click
        描画モード開始(図形オブジェクト.図形の種類.楕円)
    End Sub
    Private Sub BTN直線_Click(sender As Object, e As EventArgs) Handles BTN直線.Click
        描画モード開始(図形オブジェクト.図形の種類.直線)
    End Sub
    Private Sub BTN矢印_Click(sender As Object, e As EventArgs) Handles BTN矢印.Click
        描画モード開始(図形オブジェクト.図形の種類.矢印)
    End Sub
    Private Sub BTN折線_Click(sender As Object, e As EventArgs) Handles BTN折線.Click
        描画モード開始(図形オブジェクト.図形の種類.折線)
    End Sub
    Private Sub BTN多角形_Click(sender As Object, e As EventArgs) Handles BTN多角形.Click
        描画モード開始(図形オブジェクト.図形の種類.多角形)
    End Sub
    Private Sub BTN文字_Click(sender As Object, e As EventArgs) Handles BTN文字.Click
        描画モード開始(図形オブジェクト.図形の種類.文字)
    End Sub

    Private Sub TSM文字を追加_Click(sender As Object, e As EventArgs) Handles TSM文字を追加.Click
        PB1.中央にテキストボックスセット()
    End Sub

    '色ボタンの本体を押すと、選んでいる図形にその色を付ける
    Private Sub BTN線色_ButtonClick(sender As Object, e As EventArgs) Handles BTN線色.ButtonClick
        ' Only works while a shape is selected, i.e. while the handle is visible.
        If Not 図形ハンドル.Visible Then Exit Sub
        図形ハンドル._図形.set線色(BTN線色.PaintColor)
        PB1.Refresh()
    End Sub
    Private Sub BTN背景色_ButtonClick(sender As Object, e As EventArgs) Handles BTN背景色.ButtonClick
        If Not 図形ハンドル.Visible Then Exit Sub
        図形ハンドル._図形.set背景色(BTN背景色.PaintColor)
        PB1.Refresh()
    End Sub

    '新しく描く図形の線・背景・文字の色と線の太さ
    Private Sub BTN既定の書式_Click(sender As Object, e As EventArgs) Handles BTN既定の書式.Click
        ' A throwaway text shape with a 1×1 box lets the dialog show every property, including
        ' text colour. Its values are copied into the settings after the dialog closes, whatever
        ' button closed it.
        Dim 見本 As New 図形オブジェクト(図形オブジェクト.図形の種類.文字, PB1.Size, New Rectangle(0, 0, 1, 1))
        Dim ダイアログ As New 図形プロパティダイアログ(見本, PB1)
        ダイアログ.デフォルト設定モード()
        ダイアログ.ShowDialog()
        設定.Default.図形線色 = 見本._線色
        設定.Default.図形背景色 = 見本._背景色
        設定.Default.図形線太さ = 見本._線太さ
        設定.Default.図形文字色 = 見本._文字情報._文字色
        設定.Default.図形矢印の枠太さ = CInt(ダイアログ.矢印の枠太さ.Value)
        設定.Default.Save()
        ' Updates the split buttons so they show the new default colours.
        BTN線色.PaintColor = 設定.Default.図形線色
        BTN背景色.PaintColor = 設定.Default.図形背景色
        PB1.Refresh()
    End Sub

    Private Sub TSM図形の書式_Click(sender As Object, e As EventArgs) Handles TSM図形の書式.Click
        ' The dialog edits the selected shape directly.
        Dim ダイアログ As New 図形プロパティダイアログ(図形ハンドル._図形, PB1)
        ダイアログ.ShowDialog()
        '矢印の縁取りの太さは全体の設定
        設定.Default.図形矢印の枠太さ = CInt(ダイアログ.矢印の枠太さ.Value)
        設定.Default.Save()
        PB1.Refresh()
    End Sub

    Private Sub TSM文字の編集_Click(sender As Object, e As EventArgs) Handles TSM文字の編集.Click
        Dim 図形 As 図形オブジェクト = 図形ハンドル._図形
        Dim ダイアログ As New 文字ダイアログ(図形, 図形._文字情報, PB1)
        ダイアログ.ShowDialog()
        図形ハンドル.親リサイズ()
        PB1.Refresh()
    End Sub

    '文字の図形の時だけ文字の編集を出す
    Private Sub CMS図形_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles CMS図形.Opening
        ' The edit-text item appears only when the selected shape is of the 文字 kind.
        TSM文字の編集.Visible = 図形ハンドル._図形._形状 = 図形オブジェクト.図形の種類.文字
    End Sub

    Private Sub TSM前面へ移動_Click(sender As Object, e As EventArgs) Handles TSM前面へ移動.Click
        PB1.前面に移動(図形ハンドル._図形)
        PB1.Refresh()
    End Sub
    Private Sub TSM背面へ移動_Click(sender As Object, e As EventArgs) Handles TSM背面へ移動.Click
        PB1.背面に移動(図形ハンドル._図形)
        PB1.Refresh()
    End Sub
    Private Sub TSM最前面へ移動_Click(sender As Object, e As EventArgs) Handles TSM最前面へ移動.Click
        PB1.最前面に移動(図形ハンドル._図形)
        PB1.Refresh()
    End Sub
    Private Sub TSM最背面へ移動_Click(sender As Object, e As EventArgs) Handles TSM最背面へ移動.Click
        PB1.最背面に移動(図形ハンドル._図形)
        PB1.Refresh()
    End Sub

    Private Sub 図形削除()
        If Not 図形ハンドル.Visible Then Exit Sub
        図形コレクション.削除(図形ハンドル._図形)
        図形ハンドル.Visible = False
        PB1.Refresh()
    End Sub

    '写すのは割合なので、別の写真にも貼れる
    Private Sub 図形コピー()
        If Not 図形ハンドル.Visible Then Exit Sub
        コピーした図形 = New 図形オブジェクト(図形ハンドル._図形)
    End Sub

    Private Sub 図形貼り付け()
        If IsNothing(コピーした図形) Then Exit Sub
        ' Each paste makes a new copy, so the same copied shape can be pasted many times, each one
        ' offset slightly.
        Dim 貼る図形 As New 図形オブジェクト(コピーした図形)
        貼る図形.コピー少しずらす()
        図形コレクション.Add(貼る図形)
        PB1.Refresh()
    End Sub

    Private Sub TSM削除_Click(sender As Object, e As EventArgs) Handles TSM削除.Click
        図形削除()
    End Sub
    Private Sub TSMコピー_Click(sender As Object, e As EventArgs) Handles TSMコピー.Click
        図形コピー()
    End Sub
    Private Sub TSM貼り付け_Click(sender As Object, e As EventArgs) Handles TSM貼り付け.Click
        図形貼り付け()
    End Sub
#End Region

End Class
