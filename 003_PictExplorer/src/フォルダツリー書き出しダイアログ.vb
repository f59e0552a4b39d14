''' <summary>
''' Shows the root folder path the caller passes in and a choice among R1, R2 and R3. SET初期値
''' preselects one choice and disables others, and any choice change runs 画面更新, which clears Ch属性
''' only for R1.
''' </summary>
Public Class フォルダツリー書き出しダイアログ
    Public Sub SETルートフォルダ(ByVal 引数フォルダフルパス As String)
        Tルートフォルダ.Text = 引数フォルダフルパス

    End Sub
    ''' <summary>
    ''' Values other than 1, 2 or 3 change nothing; for example, 2 checks R2 and disables only R1,
    ''' so R3 stays selectable.
    ''' </summary>
    Public Sub SET初期値(ByVal 引数初期値 As Integer)
        Select Case 引数初期値
            Case 1
                R1.Checked = True
                R2.Enabled = False
                R3.Enabled = False
            Case 2
                R2.Checked = True
                R1.Enabled = False
            Case 3
                R3.Checked = True
                R1.Enabled = False
        End Select

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Public Sub 出力処理実行()
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        MsgBox("現在実装中です")
        出力処理実行()
    End Sub

    Private Sub R3R2R1_CheckedChanged(sender As Object, e As EventArgs) Handles R1.CheckedChanged, R2.CheckedChanged, R3.CheckedChanged
        '画面更新処理
        画面更新()
    End Sub
    Public Sub 画面更新()
        Const On1 As Boolean = True
        '何もしない場合
        If R3.Checked = On1 Then Exit Sub
        If R2.Checked = On1 Then Exit Sub
        If R1.Checked = On1 Then
            Ch属性.Checked = False
            Exit Sub
        End If

    End Sub

    Private Sub フォルダツリー保存ダイアログ_Load(sender As Object, e As EventArgs)

    End Sub
End Class
