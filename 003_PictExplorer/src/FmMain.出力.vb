''' <summary>
''' 写真を並べて出力（カタログ）：印刷、PDF、エクセル（従来方式・新方式）
''' </summary>
Partial Public Class FmMain

    ''' <summary>
    ''' 選択中の写真、選択がなければフォルダの全部の写真
    ''' </summary>
    Private Function カタログ用写真リスト() As List(Of String)
        ' The selected JPG tiles come first; if none are selected the list is rebuilt from every
        ' JPG tile in screen order, e.g. 3 selected of 40 gives 3, and none selected gives all 40.
        Dim リスト As List(Of String) = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.選択中, タイルズ.赤緑未.全て)
        If リスト.Count = 0 Then
            リスト = プラ_メインタイルズ.各種リスト取得(タイルズ.名orパス.Fパス, タイルズ.ファフォJPG.JPG, タイルズ.選択必要.全て, タイルズ.赤緑未.全て)
        End If
        Return リスト
    End Function

    ''' <summary>
    ''' Each output handler is wired to two menu items, and all of them take the same photo list.
    ''' </summary>
    Private Sub カタログ印刷_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem17.Click, ToolStripMenuItem49.Click
        Dim 印刷 As New 印刷クラス
        印刷.カタログ印刷(カタログ用写真リスト())
    End Sub

    Private Sub カタログPDF_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem18.Click, ToolStripMenuItem51.Click
        Dim PDF As New PDF出力クラス
        PDF.PDFカタログ出力(カタログ用写真リスト())
    End Sub

    Private Sub カタログエクセル従来方式_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem19.Click, ToolStripMenuItem55.Click
        標準.XLカタログ出力(カタログ用写真リスト())
    End Sub

    Private Sub カタログエクセル新方式_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem56.Click, エクセル保存新方式ToolStripMenuItem.Click
        Dim エクセル As New 新エクセル出力クラス
        エクセル.カタログ出力(カタログ用写真リスト())
    End Sub
End Class
