''' <summary>
''' Runs a dialog where the user picks Excel image quality, pages per file and sheet layout, and
''' sees estimated data sizes for the chosen album folders. The constructor counts the photos and
''' folders once, reads the album title, and adjusts the saved sheet setting from the album display
''' format. Every option click writes one value into the application settings and calls 表示更新, which
''' rebuilds all check states and the summary text from those settings. The settings are therefore
''' the only state the handlers share. The OK, Cancel and Button1 handlers close the dialog with a
''' DialogResult, and Button1 then also opens the Excel template command.
''' </summary>
Public Class 電子納品ダイアログエクセル

    ''' <summary>
    ''' These three values are filled once in the constructor and only read by 表示更新 afterwards.
    ''' </summary>
    Private 写真枚数 As Integer
    Private フォルダ数 As Integer
    Private アルバムタイトル As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub New(ByVal 処理フォルダリスト As List(Of 写真帳要素クラス), ByVal ソース合成アルバム型 As アルバム型)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        写真枚数 = 関数処理フォルダの写真枚数取得(処理フォルダリスト)
        フォルダ数 = 処理フォルダリスト.Count
        アルバムタイトル = ソース合成アルバム型.プロパ_アルバムタイトル()

        ' Display formats 1 and 2 force the single A4 layout. Formats 3 and 4 turn setting 1 into
        ' 3 but keep a saved 2 or 3. This runs before 表示更新 so the check boxes show the adjusted
        ' value.
        Select Case 設定.Default.写真帳_表示形式
            Case 1, 2
                設定.Default.エクセルシート設定 = 1
            Case 3, 4
                If 設定.Default.エクセルシート設定 = 1 Then 設定.Default.エクセルシート設定 = 3
            Case Else
                設定.Default.エクセルシート設定 = 1
        End Select
        表示更新()

    End Sub

    ''' <summary>
    ''' Each group of check boxes is cleared first and then only the box matching the setting is
    ''' checked. A setting outside the listed cases therefore leaves that group empty.
    ''' </summary>
    Public Sub 表示更新()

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

        Dim 出力画像サイズの幅 As Integer
        Dim 予想の総ファイルサイズ As Integer
        ' Each quality maps to a width figure that feeds both size estimates. An unknown quality
        ' leaves it at 0, so both estimates show 0.
        Select Case 設定.Default.エクセル画質
            Case 1
                C画質１.Checked = True
                出力画像サイズの幅 = 45
            Case 2
                C画質２.Checked = True
                出力画像サイズの幅 = 150

            Case 3
                出力画像サイズの幅 = 300
                C画質３.Checked = True

            Case 4
                出力画像サイズの幅 = 450
                C画質４.Checked = True

            Case 5
                出力画像サイズの幅 = 670
                C画質５.Checked = True

            Case 6
                出力画像サイズの幅 = 15
                C画質６.Checked = True

            Case 7
                出力画像サイズの幅 = 5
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
            ' Page counts 2 and 4 are accepted without checking any page box.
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

        '総データサイズの想像
        'データ一枚当たりのサイズ
        Select Case 設定.Default.エクセルシート設定
            ' For example, quality 3 (300) with 5 pages on layout 1 gives 300 × 3 × 5 + 15 = 4,515
            ' KB per file.
            Case 1
                予想の総ファイルサイズ = (出力画像サイズの幅 * 3 * 設定.Default.エクセル出力頁数 + 15)
            ' The two spread layouts double the factor: 300 × 6 × 5 + 15 = 9,015 KB. The total
            ' shown below is photos × width / 1000 MB, so 200 photos at quality 3 give 60 MB.
            Case 2, 3
                予想の総ファイルサイズ = (出力画像サイズの幅 * 6 * 設定.Default.エクセル出力頁数 + 15)
        End Select

        データ概要.Text =
                "【アルバムのタイトル】　" & アルバムタイトル & vbCrLf &
                "【出力フォルダ（アルバム）数】　" & フォルダ数 & "個" & vbCrLf &
                "【写真枚数（全フォルダ分）】　" & 写真枚数 & "枚" & vbCrLf &
                "【総データサイズの目安】　" & Format(写真枚数 * 出力画像サイズの幅 / 1000, "#,##0") & "MB" & vbCrLf &
                "【ひとつのファイルサイズの目安】　" & Format(予想の総ファイルサイズ, "#,##0") & "KB"
    End Sub

    ''' <summary>
    ''' Each page handler stores its count and redraws, so the summary always follows the latest
    ''' choice.
    ''' </summary>
    Private Sub C頁１_Click(sender As Object, e As EventArgs) Handles C頁１.Click
        設定.Default.エクセル出力頁数 = 1
        表示更新()
    End Sub

    Private Sub C頁３_Click(sender As Object, e As EventArgs) Handles C頁３.Click
        設定.Default.エクセル出力頁数 = 3
        表示更新()
    End Sub


    Private Sub C頁５_Click(sender As Object, e As EventArgs) Handles C頁５.Click
        設定.Default.エクセル出力頁数 = 5
        表示更新()
    End Sub

    Private Sub C頁１００_Click(sender As Object, e As EventArgs) Handles C頁１００.Click
        設定.Default.エクセル出力頁数 = 100
        表示更新()
    End Sub

    Private Sub C頁１０_Click(sender As Object, e As EventArgs) Handles C頁１０.Click
        設定.Default.エクセル出力頁数 = 10
        表示更新()
    End Sub

    ''' <summary>
    ''' The quality handlers store codes 1 to 7 that 表示更新 turns into widths.
    ''' </summary>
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
    ''' The layout handlers store 1, 2 or 3; the size estimate treats 2 and 3 alike.
    ''' </summary>
    Private Sub ChA4方_CClick(sender As Object, e As EventArgs) Handles ChA4方.Click
        設定.Default.エクセルシート設定 = 1
        表示更新()
    End Sub

    Private Sub ChA4見開き_ChClick(sender As Object, e As EventArgs) Handles ChA4見開き.Click
        設定.Default.エクセルシート設定 = 2
        表示更新()
    End Sub

    Private Sub ChA3見開き_CClickd(sender As Object, e As EventArgs) Handles ChA3見開き.Click
        設定.Default.エクセルシート設定 = 3
        表示更新()
    End Sub

    ''' <summary>
    ''' The dialog is closed as Cancel before the template command is called, so the caller sees a
    ''' cancelled result.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
        呼出コマンドエクセルひな形フォーム()
    End Sub
End Class
