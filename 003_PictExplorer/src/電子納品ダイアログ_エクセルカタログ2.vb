''' <summary>
''' Collects the options for an Excel photo catalog: a placement choice, five picture width/height
''' pairs (suffixed 1, 2, 4, 8 and 16), a ratio, an image-quality level and a page count. The
''' constructor replaces implausible stored values in 設定.Default with defaults, loads them into the
''' numeric controls and calls 表示更新 to tick the boxes. The quality and page boxes write 設定.Default
''' as soon as they are clicked, then redraw through 表示更新. OK requires one placement box, copies the
''' numeric values back into 設定.Default, sets 形式 and closes with DialogResult.OK. Callers may call
''' チェック before showing the dialog to preselect a placement.
''' </summary>
Public Class 電子納品ダイアログ_エクセルカタログ2
    ''' <summary>
    ''' Set only by OK_Button_Click, to 1–5 for CH1–CH5; after Cancel it keeps its previous value, 0
    ''' for a new instance.
    ''' </summary>
    Public 形式 As Integer
    Public タテ方向 As Boolean

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        If 設定.Default.新エクセルカタログ頁数 < 1 Then 設定.Default.新エクセルカタログ頁数 = 100

        ' Any stored size below 1, such as an unset 0, is replaced by its default; for example a
        ' stored 0.5 for 幅1 becomes 28.97.
        If 設定.Default.新エクセルカタログ幅1 < 1 Then 設定.Default.新エクセルカタログ幅1 = 28.97F
        If 設定.Default.新エクセルカタログ高1 < 1 Then 設定.Default.新エクセルカタログ高1 = 19.84F
        If 設定.Default.新エクセルカタログ幅2 < 1 Then 設定.Default.新エクセルカタログ幅2 = 19.58F
        If 設定.Default.新エクセルカタログ高2 < 1 Then 設定.Default.新エクセルカタログ高2 = 14.02F
        If 設定.Default.新エクセルカタログ幅4 < 1 Then 設定.Default.新エクセルカタログ幅4 = 14.22F
        If 設定.Default.新エクセルカタログ高4 < 1 Then 設定.Default.新エクセルカタログ高4 = 9.39F
        If 設定.Default.新エクセルカタログ幅8 < 1 Then 設定.Default.新エクセルカタログ幅8 = 9.33F
        If 設定.Default.新エクセルカタログ高8 < 1 Then 設定.Default.新エクセルカタログ高8 = 6.42F
        If 設定.Default.新エクセルカタログ幅16 < 1 Then 設定.Default.新エクセルカタログ幅16 = 6.55F
        If 設定.Default.新エクセルカタログ高16 < 1 Then 設定.Default.新エクセルカタログ高16 = 4.37F

        ' The ratio uses a threshold of 10 rather than 1, so a stored 9 is reset to 95.
        If 設定.Default.新エクセルカタログ比率 < 10 Then 設定.Default.新エクセルカタログ比率 = 95.0F
        ' NumericUpDown.Value throws ArgumentOutOfRangeException for a value outside the control's
        ' Minimum–Maximum, so the defaults above must fit those ranges.
        Nu写真幅1.Value = 設定.Default.新エクセルカタログ幅1
        Nu写真高1.Value = 設定.Default.新エクセルカタログ高1
        Nu写真幅2.Value = 設定.Default.新エクセルカタログ幅2
        Nu写真高2.Value = 設定.Default.新エクセルカタログ高2
        Nu写真幅4.Value = 設定.Default.新エクセルカタログ幅4
        Nu写真高4.Value = 設定.Default.新エクセルカタログ高4
        Nu写真幅8.Value = 設定.Default.新エクセルカタログ幅8
        Nu写真高8.Value = 設定.Default.新エクセルカタログ高8
        Nu写真幅16.Value = 設定.Default.新エクセルカタログ幅16
        Nu写真高16.Value = 設定.Default.新エクセルカタログ高16
        Nu割合.Value = 設定.Default.新エクセルカタログ比率

        表示更新()

    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        ' Quality and page choices were already written to 設定.Default when clicked, so Cancel does
        ' not undo them; only the sizes and ratio are discarded.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears every box in a group and then ticks the one matching the stored setting, so exactly
    ''' one box is ticked, or none if the value has no case.
    ''' </summary>
    Public Sub 表示更新()
        C画質１.Checked = False
        C画質２.Checked = False
        C画質３.Checked = False
        C画質４.Checked = False
        C画質５.Checked = False
        C画質６.Checked = False
        C画質７.Checked = False
        Dim 画質値 As Integer
        Select Case 設定.Default.エクセル画質
            Case 1 : C画質１.Checked = True : 画質値 = 45
            Case 2 : C画質２.Checked = True : 画質値 = 150
            Case 3 : 画質値 = 300 : C画質３.Checked = True
            Case 4 : 画質値 = 450 : C画質４.Checked = True
            Case 5 : 画質値 = 670 : C画質５.Checked = True
            Case 6 : 画質値 = 15 : C画質６.Checked = True
            Case 7 : 画質値 = 5 : C画質７.Checked = True
        End Select

        C頁１.Checked = False
        C頁３.Checked = False
        C頁５.Checked = False
        C頁１０.Checked = False
        C頁１００.Checked = False
        ' Values 2 and 4 match empty cases, so like any other unlisted value they leave every page
        ' box unticked.
        Select Case 設定.Default.新エクセルカタログ頁数
            Case 1 : C頁１.Checked = True
            Case 3 : C頁３.Checked = True
            Case 5 : C頁５.Checked = True
            Case 10 : C頁１０.Checked = True
            Case 100 : C頁１００.Checked = True
            Case 2
            Case 4
        End Select
    End Sub

    ''' <summary>
    ''' Each handler stores its value and then redraws; the redraw also re-ticks the box if the
    ''' click had just unticked it.
    ''' </summary>
    Private Sub C頁１_Click(sender As System.Object, e As System.EventArgs) Handles C頁１.Click
        設定.Default.新エクセルカタログ頁数 = 1
        表示更新()
    End Sub

    Private Sub C頁３_Click(sender As System.Object, e As System.EventArgs) Handles C頁３.Click
        設定.Default.新エクセルカタログ頁数 = 3
        表示更新()
    End Sub

    Private Sub C頁５_Click(sender As System.Object, e As System.EventArgs) Handles C頁５.Click
        設定.Default.新エクセルカタログ頁数 = 5
        表示更新()
    End Sub

    Private Sub C頁１００_Click(sender As System.Object, e As System.EventArgs) Handles C頁１００.Click
        設定.Default.新エクセルカタログ頁数 = 100
        表示更新()
    End Sub

    Private Sub C頁１０_Click(sender As System.Object, e As System.EventArgs) Handles C頁１０.Click
        設定.Default.新エクセルカタログ頁数 = 10
        表示更新()
    End Sub

    ''' <summary>
    ''' Same pattern for quality: the stored level, not the box's own toggle, decides which box is
    ''' shown ticked.
    ''' </summary>
    Private Sub C画質５_Click(sender As System.Object, e As System.EventArgs) Handles C画質５.Click
        設定.Default.エクセル画質 = 5
        表示更新()
    End Sub

    Private Sub C画質４_Click(sender As System.Object, e As System.EventArgs) Handles C画質４.Click
        設定.Default.エクセル画質 = 4
        表示更新()
    End Sub

    Private Sub C画質３_Click(sender As System.Object, e As System.EventArgs) Handles C画質３.Click
        設定.Default.エクセル画質 = 3
        表示更新()
    End Sub

    Private Sub C画質２_Click(sender As System.Object, e As System.EventArgs) Handles C画質２.Click
        設定.Default.エクセル画質 = 2
        表示更新()
    End Sub

    Private Sub C画質１_Click(sender As System.Object, e As System.EventArgs) Handles C画質１.Click
        設定.Default.エクセル画質 = 1
        表示更新()
    End Sub

    Private Sub C画質７_Click(sender As System.Object, e As System.EventArgs) Handles C画質７.Click
        設定.Default.エクセル画質 = 7
        表示更新()
    End Sub

    Private Sub C画質６_Click(sender As System.Object, e As System.EventArgs) Handles C画質６.Click
        設定.Default.エクセル画質 = 6
        表示更新()
    End Sub

    '配置用チェックボックス
    Public Sub チェック(ByVal 初期値 As Integer)
        ' Only CH1–CH4 are touched here, so CH5 keeps whatever state it had, and a value outside
        ' 1–4 leaves the first four unticked.
        CH1.Checked = False
        CH2.Checked = False
        CH3.Checked = False
        CH4.Checked = False
        Select Case 初期値
            Case 1 : CH1.Checked = True
            Case 2 : CH2.Checked = True
            Case 3 : CH3.Checked = True
            Case 4 : CH4.Checked = True
        End Select
    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        ' Checked in order CH1 to CH5 and the first ticked box wins; with none ticked, a message
        ' is shown and the sub returns without closing or saving anything.
        If CH1.Checked Then : 形式 = 1
        ElseIf CH2.Checked Then : 形式 = 2
        ElseIf CH3.Checked Then : 形式 = 3
        ElseIf CH4.Checked Then : 形式 = 4
        ElseIf CH5.Checked Then : 形式 = 5
        Else : MsgBox("写真の配置方法を選択してください") : Exit Sub
        End If

        設定.Default.新エクセルカタログ比率 = Nu割合.Value
        設定.Default.新エクセルカタログ幅1 = Nu写真幅1.Value
        設定.Default.新エクセルカタログ高1 = Nu写真高1.Value
        設定.Default.新エクセルカタログ幅2 = Nu写真幅2.Value
        設定.Default.新エクセルカタログ高2 = Nu写真高2.Value
        設定.Default.新エクセルカタログ幅4 = Nu写真幅4.Value
        設定.Default.新エクセルカタログ高4 = Nu写真高4.Value
        設定.Default.新エクセルカタログ幅8 = Nu写真幅8.Value
        設定.Default.新エクセルカタログ高8 = Nu写真高8.Value
        設定.Default.新エクセルカタログ幅16 = Nu写真幅16.Value
        設定.Default.新エクセルカタログ高16 = Nu写真高16.Value

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Makes the five placement boxes behave like a radio group on mouse press: pressing an
    ''' unticked box clears all five and ticks only that one.
    ''' </summary>
    Private Sub CheckBox1_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles CH1.MouseDown, CH2.MouseDown, CH3.MouseDown, CH4.MouseDown, CH5.MouseDown
        Dim sen As CheckBox = DirectCast(sender, CheckBox)
        ' Pressing a box that is already ticked returns here, so the other boxes are left as they
        ' are.
        If sen.Checked = True Then Exit Sub

        CH1.Checked = False
        CH2.Checked = False
        CH3.Checked = False
        CH4.Checked = False
        CH5.Checked = False
        sen.Checked = True
    End Sub

End Class
