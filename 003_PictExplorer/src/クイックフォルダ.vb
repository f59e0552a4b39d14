'クイックフォルダフォーム
''' <summary>
''' クイック仕分けフォルダ（設定.クイックフォルダリスト）のボタンを並べる。
''' ボタンを右クリックでフォルダ画面の選択中の写真をそのフォルダに移動、Ctrlを押しながらならコピー
''' </summary>
Friend Class クイックフォルダ
    Private Const ボタン幅 As Integer = 220
    Private Const ボタン高さ As Integer = 28

    Public Sub New()
        InitializeComponent()
        ボタンを並べる()
    End Sub

    ''' <summary>
    ''' Clears the panel first, so calling this again rebuilds the buttons instead of adding
    ''' duplicates.
    ''' </summary>
    Public Sub ボタンを並べる()
        ボタンパネル.Controls.Clear()
        If IsNothing(設定.Default.クイックフォルダリスト) Then Exit Sub

        ' Each button sits one button height below the last, so the third button starts at y = 56.
        Dim 上 As Integer = 0
        For Each ノード As クイックフォルダノード In 設定.Default.クイックフォルダリスト
            ' Null entries are skipped without leaving a gap.
            If IsNothing(ノード) Then Continue For
            Dim ボタン As New Button
            ボタン.Text = ノード.読み名
            ボタン.Tag = ノード.パス
            ボタン.TextAlign = ContentAlignment.MiddleLeft
            ボタン.SetBounds(0, 上, ボタン幅, ボタン高さ)
            AddHandler ボタン.MouseUp, AddressOf ボタン_MouseUp
            ボタンパネル.Controls.Add(ボタン)
            上 += ボタン高さ
        Next
    End Sub

    Private Sub ボタン_MouseUp(sender As Object, e As MouseEventArgs)
        ' Only a right-button release acts; the target folder path is read back from Tag.
        If e.Button <> MouseButtons.Right Then Exit Sub
        Dim 先フォルダ As String = CType(sender, Button).Tag
        ' Holding Ctrl sends "コピー"; otherwise "移動" is sent.
        If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
            Program.メイン画面.クイックで選択ファイル移動コピー(先フォルダ, "コピー")
        Else
            Program.メイン画面.クイックで選択ファイル移動コピー(先フォルダ, "移動")
        End If
    End Sub

End Class
