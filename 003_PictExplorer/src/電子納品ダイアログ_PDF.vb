''' <summary>
''' A modal options dialog whose checkbox groups act as single-choice selectors backed by
''' 設定.Default: each click handler writes one setting value and calls 表示更新, which clears a group and
''' rechecks the box matching the stored value. The caller builds it with a folder list and album
''' object, shows it, and on an OK result reads パブページ初期値 and the range-checked 長辺 and 圧縮率
''' properties.
''' </summary>
Public Class 電子納品ダイアログ_PDF

    ''' <summary>
    ''' Read by the caller after OK; stays 0 when the dialog is cancelled.
    ''' </summary>
    Public パブページ初期値 As Integer = 0
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        パブページ初期値 = CInt(Nu頁初期値.Value)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private 写真枚数 As Integer
    Private フォルダ数 As Integer
    Private アルバムタイトル As String

    Public ReadOnly Property 長辺 As Integer
        Get
            ' Only values strictly between 30 and 10000 pass, so exactly 30 or 10000 fall back to
            ' 2000.
            If 30 < NU長辺.Value AndAlso NU長辺.Value < 10000 Then Return CInt(NU長辺.Value)
            Return 2000
        End Get
    End Property
    Public ReadOnly Property 圧縮率 As Integer
        Get
            ' Bounds are exclusive: 100 or 5 returns 75, while 99 is returned as is.
            If 5 < NU圧縮率.Value AndAlso NU圧縮率.Value < 100 Then Return CInt(NU圧縮率.Value)
            Return 75
        End Get
    End Property

    ''' <summary>
    ''' The counts and title are stored before 表示更新 runs because its summary text reads them.
    ''' </summary>
    Public Sub New(ByVal 処理フォルダリスト As List(Of 写真帳要素クラス), ByVal ソース合成アルバム型 As アルバム型)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        写真枚数 = 標準.関数処理フォルダの写真枚数取得(処理フォルダリスト)
        フォルダ数 = 処理フォルダリスト.Count
        アルバムタイトル = ソース合成アルバム型.プロパ_アルバムタイトル
        表示更新()

    End Sub

    Public Sub 表示更新()

        ' All boxes are cleared first so only the box matching the stored value ends up checked;
        ' an unmatched value leaves none checked and NU長辺 and NU圧縮率 unchanged.
        C画質１.Checked = False
        C画質２.Checked = False
        C画質３.Checked = False
        C画質４.Checked = False
        C画質５.Checked = False

        ' Every run reapplies the preset, so a manual edit of NU長辺 or NU圧縮率 is overwritten by any
        ' later click in this dialog; compression is 75 in all five presets.
        Select Case 設定.Default.PDF画質
            Case 1
                C画質１.Checked = True
                NU長辺.Value = 3600
                NU圧縮率.Value = 75

            Case 2
                C画質２.Checked = True
                NU長辺.Value = 1800
                NU圧縮率.Value = 75

            Case 3
                NU長辺.Value = 1200
                NU圧縮率.Value = 75
                C画質３.Checked = True

            Case 4
                NU長辺.Value = 800

                NU圧縮率.Value = 75
                C画質４.Checked = True

            Case 5
                NU長辺.Value = 300
                NU圧縮率.Value = 75
                C画質５.Checked = True
        End Select

        C頁１.Checked = False
        C頁３.Checked = False
        C頁５.Checked = False
        C頁１０.Checked = False
        C頁１００.Checked = False

        Select Case 設定.Default.PDF出力頁数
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
            ' Values 2 and 4 have empty cases, so like any other unlisted value they leave every
            ' page box unchecked.
            Case 2
            Case 4
        End Select

        ' The short side is shown as three quarters of the long side, e.g. 1800 gives 1350 and 300
        ' gives 225.
        L短辺.Text = "×" & CStr(NU長辺.Value * 3 / 4)

        ChA4方.Checked = False
        ChA3見開き.Checked = False

        ' Any stored value other than 3 checks the A4 box.
        Select Case 設定.Default.PDFレイアウト設定
            Case 3
                ChA3見開き.Checked = True
            Case Else
                ChA4方.Checked = True
        End Select

        データ概要.Text = "【アルバムのタイトル】　" & アルバムタイトル & ControlChars.NewLine & "【出力フォルダ（アルバム）数】　" & フォルダ数 & "個" & ControlChars.NewLine & "【写真枚数（全フォルダ分）】　" & 写真枚数 & "枚"

    End Sub

    ''' <summary>
    ''' Storing first and then refreshing makes the clicked box the only checked one in its group.
    ''' </summary>
    Private Sub C頁１_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C頁１.Click
        設定.Default.PDF出力頁数 = 1
        表示更新()

    End Sub

    Private Sub C頁３_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C頁３.Click
        設定.Default.PDF出力頁数 = 3
        表示更新()

    End Sub

    Private Sub C頁５_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C頁５.Click
        設定.Default.PDF出力頁数 = 5
        表示更新()

    End Sub

    Private Sub C頁１００_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C頁１００.Click
        設定.Default.PDF出力頁数 = 100
        表示更新()

    End Sub

    Private Sub C頁１０_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C頁１０.Click
        設定.Default.PDF出力頁数 = 10
        表示更新()

    End Sub

    ''' <summary>
    ''' Bound to Click rather than CheckedChanged, so the Checked assignments inside 表示更新 do not
    ''' fire these handlers again.
    ''' </summary>
    Private Sub C画質１_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C画質１.Click
        設定.Default.PDF画質 = 1
        表示更新()
    End Sub

    Private Sub C画質２_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C画質２.Click
        設定.Default.PDF画質 = 2
        表示更新()
    End Sub

    Private Sub C画質３_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C画質３.Click
        設定.Default.PDF画質 = 3
        表示更新()
    End Sub

    Private Sub C画質４_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C画質４.Click
        設定.Default.PDF画質 = 4
        表示更新()

    End Sub

    Private Sub C画質５_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C画質５.Click
        設定.Default.PDF画質 = 5
        表示更新()

    End Sub

    ''' <summary>
    ''' The layout is stored as 1 here and 3 for the spread option.
    ''' </summary>
    Private Sub ChA4方_CClick(ByVal sender As Object, ByVal e As EventArgs) Handles ChA4方.Click
        設定.Default.PDFレイアウト設定 = 1
        表示更新()
    End Sub

    Private Sub ChA3見開き_CClickd(sender As Object, e As EventArgs) Handles ChA3見開き.Click
        設定.Default.PDFレイアウト設定 = 3
        表示更新()
    End Sub
End Class
