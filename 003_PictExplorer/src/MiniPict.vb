Imports System.IO

''' <summary>
''' 写真一枚分のタイル。写真、タイトル欄、コメント欄、目印、選択枠を持つ。
''' 画面ではタイルを使い回すので、ファイルはSetファイルで差し替える。
''' </summary>
Public Class MiniPict

    ''' <summary>
    ''' Fパス is the tile's full path and F名 its last part; both are empty while the tile has no file.
    ''' </summary>
    Public F名 As String = ""
    Public Fパス As String = ""
    ''' <summary>
    ''' 呼び出し元の画面　1:フォルダ画面　2:写真帳画面
    ''' </summary>
    Public 親フォーム As Integer = 2
    ''' <summary>
    ''' True:写真ファイルのタイル　False:フォルダのタイル
    ''' </summary>
    Public JPGです As Boolean = False
    ''' <summary>
    ''' 目印　0:なし　1:緑　2:赤（ファイルプロパティクラス.yohi と同じ値）
    ''' </summary>
    Public 要否 As Integer = 0

    ''' <summary>
    ''' Set by SET写真帳; while it is Nothing, no automatic text is put in front of the title or
    ''' comment.
    ''' </summary>
    Private プラ_写真帳要素 As 写真帳要素クラス
    ''' <summary>
    ''' 写真の横に保存された図形。ない写真では Nothing。
    ''' </summary>
    Private プラ_図形 As 図形コレクションクラス
    ''' <summary>
    ''' Full height of the comment box before a mini drawing shrinks it; 表示内容初期化 and 豆図読込 restore
    ''' the box from this value.
    ''' </summary>
    Private プラ_コメント高さ As Integer

    ''' <summary>
    ''' 隙間 is the margin in pixels around and between photo and text, and 文字欄間 the gap between the
    ''' title and comment boxes.
    ''' </summary>
    Private Const 隙間 As Integer = 3
    Private Const 文字欄間 As Integer = 5

    ''' <summary>
    ''' The designer height of the comment box is used until コントロール配置 sets its own.
    ''' </summary>
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        LB1.AllowDrop = True
        プラ_コメント高さ = TXコメント.Height

        表示内容初期化()
    End Sub

    ''' <summary>
    ''' 引配置が 8 なら文字欄が左で写真が右、それ以外（7）は写真が左で文字欄が右。
    ''' 引写真幅は写真の横幅で、高さはその 3/4。文字欄の幅とタイトル欄の高さは設定から取る（フォルダ画面はミニの値）。
    ''' </summary>
    Public Sub コントロール配置(引配置 As Double, 引写真幅 As Integer)
        ' Integer division, e.g. a width of 200 gives a height of 150, and so does 201.
        Dim 写真高さ As Integer = 引写真幅 * 3 \ 4
        ' The folder screen (1) uses the mini sizes; any other value uses the photo-book sizes.
        Dim 文字幅 As Integer = If(親フォーム = 1, 設定.Default.setコメント幅ミニ, 設定.Default.setコメント幅)
        Dim タイトル高さ As Integer = If(親フォーム = 1, 設定.Default.setコメント高ミニ, 設定.Default.setコメント高)

        Dim 写真左 As Integer = 隙間
        Dim 文字左 As Integer = 隙間 + 引写真幅 + 隙間
        ' CInt rounds the value before the comparison, so any value that rounds to 8 puts the text
        ' on the left.
        If CInt(引配置) = 8 Then
            文字左 = 隙間
            写真左 = 隙間 + 文字幅 + 隙間
        End If

        ' Width is three margins plus photo and text widths, height two margins plus photo height,
        ' e.g. photo 200 and text 150 give 359x156.
        Me.Size = New Size(隙間 * 3 + 引写真幅 + 文字幅, 隙間 * 2 + 写真高さ)
        枠.Size = Me.Size
        LB1.SetBounds(写真左, 隙間, 引写真幅, 写真高さ)
        LB要否.Location = New Point(写真左 + 4, 隙間 + 4)

        ' タイトル欄が上、その下にコメント欄（設定フォームの見本と同じ並び）
        TXタイトル.SetBounds(文字左, 隙間, 文字幅, タイトル高さ)
        プラ_コメント高さ = 写真高さ - タイトル高さ - 文字欄間
        ' With photo height 150 and title height 30 the comment box gets 150-30-5 = 115 pixels;
        ' the mini drawing box is a third of the photo height, 50, ending at the same bottom edge.
        TXコメント.SetBounds(文字左, 隙間 + タイトル高さ + 文字欄間, 文字幅, プラ_コメント高さ)
        ' 豆図はコメント欄の下側三分の一に重ねる
        PB豆図.SetBounds(文字左, 隙間 + 写真高さ - 写真高さ \ 3, 文字幅, 写真高さ \ 3)

        ' 大きな文字枠には印刷フォントを使う設定
        If 設定.Default.コメントフォント = 1 Then
            ' Setting 1 puts the print font in both text boxes; any other value uses the screen
            ' font.
            TXタイトル.Font = 設定.Default.印刷フォント
            TXコメント.Font = 設定.Default.印刷フォント
        Else
            TXタイトル.Font = 設定.Default.画面フォント
            TXコメント.Font = 設定.Default.画面フォント
        End If
    End Sub

    ''' <summary>
    ''' 文字欄に自動で足すフォルダ名などは写真帳要素から取る。
    ''' </summary>
    Public Sub SET写真帳(引写真帳要素 As 写真帳要素クラス)
        プラ_写真帳要素 = 引写真帳要素
    End Sub

    ''' <summary>
    ''' ファイルを割り当てるだけ。サムネイルや文字はタイルズの読込で後から入る。
    ''' 引JPGです が False ならフォルダのタイルとして名前だけを表示する。
    ''' </summary>
    Public Sub Setファイル(引パス As String, 引JPGです As Boolean)
        表示内容初期化()
        ' 表示内容初期化 runs first so nothing of the previous file stays on the reused tile.
        Fパス = 引パス
        ' Trailing separators are trimmed so a folder path such as "C:\写真\旅行\" gives "旅行" rather
        ' than an empty name.
        F名 = Path.GetFileName(引パス.TrimEnd("\"c, "/"c))
        JPGです = 引JPGです
        ' A folder tile shows its name as a read-only title above a read-only empty comment.
        If JPGです = False Then
            TXタイトル.Text = F名
            TXタイトル.ReadOnly = True
            TXコメント.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' ファイルの割当、画像、文字、目印、選択を消す。
    ''' </summary>
    Public Sub 表示内容初期化()
        ' A cleared tile counts as a non-photo tile until Setファイル runs, so Refresh then skips the
        ' mini drawing.
        Fパス = ""
        F名 = ""
        JPGです = False
        プラ_図形 = Nothing
        画像差し替え(LB1, Nothing)
        画像差し替え(PB豆図, Nothing)
        ' The comment box gets back the full height that a mini drawing may have taken.
        PB豆図.Visible = False
        TXコメント.Height = プラ_コメント高さ
        TXタイトル.Text = ""
        TXコメント.Text = ""
        ' Modified is reset so the cleared text is not saved later by TX_Leave.
        TXタイトル.Modified = False
        TXコメント.Modified = False
        TXタイトル.ReadOnly = False
        TXコメント.ReadOnly = False
        要否表示(0)
        タイル選択解除()
    End Sub

#Region "読込"
    Friend Sub 低画質サムネイル読込()
        ' A missing file gets a placeholder and a failed thumbnail an error picture; both are new
        ' bitmaps, so 画像差し替え can dispose them later.
        If File.Exists(Fパス) = False Then
            画像差し替え(LB1, New Bitmap(My.Resources.ノーファイル))
            Return
        End If
        ' 埋め込みの縮小画像を使うので速い
        Dim 画像 As Bitmap = サムネイル取得高中速複合(Fパス, LB1.Width, LB1.Height)
        If IsNothing(画像) Then
            画像 = New Bitmap(My.Resources.読込エラー)
        End If
        サムネイル表示(画像)
    End Sub

    ''' <summary>
    ''' With no file the placeholder from the low-quality step stays; otherwise the sharper image
    ''' replaces the quick one.
    ''' </summary>
    Friend Sub 高画質サムネイル読込()
        If File.Exists(Fパス) = False Then Return
        サムネイル表示(高画質縮小画像取得(Fパス, LB1.Width, LB1.Height))
    End Sub

    ''' <summary>
    ''' 自動回転がオンなら回転量だけ回し、図形があれば上に描いてから表示する。
    ''' </summary>
    Private Sub サムネイル表示(引画像 As Bitmap)
        ' Rotation comes before the shapes, so the shapes are drawn on the already turned image.
        If 設定.Default.自動回転 Then
            Dim 情報 As New ファイルプロパティクラス(Fパス)
            ' 画像はその場で回るので、同じ画像を指す Image 型の変数で渡す
            Dim 回す画像 As Image = 引画像
            自動回転を参照イメージに(回す画像, 情報.回転量)
        End If
        ' Shapes are kept in プラ_図形 until the tile is cleared, so each later thumbnail also gets
        ' them.
        If IsNothing(プラ_図形) = False Then
            図形描画(引画像)
        End If
        画像差し替え(LB1, 引画像)
    End Sub

    ''' <summary>
    ''' 写真と同じ場所に図形ファイルがあれば読み込んで、いまのサムネイルに重ねる。
    ''' 後から読むサムネイルにもサムネイル表示で重ねる。
    ''' </summary>
    Friend Sub 図形読込()
        ' The shape file is named as the photo path plus the shape extension.
        Dim 図形ファイルパス As String = Fパス & My.Resources.図形の拡張子
        If File.Exists(図形ファイルパス) = False Then Return

        プラ_図形 = 図形コレクションクラス.読込(図形ファイルパス)
        ' Drawing changes the pixels of the shown image, which the PictureBox does not notice by
        ' itself, hence the Refresh.
        If IsNothing(プラ_図形) = False AndAlso IsNothing(LB1.Image) = False Then
            図形描画(LB1.Image)
            LB1.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' 図形は画像の大きさに対する割合で持っているので、画像全体に合わせて描く。
    ''' </summary>
    Private Sub 図形描画(引画像 As Image)
        ' The rectangle spans the whole image, so the shape positions scale with its size.
        Using g As Graphics = Graphics.FromImage(引画像)
            プラ_図形.描画(g, New Rectangle(0, 0, 引画像.Width, 引画像.Height), 引画像.Size)
        End Using
    End Sub

    ''' <summary>
    ''' タイトルとコメントと目印をファイルから読む。写真帳のときは自動で足す文字を前に付ける。
    ''' </summary>
    Friend Sub 写真情報読込()
        ' Each call reads fresh from the file, so it also discards unsaved edits, which 文字欄保存
        ' relies on.
        Dim 情報 As New ファイルプロパティクラス(Fパス)
        Dim 追記タイトル As String = ""
        Dim 追記コメント As String = ""
        If IsNothing(プラ_写真帳要素) = False Then
            追記タイトル = プラ_写真帳要素.自動追記タイトル文字列(Fパス)
            追記コメント = プラ_写真帳要素.自動追記コメント文字列(Fパス)
        End If
        ' The automatic text is put in front of the stored text, e.g. prefix "旅行 " and title "海"
        ' show "旅行 海".
        TXタイトル.Text = 追記タイトル & 情報.ttl
        TXコメント.Text = 追記コメント & 情報.cmt
        ' Clearing Modified keeps loaded text from being saved back by TX_Leave.
        TXタイトル.Modified = False
        TXコメント.Modified = False
        要否表示(情報.yohi)
    End Sub

    ''' <summary>
    ''' 豆図ファイルがあればコメント欄の下に表示し、その分コメント欄を縮める。
    ''' </summary>
    Friend Sub 豆図読込()
        ' The drawing path for this photo comes from お豆さんクラス.
        Dim 豆図パス As String = New お豆さんクラス(Fパス).豆図フルパス
        If File.Exists(豆図パス) Then
            画像差し替え(PB豆図, 高画質縮小画像取得(豆図パス, PB豆図.Width, PB豆図.Height))
            PB豆図.Visible = True
            ' The comment box shrinks by the drawing height plus the gap, e.g. 115-50-5 = 60.
            TXコメント.Height = プラ_コメント高さ - PB豆図.Height - 文字欄間
        Else
            画像差し替え(PB豆図, Nothing)
            PB豆図.Visible = False
            TXコメント.Height = プラ_コメント高さ
        End If
    End Sub

    Friend Sub 文字欄編集不可()
        TXタイトル.ReadOnly = True
        TXコメント.ReadOnly = True
    End Sub

    Friend Sub 要否表示(引要否 As Integer)
        要否 = 引要否
        ' The value is stored even when it is neither 1 nor 2, and the mark is then hidden.
        Select Case 引要否
            Case 1
                LB要否.BackColor = Color.FromArgb(0, 192, 0)
                LB要否.Visible = True
            Case 2
                LB要否.BackColor = Color.Red
                LB要否.Visible = True
            Case Else
                LB要否.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' 豆図を登録した後などに呼ばれる。豆図を読み直してから再描画する。
    ''' </summary>
    Public Overrides Sub Refresh()
        ' Only photo tiles reload the mini drawing; folder tiles just repaint.
        If JPGです Then
            豆図読込()
        End If
        MyBase.Refresh()
    End Sub

    ''' <summary>
    ''' 古い画像を破棄してから差し替える（ファイルはつかまない）。
    ''' </summary>
    Private Sub 画像差し替え(引PB As PictureBox, 引画像 As Image)
        ' The new image is assigned before the old one is disposed, so the box never shows a
        ' disposed image.
        Dim 古い As Image = 引PB.Image
        引PB.Image = 引画像
        If IsNothing(古い) = False Then
            古い.Dispose()
        End If
    End Sub
#End Region

#Region "文字の保存"
    ''' <summary>
    ''' 文字欄を離れたとき、変更があればファイルに保存する。
    ''' </summary>
    Private Sub TX_Leave(sender As Object, e As EventArgs) Handles TXタイトル.Leave, TXコメント.Leave, TXタイトル.Validated, TXコメント.Validated
        ' Leave and Validated both arrive here; the first save clears Modified, so the second
        ' event writes nothing.
        If TXタイトル.Modified Or TXコメント.Modified Then
            文字欄保存()
        End If
    End Sub

    Friend Sub 文字欄保存()
        ' With saving disabled, the edits are thrown away by reloading the text from the file.
        If 設定.Default.設定ファイルを生成しない Then
            保存できないメッセージ()
            写真情報読込()
            Return
        End If

        Dim 情報 As New ファイルプロパティクラス(Fパス)
        情報.ttl = TXタイトル.Text
        情報.cmt = TXコメント.Text
        情報.メモ保存("")
        ' Clearing Modified after the save stops a repeated save on the next event.
        TXタイトル.Modified = False
        TXコメント.Modified = False
    End Sub
#End Region

#Region "回転"
    Public Sub 右回転処理()
        回転("-copy all -rotate 90")
    End Sub

    Public Sub 左回転処理()
        回転("-copy all -rotate 270")
    End Sub

    Public Sub 度回転処理()
        回転("-copy all -rotate 180")
    End Sub

    ''' <summary>
    ''' 写真ファイルそのものを回転し（元の写真はボツ箱に残る）、サムネイルを読み直す。
    ''' </summary>
    Private Sub 回転(引スイッチ As String)
        ' Folder tiles are never rotated.
        If JPGです = False Then Return
        ' The switch strings differ only in the angle; afterwards the quick and then the sharp
        ' thumbnail are reloaded from the rotated file.
        RoteJPG(Fパス, 引スイッチ)
        低画質サムネイル読込()
        高画質サムネイル読込()
    End Sub
#End Region

#Region "選択"
    ''' <summary>
    ''' 選択は 枠.Checked で持ち、枠の色で見せる。
    ''' </summary>
    Public Sub タイル選択()
        枠.Checked = True
        枠.BackColor = SystemColors.Highlight
        枠.Refresh()
    End Sub

    Public Sub タイル選択解除()
        枠.Checked = False
        枠.BackColor = Color.Transparent
        枠.Refresh()
    End Sub

    ''' <summary>
    ''' The current state is read from 枠.Checked, so each call flips it.
    ''' </summary>
    Public Sub タイル選択切り替え()
        If 枠.Checked Then
            タイル選択解除()
        Else
            タイル選択()
        End If
    End Sub

    ''' <summary>
    ''' ドラッグ中に受け入れ先として付けた色を元に戻す。
    ''' </summary>
    Public Sub ドラッグ選択解除()
        ' DimGray is the colour the photo box returns to after the drop-target highlight.
        LB1.BackColor = Color.DimGray
        LB1.Refresh()
    End Sub
#End Region

#Region "イベント"
    ''' <summary>
    ''' Each event below is raised with the tile as sender, so one handler can serve every tile.
    ''' </summary>
    Public Event LBダブルクリック(sender As Object, e As MouseEventArgs)
    Private Sub LB1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles LB1.MouseDoubleClick
        ' 画像ではなくタイル自身を渡す
        RaiseEvent LBダブルクリック(Me, e)
    End Sub

    Public Event LBドラッグドロップ(sender As Object, e As System.Windows.Forms.DragEventArgs)
    Private Sub LB1_DragDrop(sender As Object, e As DragEventArgs) Handles LB1.DragDrop
        ドラッグ選択解除()
        ' The highlight is cleared before listeners handle the drop.
        RaiseEvent LBドラッグドロップ(Me, e)
    End Sub

    Public Event LBドラッグオーバー(sender As Object, e As System.Windows.Forms.DragEventArgs)
    ''' <summary>
    ''' 受け入れ側がドロップを許したときだけ、受け入れ先の色にする。
    ''' </summary>
    Private Sub LB1_DragOver(sender As Object, e As DragEventArgs) Handles LB1.DragOver
        RaiseEvent LBドラッグオーバー(Me, e)
        ' Listeners set e.Effect while the event is raised, so the check must come after it.
        If e.Effect <> DragDropEffects.None Then
            LB1.BackColor = SystemColors.Highlight
        End If
    End Sub

    Public Event LBマウスダウン(sender As Object, e As MouseEventArgs)
    Private Sub LB1_MouseDown(sender As Object, e As MouseEventArgs) Handles LB1.MouseDown
        RaiseEvent LBマウスダウン(Me, e)
    End Sub

    Public Event LBマウスムーブ(sender As Object, e As MouseEventArgs)
    Private Sub LB1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LB1.MouseMove
        RaiseEvent LBマウスムーブ(Me, e)
    End Sub

    Public Event LBドラッグリーブ(sender As Object, e As EventArgs)
    Private Sub LB1_DragLeave(sender As Object, e As EventArgs) Handles LB1.DragLeave
        RaiseEvent LBドラッグリーブ(Me, e)
    End Sub

    Public Event LB右クリック(sender As Object, e As MouseEventArgs)
    Private Sub LB1_MouseUp(sender As Object, e As MouseEventArgs) Handles LB1.MouseUp
        ' Only the right button raises this event.
        If e.Button = MouseButtons.Right Then
            RaiseEvent LB右クリック(Me, e)
        End If
    End Sub

    Public Event LBマウスクリック(sender As Object, e As MouseEventArgs)
    Private Sub LB1_MouseClick(sender As Object, e As MouseEventArgs) Handles LB1.MouseClick
        RaiseEvent LBマウスクリック(Me, e)
    End Sub

    Public Event TXゲットフォーカス(sender As Object, e As EventArgs)
    Private Sub TX_GotFocus(sender As Object, e As EventArgs) Handles TXタイトル.GotFocus, TXコメント.GotFocus
        RaiseEvent TXゲットフォーカス(Me, e)
    End Sub
#End Region
End Class
