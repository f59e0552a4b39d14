''' <summary>
''' Dialog for choosing how photos are exported to Excel: image quality, pages per file, sheet
''' layout, paste ratio, photo frame size and serial numbering. The constructor repairs out-of-range
''' stored settings, loads the numeric boxes, records the photo count, folder count and album title,
''' and limits the sheet layout by the album's display format. Each option click writes its value to
''' 設定.Default and calls 表示更新, which rebuilds every check box from the settings, so each group acts
''' like a set of radio buttons. The numeric boxes and the numbering box are written back only on
''' OK; choices already clicked stay in 設定.Default even after Cancel.
''' </summary>
Public Class 電子納品ダイアログエクセル2
    ''' <summary>
    ''' Set once in the constructor and used only for the summary text in 表示更新.
    ''' </summary>
    Dim 写真枚数 As Integer
    Dim フォルダ数 As Integer
    Dim アルバムタイトル As String
    ''' <summary>
    ''' Only the spinner and numbering values are copied here, because the check-box options were
    ''' already stored when they were clicked.
    ''' </summary>
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        設定.Default.エクセル通し番号を出力する = Ch連番表示する.Checked
        設定.Default.新エクセル貼付比率 = Nu割合.Value
        設定.Default.新エクセル写真帳枠幅 = Nu写真幅.Value
        設定.Default.新エクセル写真帳枠高 = Nu写真高.Value
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    '========================================================================
    Sub New(処理フォルダリスト As List(Of 写真帳要素クラス), ソース合成アルバム型 As アルバム型)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        If 設定.Default.写真帳_表示形式 <> 3 AndAlso 設定.Default.写真帳_表示形式 <> 4 Then 設定.Default.エクセルシート設定 = 1
        ' Fallbacks replace values too small to use before they are copied into the NumericUpDown
        ' controls below; for example, a stored ratio of 5 becomes 95.
        If 設定.Default.エクセル出力頁数 < 1 Then 設定.Default.エクセル出力頁数 = 100
        If 設定.Default.新エクセル貼付比率 < 10 Then 設定.Default.新エクセル貼付比率 = 95
        If 設定.Default.新エクセル写真帳枠幅 < 1 Then 設定.Default.新エクセル写真帳枠幅 = 12
        If 設定.Default.新エクセル写真帳枠高 < 1 Then 設定.Default.新エクセル写真帳枠高 = 9
        ' This must run after the fallbacks above so that the spinners never receive a
        ' repaired-away value.
        Nu割合.Value = 設定.Default.新エクセル貼付比率
        Nu写真幅.Value = 設定.Default.新エクセル写真帳枠幅
        Nu写真高.Value = 設定.Default.新エクセル写真帳枠高
        写真枚数 = 標準.関数処理フォルダの写真枚数取得(処理フォルダリスト)
        フォルダ数 = 処理フォルダリスト.Count
        アルバムタイトル = ソース合成アルバム型.プロパ_アルバムタイトル
        ' Only display formats 3 and 4 allow spread layouts, and any other format forces layout 1;
        ' for format 3 or 4, a stored layout 1 becomes 3 (A3 spread), while 2 or 3 is kept.
        Select Case 設定.Default.写真帳_表示形式
            Case 1
                設定.Default.エクセルシート設定 = 1
            Case 2
                設定.Default.エクセルシート設定 = 1
            Case 3, 4
                If 設定.Default.エクセルシート設定 = 1 Then 設定.Default.エクセルシート設定 = 3
            Case Else
                設定.Default.エクセルシート設定 = 1
        End Select
        ' 表示更新 does not touch the numbering box, so it is set separately from the stored flag.
        Call 表示更新()
        Ch連番表示する.Checked = 設定.Default.エクセル通し番号を出力する
    End Sub
    ''' <summary>
    ''' Each group is cleared first and then only the box matching the current setting is checked; a
    ''' setting with no matching case leaves its whole group unchecked.
    ''' </summary>
    Public Sub 表示更新()
        Dim 写真高 As Integer
        ChA4見開き.Checked = False
        ChA4方.Checked = False
        ChA3見開き.Checked = False
        C画質１.Checked = False
        C画質２.Checked = False
        C画質３.Checked = False
        C画質４.Checked = False
        C画質５.Checked = False
        C画質６.Checked = False
        C画質７.Checked = False
        ' Each quality level also picks a per-photo height weight; an unknown level leaves 写真高 at
        ' 0.
        Select Case 設定.Default.エクセル画質
            Case 1
                C画質１.Checked = True
                写真高 = 45
            Case 2
                C画質２.Checked = True
                写真高 = 150
            Case 3
                写真高 = 300
                C画質３.Checked = True
            Case 4
                写真高 = 450
                C画質４.Checked = True
            Case 5
                写真高 = 670
                C画質５.Checked = True
            Case 6
                写真高 = 15
                C画質６.Checked = True
            Case 7
                写真高 = 5
                C画質７.Checked = True
        End Select
        C頁１.Checked = False
        C頁３.Checked = False
        C頁５.Checked = False
        C頁１０.Checked = False
        C頁１００.Checked = False
        Select Case 設定.Default.エクセル出力頁数
            Case 1
                C頁１.Checked = True
            Case 3
                C頁３.Checked = True
            Case 5
                C頁５.Checked = True
            Case 10
                C頁１０.Checked = True
            Case 100
                C頁１００.Checked = True
            ' Page counts 2 and 4 are accepted without error, but no page box is checked for them.
            Case 2
            Case 4
        End Select
        Select Case 設定.Default.エクセルシート設定
            Case 1
                ChA4方.Checked = True
            Case 2
                ChA4見開き.Checked = True
            Case 3
                ChA3見開き.Checked = True
        End Select
        Dim 予想サイズ As Integer
        Select Case 設定.Default.エクセルシート設定
            Case 1
                予想サイズ = 写真高 * 3 * 設定.Default.エクセル出力頁数
                予想サイズ += 15
            Case 2, 3
                予想サイズ = 写真高 * 3 * 2 * 設定.Default.エクセル出力頁数
                予想サイズ += 15
        End Select
        データ概要.Text = "【アルバムのタイトル】　" & アルバムタイトル & vbCrLf &
                       "【出力フォルダ（アルバム）数】　" & フォルダ数 & "個" & vbCrLf &
                       "【写真枚数（全フォルダ分）】　" & 写真枚数 & "枚"
    End Sub
    ''' <summary>
    ''' Each page-count handler stores its fixed count and then redraws all groups, which unchecks
    ''' the previously selected box.
    ''' </summary>
    Private Sub C頁１_Click(sender As Object, e As EventArgs) Handles C頁１.Click
        設定.Default.エクセル出力頁数 = 1
        Call 表示更新()
    End Sub
    Private Sub C頁３_Click(sender As Object, e As EventArgs) Handles C頁３.Click
        設定.Default.エクセル出力頁数 = 3
        Call 表示更新()
    End Sub
    Private Sub C頁５_Click(sender As Object, e As EventArgs) Handles C頁５.Click
        設定.Default.エクセル出力頁数 = 5
        Call 表示更新()
    End Sub
    Private Sub C頁１００_Click(sender As Object, e As EventArgs) Handles C頁１００.Click
        設定.Default.エクセル出力頁数 = 100
        Call 表示更新()
    End Sub
    Private Sub C頁１０_Click(sender As Object, e As EventArgs) Handles C頁１０.Click
        設定.Default.エクセル出力頁数 = 10
        Call 表示更新()
    End Sub

    ''' <summary>
    ''' The quality handlers follow the same pattern and store levels 1 to 7 directly.
    ''' </summary>
    Private Sub C画質５_Click(sender As Object, e As EventArgs) Handles C画質５.Click
        設定.Default.エクセル画質 = 5
        Call 表示更新()
    End Sub
    Private Sub C画質４_Click(sender As Object, e As EventArgs) Handles C画質４.Click
        設定.Default.エクセル画質 = 4
        Call 表示更新()
    End Sub
    Private Sub C画質３_Click(sender As Object, e As EventArgs) Handles C画質３.Click
        設定.Default.エクセル画質 = 3
        Call 表示更新()
    End Sub
    Private Sub C画質２_Click(sender As Object, e As EventArgs) Handles C画質２.Click
        設定.Default.エクセル画質 = 2
        Call 表示更新()
    End Sub
    Private Sub C画質１_Click(sender As Object, e As EventArgs) Handles C画質１.Click
        設定.Default.エクセル画質 = 1
        Call 表示更新()
    End Sub
    Private Sub C画質７_Click(sender As Object, e As EventArgs) Handles C画質７.Click
        設定.Default.エクセル画質 = 7
        Call 表示更新()
    End Sub
    Private Sub C画質６_Click(sender As Object, e As EventArgs) Handles C画質６.Click
        設定.Default.エクセル画質 = 6
        Call 表示更新()
    End Sub


    ''' <summary>
    ''' The layout handlers store 1, 2 or 3 without rechecking the display format; that restriction
    ''' is applied only in the constructor.
    ''' </summary>
    Private Sub ChA4方_CClick(sender As Object, e As EventArgs) Handles ChA4方.Click
        設定.Default.エクセルシート設定 = 1
        Call 表示更新()
    End Sub
    Private Sub ChA4見開き_ChClick(sender As Object, e As EventArgs) Handles ChA4見開き.Click
        設定.Default.エクセルシート設定 = 2
        Call 表示更新()
    End Sub
    Private Sub ChA3見開き_CClickd(sender As Object, e As EventArgs) Handles ChA3見開き.Click
        設定.Default.エクセルシート設定 = 3
        Call 表示更新()
    End Sub

    ''' <summary>
    ''' The dialog closes with a Cancel result, so the spinner values are not saved, and then the
    ''' template form is opened through 標準.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
        標準.呼出コマンドエクセルひな形フォーム()

    End Sub
End Class
