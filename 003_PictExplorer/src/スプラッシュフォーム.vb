''' <summary>
''' 起動中に出す画面　起動の処理から SpSc.セットメッセージ で文字を出す
''' </summary>
Public Class スプラッシュフォーム

    Private Sub スプラッシュフォーム_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LBタイトル.Text = My.Application.Info.Title & "  Ver " & My.Application.Info.Version.ToString
    End Sub

    ''' <summary>
    ''' 文字を出してすぐ描き直す（起動中はメッセージループが回らないため）
    ''' </summary>
    Public Sub セットメッセージ(ByVal 文字列 As String)
        LB1.Text = 文字列
        Me.Refresh()
    End Sub

End Class
