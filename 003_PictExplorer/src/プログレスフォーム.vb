''' <summary>
''' 長い処理の進み具合を出すフォーム
''' 中止ボタンで モジュール宣言用_処理中断 を True にする（処理側が DoEvents のあとで見る）
''' </summary>
Public Class プログレスフォーム

    Private Sub プログレスフォーム_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '新しい処理の始まりなので中断フラグを戻す
        モジュール宣言用_処理中断 = False
    End Sub

    Private Sub 中止ボタン_Click(sender As Object, e As EventArgs) Handles 中止ボタン.Click
        モジュール宣言用_処理中断 = True
    End Sub

End Class
