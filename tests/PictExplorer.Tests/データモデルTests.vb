Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports PictExplorer

Public Class データモデルTests
    ''' <summary>
    ''' SOIの直後に、向き（0x0112）だけを持つビッグエンディアンのEXIFを差し込む
    ''' </summary>
    Private Shared Sub 向きを付ける(パス As String, 向き As Byte)
        ' Rebuilds the file with an EXIF block placed after the first two bytes (SOI). The block
        ' is an APP1 marker, a two-byte length, "Exif" with two zero bytes and the TIFF data,
        ' followed by the rest of the original file.
        Dim 元 = File.ReadAllBytes(パス)
        Dim TIFF As Byte() = {&H4D, &H4D, 0, &H2A, 0, 0, 0, 8, 0, 1, 1, &H12, 0, 3, 0, 0, 0, 1, 0, 向き, 0, 0, 0, 0, 0, 0}
        ' The length counts its own two bytes, the six-byte Exif header and the 26 TIFF bytes,
        ' giving 34. Only the low byte carries it and CByte throws above 255, so it must stay
        ' under 256.
        Dim 長さ = 2 + 6 + TIFF.Length
        Dim 新 As New List(Of Byte)(元.Take(2))
        新.AddRange({&HFF, &HE1, 0, CByte(長さ)})
        新.AddRange(System.Text.Encoding.ASCII.GetBytes("Exif" & ChrW(0) & ChrW(0)))
        新.AddRange(TIFF)
        新.AddRange(元.Skip(2))
        File.WriteAllBytes(パス, 新.ToArray)
    End Sub

    ' --- アルバム ---

    <Fact>
    Public Sub アルバムは保存して読み戻せる()
        ' 作業フォルダ folders are left behind after the test.
        Dim アルバムフォルダ = 作業フォルダ()
        Dim 書く As New アルバム型
        書く.読込(アルバムフォルダ)
        ' A freshly read album takes its title from the folder name.
        Assert.Equal(New DirectoryInfo(アルバムフォルダ).Name, 書く.プロパ_アルバムタイトル)
        書く.アルバムタイトル = "○○工事"
        書く.パブ_親フォルダフルパスリスト.AddRange({Path.Combine(アルバムフォルダ, "A"), Path.Combine(アルバムフォルダ, "B")})
        書く.パブ_表紙型.表紙2工事名称 = "市道改良"
        書く.保存()

        Dim 読む As New アルバム型
        読む.読込(アルバムフォルダ)
        Assert.Equal("○○工事", 読む.アルバムタイトル)
        Assert.Equal(書く.パブ_親フォルダフルパスリスト, 読む.パブ_親フォルダフルパスリスト)
        Assert.Equal("市道改良", 読む.パブ_表紙型.表紙2工事名称)

        ' 保存する型でないものを書いたファイルは、その型を作らずに断る
        Dim ほかのファイル = Path.Combine(アルバムフォルダ, "ほか.pxh")
        ' A Uri is serialized. Loading it throws SerializationException, and the album loader
        ' returns False.
        FSOクラス.SaveToBinaryFile(New Uri("http://localhost/"), ほかのファイル)
        Assert.Throws(Of Runtime.Serialization.SerializationException)(Function() FSOクラス.LoadFromBinaryFile(ほかのファイル))
        Assert.False(FSOクラス.既存ファイル開く_表紙設定ファイル(ほかのファイル, 読む))

        読む.指定フォルダリストを親フォルダから除外する(New List(Of String) From {Path.Combine(アルバムフォルダ, "A")})
        Assert.Equal({Path.Combine(アルバムフォルダ, "B")}, 読む.パブ_親フォルダフルパスリスト)
    End Sub

    <Fact>
    Public Sub アルバムの親フォルダはフォルダ順に並び枚数を数える()
        ' R's order file puts B before A; A has two photos and B has one.
        Dim R = 作業フォルダ()
        Dim A = Path.Combine(R, "A")
        Dim B = Path.Combine(R, "B")
        Directory.CreateDirectory(A) : Directory.CreateDirectory(B)
        写真を作る(A, "1.jpg") : 写真を作る(A, "2.jpg") : 写真を作る(B, "1.jpg")
        Dim 順 As New フォルダ順配列クラス
        順.読込(R, False)
        順.フォルダ名順 = New List(Of String) From {"B", "A"}
        順.保存()

        Dim アルバム As New アルバム型
        アルバム.読込(R)
        アルバム.パブ_親フォルダフルパスリスト.AddRange({A, B})
        アルバム.登録された親フォルダ要素リスト_を簡易更新_有無チェック順番無視()
        ' Without ordering, the list keeps registration order A, B; with ordering it follows the
        ' order file.
        Assert.Equal({"A", "B"}, アルバム.プロパ_出力フォルダ要素型リスト(False).Select(Function(要素) 要素.オリジナル名))

        Dim 要素リスト = アルバム.プロパ_出力フォルダ要素型リスト(True)
        Assert.Equal({"B", "A"}, 要素リスト.Select(Function(要素) 要素.オリジナル名))
        アルバム.登録された親フォルダ要素リスト_を枚数更新(New ProgressBar)
        ' The counts 1 then 2 belong to B then A, so the list keeps the B, A order from the
        ' ordered call above.
        Assert.Equal({1, 2}, アルバム.プロパ_出力フォルダ要素型リスト(False).Select(Function(要素) 要素.パブ_親以下の写真帳枚数))
    End Sub

    <Fact>
    Public Sub 親フォルダの中の親フォルダは一段下に並び自分の写真だけを数える()
        Dim R = 作業フォルダ()
        Dim A = Path.Combine(R, "A")
        Dim 詳細 = Path.Combine(A, "詳細")
        写真を作る(A, "1.jpg") : 写真を作る(詳細, "1.jpg", "2.jpg")

        Dim アルバム As New アルバム型
        アルバム.読込(R)
        アルバム.パブ_親フォルダフルパスリスト.AddRange({A, 詳細})
        Dim 要素リスト = アルバム.プロパ_出力フォルダ要素型リスト(True)
        ' 詳細 lies inside A, so it sits one level deeper. A counts only its own photo, not 詳細's
        ' two.
        Assert.Equal({"A", "詳細"}, 要素リスト.Select(Function(要素) 要素.オリジナル名))
        Assert.Equal({1, 2}, 要素リスト.Select(Function(要素) 要素.階層))
        アルバム.登録された親フォルダ要素リスト_を枚数更新(New ProgressBar)
        Assert.Equal({1, 2}, アルバム.プロパ_出力フォルダ要素型リスト(False).Select(Function(要素) 要素.パブ_親以下の写真帳枚数))
    End Sub

    ' --- フォルダ順 ---

    <Fact>
    Public Sub フォルダ順は保存して読み戻し新しいファイルは後ろに足す()
        Dim d = 作業フォルダ()
        写真を作る(d, "b.jpg") : 写真を作る(d, "a.jpg") : 写真を作る(d, "消す.jpg")
        Directory.CreateDirectory(Path.Combine(d, "工区1"))
        Dim 書く As New フォルダ順配列クラス
        書く.読込(d, True)
        ' Photos are first listed by name; the reversed order is then saved.
        Assert.Equal({"a.jpg", "b.jpg", "消す.jpg"}, 書く.写真順配列.Select(Function(要素) 要素.ファイル名))
        書く.写真順配列.Reverse()
        書く.強制二枚表示します = True
        書く.保存()

        File.Delete(Path.Combine(d, "消す.jpg"))
        写真を作る(d, "d.jpg") : 写真を作る(d, "c.jpg")
        File.WriteAllText(Path.Combine(d, "図面.pdf"), "")
        Directory.CreateDirectory(Path.Combine(d, "工区0"))
        Dim 読む As New フォルダ順配列クラス
        読む.読込(d, True)
        ' 消す.jpg is deleted, then d.jpg and c.jpg are added. The saved b, a order is kept, the
        ' missing file is dropped and the new files are appended by name. Reading with True leaves
        ' the PDF out.
        Assert.Equal({"b.jpg", "a.jpg", "c.jpg", "d.jpg"}, 読む.写真順配列.Select(Function(要素) 要素.ファイル名))
        Assert.True(読む.強制二枚表示します)
        ' The new folder 工区0 goes after the known 工区1, and the first entry is a full path to an
        ' existing folder.
        Assert.Equal({"工区1", "工区0"}, 読む.フルパスリスト_フォルダ名順から.Select(Function(p) Path.GetFileName(p)))
        Assert.True(Directory.Exists(読む.フルパスリスト_フォルダ名順から(0)))

        読む.読込(d, False)
        ' Reading with False also lists the PDF.
        Assert.Contains("図面.pdf", 読む.写真順配列.Select(Function(要素) 要素.ファイル名))
    End Sub

    <Fact>
    Public Sub 写真帳はフォルダの設定で二枚表示とフォルダ名の追記をする()
        Dim d = 作業フォルダ()
        Dim 写真 = 写真を作る(d, "1.jpg")(0)
        Dim 順 As New フォルダ順配列クラス
        順.読込(d, False)
        順.強制二枚表示します = True
        順.フォルダ名自動記入先 = 2
        順.保存()

        ' 強制二枚表示 and フォルダ名自動記入先 = 2 are saved for d. The element then appends the folder name and
        ' CRLF to the comment and adds nothing to the title.
        Dim 写真帳 As New 写真帳要素クラス(d, New List(Of String) From {写真})
        Assert.True(写真帳.ぷろぱてぃ強制二枚表示する)
        Assert.True(写真帳.フォルダ名追記する)
        Assert.Equal(New DirectoryInfo(d).Name & vbCrLf, 写真帳.自動追記コメント文字列(写真))
        Assert.Equal("", 写真帳.自動追記タイトル文字列(写真))
    End Sub

    ' --- 写真のメモ ---

    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(3)>
    Public Sub メモは各記録方式で保存して読み戻せる(記録方式 As Integer)
        ' The global setting is restored in Finally, so other tests see the original method.
        Dim 元の方式 = 設定.Default.コメント記録方式
        Try
            設定.Default.コメント記録方式 = 記録方式
            Dim 写真 = 写真を作る(作業フォルダ(), "写真.jpg")(0)
            Dim 書く As New ファイルプロパティクラス(写真)
            Assert.Equal("", 書く.ttl)
            書く.ttl = "床掘"
            書く.cmt = "一行目" & vbCrLf & "二行目"
            書く.nmb = "No.12"
            書く.yohi = 2
            書く.メモ保存("")
            書く.メモ保存("")

            ' The memo was saved twice; reading back must still give the values written, under
            ' every method.
            Dim 読む As New ファイルプロパティクラス(写真)
            Assert.Equal("床掘", 読む.ttl)
            Assert.Equal("一行目" & vbCrLf & "二行目", 読む.cmt)
            Assert.Equal("No.12", 読む.nmb)
            Assert.Equal(2, 読む.yohi)
            ' Writing the memo keeps the image size.
            Using 画像 = Image.FromFile(写真)
                Assert.Equal(New Size(64, 48), 画像.Size)
            End Using
        Finally
            設定.Default.コメント記録方式 = 元の方式
        End Try
    End Sub

    <Fact>
    Public Sub EXIFに書いても向きは残り保存を重ねても膨らまない()
        Dim 元の方式 = 設定.Default.コメント記録方式
        Try
            設定.Default.コメント記録方式 = 3
            Dim 写真 = 写真を作る(作業フォルダ(), "写真.jpg")(0)
            向きを付ける(写真, 6)
            Dim 書く As New ファイルプロパティクラス(写真)
            ' The 6 written into the EXIF reads back as 90.
            Assert.Equal(90, 書く.回転量)
            書く.cmt = "基礎"
            書く.メモ保存("")
            Dim 一回目 = New FileInfo(写真).Length
            書く.メモ保存("")
            ' A second save leaves the file the same length, so repeated saves do not grow it.
            Assert.Equal(一回目, New FileInfo(写真).Length)

            ' A fresh read still sees the orientation alongside the comment.
            Dim 読む As New ファイルプロパティクラス(写真)
            Assert.Equal(90, 読む.回転量)
            Assert.Equal("基礎", 読む.cmt)
        Finally
            設定.Default.コメント記録方式 = 元の方式
        End Try
    End Sub

    ' --- 頁割り ---

    <Fact>
    Public Sub 立方体の頁割り()
        ' 3×2 gives 6 per page, and 14 items need 3 pages (6, 6, 2). Page 2, item 1 is item 7
        ' overall.
        Dim 写真帳 As New 立方体(3, 2, 14, True)
        Assert.Equal(6, 写真帳.GET_壱頁内の要素数)
        Assert.Equal(3, 写真帳.GET_全頁数)
        Assert.Equal(7, 写真帳.GET_全体での枚目取得(2, 1))
        Assert.Equal(1, 写真帳.GET_今行_今枚目より(4))
        Assert.Equal(2, 写真帳.GET_今列_今枚目より(4))

        ' With a count of 0 there is still 1 page.
        Dim カタログ As New 立方体(2, 3, 0, False)
        Assert.Equal(2, カタログ.GET_今行_今枚目より(4))
        Assert.Equal(1, カタログ.GET_今列_今枚目より(4))
        Assert.Equal(1, カタログ.GET_全頁数)
    End Sub
End Class
