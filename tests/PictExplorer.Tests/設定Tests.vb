Imports System.Drawing
Imports System.Linq

''' <summary>
''' Shares the non-parallel collection defined below with the other class that writes user.config.
''' </summary>
<Collection("user.config")>
Public Class 設定Tests
    <Fact>
    Public Sub 保存すると既定のままの色も書いたフォントも読み戻せる()
        ' 保存したことのない状態から（Mono は既定値のままの設定を空で書く）
        For Each 古い As String In Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories).
                Where(Function(p) p.Contains(GetType(設定Tests).Assembly.GetName().Name & "_"))
            ' Old user.config files for this test assembly are deleted so the save starts from a
            ' state with nothing saved.
            File.Delete(古い)
        Next
        Dim 書く As PictExplorer.設定 = PictExplorer.設定.Default
        書く.Reload()
        書く.画面フォント = New Font(FontFamily.GenericSansSerif, 12.5F, FontStyle.Bold)
        書く.Save()

        ' A new instance loads from the saved file instead of reusing the values held by Default.
        Dim 読む As New PictExplorer.設定
        ' The line colour is never set, so it must still read back as its blue default after the
        ' save.
        Assert.Equal(Color.Blue.ToArgb(), 読む.図形線色.ToArgb())
        Assert.Equal(12.5F, 読む.画面フォント.Size)
        Assert.True(読む.画面フォント.Bold)
    End Sub
End Class
