Imports System.Drawing
Imports System.Windows.Forms

Public Class 図形Tests

    'PB上のマウス操作をそのまま起こす
    Private Shared Sub マウス(対象 As Control, 名前 As String, x As Integer, y As Integer, Optional ボタン As MouseButtons = MouseButtons.Left)
        ' On* mouse handlers are protected, so they are fetched from Control by reflection and
        ' invoked with a one-click event.
        Dim 処理 = GetType(Control).GetMethod(名前, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        処理.Invoke(対象, New Object() {New MouseEventArgs(ボタン, 1, x, y, 0)})
    End Sub

    <Fact>
    Public Sub 描いた図形は写真の横に保存され次に開いた画面で読み戻される()
        Dim フォルダ As String = Path.Combine(Path.GetTempPath(), "図形Tests_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(フォルダ)
        Dim 写真 As String = Path.Combine(フォルダ, "a.jpg")
        Using 画像 As New Bitmap(400, 300)
            画像.Save(写真, Imaging.ImageFormat.Jpeg)
        End Using
        ' The shape file is named by appending the resource extension to the full photo name.
        Dim 図形ファイル As String = 写真 & PictExplorer.My.Resources.Resources.図形の拡張子
        Dim 一覧 As New List(Of String) From {写真}

        Dim 画面 As New SForm(写真, 一覧, Nothing)
        画面.Show()
        画面.PB1.setドローモード(図形オブジェクト.図形の種類.四角)
        マウス(画面.PB1, "OnMouseDown", 10, 20)
        マウス(画面.PB1, "OnMouseUp", 60, 50)
        ' Saved because 選択 maps the click point through the box size the shapes were drawn
        ' against.
        Dim 描いた時のPB As Size = 画面.PB1.Size
        画面.Close()
        ' Closing the form writes the shape file next to the photo.
        Assert.True(File.Exists(図形ファイル))

        Dim 次の画面 As New SForm(写真, 一覧, Nothing)
        ' The new form has read the shape from the file before Show is called.
        Assert.Equal(1, 次の画面.図形コレクション.Count)
        Dim 読んだ図形 As 図形オブジェクト = 次の画面.図形コレクション.選択(New Point(30, 30), 描いた時のPB)
        Assert.Equal(図形オブジェクト.図形の種類.四角, 読んだ図形._形状)
        ' Dragging from (10,20) to (60,50) gives a 50×30 rectangle at (10,20).
        Assert.Equal(New Rectangle(10, 20, 50, 30), New Rectangle(読んだ図形.Location, 読んだ図形.size))

        '全部消して閉じると図形ファイルも消える
        次の画面.Show()
        次の画面.図形コレクション.削除(読んだ図形)
        次の画面.Close()
        ' Deleting the only shape and closing removes the shape file.
        Assert.False(File.Exists(図形ファイル))

        '右クリックは描かずに描く形を解き、左上へ引いても同じ四角になる
        Dim 三つ目の画面 As New SForm(写真, 一覧, Nothing)
        三つ目の画面.Show()
        三つ目の画面.PB1.setドローモード(図形オブジェクト.図形の種類.四角)
        マウス(三つ目の画面.PB1, "OnMouseUp", 70, 70, MouseButtons.Right)
        ' A right-button release drops the draw mode back to ノーマル and adds no shape.
        Assert.Equal(図形オブジェクト.図形の種類.ノーマル, 三つ目の画面.PB1.ドローモード)
        Assert.Equal(0, 三つ目の画面.図形コレクション.Count)
        三つ目の画面.PB1.setドローモード(図形オブジェクト.図形の種類.四角)
        マウス(三つ目の画面.PB1, "OnMouseDown", 60, 50)
        マウス(三つ目の画面.PB1, "OnMouseUp", 10, 20)
        Dim 左上へ引いた図形 As 図形オブジェクト = 三つ目の画面.図形コレクション.選択(New Point(30, 30), 三つ目の画面.PB1.Size)
        ' Dragging from (60,50) back to (10,20) gives the same normalised rectangle.
        Assert.Equal(New Rectangle(10, 20, 50, 30), New Rectangle(左上へ引いた図形.Location, 左上へ引いた図形.size))

        '回した図形もその真ん中のクリックで選べる
        左上へ引いた図形.回転量 = 45
        ' The rectangle spans x 10–60 and y 20–50, so its centre is (35,35), which still selects
        ' it after a 45° turn.
        Assert.Same(左上へ引いた図形, 三つ目の画面.図形コレクション.選択(New Point(35, 35), 三つ目の画面.PB1.Size))
        三つ目の画面.Close()
        ' Removes the temp folder after every form has closed.
        Directory.Delete(フォルダ, True)
    End Sub

    ''' <summary>
    ''' Draws the collection 1:1 on a 100×100 bitmap and samples (45,45), inside both red (10–60)
    ''' and blue (30–80).
    ''' </summary>
    Private Shared Function 重なりの色(図形 As 図形コレクションクラス) As Color
        Using 画像 As New Bitmap(100, 100), g As Graphics = Graphics.FromImage(画像)
            図形.描画(g, New Rectangle(0, 0, 100, 100), New Size(100, 100))
            Return 画像.GetPixel(45, 45)
        End Using
    End Function

    <Fact>
    Public Sub 前面背面に移動すると描く順が変わる()
        Dim サイズ As New Size(100, 100)
        Dim 赤 As New 図形オブジェクト(図形オブジェクト.図形の種類.四角, サイズ, New Rectangle(10, 10, 50, 50))
        赤.set背景色(Color.Red)
        Dim 青 As New 図形オブジェクト(図形オブジェクト.図形の種類.四角, サイズ, New Rectangle(30, 30, 50, 50))
        青.set背景色(Color.Blue)
        Dim 図形 As New 図形コレクションクラス
        図形.Add(赤)
        図形.Add(青)
        ' Blue was added last, so it is drawn on top.
        Assert.Equal(Color.Blue.ToArgb, 重なりの色(図形).ToArgb)

        図形.背面に移動(青)
        ' Sending blue back one step leaves red on top; bringing it forward restores blue, and the
        ' extreme moves repeat the same pair.
        Assert.Equal(Color.Red.ToArgb, 重なりの色(図形).ToArgb)
        図形.前面に移動(青)
        Assert.Equal(Color.Blue.ToArgb, 重なりの色(図形).ToArgb)
        図形.最背面に移動(青)
        Assert.Equal(Color.Red.ToArgb, 重なりの色(図形).ToArgb)
        図形.最前面に移動(青)
        Assert.Equal(Color.Blue.ToArgb, 重なりの色(図形).ToArgb)
    End Sub

End Class
