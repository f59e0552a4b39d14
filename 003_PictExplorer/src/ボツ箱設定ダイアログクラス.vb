' Lets the user choose where the ボツ箱 folder is created and saves the choice as 1 or 2 in
' 設定.Default.ボツ箱の場所番号. The constructor selects the radio button that matches the stored value. OK
' writes the selection back and closes with an OK result. Cancel closes without touching the
' setting.
Option Strict On
Option Explicit On
Public Class ボツ箱設定ダイアログクラス

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If (Rd2.Checked) Then
            MsgBox("下記の場所に[ボツ箱フォルダ]が生成されるように設定しました" & vbCrLf &
                   "・Cドライブ等ではデスクトップ" & vbCrLf &
                   "・その他ドライブではドライブ直下")
            設定.Default.ボツ箱の場所番号 = 2
        Else
            MsgBox("写真と同じ場所にフォルダ毎に[ボツ箱フォルダ]を作成するように設定しました")
            設定.Default.ボツ箱の場所番号 = 1
        End If
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Select Case 設定.Default.ボツ箱の場所番号
            Case 2
                Rd2.Checked = True
            ' Any stored value other than 2, including an unset one, selects Rd1, so location 1 is
            ' the fallback.
            Case Else
                Rd1.Checked = True
        End Select
        ' 確認3 is set to True right after the message, so the first-run prompt appears once per
        ' settings state.
        If 設定.Default.確認3 = False Then
            MsgBox("初回動作時の設定をお願いします")
            設定.Default.確認3 = True
        End If

    End Sub

    ''' <summary>
    ''' One handler serves both radio buttons, so Label3 turns red only while Rd2 is selected.
    ''' </summary>
    Private Sub Rd1_CheckedChanged(sender As Object, e As EventArgs) Handles Rd1.CheckedChanged, Rd2.CheckedChanged
        If (Rd2.Checked) Then
            Label3.ForeColor = Color.Red
        Else
            Label3.ForeColor = Color.Black
        End If
    End Sub
End Class
