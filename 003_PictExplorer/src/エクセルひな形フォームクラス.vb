Public Class エクセルひな形フォームクラス
    ''' <summary>
    ''' Opens the Excel template for editing through 標準.コマンドエクセルひな形編集従来版, but only after the user
    ''' answers Yes to both confirmation dialogs.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If MsgBox("エクセル出力の書式を設定することができます" & vbCrLf &
            "自己解決できる方だけご利用ください。" & vbCrLf & vbCrLf &
            "エクセルの書式を編集しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' The second dialog lists rules the edited workbook must keep: the same file name, rows,
        ' columns, sheet names and sheets. Answering No cancels.
        If MsgBox("次のことは必ず守ってください。" & vbCrLf &
            "①ファイル名を変更しない" & vbCrLf &
            "②行や列を追加・削除しない" & vbCrLf &
            "③シート名を変更しない" & vbCrLf &
            "④シートを追加削除しない" & vbCrLf, MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        標準.コマンドエクセルひな形編集従来版()
    End Sub
    ''' <summary>
    ''' Restores the format through 共通処理クラス.エクセル書式元に戻す, without asking for confirmation.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim 共通処理 As New 共通処理クラス
        共通処理.エクセル書式元に戻す()
    End Sub

    ''' <summary>
    ''' Shows the same two confirmations as Button4, then opens the template through 共通処理クラス
    ''' instead.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If MsgBox("エクセル出力の書式を設定することができます" & vbCrLf &
            "自己解決できる方だけご利用ください。" & vbCrLf & vbCrLf &
            "エクセルの書式を編集しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        If MsgBox("次のことは必ず守ってください。" & vbCrLf &
            "①ファイル名を変更しない" & vbCrLf &
            "②行や列を追加・削除しない" & vbCrLf &
            "③シート名を変更しない" & vbCrLf &
            "④シートを追加削除しない" & vbCrLf, MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Dim 共通処理 As New 共通処理クラス
        共通処理.エクセル書式を開く処理新()
    End Sub

    ''' <summary>
    ''' Restores the format through 共通処理クラス.エクセル書式元に戻す新, also without confirmation.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim 共通処理 As New 共通処理クラス
        共通処理.エクセル書式元に戻す新()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close
    End Sub

End Class
