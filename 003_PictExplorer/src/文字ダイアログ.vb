''' <summary>
''' 文字の図形の文字列・フォント・文字色・文字位置を編集する。変更はその場で図形に入れて画面に出す
''' </summary>
Public Class 文字ダイアログ
    ''' <summary>
    ''' Passed only to 図形プロパティダイアログ, which edits the frame line and background of the same shape.
    ''' </summary>
    Private 参照図形 As 図形オブジェクト
    Private 文字情報 As テキスト情報クラス
    Private 参照PB As オートシェイプPB

    ''' <summary>
    ''' Edits go straight into the shared 文字情報 and are redrawn through 参照PB, so closing the dialog
    ''' needs no separate save step.
    ''' </summary>
    Public Sub New(ByRef 仮図形 As 図形オブジェクト, ByRef 仮文字情報 As テキスト情報クラス, ByRef 仮参照PB As オートシェイプPB)

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参照図形 = 仮図形
        文字情報 = 仮文字情報
        参照PB = 仮参照PB

        '文字位置の並びは 文字位置列挙体 と同じ
        For Each 名前 As String In [Enum].GetNames(GetType(テキスト情報クラス.文字位置列挙体))
            CB文字位置.Items.Add(名前)
        Next
        ' Setting the index also raises SelectedIndexChanged, which writes the same position back;
        ' the index is used directly as the enum value here and in the handler.
        CB文字位置.SelectedIndex = 文字情報._文字位置
        ' This assignment raises TextChanged, so set文字列 runs once with the current string.
        TX文字.Text = 文字情報._文字列
        画面更新()

    End Sub

    ''' <summary>
    ''' Re-reads the font label and colour swatch from 文字情報 after a font or colour change, then
    ''' redraws the shape.
    ''' </summary>
    Private Sub 画面更新()
        LBフォント.Text = 文字情報._フォント.Name & "  " & 文字情報._フォント.SizeInPoints & "pt"
        LB文字色.BackColor = 文字情報._文字色
        参照PB.Refresh()
    End Sub

    Private Sub TX文字_TextChanged(sender As Object, e As EventArgs) Handles TX文字.TextChanged
        文字情報.set文字列(TX文字.Text)
        参照PB.Refresh()
    End Sub

    Private Sub CB文字位置_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB文字位置.SelectedIndexChanged
        文字情報.set文字位置(CType(CB文字位置.SelectedIndex, テキスト情報クラス.文字位置列挙体))
        参照PB.Refresh()
    End Sub

    Private Sub BTNフォント_Click(sender As Object, e As EventArgs) Handles BTNフォント.Click
        Dim ダイアログ As New FontDialog
        ダイアログ.Font = 文字情報._フォント
        ' On Cancel 文字情報 keeps its font.
        If ダイアログ.ShowDialog = DialogResult.OK Then
            文字情報.setフォント(ダイアログ.Font)
            画面更新()
        End If
    End Sub

    Private Sub BTN文字色_Click(sender As Object, e As EventArgs) Handles BTN文字色.Click
        Dim ダイアログ As New ColorDialog
        ダイアログ.Color = 文字情報._文字色
        If ダイアログ.ShowDialog = DialogResult.OK Then
            文字情報.set文字色(ダイアログ.Color)
            画面更新()
        End If
    End Sub

    Private Sub BTNスタイル_Click(sender As Object, e As EventArgs) Handles BTNスタイル.Click
        ' The style dialog gets the same 文字情報 object, so its edits appear after the Refresh below.
        Dim ダイアログ As New スタイルダイアログ(文字情報)
        ダイアログ.ShowDialog()
        参照PB.Refresh()
    End Sub

    '枠の線と背景は図形プロパティで
    Private Sub BTN枠と背景_Click(sender As Object, e As EventArgs) Handles BTN枠と背景.Click
        Dim ダイアログ As New 図形プロパティダイアログ(参照図形, 参照PB)
        ダイアログ.ShowDialog()
        ' Only the colour swatch is re-read after the shape property dialog; the font label is
        ' left as it was.
        LB文字色.BackColor = 文字情報._文字色
        参照PB.Refresh()
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' No DialogResult is set and nothing is rolled back, because every change is already
        ' applied.
        Me.Close()
    End Sub

End Class
