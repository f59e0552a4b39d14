''' <summary>
''' Startup dialog: clicking either picture records choice 1 or 2, optionally sets 確認31, and closes;
''' the constructor sets TB無料か製品か's text from the launch flag and a file check.
''' </summary>
Public Class 起動時何するダイアログ２

    Public 選択番号 As Integer = 1

    Private Sub PB1_Click(sender As Object, e As EventArgs) Handles PB1.Click
        If Ch1.Checked = True Then 設定.Default.確認31 = True
        選択番号 = 1
        Me.Close()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PB2.Click
        If Ch1.Checked = True Then 設定.Default.確認31 = True
        選択番号 = 2
        Me.Close()
    End Sub

    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' Only flag 1 reaches the file check.
        Select Case モジュール宣言用.モジュ_起動ソフト名フラグ
            Case = 1
            Case Else
                TB無料か製品か.Text = "製品版"
                Exit Sub
        End Select
        Dim F製品版マイドキュパス As String = 標準.パス取得マイドキュ内製品版バージョンアップファイルパス()
        If IO.File.Exists(F製品版マイドキュパス) Then
            モジュール宣言用.モジュ_起動ソフト名フラグ = 0
            TB無料か製品か.Text = "無料→製品版"
            Exit Sub
        Else
            TB無料か製品か.Text = "フリーソフト版ですが、全ての機能をご利用いただけます。"
        End If
    End Sub

End Class
