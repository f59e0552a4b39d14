Imports お試し標準クラス

Public Class 標準クラスの中Tests
    ''' <summary>
    ''' One instance is shared by the tests in this class.
    ''' </summary>
    Private ReadOnly 標準 As New 標準クラスの中

    <Fact>
    Public Sub 並べ替えは挿入する文字列を挿入先の前に移す()
        Dim 元 As New List(Of String) From {"a", "b", "c", "d"}
        ' Moving "d" before "b" gives a, d, b, c; the second call expects a result built from the
        ' original order, so the first call must leave 元 unchanged.
        Assert.Equal({"a", "d", "b", "c"}, 標準.文字列の並べ替え(元, New List(Of String) From {"d"}, "b"))
        Assert.Equal({"b", "c", "d", "a"}, 標準.文字列の並べ替え(元, New List(Of String) From {"a"}, "d"))
        ' A null list of items to move gives Nothing.
        Assert.Null(標準.文字列の並べ替え(元, Nothing, "b"))
    End Sub

    <Fact>
    Public Sub 数値と整数の判定()
        Assert.True(標準.数値ですか("12.5"))
        Assert.False(標準.数値ですか("一二"))
        Assert.True(標準.整数かどうか("12"))
        ' "12.5" counts as a number but not as an integer.
        Assert.False(標準.整数かどうか("12.5"))
        Assert.False(標準.整数かどうか("abc"))
        Assert.True(標準.数値ですか_文字列("-3"))
        Assert.False(標準.数値ですか_文字列("x3"))
    End Sub

    <Fact>
    Public Sub 重複のないファイル名とフォルダ名()
        Dim d = 作業フォルダ()
        Dim 希望 = Path.Combine(d, "写真.jpg")
        Assert.Equal(希望, 標準.パス取得_重複のないファイル(希望))
        File.WriteAllText(希望, "")
        File.WriteAllText(Path.Combine(d, "写真(2).jpg"), "")
        ' A free name comes back unchanged; with 写真.jpg and 写真(2).jpg taken, the next name is
        ' 写真(3).jpg.
        Assert.Equal(Path.Combine(d, "写真(3).jpg"), 標準.パス取得_重複のないファイル(希望))

        Directory.CreateDirectory(Path.Combine(d, "工事"))
        Assert.Equal(Path.Combine(d, "工事(2)"), 標準.パス取得_重複のないフォルダ(Path.Combine(d, "工事")))
        Assert.Equal("工事", 標準.文字列フォルダ名取得(Path.Combine(d, "工事")))
    End Sub

    <Fact>
    Public Sub 拡張子ごとのファイル数と書込可否()
        Dim d = 作業フォルダ()
        For Each n In {"a.jpg", "b.JPG", "c.png", "d.txt"}
            File.WriteAllText(Path.Combine(d, n), "")
        Next
        ' Extensions are matched without regard to case and with or without a dot, so a.jpg and
        ' b.JPG make 2; adding png makes 3; a missing folder gives 0.
        Assert.Equal(2, 標準.拡張子のファイル個数取得(d, "jpg"))
        Assert.Equal(3, 標準.拡張子のファイル個数取得(d, ".jpg", "png"))
        Assert.Equal(0, 標準.拡張子のファイル個数取得(Path.Combine(d, "無い"), "jpg"))
        File.WriteAllText(Path.Combine(d, "T.txt"), "利用者のメモ")
        ' The write check must leave the existing T.txt unchanged and, judging by the count of
        ' five, leave no extra file behind.
        Assert.False(標準.判定システム上書込不可ならtrue(d))
        Assert.Equal("利用者のメモ", File.ReadAllText(Path.Combine(d, "T.txt")))
        Assert.True(標準.判定システム上書込不可ならtrue(Path.Combine(d, "無い")))
        Assert.Equal(5, Directory.GetFiles(d).Length)
    End Sub
End Class
