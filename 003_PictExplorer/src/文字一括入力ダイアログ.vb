''' <summary>
''' 選択した写真のタイトル・コメントに一括で入れる文字の入力。チェックした欄だけを書き込む
''' </summary>
Public Class 文字一括入力ダイアログ

    '文字を入れた欄は書き込む対象にする
    Private Sub TXタイトル_TextChanged(sender As Object, e As EventArgs) Handles TXタイトル.TextChanged
        ' Typing ticks the box, but clearing the text never unticks it, so an emptied field is
        ' still written.
        CHタイトル.Checked = True
    End Sub

    Private Sub TXコメント_TextChanged(sender As Object, e As EventArgs) Handles TXコメント.TextChanged
        CHコメント.Checked = True
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Setting DialogResult before Close lets ShowDialog return OK.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
