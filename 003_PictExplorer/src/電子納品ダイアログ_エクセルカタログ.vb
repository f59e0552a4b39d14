''' <summary>
''' Dialog for Excel catalog options: image quality (1–7) and pages per sheet are read from and
''' written directly into 設定.Default, while the photo layout choice is handed back to the caller in
''' 形式. Each option click stores its value in the setting and then calls 表示更新, which clears that
''' option group and rechecks the box matching the stored value. The caller may preselect a layout
''' with チェック before showing the dialog. OK copies the checked layout into 形式 and closes with
''' DialogResult.OK.
''' </summary>
Public Class 電子納品ダイアログ_エクセルカタログ
    ''' <summary>
    ''' Layout number 1–5 taken from CH1–CH5 when OK is pressed; the caller reads it after
    ''' DialogResult.OK.
    ''' </summary>
    Public 形式 As Integer
    Public タテ方向 As Boolean
    ''' <summary>
    ''' 表示更新 runs after InitializeComponent because it sets the option controls, which exist only
    ''' after that call.
    ''' </summary>
    Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        表示更新()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Cancel does not undo setting values already written by option clicks; they stay changed
        ' in 設定.Default.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    '##################################################################################################################################################
    Public Sub 表示更新()
        'ここから、画質設定のオプションボタンのチェック
        C画質１.Checked = False
        C画質２.Checked = False
        C画質３.Checked = False
        C画質４.Checked = False
        C画質５.Checked = False
        C画質６.Checked = False
        C画質７.Checked = False

        ' If エクセル画質 is outside 1–7, no quality option is checked and 最長辺 stays 0.
        Dim 最長辺 As Integer
        Select Case 設定.Default.エクセル画質
            Case 1
                C画質１.Checked = True
                最長辺 = 165 * 3 / 11 '45ピクセル
            Case 2
                C画質２.Checked = True
                最長辺 = 150
            Case 3
                最長辺 = 300
                C画質３.Checked = True
            Case 4
                最長辺 = 450
                C画質４.Checked = True
            Case 5
                最長辺 = 670
                C画質５.Checked = True
            Case 6
                最長辺 = 165 * 3 / 33 '15ピクセル
                C画質６.Checked = True
            Case 7
                最長辺 = 5
                C画質７.Checked = True
        End Select
        '###################################################################
        'ここから、１シートあたりのページ数 - オプションボタンのチェック
        C頁１.Checked = False
        C頁３.Checked = False
        C頁５.Checked = False
        C頁１０.Checked = False
        C頁１００.Checked = False

        Select Case 設定.Default.新エクセルカタログ頁数
            Case 1
                C頁１.Checked = True
            Case 3
                C頁３.Checked = True
            Case 5
                C頁５.Checked = True
            Case 10
                C頁１０.Checked = True
            ' Any unsupported page count is rewritten to 100 in the setting, so one page option is
            ' always checked.
            Case Else
                設定.Default.新エクセルカタログ頁数 = 100
                C頁１００.Checked = True
        End Select
        '################################################################
    End Sub
    ''' <summary>
    ''' Every page and quality handler follows the same pattern: it stores the value, then calls
    ''' 表示更新, which clears the previously checked option.
    ''' </summary>
    Private Sub C頁１_Click(sender As Object, e As EventArgs) Handles C頁１.Click
        設定.Default.新エクセルカタログ頁数 = 1
        表示更新()
    End Sub

    Private Sub C頁３_Click(sender As Object, e As EventArgs) Handles C頁３.Click
        設定.Default.新エクセルカタログ頁数 = 3
        表示更新()
    End Sub

    Private Sub C頁５_Click(sender As Object, e As EventArgs) Handles C頁５.Click
        設定.Default.新エクセルカタログ頁数 = 5
        表示更新()
    End Sub
    Private Sub C頁１００_Click(sender As Object, e As EventArgs) Handles C頁１００.Click
        設定.Default.新エクセルカタログ頁数 = 100
        表示更新()
    End Sub

    Private Sub C頁１０_Click(sender As Object, e As EventArgs) Handles C頁１０.Click
        設定.Default.新エクセルカタログ頁数 = 10
        表示更新()
    End Sub


    Private Sub C画質５_Click(sender As Object, e As EventArgs) Handles C画質５.Click
        設定.Default.エクセル画質 = 5
        表示更新()
    End Sub
    Private Sub C画質４_Click(sender As Object, e As EventArgs) Handles C画質４.Click
        設定.Default.エクセル画質 = 4
        表示更新()
    End Sub

    Private Sub C画質３_Click(sender As Object, e As EventArgs) Handles C画質３.Click
        設定.Default.エクセル画質 = 3
        表示更新()
    End Sub

    Private Sub C画質２_Click(sender As Object, e As EventArgs) Handles C画質２.Click
        設定.Default.エクセル画質 = 2
        表示更新()
    End Sub

    Private Sub C画質１_Click(sender As Object, e As EventArgs) Handles C画質１.Click
        設定.Default.エクセル画質 = 1
        表示更新()
    End Sub
    Private Sub C画質７_Click(sender As Object, e As EventArgs) Handles C画質７.Click
        設定.Default.エクセル画質 = 7
        表示更新()
    End Sub
    Private Sub C画質６_Click(sender As Object, e As EventArgs) Handles C画質６.Click
        設定.Default.エクセル画質 = 6
        表示更新()
    End Sub

    ''' <summary>
    ''' Values 1–4 check the matching box; any other value leaves CH1–CH4 unchecked, and CH5 is not
    ''' touched here.
    ''' </summary>
    Public Sub チェック(初期値 As Integer)
        CH1.Checked = False
        CH2.Checked = False
        CH3.Checked = False
        CH4.Checked = False
        Select Case 初期値
            Case 1
                CH1.Checked = True
            Case 2
                CH2.Checked = True
            Case 3
                CH3.Checked = True
            Case 4
                CH4.Checked = True
        End Select
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Boxes are tested in order from CH1 to CH5, and the first checked one wins; if none is
        ' checked, a message asks for a layout and Exit Sub keeps the dialog open.
        If CH1.Checked = True Then
            形式 = 1
        ElseIf CH2.Checked = True Then
            形式 = 2
        ElseIf CH3.Checked = True Then
            形式 = 3
        ElseIf CH4.Checked = True Then
            形式 = 4
        ElseIf CH5.Checked = True Then
            形式 = 5
        Else
            MsgBox("写真の配置方法を選択してください")
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Makes CH1–CH5 behave as one exclusive group: pressing an unchecked box clears all five and
    ''' checks it, while pressing a checked box exits early.
    ''' </summary>
    Private Sub CheckBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles CH4.MouseDown, CH3.MouseDown, CH2.MouseDown, CH1.MouseDown, CH5.MouseDown
        Dim チェックボックス As CheckBox
        チェックボックス = DirectCast(sender, CheckBox)
        If チェックボックス.Checked = True Then
            Exit Sub
        End If
        '０．全てのチェックマークをはずす
        CH1.Checked = False
        CH2.Checked = False
        CH3.Checked = False
        CH4.Checked = False
        CH5.Checked = False

        チェックボックス.Checked = True
    End Sub
End Class
