''' <summary>
''' The checkboxes have AutoCheck off, so clicking never toggles them by itself.
''' </summary>
Public Class フォルダ属性ダイアログクラス
    'アルバムのフォルダの設定。親フォルダかどうかはアルバムに、ほかはフォルダ順ファイルに保存する
    Private プラ_フォルダパス As String
    Private プラ_アルバム As アルバム型
    Private プラ_フォルダ順 As New フォルダ順配列クラス

    ''' <summary>
    ''' Loads the folder's order file before the controls are filled, so the flag, forced two-page
    ''' and memo boxes start from saved values, while parent status comes from the album's parent
    ''' list.
    ''' </summary>
    Public Sub New(引フォルダパス As String, 引アルバム As アルバム型)
        InitializeComponent()
        プラ_フォルダパス = 引フォルダパス
        プラ_アルバム = 引アルバム
        プラ_フォルダ順.読込(引フォルダパス, False)

        Tフォルダパス.Text = 引フォルダパス
        Ch印刷ルート.Checked = 引アルバム.パブ_親フォルダフルパスリスト.Exists(Function(親) 標準.判定フォルダパス比較(親, 引フォルダパス))
        ' The ignore box always starts as the inverse of the parent box, so the pair behaves like
        ' two radio buttons.
        Ch無視フォルダ.Checked = Not Ch印刷ルート.Checked
        Chフラグ.Checked = プラ_フォルダ順.フラグオンです
        Ch強制二枚表示.Checked = プラ_フォルダ順.強制二枚表示します
        Tメモ.Text = プラ_フォルダ順.コメントメモ
    End Sub

    '親フォルダと無視フォルダはどちらか一方
    Private Sub Ch印刷ルート_Click(sender As Object, e As EventArgs) Handles Ch印刷ルート.Click
        ' Clicking an already-checked box keeps it checked, so the pair can never both be off.
        Ch印刷ルート.Checked = True
        Ch無視フォルダ.Checked = False
    End Sub

    Private Sub Ch無視フォルダ_Click(sender As Object, e As EventArgs) Handles Ch無視フォルダ.Click
        Ch無視フォルダ.Checked = True
        Ch印刷ルート.Checked = False
    End Sub

    Private Sub Chフラグ_Click(sender As Object, e As EventArgs) Handles Chフラグ.Click
        ' With AutoCheck off, this line is the only thing that toggles the box.
        Chフラグ.Checked = Not Chフラグ.Checked
    End Sub

    Private Sub Ch強制二枚表示_Click(sender As Object, e As EventArgs) Handles Ch強制二枚表示.Click
        Ch強制二枚表示.Checked = Not Ch強制二枚表示.Checked
    End Sub

    Private Sub クリアボタン_Click(sender As Object, e As EventArgs) Handles クリアボタン.Click
        Tメモ.Text = ""
    End Sub

    ''' <summary>
    ''' OK　フォルダ順ファイルとアルバムに保存して閉じる
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        プラ_フォルダ順.フラグオンです = Chフラグ.Checked
        プラ_フォルダ順.強制二枚表示します = Ch強制二枚表示.Checked
        プラ_フォルダ順.コメントメモ = Tメモ.Text
        プラ_フォルダ順.保存()

        Dim 登録済み As Boolean = プラ_アルバム.パブ_親フォルダフルパスリスト.Exists(Function(親) 標準.判定フォルダパス比較(親, プラ_フォルダパス))
        ' Checked and unlisted adds the path, unchecked and listed removes it, and the other two
        ' cases leave the list unchanged; the album is saved either way.
        If Ch印刷ルート.Checked And Not 登録済み Then
            プラ_アルバム.パブ_親フォルダフルパスリスト.Add(プラ_フォルダパス)
        ElseIf Not Ch印刷ルート.Checked And 登録済み Then
            プラ_アルバム.指定フォルダリストを親フォルダから除外する(New List(Of String) From {プラ_フォルダパス})
        End If
        プラ_アルバム.保存()

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel writes nothing, so any edits made in the controls are discarded.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
