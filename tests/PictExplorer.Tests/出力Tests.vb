Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Linq
Imports System.Text
Imports System.Windows.Forms
Imports ClosedXML.Excel
Imports PictExplorer

''' <summary>
''' 写真帳（タイトル付きの JPEG 数枚）を各形式に出力し、できたファイルに写真とタイトルがあるかを見る。
''' 出力が開くダイアログ（条件、保存先、印刷、メッセージ）には ダイアログに答える が OK・はいで答える。
''' </summary>
<Collection("user.config")>
Public Class 出力Tests

    Private ReadOnly 写真フォルダ As String
    Private ReadOnly 保存先 As String
    Private ReadOnly 写真帳 As 写真帳要素クラス
    Private ReadOnly タイトル As String() = {"基礎配筋検査", "型枠組立状況", "鉄骨建方完了", "外壁塗装仕上"}

    Public Sub New()
        写真フォルダ = "/tmp/出力写真_" & Guid.NewGuid().ToString("N")
        保存先 = 写真フォルダ & "_保存先"
        Directory.CreateDirectory(写真フォルダ)
        Directory.CreateDirectory(保存先)
        ' The user app folder is created and the required files copied before any output runs.
        Directory.CreateDirectory(標準.パス取得ユーザーアプリフォルダ())
        標準.必要ファイルをコピー実行()
        設定.Default.dir現在 = 写真フォルダ
        設定.Default.前回保存先 = 保存先
        設定.Default.自動回転 = False

        Dim 写真 As New List(Of String)
        ' Four 400×300 JPEGs with different colours, each given a title and comment memo; the
        ' count follows the title array.
        For i As Integer = 0 To タイトル.Length - 1
            Dim パス As String = Path.Combine(写真フォルダ, "P" & i & ".jpg")
            Using bmp As New Bitmap(400, 300)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.FromArgb(40 * i, 120, 200))
                End Using
                bmp.Save(パス, ImageFormat.Jpeg)
            End Using
            Dim メモ As New ファイルプロパティクラス(パス)
            メモ.ttl = タイトル(i)
            メモ.cmt = "コメント" & i
            メモ.メモ保存("")
            写真.Add(パス)
        Next
        写真帳 = New 写真帳要素クラス(写真フォルダ, 写真)
        写真帳.出力ID = "001"
    End Sub

    Private Function 二冊() As List(Of 写真帳要素クラス)
        ' A second album with only the first photo, ID 002 and level 1, so outputs contain two
        ' albums.
        Dim 二冊目 As New 写真帳要素クラス(写真フォルダ, 写真帳.fileフルパスlist.Take(1).ToList())
        二冊目.出力ID = "002"
        二冊目.階層 = 1
        Return New List(Of 写真帳要素クラス) From {写真帳, 二冊目}
    End Function

    ''' <summary>
    ''' 出力ごとに保存先を分ける（同じ秒に同じ名前の出力フォルダは作れない）
    ''' </summary>
    Private Sub 保存先にする(名前 As String)
        設定.Default.前回保存先 = Path.Combine(保存先, 名前)
        ' The output folder is created up front under the shared save root.
        Directory.CreateDirectory(設定.Default.前回保存先)
    End Sub

    Private Function 出力されたファイル(名前 As String, パターン As String) As String()
        ' Searched recursively because outputs are written into subfolders of the chosen save
        ' location.
        Return Directory.GetFiles(Path.Combine(保存先, 名前), パターン, SearchOption.AllDirectories)
    End Function

    <Fact>
    Public Sub 写真帳をPDFとエクセルとホームページに出力すると写真とタイトルが入る()
        ' A comment holding '<' checks that the HTML output escapes it.
        Dim メモ As New ファイルプロパティクラス(写真帳.fileフルパスlist(0))
        メモ.読込("")
        メモ.cmt = "かぶり厚さ<50mm"
        メモ.メモ保存("")
        Using New ダイアログに答える()
            保存先にする("PDF") : Call New PDF出力クラス().PDF全体出力(二冊(), New アルバム型)
            保存先にする("新") : Call New 新エクセル出力クラス().全体出力(二冊(), New アルバム型)
            保存先にする("従来") : 標準.XL全体出力(二冊(), New アルバム型)
            保存先にする("HP") : Call New HP出力クラス().HP全体出力(二冊(), New アルバム型)
        End Using

        ' Single fails if there is no PDF for album 001 or more than one.
        Dim PDF As String = 出力されたファイル("PDF", "001-*.pdf").Single()
        Assert.True(PDFに画像がある(PDF))
        Assert.True(PDFに文字がある(PDF, タイトル(0)))
        ' The PDF must carry this free-edition marker.
        Assert.True(PDFに文字がある(PDF, "<<PictExplore/無料版>>"))
        Assert.Single(出力されたファイル("PDF", "000-目次.PDF"))

        For Each エクセル As String In {出力されたファイル("新", "001-*").Single(), 出力されたファイル("従来", "001-*").Single()}
            Using ブック As New XLWorkbook(New MemoryStream(File.ReadAllBytes(エクセル)))
                Dim 頁 As IXLWorksheet = ブック.Worksheet("01")
                Assert.Equal(タイトル(0), 頁.Cell("D2").GetString())
                ' Three pictures on sheet 01 of four photos means three photos per page, matching
                ' the two printed pages expected below.
                Assert.Equal(3, 頁.Pictures.Count)
                ' 従来の出力は写真の番号も書く（新しい出力は設定で書くかを決める）
                If エクセル.Contains("/従来/") Then Assert.Equal("№ 1", 頁.Cell("D1").GetString())
            End Using
        Next
        ' The legacy output also writes an .xls table of contents whose A4 cell holds a ■ mark.
        Using 目次 As New XLWorkbook(New MemoryStream(File.ReadAllBytes(出力されたファイル("従来", "000-目次.xls").Single())))
            Assert.Contains("■", 目次.Worksheet("目次").Cell("A4").GetString())
        End Using

        ' Read as code page 932, the encoding the HTML output is expected to use.
        Dim ページ As String = File.ReadAllText(出力されたファイル("HP", "001001.htm").Single(), Encoding.GetEncoding(932))
        Assert.Contains(タイトル(0), ページ)
        Assert.Contains("../pics/001/1.jpg", ページ)
        Assert.Contains("かぶり厚さ&lt;50mm", ページ)
        ' Two GetDirectoryName calls climb from the page to the level where the pics folder sits.
        Dim pics As String = Path.Combine(Path.GetDirectoryName(Path.GetDirectoryName(出力されたファイル("HP", "001001.htm").Single())), "pics", "001")
        Assert.Equal(タイトル.Length, Directory.GetFiles(pics).Length)

        ' 読めない写真があっても PDF は最後まで書かれる
        Dim 壊れた写真 As String = Path.Combine(写真フォルダ, "壊れ.jpg")
        ' Only four bytes, so the photo is unreadable; the PDF is still expected to contain an
        ' image object.
        File.WriteAllBytes(壊れた写真, {&HFF, &HD8, &HFF, &HE0})
        Dim 壊れた写真帳 As New 写真帳要素クラス(写真フォルダ, New List(Of String) From {壊れた写真}) With {.出力ID = "001"}
        Using New ダイアログに答える()
            保存先にする("壊れ") : Call New PDF出力クラス().PDF全体出力(New List(Of 写真帳要素クラス) From {壊れた写真帳}, New アルバム型)
        End Using
        Assert.True(PDFに画像がある(出力されたファイル("壊れ", "001-*.pdf").Single()))
    End Sub

    <Fact>
    Public Sub 保存先を選んだことがなくても出力フォルダにアルバム名で書かれる()
        ' 保存先の画面をそのまま OK にすると、今のフォルダの中に出力フォルダができる
        Dim 作業 As String = Path.Combine(保存先, "初めて")
        Directory.CreateDirectory(作業)
        ' The save dialog defaults to the current directory when 前回保存先 is empty, so the test moves
        ' there and restores it in Finally.
        Dim 元のフォルダ As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = 作業
        設定.Default.前回保存先 = ""
        Try
            Using New ダイアログに答える()
                Call New 新エクセル出力クラス().全体出力(New List(Of 写真帳要素クラス) From {写真帳}, New アルバム型 With {.アルバムタイトル = "工事X"})
            End Using
        Finally
            Environment.CurrentDirectory = 元のフォルダ
        End Try
        ' The output folder name is built from today's date in yyyy年MM月dd日 form, with the album
        ' title as its subfolder.
        Dim 出力 As String = Path.Combine(作業, "PictExp電子納品-" & Date.Now.ToString("yyyy年MM月dd日") & "出力", "工事X")
        Assert.Single(Directory.GetFiles(出力, "001-*"))
        ' Only the dated output folder was created in the working directory.
        Assert.Single(Directory.GetDirectories(作業))
    End Sub

    <Fact>
    Public Sub 選んだ写真をカタログに並べるとPDFとエクセルに写真が入る()
        Using New ダイアログに答える()
            保存先にする("PDF") : Call New PDF出力クラス().PDFカタログ出力(写真帳.fileフルパスlist)
            保存先にする("新") : Call New 新エクセル出力クラス().カタログ出力(写真帳.fileフルパスlist)
            保存先にする("従来") : 標準.XLカタログ出力(写真帳.fileフルパスlist)
        End Using

        Assert.True(PDFに画像がある(出力されたファイル("PDF", "*_カタログ出力.pdf").Single()))
        Dim 写真の数 As Integer = 0
        For Each エクセル As String In 出力されたファイル("新", "*頁*").Concat(出力されたファイル("従来", "*頁*"))
            Using ブック As New XLWorkbook(New MemoryStream(File.ReadAllBytes(エクセル)))
                写真の数 += ブック.Worksheets.Sum(Function(s) s.Pictures.Count)
            End Using
        Next
        ' Four photos in each of the two Excel catalogue outputs gives 8 pictures.
        Assert.Equal(タイトル.Length * 2, 写真の数)
    End Sub

    <Fact>
    Public Sub 写真帳を印刷するとPDFプリンタに3枚ずつのページが出る()
        Dim 刷った As String = 印刷したPDF(Sub() Call New 印刷クラス().写真帳印刷_単写真帳(写真帳, 1))
        Dim 読む As New iTextSharp.text.pdf.PdfReader(刷った)
        ' Four photos at three per page need two pages.
        Assert.Equal(2, 読む.NumberOfPages)
        Assert.True(PDFに画像がある(刷った))
    End Sub

    <Fact>
    Public Sub 写真を並べて一覧印刷するとPDFプリンタに写真の入ったページが出る()
        Assert.True(PDFに画像がある(印刷したPDF(Sub() Call New 印刷クラス().カタログ印刷(写真帳.fileフルパスlist))))
    End Sub

    <Fact>
    Public Sub 図形があれば写真に描き込んで保存し図形がなければ失敗を返す()
        Dim 写真 As String = 写真帳.fileフルパスlist(0)
        Dim 保存 As String = Path.Combine(保存先, "図形入り.jpg")
        ' With no shape file beside the photo, saving returns "失敗".
        Assert.Equal("失敗", 標準.HP用XL用図形保存(写真, 保存))

        Dim 図形 As New 図形コレクションクラス
        図形.Add(New 図形オブジェクト(図形オブジェクト.図形の種類.四角, New Size(400, 300), New Rectangle(100, 100, 200, 100)))
        図形.保存(写真 & PictExplorer.My.Resources.Resources.図形の拡張子)
        Assert.Equal("成功", 標準.HP用XL用図形保存(写真, 保存))
        Using 元 As New Bitmap(写真), 描いた As New Bitmap(保存)
            Assert.Equal(元.Size, 描いた.Size)
            ' Same size as the original, but the pixel inside the rectangle has changed, so the
            ' shape was drawn in.
            Assert.NotEqual(元.GetPixel(150, 150).ToArgb(), 描いた.GetPixel(150, 150).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub 加工前データはボツ箱の回転前だけをデスクトップに集める()
        ' A trash folder in a subfolder holds one pre-rotation backup and one ordinary deleted
        ' photo.
        Dim ボツ箱 As String = Path.Combine(写真フォルダ, "下", PictExplorer.My.Resources.Resources.ゴミ箱フォルダの名称)
        Directory.CreateDirectory(ボツ箱)
        File.WriteAllText(Path.Combine(ボツ箱, "[回転前]P0.jpg"), "元")
        File.WriteAllText(Path.Combine(ボツ箱, "P9.jpg"), "消した写真")

        Dim 集めた As String
        Using New ダイアログに答える()
            集めた = 標準.加工前データをデスクトップに保存(写真フォルダ)
        End Using
        ' Files are listed and the folder deleted before asserting, so cleanup runs even if an
        ' assertion fails.
        Dim 集めたファイル As String() = Directory.GetFiles(集めた, "*", SearchOption.AllDirectories)
        Directory.Delete(集めた, True)
        Assert.Equal({"[回転前]P0.jpg"}, 集めたファイル.Select(Function(f) Path.GetFileName(f)))
        ' The copied file keeps its relative path below the photo folder.
        Assert.Contains(Path.Combine("下", PictExplorer.My.Resources.Resources.ゴミ箱フォルダの名称), 集めたファイル(0))
    End Sub

    <Fact>
    Public Sub エクセル書式を元に戻すとユーザーのひな形がインストールされたひな形になる()
        Dim ユーザーのひな形 As String = 標準.パス取得エクセル書式ファイルフルパス新()
        ' Overwrites the user template so the restore has something to replace.
        File.WriteAllText(ユーザーのひな形, "編集した")
        Using New ダイアログに答える()
            Call New 共通処理クラス().エクセル書式元に戻す新()
        End Using
        Assert.Equal(File.ReadAllBytes(Path.Combine(標準.パス取得オールユーザーアプリフォルダ(), PictExplorer.My.Resources.Resources.エクセル書式ファイル名新)),
                     File.ReadAllBytes(ユーザーのひな形))
    End Sub

    Private Shared Function PDFに画像がある(パス As String) As Boolean
        ' ISO-8859-1 maps each byte to one char, so binary PDF content can be searched for the
        ' image marker.
        Return File.ReadAllText(パス, Encoding.GetEncoding("ISO-8859-1")).Contains("/Image")
    End Function

    ''' <summary>
    ''' 日本語は Identity-H のグリフ番号で書かれるので、IPA P ゴシックで同じ文字列を符号化してページの中身から探す
    ''' </summary>
    Private Shared Function PDFに文字がある(パス As String, 文字列 As String) As Boolean
        ' The same font and Identity-H encoding give the glyph numbers the PDF writer would use.
        Dim フォント As Object = iTextSharp.text.pdf.BaseFont.CreateFont("/usr/share/fonts/opentype/ipafont-gothic/ipagp.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, False)
        Dim グリフ As New List(Of Byte)
        For Each 字 As Char In 文字列
            ' The first element of the returned metrics is the glyph index.
            Dim 番号 As Integer = CType(フォント.GetMetricsTt(AscW(字)), Integer())(0)
            グリフ.Add(CByte(番号 \ 256))
            グリフ.Add(CByte(番号 Mod 256))
        Next
        Dim 探す As String = Encoding.GetEncoding("ISO-8859-1").GetString(iTextSharp.text.pdf.PdfContentByte.EscapeString(グリフ.ToArray()))
        探す = 探す.Substring(1, 探す.Length - 2)
        Dim 読む As New iTextSharp.text.pdf.PdfReader(パス)
        ' Page numbers run from 1 to NumberOfPages.
        For 頁 As Integer = 1 To 読む.NumberOfPages
            If Encoding.GetEncoding("ISO-8859-1").GetString(読む.GetPageContent(頁)).Contains(探す) Then Return True
        Next
        Return False
    End Function

End Class
