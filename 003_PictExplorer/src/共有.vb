' Provides shared UI helpers: a single auto-closing message form that is created lazily and shown
' for fixed messages on the monitor under the mouse, plus a routine that moves a control back
' inside its monitor's bounds.
Imports System.Reflection
Imports Microsoft.Win32

Module 共有
    Friend モジュ自動メッセージフォームインスタンス As FM自動で閉じる

    Public Sub モジュ自動メッセージフォームインスタンス初期化()
        モジュ自動メッセージフォームインスタンス = New FM自動で閉じる
        'すぐ消えるフォームを初期化の時に一度出しておくと後で呼ぶ時が速い
        モジュ自動メッセージフォームインスタンス.Show()
        モジュ自動メッセージフォームインスタンス.Visible = False
    End Sub

    Public Sub メッセージ_エクセル出力メモリエラー()
        自動的に閉じるメッセージ("一部の写真でメモリオーバーのエラーとなりました。" & vbCrLf &
                         "当該写真を無視して、処理を継続します。" & vbCrLf, 2)
    End Sub
    Public Sub 保存できないメッセージ()
        自動的に閉じるメッセージ("現在、データ変更を保存しないモードになっています。" & vbCrLf &
                         "編集操作をするには" & vbCrLf &
                         "データ保存をオンにしてください。", 3)
    End Sub

    Public Sub 自動的に閉じるメッセージ(ByVal 文字列 As String, ByVal 時間 As Single)
        ' Main assigns this instance at startup, so this lazy path and its pre-show run only if
        ' the field is still Nothing.
        If IsNothing(モジュ自動メッセージフォームインスタンス) Then
            モジュ自動メッセージフォームインスタンス初期化()
        End If
        'マルチモニターの時、現在マウスのあるモニターの外観の位置を取得する。
        Dim スクリーン As Screen = Screen.FromPoint(Cursor.Position)
        Dim 指定ディスプレイ画面外観 As Rectangle = スクリーン.Bounds

        ' This reads メイン画面, so the main form must already exist before any message is shown.
        If メイン画面.WindowState = FormWindowState.Minimized Then
            'メイン画面が最小化されていたときは最小化しない。
            モジュ自動メッセージフォームインスタンス.呼び出し(文字列, 時間, 指定ディスプレイ画面外観)
        Else
            Dim 指定画面本体 As New Rectangle(メイン画面.Location, メイン画面.Size)
            '元に戻すと、再度前面にでる
            モジュ自動メッセージフォームインスタンス.呼び出し(文字列, 時間, 指定ディスプレイ画面外観)
        End If
    End Sub

    ''' <summary>
    ''' Clamps left and top first, then shifts the control back by any overflow past the right or
    ''' bottom edge. For example, on a screen with Left 0 and Width 1920, a control at Left 1800
    ''' with Width 300 ends 180 beyond the edge and moves to Left 1620.
    ''' </summary>
    Public Sub 画面内に戻す改(ByRef コントロール As Control)
        'コントロールのあるモニターの外観を取得する。
        Dim スクリーン As Screen = Screen.FromControl(コントロール)
        Dim 画面高さ As Integer = スクリーン.Bounds.Height
        Dim 画面幅 As Integer = スクリーン.Bounds.Width
        Dim 画面外観 As Rectangle = スクリーン.Bounds
        Dim 右端 As Integer = コントロール.Left + コントロール.Width
        Dim 下端 As Integer = コントロール.Top + コントロール.Height

        If コントロール.Left < 画面外観.Left Then コントロール.Left = 画面外観.Left
        If コントロール.Top < 画面外観.Top Then コントロール.Top = 画面外観.Top

        Dim はみ出し幅 As Integer
        If 右端 > 画面外観.Left + 画面幅 Then
            はみ出し幅 = 右端 - (画面外観.Left + 画面幅)
            コントロール.Left -= はみ出し幅
        End If
        If 下端 > 画面外観.Top + 画面高さ Then
            Dim はみ出し高さ As Integer = 下端 - (画面外観.Top + 画面高さ)
            コントロール.Top -= はみ出し高さ
        End If
    End Sub

End Module
