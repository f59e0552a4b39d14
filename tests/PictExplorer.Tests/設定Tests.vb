Imports System.Drawing

<Collection("user.config")>
Public Class 設定Tests
    <Fact>
    Public Sub 設定は保存して新しいインスタンスで読み戻せる()
        Dim フォルダ As String = "/tmp/写真_" & Guid.NewGuid().ToString("N")
        Dim 書く As PictExplorer.設定 = PictExplorer.設定.Default
        書く.dir現在 = フォルダ
        書く.新アルバムパスツリー = New List(Of String) From {フォルダ, "/tmp/アルバム"}
        書く.画面フォント = New Font(FontFamily.GenericSansSerif, 12.5F, FontStyle.Bold)
        書く.図形線色 = Color.FromArgb(10, 20, 30)
        書く.新エクセルカタログ幅1 = 20.5F
        書く.確認3 = True
        書く.Save()

        Dim 読む As New PictExplorer.設定
        Assert.Equal(フォルダ, 読む.dir現在)
        Assert.Equal({フォルダ, "/tmp/アルバム"}, 読む.新アルバムパスツリー)
        Assert.Equal(12.5F, 読む.画面フォント.Size)
        Assert.True(読む.画面フォント.Bold)
        Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb(), 読む.図形線色.ToArgb())
        Assert.Equal(20.5F, 読む.新エクセルカタログ幅1)
        Assert.True(読む.確認3)
    End Sub
End Class
