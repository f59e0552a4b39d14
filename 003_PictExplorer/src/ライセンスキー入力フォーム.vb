''' <summary>
''' ライセンスキーの入力。キーは DsoModel.LcCh でこのパソコンのキーか確かめ、その結果だけで版を決める
''' </summary>
Public Class ライセンスキー入力フォーム

    Private Sub ライセンスキー入力フォーム_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Shows the edition held in the global before any new key is entered.
        LB結果.Text = "現在：" & DsoModel.LcName(モジュール宣言用_LcVer)
    End Sub

    Private Sub 登録ボタン_Click(sender As Object, e As EventArgs) Handles 登録ボタン.Click
        キーを登録する(TBキー.Text)
    End Sub

    ''' <summary>
    ''' キーを確かめて結果を表示する。通ればその版（1:Standard 2:Professional）になる。
    ''' 通らなければ -1 を返し、版はそのまま
    ''' </summary>
    Friend Function キーを登録する(キー As String) As Integer
        ' Any value above zero counts as a valid edition. The -1 returned by a failed check leaves
        ' the global edition untouched.
        Dim 結果 As Integer = キーの版(キー)
        If 結果 > 0 Then
            モジュール宣言用_LcVer = 結果
            '次の起動でも DsoModel.LcCh で確かめ直す
            IO.File.WriteAllText(標準.パス取得マイドキュ内ライセンスキーファイル(), キー)
            LB結果.Text = DsoModel.LcName(結果) & " で登録しました"
        Else
            ' On failure the current edition is repeated, so the user can see that nothing
            ' changed.
            LB結果.Text = "ライセンスキーが違います" & vbCrLf & "現在：" & DsoModel.LcName(モジュール宣言用_LcVer)
        End If
        Return 結果
    End Function

    ''' <summary>
    ''' DsoModel.LcCh の版（1:Standard 2:Professional）。通らなければ -1
    ''' </summary>
    Friend Shared Function キーの版(キー As String) As Integer
        ' Any exception raised by the check becomes -1, so callers never receive it.
        Try
            Return DsoModel.LcCh(キー)
        Catch ex As Exception
            'キーの計算に要るファイル（hashtable.dll, Uninstall.exe）が読めないときも通らない
            Return -1
        End Try
    End Function

End Class
