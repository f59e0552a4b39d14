Imports PictExplorer

''' <summary>
''' 起動時の 標準.必要ファイルの有無確認：ユーザーフォルダを作り、共有フォルダ（exe の横の FILE）のファイルを写す。
''' </summary>
<Collection("写真帳画面")>
Public Class 必要ファイルTests
    <Fact>
    Public Sub ユーザーフォルダを作り共有のファイルを写すが利用者のファイルは上書きしない()
        ' The module-wide app folder is saved, then pointed at a new temp folder so the first
        ' check starts with no user folder; Finally restores it and deletes the temp tree.
        Dim 元のアプリフォルダ As String = モジュ_マイドキュ内アプリフォルダ
        Dim 一時 As String = Path.Combine(Path.GetTempPath(), "必要ファイルTests_" & Guid.NewGuid().ToString("N"))
        Try
            モジュ_マイドキュ内アプリフォルダ = 一時
            モジュ_フォルダがない_初回起動です = False
            ' A splash form is assigned before the check runs and closed again in Finally.
            SpSc = New スプラッシュフォーム
            Dim 共有 As String = 標準.パス取得オールユーザーアプリフォルダ()
            Dim ユーザー As String = 標準.パス取得ユーザーアプリフォルダ()

            標準.必要ファイルの有無確認()

            ' The flag was cleared just before the check, so it passes only if the check itself
            ' raised it.
            Assert.True(モジュ_フォルダがない_初回起動です)
            ' バージョン.txt is left out of the expectation; every other shared file must exist under
            ' the same name in the user folder.
            Dim 共有の名前 = Directory.GetFiles(共有).Select(Function(f) Path.GetFileName(f)).Where(Function(n) n <> "バージョン.txt")
            Assert.All(共有の名前, Sub(n) Assert.True(File.Exists(Path.Combine(ユーザー, n)), n))

            ' 新しい版：利用者が直したファイルは残り、なくなったファイルだけ写す
            Dim 直した As String = Path.Combine(ユーザー, "ノーファイル.jpg")
            ' Before the second check, one file is edited, another deleted, and every .txt file
            ' removed from the user folder.
            File.WriteAllText(直した, "利用者の")
            File.Delete(Path.Combine(ユーザー, "だめファイル.jpg"))
            For Each 印 As String In Directory.GetFiles(ユーザー, "*.txt")
                File.Delete(印)
            Next

            標準.必要ファイルの有無確認()

            ' The edited file must keep the user's text, and only the deleted file is copied back.
            Assert.Equal("利用者の", File.ReadAllText(直した))
            Assert.True(File.Exists(Path.Combine(ユーザー, "だめファイル.jpg")))
        Finally
            モジュ_フォルダがない_初回起動です = False
            SpSc.Close()
            モジュ_マイドキュ内アプリフォルダ = 元のアプリフォルダ
            Directory.Delete(一時, True)
        End Try
    End Sub
End Class
