''' <summary>
''' ホームページ形式の出力の確認。出力の中身（閲覧用と印刷用のページ）を説明し、OK で出力する
''' </summary>
Public Class 電子納品ダイアログ_ホームページ

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The form stores no values; the caller reads only DialogResult, where OK goes on with the
        ' output and Cancel stops it.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
