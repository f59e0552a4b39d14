''' <summary>
''' Round-trips the import settings through 写真取込の達人.設定. The test first checks that a fresh 取込設定クラス
''' starts with ch5 and ch14 True. It then changes the source path and flags, saves them along with
''' a one-entry history list, and reads everything back through a new 設定 instance. The user.config
''' collection keeps it from running alongside the other tests that write saved settings.
''' </summary>
<Collection("user.config")>
Public Class 取込設定Tests
    <Fact>
    Public Sub 取込設定は設定に保存して読み戻せる()
        Dim 元 As New 写真取込の達人.取込設定クラス
        Assert.True(元.ch5)
        Assert.True(元.ch14)
        元.コピー元フォルダパス = "/media/card/DCIM"
        元.ch1 = True
        元.ch5 = False

        Dim 書く As New 写真取込の達人.設定
        書く.取込設定 = 元
        書く.コピー元履歴リスト = New List(Of String) From {"/media/card/DCIM"}
        書く.Save()

        Dim 読む As New 写真取込の達人.設定
        Assert.Equal("/media/card/DCIM", 読む.取込設定.コピー元フォルダパス)
        Assert.True(読む.取込設定.ch1)
        Assert.False(読む.取込設定.ch5)
        Assert.Equal({"/media/card/DCIM"}, 読む.コピー元履歴リスト)
    End Sub
End Class
