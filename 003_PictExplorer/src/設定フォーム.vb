Public Class 設定フォーム
    ''' <summary>
    ''' Holds a closure that puts back the original values of the five settings this form changes
    ''' while it is still open; Cancel runs it.
    ''' </summary>
    Private 設定戻し As Action

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call 初期表示()
        ' 初期表示 must run first, so the size controls hold the saved values before the layout below
        ' is computed from them.
        Call 表示更新２から５()
    End Sub
    Private Sub 初期表示()
        ' These locals are captured by the 設定戻し closure, so each keeps the value the setting had
        ' when the form opened.
        Dim 元トリミング自動 = 設定.Default.トリミング自動
        Dim 元タイトル欄 = 設定.Default.タイトル欄を表示しない
        Dim 元コメントフォント = 設定.Default.コメントフォント
        Dim 元印刷フォント = 設定.Default.印刷フォント
        Dim 元画面フォント = 設定.Default.画面フォント
        設定戻し = Sub()
                       設定.Default.トリミング自動 = 元トリミング自動
                       設定.Default.タイトル欄を表示しない = 元タイトル欄
                       設定.Default.コメントフォント = 元コメントフォント
                       設定.Default.印刷フォント = 元印刷フォント
                       設定.Default.画面フォント = 元画面フォント
                   End Sub
        ' Setting these four size values can raise their ValueChanged events, and each one calls
        ' 表示更新２から５ again.
        Me.コメント高.Value = 設定.Default.setコメント高
        Me.コメント幅.Value = 設定.Default.setコメント幅
        Me.コメント行数.Value = 設定.Default.コメント行数
        Me.コメント高ミニ.Value = 設定.Default.setコメント高ミニ
        Me.コメント幅ミニ.Value = 設定.Default.setコメント幅ミニ
        Me.NDトリミング.Value = 設定.Default.トリミングサイズ
    End Sub
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Only the live-edited settings are restored. The numeric sizes are written to 設定 only in
        ' 設定更新, so they have nothing to undo.
        Call 設定戻し()
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Redraws the preview from the current settings and control values. It runs after every
    ''' change, so it must not depend on the order of earlier calls.
    ''' </summary>
    Private Sub 表示更新２から５()
        Select Case 設定.Default.印刷フォント.Name

            Case Else
                Me.印刷フォントボタン.Text = "■" + 設定.Default.印刷フォント.Name + "■" & 設定.Default.印刷フォント.Size & "pt"

        End Select

        Select Case 設定.Default.画面フォント.Name

            Case Else
                Me.画面フォントボタン.Text = "■" + 設定.Default.画面フォント.Name + "■" & 設定.Default.画面フォント.Size & "pt"

        End Select

        ' A コメントフォント value of 1 previews the comment boxes in the print font; any other value uses
        ' the screen font.
        Select Case 設定.Default.コメントフォント
            Case 1
                TX1.Font = 設定.Default.印刷フォント
                TX2.Font = 設定.Default.印刷フォント
                ' Setting Checked can raise CheckedChanged, which writes the same value and calls
                ' this method again; that second pass leaves Checked unchanged, so the calls stop.
                CBコメントフォント.Checked = True
            Case Else
                TX1.Font = 設定.Default.画面フォント
                TX2.Font = 設定.Default.画面フォント
                CBコメントフォント.Checked = False
        End Select
        TX2.Width = コメント幅.Value
        TX1.Width = コメント幅.Value
        TX2.Height = コメント高.Value
        ' The two boxes share 180 pixels of height. For example, コメント高 = 60 gives TX2 60 and TX1
        ' 120, and TX1 starts 65 below TX2's top, leaving a 5-pixel gap.
        TX1.Height = 180 - コメント高.Value
        TX1.Top = TX2.Top + TX2.Height + 5
        Me.矢印ヨコ.Width = コメント幅.Value
        Me.矢印タテ.Height = コメント高.Value

        Me.TX1ミニ.Font = 設定.Default.画面フォント
        Me.TX2ミニ.Font = 設定.Default.画面フォント
        Me.印刷フォントラベル.Font = 設定.Default.印刷フォント
        Me.画面フォントラベル.Font = 設定.Default.画面フォント

        Me.TX2ミニ.Width = コメント幅ミニ.Value
        Me.TX1ミニ.Width = コメント幅ミニ.Value
        Me.TX2ミニ.Height = コメント高ミニ.Value
        ' The mini preview uses the same split over 85 pixels.
        Me.TX1ミニ.Height = 85 - コメント高ミニ.Value
        Me.TX1ミニ.Top = TX2ミニ.Top + TX2ミニ.Height + 5
        Me.矢印ヨコミニ.Width = コメント幅ミニ.Value
        Me.矢印タテミニ.Height = コメント高ミニ.Value

        Select Case 設定.Default.トリミング自動
            Case True
                Rd自動.Checked = True
                Rd指定.Checked = False
                ' The trimming size can be edited only in specified mode.
                NDトリミング.Enabled = False
            Case Else
                Rd指定.Checked = True
                Rd自動.Checked = False
                NDトリミング.Enabled = True
        End Select
        Chタイトル欄.Checked = 設定.Default.タイトル欄を表示しない

    End Sub

    ''' <summary>
    ''' A single handler serves all four size controls, so any change redraws both previews.
    ''' </summary>
    Private Sub コメント幅_ValueChanged(sender As Object, e As EventArgs) Handles コメント高.ValueChanged, コメント高ミニ.ValueChanged, コメント幅.ValueChanged, コメント幅ミニ.ValueChanged
        Call 表示更新２から５()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Copies the control values into 設定 before the form closes and is disposed.
        Call 設定更新()
        Me.Close()
        MyBase.Dispose()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 画面フォントボタン.Click
        Call 呼出コマンド画面フォントダイアログ呼出()
        Call 表示更新２から５()

    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 印刷フォントボタン.Click
        Call 呼出コマンド印刷フォントダイアログ呼出()
        Call 表示更新２から５()
    End Sub

    Private Sub CBコメントフォント_CheckedChanged(sender As Object, e As EventArgs) Handles CBコメントフォント.CheckedChanged
        Select Case Me.CBコメントフォント.Checked
            Case True
                設定.Default.コメントフォント = 1
            Case Else
                設定.Default.コメントフォント = 0
        End Select
        Call 表示更新２から５()
    End Sub

    Private Sub 設定更新()
        設定.Default.setコメント高 = コメント高.Value
        設定.Default.setコメント幅 = コメント幅.Value
        設定.Default.コメント行数 = コメント行数.Value
        設定.Default.setコメント高ミニ = コメント高ミニ.Value
        設定.Default.setコメント幅ミニ = コメント幅ミニ.Value

        ' Derives コメントフォント from the checkbox again, using the same mapping as
        ' CBコメントフォント_CheckedChanged.
        Select Case Me.CBコメントフォント.Checked
            Case True
                設定.Default.コメントフォント = 1
            Case Else
                設定.Default.コメントフォント = 0
        End Select

        設定.Default.トリミングサイズ = NDトリミング.Value

    End Sub


    Private Sub Rd指定_MouseDown(sender As Object, e As MouseEventArgs) Handles Rd指定.MouseDown
        設定.Default.トリミング自動 = False
        Call 表示更新２から５()
    End Sub

    Private Sub Rd自動_MouseDown(sender As Object, e As MouseEventArgs) Handles Rd自動.MouseDown
        設定.Default.トリミング自動 = True
        Call 表示更新２から５()
    End Sub

    Private Sub Chタイトル欄_MouseDown(sender As Object, e As MouseEventArgs) Handles Chタイトル欄.MouseDown
        ' Flips the stored flag; 表示更新２から５ then sets the checkbox from the flag.
        Select Case 設定.Default.タイトル欄を表示しない
            Case False
                設定.Default.タイトル欄を表示しない = True
            Case True
                設定.Default.タイトル欄を表示しない = False

        End Select
        Call 表示更新２から５()
    End Sub
End Class
