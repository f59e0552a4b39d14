Partial Module 標準

    ''' <summary>
    ''' アプリの設定（設定・初回実行設定）を最初の状態に戻して保存する。取込先は初期のフォルダにする
    ''' </summary>
    Public Sub 設定初期化()
        設定.Default.Reset()
        初回実行設定.Default.Reset()
        取り込み先初期値セット()
        設定.Default.Save()
    End Sub

End Module
