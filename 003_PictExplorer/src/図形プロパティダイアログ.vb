''' <summary>
''' Passes the shape and its PictureBox to the embedded property palette, loads the saved arrow
''' border width, and sizes the dialog to the palette.
''' </summary>
Public Class 図形プロパティダイアログ
    Private 参照PB As オートシェイプPB
    Private 参照図形 As 図形オブジェクト
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

    Public Sub New(ByRef 仮図形 As 図形オブジェクト, ByRef 参照PB As オートシェイプPB)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参照図形 = 仮図形
        Me.参照PB = 参照PB

        図形プロパティパレット1.set図形(参照図形, 参照PB)
        矢印の枠太さ.Value = 設定.Default.図形矢印の枠太さ
        ' Height follows the palette's bottom edge plus a fixed 80.
        Height = 図形プロパティパレット1.Bottom + 80 'タイトルバーの高さを加える?
    End Sub
    Public Sub デフォルト設定モード()
        図形プロパティパレット1.デフォルト設定モード()
    End Sub
End Class
