''' <summary>
''' 写真帳の表紙（工事概要）の編集画面。アルバム型.パブ_表紙型 を編集する。
''' 表紙だけをファイルに保存、読込したり、エクセルで表示したりできる。
''' </summary>
Public Class 表紙フォーム
    ''' <summary>
    ''' This is set only through setアルバム型. OK copies into the cover object this album already holds,
    ''' so a caller keeping the same album sees the edit, while Cancel leaves the album as it was.
    ''' </summary>
    Private プラ_アルバム型 As アルバム型

    ''' <summary>
    ''' アルバムに属さない写真帳のとき。空の表紙から始める。
    ''' </summary>
    Public Sub setデフォルトアルバム型()
        Dim 新アルバム As New アルバム型
        新アルバム.パブ_表紙型 = New 表紙型
        setアルバム型(新アルバム)
    End Sub

    Public Sub setアルバム型(引アルバム型 As アルバム型)
        プラ_アルバム型 = 引アルバム型
        ' This makes sure there is a cover object for OK_Button_Click to copy into. The form must
        ' receive an album this way before OK is pressed.
        If IsNothing(プラ_アルバム型.パブ_表紙型) Then
            プラ_アルバム型.パブ_表紙型 = New 表紙型
        End If
        画面に表示(プラ_アルバム型.パブ_表紙型)
    End Sub

    ''' <summary>
    ''' OK で閉じたときだけ、入力した表紙がアルバムに入っている。
    ''' </summary>
    Public Function getキング情報() As アルバム型
        Return プラ_アルバム型
    End Function

    ''' <summary>
    ''' 写真帳の出力の途中で開くとき。表紙を決めたらそのまま出力に進む。
    ''' </summary>
    Public Sub 写真帳から出力用にボタン更新()
        ' Only the caption changes. The button still sets DialogResult.OK and closes the form.
        OK_Button.Text = "出力する"
        BTエクセル.Visible = False
    End Sub

    Private Sub 画面に表示(引表紙 As 表紙型)
        TX表紙0タイトル.Text = 引表紙.表紙0タイトル
        TX表紙1工事番号.Text = 引表紙.表紙1工事番号
        TX表紙2工事名称.Text = 引表紙.表紙2工事名称
        TX表紙3工事箇所.Text = 引表紙.表紙3工事箇所
        TX表紙4着工.Text = 引表紙.表紙4着工
        TX表紙5竣工.Text = 引表紙.表紙5竣工
        TX表紙6発注者.Text = 引表紙.表紙6発注者
        TX表紙7設計者.Text = 引表紙.表紙7設計者
        TX表紙8監理者.Text = 引表紙.表紙8監理者
        TX表紙9施工者.Text = 引表紙.表紙9施工者
        TX表紙10コメント.Text = 引表紙.表紙10コメント
    End Sub

    Private Function 画面の表紙() As 表紙型
        ' A new object is built on each call, so the values read from the text boxes never alias
        ' the album's own cover.
        Dim 表紙 As New 表紙型
        表紙.表紙0タイトル = TX表紙0タイトル.Text
        表紙.表紙1工事番号 = TX表紙1工事番号.Text
        表紙.表紙2工事名称 = TX表紙2工事名称.Text
        表紙.表紙3工事箇所 = TX表紙3工事箇所.Text
        表紙.表紙4着工 = TX表紙4着工.Text
        表紙.表紙5竣工 = TX表紙5竣工.Text
        表紙.表紙6発注者 = TX表紙6発注者.Text
        表紙.表紙7設計者 = TX表紙7設計者.Text
        表紙.表紙8監理者 = TX表紙8監理者.Text
        表紙.表紙9施工者 = TX表紙9施工者.Text
        表紙.表紙10コメント = TX表紙10コメント.Text
        Return 表紙
    End Function

    ''' <summary>
    ''' 表紙だけを持つアルバム型。表紙ファイルとエクセル表示に使う。
    ''' </summary>
    Private Function 表紙だけのアルバム() As アルバム型
        Dim 表紙アルバム As New アルバム型
        表紙アルバム.パブ_表紙型 = 画面の表紙()
        Return 表紙アルバム
    End Function

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        プラ_アルバム型.パブ_表紙型.コピー(画面の表紙())
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BT開く_Click(sender As Object, e As EventArgs) Handles BT開く.Click
        Dim ファイルパス As String = 取得ファイルパス_表紙ファイル開くダイアログから()
        If ファイルパス = "" Then Return

        Dim 読んだアルバム As アルバム型 = Nothing
        ' A loaded file only refills the text boxes. The album is not touched until OK is pressed.
        If 既存ファイル開く_表紙設定ファイル(ファイルパス, 読んだアルバム) Then
            画面に表示(読んだアルバム.パブ_表紙型)
        Else
            MsgBox("表紙ファイルを開けませんでした")
        End If
    End Sub

    Private Sub BT保存_Click(sender As Object, e As EventArgs) Handles BT保存.Click
        Dim ファイルパス As String = ファイル保存ダイアログからファイル名取得_表紙設定()
        If ファイルパス = "" Then Return

        現在ファイル保存_表紙設定(表紙だけのアルバム(), ファイルパス)
    End Sub

    Private Sub BTエクセル_Click(sender As Object, e As EventArgs) Handles BTエクセル.Click
        Dim エクセル As New 新エクセル出力クラス
        エクセル.表紙エクセル出力(表紙だけのアルバム())
    End Sub
End Class
