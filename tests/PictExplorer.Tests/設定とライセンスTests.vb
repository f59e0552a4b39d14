Imports PictExplorer

<Collection("user.config")>
Public Class 設定とライセンスTests

    <Fact>
    Public Sub 設定の初期化で既定値に戻る()
        設定.Default.dir現在 = "/tmp/写真_" & Guid.NewGuid().ToString("N")
        設定.Default.設定ファイルを隠す = True
        設定.Default.確認3 = True
        設定.Default.Save()
        初回実行設定.Default.アイコン表示モード = FmMain.表示モード_ベテラン

        標準.設定初期化()

        ' A new instance reads what the reset saved, not the values held in memory.
        Dim 読む As New 設定
        Assert.Equal("", 読む.dir現在)
        Assert.False(読む.設定ファイルを隠す)
        Assert.False(読む.確認3)
        ' The reset must set the first copy destination to the initial import folder inside the
        ' user's documents folder.
        Assert.Equal(標準.パス取得マイドキュ内初期取込先１(), 読む.コピー先フォルダパス１)
        ' The separate first-run settings object must also go back from veteran mode to first-run
        ' mode.
        Assert.Equal(FmMain.表示モード_初回, 初回実行設定.Default.アイコン表示モード)
    End Sub

    <Fact>
    Public Sub 違うキーは通らず無料版のまま()
        Dim 入力 As New ライセンスキー入力フォーム

        ' A wrong key makes the method return -1.
        Assert.Equal(-1, 入力.キーを登録する("KEY=11111111-22222222-33333333-44444444-55555555-66666666"))

        ' The licence level stays 0, the result text shows Free Edition, and no key file is
        ' written.
        Assert.Equal(0, モジュール宣言用.モジュール宣言用_LcVer)
        Assert.Contains("ライセンスキーが違います", 入力.LB結果.Text)
        Assert.Contains("Free Edition", 入力.LB結果.Text)
        Assert.False(File.Exists(標準.パス取得マイドキュ内ライセンスキーファイル()))
    End Sub

End Class

'user.config を書くテストは、設定を読む他のテストと同時に走らせない
<CollectionDefinition("user.config", DisableParallelization:=True)>
Public Class ユーザー設定コレクション
End Class
