Imports System.Drawing.Printing
Imports System.IO

''' <summary>
''' 写真帳をプリンタに印刷する。ページの組み方は PDF の写真帳と同じで、左に写真、右にタイトル枠とコメント枠。
''' 1 ページに 3 枚（二枚書式なら 2 枚）。表示形式 3, 4 は用紙ヨコで左右に 3 枚ずつ。写真帳ごとに新しいページから始める。
''' </summary>
Public Class 印刷クラス

    ''' <summary>
    ''' PDF出力クラスと同じく、一度指定すると同じインスタンスの後の印刷にも効く
    ''' </summary>
    Private プラ_写真帳から出力中_今回二枚出力を強制する As Boolean = False

    ''' <summary>
    ''' State for one print job: the albums that have photos, the layout, and a cursor made of an
    ''' album index and a photo index. The page handlers advance this cursor page by page.
    ''' </summary>
    Private プラ_写真帳リスト As List(Of 写真帳要素クラス)
    Private プラ_表示形式 As Integer
    Private プラ_写真帳番号 As Integer
    Private プラ_写真番号 As Integer

    ''' <summary>
    ''' This flag is never cleared, so once it is set, every later print from this instance uses two
    ''' photos per page.
    ''' </summary>
    Public Sub 二枚書式を指定する()
        プラ_写真帳から出力中_今回二枚出力を強制する = True
    End Sub

    ''' <summary>
    ''' A single album is printed with the given layout, and its folder name becomes the document
    ''' name.
    ''' </summary>
    Public Sub 写真帳印刷_単写真帳(引写真帳要素 As 写真帳要素クラス, 表示形式 As Integer)
        印刷実行(New List(Of 写真帳要素クラス) From {引写真帳要素}, 表示形式, 引写真帳要素.オリジナル名)
    End Sub

    ''' <summary>
    ''' アルバムの写真帳をまとめて一つの印刷にする。各写真帳は 3 枚書式（強制二枚の写真帳は 2 枚）
    ''' </summary>
    Public Sub 写真帳一括印刷出力(出力用フォルダ要素リスト As List(Of 写真帳要素クラス), 引アルバム型 As アルバム型)
        印刷実行(出力用フォルダ要素リスト, 1, 引アルバム型.プロパ_アルバムタイトル())
    End Sub

    ''' <summary>
    ''' Albums with no photos are dropped first, so no page is ever started for an empty album.
    ''' </summary>
    Private Sub 印刷実行(写真帳リスト As List(Of 写真帳要素クラス), 表示形式 As Integer, 文書名 As String)
        プラ_写真帳リスト = 写真帳リスト.Where(Function(p) p.fileフルパスlist.Count > 0).ToList()
        If プラ_写真帳リスト.Count = 0 Then
            MsgBox("印刷する写真がありません。")
            Exit Sub
        End If
        プラ_表示形式 = 表示形式
        印刷する(文書名, 列数() = 2, AddressOf 頁印刷)
    End Sub

    ''' <summary>
    ''' 印刷ダイアログでプリンタを選んで印刷する
    ''' </summary>
    Private Sub 印刷する(文書名 As String, 用紙ヨコ As Boolean, 頁の処理 As PrintPageEventHandler)
        ' The document is disposed after Print returns. Handlers are attached only after the
        ' dialog is accepted, so cancelling prints nothing.
        Using 文書 As New PrintDocument
            文書.DocumentName = 文書名
            Using 印刷ダイアログ As New PrintDialog
                印刷ダイアログ.Document = 文書
                印刷ダイアログ.UseEXDialog = True
                If 印刷ダイアログ.ShowDialog() <> DialogResult.OK Then Exit Sub
            End Using
            文書.DefaultPageSettings.Landscape = 用紙ヨコ
            ' BeginPrint resets both cursors, so reusing the same instance starts again from the
            ' first album.
            AddHandler 文書.BeginPrint, AddressOf 印刷開始
            AddHandler 文書.PrintPage, 頁の処理
            文書.Print()
        End Using
    End Sub

    Private Sub 印刷開始(sender As Object, e As PrintEventArgs)
        プラ_写真帳番号 = 0
        プラ_写真番号 = 0
    End Sub

    ''' <summary>
    ''' Two rows are used when the album is forced to two or the instance flag is set; otherwise
    ''' three.
    ''' </summary>
    Private Function 二枚です(写真帳 As 写真帳要素クラス) As Boolean
        Return 写真帳.ぷろぱてぃ強制二枚表示する OrElse プラ_写真帳から出力中_今回二枚出力を強制する
    End Function

    ''' <summary>
    ''' Layouts 3 and 4 give two columns on landscape paper. Every other value gives one column.
    ''' </summary>
    Private Function 列数() As Integer
        Select Case プラ_表示形式
            Case 3, 4 : Return 2
            Case Else : Return 1
        End Select
    End Function

    ''' <summary>
    ''' Mono の印刷用 Graphics は文字の位置がずれ日本語も出ないので、1 ページを 200dpi の画像に描いてから用紙に貼る。
    ''' 画像には 1/100 インチ単位で描く（画像を 100dpi とし 2 倍に拡大。PageUnit の Inch は Mono では何も描かれない）
    ''' </summary>
    Private Const 頁画像の解像度 As Integer = 200

    ''' <summary>
    ''' 1 ページ分を描く。写真帳の最後の写真を描いたら次の写真帳は次のページから
    ''' </summary>
    Private Sub 頁印刷(sender As Object, e As PrintPageEventArgs)
        ' Each call prints exactly one page and resumes where the previous page stopped within the
        ' current album.
        Dim 写真帳 As 写真帳要素クラス = プラ_写真帳リスト(プラ_写真帳番号)
        Dim 行数 As Integer = If(二枚です(写真帳), 2, 3)
        Dim 範囲 As Rectangle = e.MarginBounds

        頁画像に描いて貼る(e, Sub(g)
                ' 見出し（写真帳の名前）は上余白に書く
                Using 見出しフォント As New Font(設定.Default.印刷フォント.FontFamily, 10)
                    ' The heading sits above the margin box. Its top is the margin top minus the
                    ' font height, minus 4 more.
                    g.DrawString(写真帳.オリジナル名, 見出しフォント, Brushes.Black, 範囲.Left, 範囲.Top - 見出しフォント.GetHeight(g) - 4)
                End Using

                ' 左右の半分の間は 10 の隙間
                Dim 列幅 As Single = (範囲.Width - (列数() - 1) * 10) / 列数()
                ' For example, a 750-wide margin in two columns gives (750-10)/2 = 370 per column,
                ' and a height of 1000 with 3 rows gives 333.3 per row.
                Dim 行高 As Single = 範囲.Height / 行数
                For 列 As Integer = 0 To 列数() - 1
                    For 行 As Integer = 0 To 行数 - 1
                        ' Exit For leaves only the row loop. The column loop still runs, but each
                        ' remaining pass exits at once, so the rest of the page stays blank.
                        If プラ_写真番号 >= 写真帳.fileフルパスlist.Count Then Exit For
                        Dim 枠 As New RectangleF(範囲.Left + 列 * (列幅 + 10), 範囲.Top + 行 * 行高, 列幅, 行高)
                        一枚描画(g, 写真帳, 写真帳.fileフルパスlist(プラ_写真番号), 枠)
                        プラ_写真番号 += 1
                    Next
                Next
            End Sub)

        ' Once an album's last photo is drawn, the cursor moves to the next album so that it
        ' starts on a new page. Otherwise the next page continues the same album.
        If プラ_写真番号 >= 写真帳.fileフルパスlist.Count Then
            プラ_写真帳番号 += 1
            プラ_写真番号 = 0
        End If
        ' Another page is requested as long as albums remain.
        e.HasMorePages = (プラ_写真帳番号 < プラ_写真帳リスト.Count)
    End Sub

    ''' <summary>
    ''' 1 ページを頁画像に描いて用紙に貼る。用紙と余白は 1/100 インチで、頁画像にも同じ単位で描く
    ''' </summary>
    Private Sub 頁画像に描いて貼る(e As PrintPageEventArgs, 描く As Action(Of Graphics))
        Dim 用紙 As Rectangle = 用紙の範囲(e)
        ' The bitmap size is in pixels. For example, an 827×1169 sheet in 1/100 inch becomes
        ' 1654×2338, since 827*200\100 = 1654.
        Using 頁画像 As New Bitmap(用紙.Width * 頁画像の解像度 \ 100, 用紙.Height * 頁画像の解像度 \ 100)
            頁画像.SetResolution(100, 100)
            Using g As Graphics = Graphics.FromImage(頁画像)
                g.Clear(Color.White)
                ' Scaling by 2 lets the drawing code use 1/100-inch coordinates directly on the
                ' 200 dpi bitmap.
                g.ScaleTransform(頁画像の解像度 / 100.0F, 頁画像の解像度 / 100.0F)
                描く(g)
            End Using
            ' The bitmap is stretched over the whole sheet rectangle, so one bitmap pixel maps to
            ' 1/200 inch.
            e.Graphics.DrawImage(頁画像, 用紙)
        End Using
    End Sub

    ''' <summary>
    ''' 用紙の範囲（1/100 インチ）。Mono は用紙ヨコでも PageBounds をタテのまま返すので、余白の範囲に合わせて入れ替える
    ''' </summary>
    Private Function 用紙の範囲(e As PrintPageEventArgs) As Rectangle
        Dim 用紙 As Rectangle = e.PageBounds
        ' When the page bounds and the margins disagree on orientation, width and height are
        ' swapped. For example, PageBounds of 850×1100 with landscape margins gives 1100×850.
        If (用紙.Width < 用紙.Height) <> (e.MarginBounds.Width < e.MarginBounds.Height) Then
            Return New Rectangle(0, 0, 用紙.Height, 用紙.Width)
        End If
        Return 用紙
    End Function

    ''' <summary>
    ''' PDF と同じ割合：横 180 のうち写真 120、隙間 5、文字欄 55。縦 90 のうちタイトル 15、コメント 75（下 5 は隙間）
    ''' </summary>
    Private Sub 一枚描画(g As Graphics, 写真帳 As 写真帳要素クラス, ファイル名 As String, 枠 As RectangleF)
        ' The frame is split into 180 units across and 95 down. The photo takes 120×90, and the
        ' text column starts at 125, leaving a 5-unit gap.
        Dim 横単位 As Single = 枠.Width / 180
        Dim 縦単位 As Single = 枠.Height / 95
        Dim 写真枠 As New RectangleF(枠.Left, 枠.Top, 横単位 * 120, 縦単位 * 90)
        Dim タイトル枠 As New RectangleF(枠.Left + 横単位 * 125, 枠.Top, 横単位 * 55, 縦単位 * 15)
        ' The comment box starts where the title box ends, with the same left edge and width.
        Dim コメント枠 As New RectangleF(タイトル枠.Left, タイトル枠.Bottom, タイトル枠.Width, 縦単位 * 75)

        Dim pc As New ファイルプロパティクラス(ファイル名)
        pc.読込("")
        ' A folder-name prefix, when the photo's folder is set for one, goes in front of the
        ' stored title and comment.
        Dim タイトル As String = 写真帳.自動追記タイトル文字列(ファイル名) + pc.ttl
        Dim コメント As String = 写真帳.自動追記コメント文字列(ファイル名) + pc.cmt
        ' PDF・エクセル出力と同じく、モジュール宣言用_LcVer が 2 でなければコメントに無料版の印
        If (モジュール宣言用_LcVer <> 2) Then
            コメント &= vbCrLf & vbCrLf & "<<PictExplore/無料版>>"
        End If

        ' Each photo is loaded into its own Bitmap and disposed right after it is drawn.
        Using 画像 As Image = 画像読込(印刷用画像パス(ファイル名, pc))
            g.DrawImage(画像, 収まる枠(写真枠, 画像.Size))
        End Using

        Using 枠線 As New Pen(Color.FromArgb(150, 150, 150))
            g.DrawRectangle(枠線, タイトル枠.X, タイトル枠.Y, タイトル枠.Width, タイトル枠.Height)
            g.DrawRectangle(枠線, コメント枠.X, コメント枠.Y, コメント枠.Width, コメント枠.Height)
        End Using
        g.DrawString(タイトル, 設定.Default.印刷フォント, Brushes.Black, タイトル枠)
        g.DrawString(コメント, 設定.Default.印刷フォント, Brushes.Black, コメント枠)
    End Sub

    ''' <summary>
    ''' PDF と同じ選び方：図形があれば図形入りの画像、なければ写真（自動回転なら回した画像）、写真がなければノーファイル
    ''' </summary>
    Private Function 印刷用画像パス(ファイル名 As String, pc As ファイルプロパティクラス) As String
        ' One temporary path is reused for every photo. 画像読込 copies the file into memory, so the
        ' next photo can overwrite it.
        Dim 仮ファイル名パスフル As String = Path.Combine(標準.パス取得ユーザーアプリフォルダ(), My.Resources.XL図形埋込の仮ファイル名)
        ' A shape overlay takes priority over rotation. If neither render returns "成功", the
        ' original file is used, and if that is missing too, ノーファイル.jpg.
        If File.Exists(ファイル名 + My.Resources.図形の拡張子) Then
            If HP用XL用図形保存(ファイル名, 仮ファイル名パスフル) = "成功" Then Return 仮ファイル名パスフル
        ElseIf 設定.Default.自動回転 AndAlso pc.回転量 <> 0 Then
            If HPXLPDF用自動回転イメージ保存(ファイル名, 仮ファイル名パスフル, pc.回転量) = "成功" Then Return 仮ファイル名パスフル
        End If
        If File.Exists(ファイル名) Then Return ファイル名
        Return Path.Combine(標準.パス取得ユーザーアプリフォルダ(), "ノーファイル.jpg")
    End Function

    ''' <summary>
    ''' 仮ファイルは次の写真で上書きするので、ファイルを掴んだままにしない
    ''' </summary>
    Private Function 画像読込(パス As String) As Image
        ' All bytes are read and then copied into a new Bitmap, so nothing keeps the file open.
        ' The stream-backed image is disposed when the Using block ends.
        Using 元 As Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(パス)))
            Return New Bitmap(元)
        End Using
    End Function

    ''' <summary>
    ''' 縦横比を保って枠の中央に収める
    ''' </summary>
    Private Function 収まる枠(枠 As RectangleF, 大きさ As Size) As RectangleF
        ' The smaller ratio keeps the whole image inside the box. For example, 4000×3000 into
        ' 400×200 gives a ratio of min(0.1, 0.0667) = 0.0667, so the image is 266.7×200, centred
        ' with 66.7 on each side.
        Dim 倍率 As Single = Math.Min(枠.Width / 大きさ.Width, 枠.Height / 大きさ.Height)
        Dim 幅 As Single = 大きさ.Width * 倍率
        Dim 高 As Single = 大きさ.Height * 倍率
        Return New RectangleF(枠.Left + (枠.Width - 幅) / 2, 枠.Top + (枠.Height - 高) / 2, 幅, 高)
    End Function

#Region "カタログ印刷"
    ''' <summary>
    ''' State for the catalog job. It shares the プラ_写真番号 cursor with album printing, and BeginPrint
    ''' resets that cursor to 0.
    ''' </summary>
    Private プラ_カタログ写真 As List(Of String)
    Private プラ_カタログ縦 As Integer
    Private プラ_カタログ横 As Integer

    ''' <summary>
    ''' 写真を並べて一覧印刷する。並べ方は PDF カタログと同じダイアログ（縦×横の枚数、用紙の向き）
    ''' </summary>
    Public Sub カタログ印刷(ファイルパスリスト As List(Of String))
        ' An empty list stops the method before the dialog is shown.
        If ファイルパスリスト.Count = 0 Then
            MsgBox("印刷する写真がありません。")
            Exit Sub
        End If
        Dim ダイアログ As New 電子納品ダイアログ_PDFカタログ
        ダイアログ.セット枚数(ファイルパスリスト.Count)
        ' Only Cancel aborts; any other dialog result goes on to print.
        If ダイアログ.ShowDialog() = DialogResult.Cancel Then Exit Sub
        プラ_カタログ写真 = ファイルパスリスト
        プラ_カタログ縦 = ダイアログ.タテ分割
        プラ_カタログ横 = ダイアログ.ヨコ分割
        印刷する(文字列フォルダ名取得(設定.Default.dir現在), ダイアログ.用紙ヨコです, AddressOf カタログ頁印刷)
    End Sub

    ''' <summary>
    ''' 1 ページに縦×横の枠を取り、枠の上に写真、下にファイル名とタイトル（頁印刷と同じく頁画像に描く）
    ''' </summary>
    Private Sub カタログ頁印刷(sender As Object, e As PrintPageEventArgs)
        Dim 範囲 As Rectangle = e.MarginBounds
        頁画像に描いて貼る(e, Sub(g)
                ' Cell sizes come from the counts chosen in the dialog. For example, 3 across in a
                ' width of 750 gives 250 per cell.
                Dim 枠幅 As Single = 範囲.Width / プラ_カタログ横
                Dim 枠高 As Single = 範囲.Height / プラ_カタログ縦
                ' Two lines of text height are reserved under each photo, for the file name and
                ' the title.
                Dim 文字高 As Single = 設定.Default.印刷フォント.GetHeight(g) * 2
                For 行 As Integer = 0 To プラ_カタログ縦 - 1
                    For 列 As Integer = 0 To プラ_カタログ横 - 1
                        ' Exit For ends only the column loop. The row loop continues, with passes
                        ' that draw nothing.
                        If プラ_写真番号 >= プラ_カタログ写真.Count Then Exit For
                        Dim ファイル名 As String = プラ_カタログ写真(プラ_写真番号)
                        ' The photo box is inset by 5 on each side, and the text band is taken off
                        ' its height.
                        Dim 写真枠 As New RectangleF(範囲.Left + 列 * 枠幅 + 5, 範囲.Top + 行 * 枠高 + 5, 枠幅 - 10, 枠高 - 10 - 文字高)
                        Dim pc As New ファイルプロパティクラス(ファイル名)
                        Using 画像 As Image = 画像読込(印刷用画像パス(ファイル名, pc))
                            g.DrawImage(画像, 収まる枠(写真枠, 画像.Size))
                        End Using
                        g.DrawString(Path.GetFileName(ファイル名) & vbCrLf & pc.ttl, 設定.Default.印刷フォント, Brushes.Black,
                                     New RectangleF(写真枠.Left, 写真枠.Bottom, 写真枠.Width, 文字高))
                        プラ_写真番号 += 1
                    Next
                Next
            End Sub)
        ' Another page follows until every photo in the list has been printed.
        e.HasMorePages = (プラ_写真番号 < プラ_カタログ写真.Count)
    End Sub
#End Region

End Class
