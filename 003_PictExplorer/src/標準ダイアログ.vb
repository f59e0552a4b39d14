''' <summary>
''' Four-button dialog: each button stores its own code, 1 to 4, in a public field and closes the
''' form, so the caller reads that field afterward.
''' </summary>
Friend Class 標準ダイアログ
    ''' <summary>
    ''' Stays 0 if the form closes without any of the four buttons being clicked.
    ''' </summary>
    Public レスポンス As Integer
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN1.Click
        レスポンス = 1
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN4.Click
        レスポンス = 4
        Me.Close()
    End Sub

    Public Sub New() ' この呼び出しは、Windows フォーム デザイナで必要です。
        MyBase.New()

        ' この呼び出しの後で初期化を追加します
        InitializeComponent()
    End Sub

    Private Sub BTN2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN2.Click
        レスポンス = 2
        Me.Close()
    End Sub

    Private Sub BTN3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN3.Click
        レスポンス = 3
        Me.Close()
    End Sub
End Class
