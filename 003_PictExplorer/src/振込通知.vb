''' <summary>
''' A license-request form that checks buyer and payment input, then sends the request to a license
''' server. The constructor fills the blocked-domain list, sets today's date and picks a mode from
''' 指定番号. Radio-button handlers and the constructor route through 支払い方法更新. That method sets the
''' checked button, プラ決済方法, the default date and every label for the chosen method. コマンド送信ボタンクリック
''' then validates the fields in a fixed order and builds a message with 入力情報_フル. It writes a
''' desktop file, POSTs URL-encoded Shift_JIS form data to the server and closes the form. Controls
''' are disabled while the request runs and re-enabled if it fails.
''' </summary>
Class 振込通知
    ''' <summary>
    ''' Holds the display text of the chosen payment method. It stays empty until 支払い方法更新 runs with
    ''' a number from 1 to 8. Submission refuses an empty value, and the text is sent as
    ''' PaymentMethod and written into 入力情報_フル.
    ''' </summary>
    Dim プラ決済方法 As String = ""
    ''' <summary>
    ''' Replaces the list with a new one instead of adding to it, so calling this again never leaves
    ''' duplicate entries.
    ''' </summary>
    Public Sub コマンドNGリスト更新()
        NGアドレスリスト = New List(Of String)
        NGアドレスリスト.Add("corpmail.example")
        NGアドレスリスト.Add("icloud.com")
        NGアドレスリスト.Add("mail.utility-co.example")
        NGアドレスリスト.Add("builder-co.example")
    End Sub

    ''' <summary>
    ''' Scans NGアドレスリスト in order and returns True at the first entry for which 判定_指定文字列を含む2018(アドレス,
    ''' entry) is True. With an empty list or no match it returns False.
    ''' </summary>
    Public Function 判定NGです(ByVal アドレス As String) As Boolean
        For Each v In NGアドレスリスト
            If 判定_指定文字列を含む2018(アドレス, v) = True Then
                Return True
            End If
        Next
        Return False
    End Function
#Region "初期化処理"
    ''' <summary>
    ''' The field initializer runs before the constructor body, and コマンドNGリスト更新 then replaces this
    ''' list with the filled one.
    ''' </summary>
    Dim NGアドレスリスト As New List(Of String) ' ライセンスキーが届きにくいアドレス一覧
    Sub New(ByVal 指定番号 As Integer)
        ' この呼び出しはデザイナで必要です。
        InitializeComponent()
        コマンドNGリスト更新()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        '年月日を#########################################################################テキストボックスに入れ込む。2023.09.28

        Dim d As Date = Date.Now
        ' Starting values only: 支払い方法更新 overwrites all three boxes whenever a method is chosen.
        tx7年.Text = d.Year
        tx8月.Text = d.Month
        tx9日.Text = d.Day

        ' Mode 1 lets the user pick a method, mode 2 locks method 6 and mode 3 locks method 8. Any
        ' other number matches no case, so the controls keep their designer state.
        Select Case 指定番号
            ' R6 and R8 are disabled here, so in this mode only methods 1–5 and 7 can be chosen.
            ' The payment fields and check area stay hidden until a MouseDown handler calls
            ' 支払い方法更新, which makes them visible.
            Case 1
                R6ベク.Enabled = False
                R8固定.Enabled = False
                G支払い方法.Enabled = True
                Fチェック.Visible = False
                G支払い欄.Visible = False
            ' Method 6 is applied before the group is disabled, so the user cannot switch away
            ' from it.
            Case 2
                支払い方法更新(6)
                G支払い方法.Enabled = False
                Fチェック.Visible = True
                G支払い欄.Visible = True
            ' Same as mode 2, but fixed to method 8.
            Case 3
                支払い方法更新(8)
                G支払い方法.Enabled = False
                Fチェック.Visible = True
                G支払い欄.Visible = True
        End Select
    End Sub
#End Region

#Region "決済方法の選択"
    ''' <summary>
    ''' These handlers use MouseDown, not CheckedChanged, because 支払い方法更新 sets Checked itself;
    ''' reacting to CheckedChanged would re-enter it.
    ''' </summary>
    Private Sub R1_MouseDown(sender As Object, e As MouseEventArgs) Handles R1銀行.MouseDown
        支払い方法更新(1)
    End Sub

    Private Sub R2_MouseDown(sender As Object, e As MouseEventArgs) Handles R2ペイ.MouseDown
        支払い方法更新(2)
    End Sub
    Private Sub R3_MouseDown(sender As Object, e As MouseEventArgs) Handles R3アマ.MouseDown
        支払い方法更新(3)
    End Sub
    Private Sub R4楽_MouseDown(sender As Object, e As MouseEventArgs) Handles R4楽天.MouseDown
        支払い方法更新(4)
    End Sub
    Private Sub R5ヤフ_MouseDown(sender As Object, e As MouseEventArgs) Handles R5ヤフ.MouseDown
        支払い方法更新(5)
    End Sub
    Private Sub R7ほか_MouseDown(sender As Object, e As MouseEventArgs) Handles R7ほか.MouseDown
        支払い方法更新(7)
    End Sub
#End Region

    ''' <summary>
    ''' Copies the user's details into the payer fields. The name is copied only if it is filled in.
    ''' </summary>
    Private Sub CheckBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles C同人.MouseDown
        If tx1使用ネーム.Text <> "" Then
            tx4ペイネーム.Text = tx1使用ネーム.Text
        Else
            MsgBox("先に「使う人」の情報を入力してください")
        End If

        ' The email is copied into both payer boxes only when the two user email boxes hold equal
        ' text, so a mistyped pair never reaches the payer fields.
        If tx2使用メール.Text = Tx3使用メール確認.Text Then
            txペイメール.Text = tx2使用メール.Text
            Txペイメール確認.Text = tx2使用メール.Text
        Else
            MsgBox("先に使う人のメールを正しく入力してください")
        End If
    End Sub
#Region "決済方法選択後の欄修正"
    ''' <summary>
    ''' Every radio button is cleared first, so exactly one is checked after a call with 1–8. With
    ''' any other number all stay unchecked and プラ決済方法 keeps its previous value.
    ''' </summary>
    Sub 支払い方法更新(ByVal 指定番号 As Integer)
        R1銀行.Checked = False
        R2ペイ.Checked = False
        R3アマ.Checked = False
        R4楽天.Checked = False
        R5ヤフ.Checked = False
        R6ベク.Checked = False
        R7ほか.Checked = False
        R8固定.Checked = False
        Select Case 指定番号
            ' Methods 6 and 8 default to today. The others get 2000/1/1, so an untouched date ends
            ' up thousands of days old and triggers the age warning in コマンド送信ボタンクリック (dif > 200).
            Case 6, 8
                Dim d As Date = Date.Now
                tx7年.Value = d.ToString("yyyy")
                tx8月.Value = d.ToString("MM")
                tx9日.Value = d.ToString("dd")
            Case Else
                tx7年.Value = 2000
                tx8月.Value = 1
                tx9日.Value = 1
        End Select
        ' Showing these here is what reveals the payment area in mode 1.
        G支払い欄.Visible = True
        Fチェック.Visible = True

        Select Case 指定番号
            Case 1
                R1銀行.Checked = True
                プラ決済方法 = "銀行振込"
            Case 2
                R2ペイ.Checked = True
                プラ決済方法 = "ペイパル決済"
            Case 3
                R3アマ.Checked = True
                プラ決済方法 = "Amazon購入"
            Case 4
                R4楽天.Checked = True
                プラ決済方法 = "楽天市場購入"
            Case 5
                R5ヤフ.Checked = True
                プラ決済方法 = "yahooショッピング購入"
            Case 6
                R6ベク.Checked = True
                プラ決済方法 = "ベクターシェアレジ購入"
            Case 7
                R7ほか.Checked = True
                プラ決済方法 = "その他の決済方法"
            Case 8
                R8固定.Checked = True
                プラ決済方法 = "PC固有の情報発行"
        End Select

        ' The following Select blocks only change captions and hints for the chosen method; 1 is
        ' the bank-transfer wording and 6/8 are the no-payment-yet wording.
        Select Case 指定番号
            Case 1
                Lタイトル1購入者.Text = "１．お振込名（記入例　1234-5678ヤマダタロウ）"
            Case 2
                Lタイトル1購入者.Text = "１．購入者のお名前"
            Case 3
                Lタイトル1購入者.Text = "１．購入者のお名前"
            Case 4
                Lタイトル1購入者.Text = "１．購入者のお名前"
            Case 5
                Lタイトル1購入者.Text = "１．購入者のお名前"
            Case 6
                Lタイトル1購入者.Text = "１．購入者のお名前"
            Case 7
                Lタイトル1購入者.Text = "１．購入者のお名前"
            Case 8
                Lタイトル1購入者.Text = "１．購入者のお名前"
        End Select
        Select Case 指定番号
            Case 1
                Lタイトル2購入メルアド.Text = "２．振込決済IDを受け取ったメールアドレス"
            Case 2
                Lタイトル2購入メルアド.Text = "２．購入者のメールアドレス"
            Case 3
                Lタイトル2購入メルアド.Text = "２．購入者のメールアドレス"
            Case 4
                Lタイトル2購入メルアド.Text = "２．購入者のメールアドレス"
            Case 5
                Lタイトル2購入メルアド.Text = "２．購入者のメールアドレス"
            Case 6
                Lタイトル2購入メルアド.Text = "２．購入者のメールアドレス"
            Case 7
                Lタイトル2購入メルアド.Text = "２．購入者のメールアドレス"
            Case 8
                Lタイトル2購入メルアド.Text = "２．購入者のメールアドレス"
        End Select
        Select Case 指定番号
            Case 1
                Lタイトル3決済番号.Text = "３．振込決済ID(記入例　1234-1234)"
            Case 2
                Lタイトル3決済番号.Text = "３．「取引ID」または「領収証番号」"
            Case 3
                Lタイトル3決済番号.Text = "３．amazonの注文番号"
            Case 4
                Lタイトル3決済番号.Text = "３．楽天市場の注文番号"
            Case 5
                Lタイトル3決済番号.Text = "３．YAHOOショッピングの注文番号"
            Case 6
                Lタイトル3決済番号.Text = "３．ベクターの場合、この欄は入力不要"
            Case 7
                Lタイトル3決済番号.Text = "３．決済ID，注文番号など"
            Case 8
                Lタイトル3決済番号.Text = "３．決済を特定する注文番号など"
        End Select
        Select Case 指定番号
            Case 1
                Lタイトル4支払い金額.Text = "４．お振込金額"
            Case 2
                Lタイトル4支払い金額.Text = "４．PAYPALでの決済金額"
            Case 3
                Lタイトル4支払い金額.Text = "４．お支払いの合計金額"
            Case 4
                Lタイトル4支払い金額.Text = "４．お支払いの合計金額"
            Case 5
                Lタイトル4支払い金額.Text = "４．お支払いの合計金額"
            Case 6
                Lタイトル4支払い金額.Text = "４．お支払い予定金額"
            Case 7
                Lタイトル4支払い金額.Text = "４．お支払いの合計金額"
            Case 8
                Lタイトル4支払い金額.Text = "４．お支払いの合計金額"
        End Select
        Select Case 指定番号
            Case 1
                Lタイトル5購入日.Text = "銀行へのお振込日"
            Case 2
                Lタイトル5購入日.Text = "PAYPALでの決済日"
            Case 3
                Lタイトル5購入日.Text = "amazonでの注文日"
            Case 4
                Lタイトル5購入日.Text = "楽天市場での注文日"
            Case 5
                Lタイトル5購入日.Text = "YAHOOショッピングでの注文日"
            Case 6
                Lタイトル5購入日.Text = "今日の日付"
            Case 7
                Lタイトル5購入日.Text = "ご購入日（お支払い日）"
            Case 8
                Lタイトル5購入日.Text = "ご購入日（お支払い日）"
        End Select
        Select Case 指定番号
            Case 1
                L注意タイトル.Text = "このパソコン専用のライセンスキーの発行を申し込みます。"
            Case 2
                L注意タイトル.Text = "このパソコン専用のライセンスキーの発行を申し込みます。"
            Case 3
                L注意タイトル.Text = "このパソコン専用のライセンスキーの発行を申し込みます。"
            Case 4
                L注意タイトル.Text = "このパソコン専用のライセンスキーの発行を申し込みます。"
            Case 5
                L注意タイトル.Text = "このパソコン専用のライセンスキーの発行を申し込みます。"
            Case 6
                L注意タイトル.Text = "ライセンス発行に必要な「このパソコン固有の情報」を作成します"
            Case 7
                L注意タイトル.Text = "このパソコン専用のライセンスキーの発行を申し込みます。"
            Case 8
                L注意タイトル.Text = "ライセンス発行に必要な「このパソコン固有の情報」を作成します"
        End Select
        Select Case 指定番号
            Case 1
                L注意決済日.Text = "購入日は重要ですので、必ず正しい日付を記入してください"
            Case 2
                L注意決済日.Text = "購入日は重要ですので、必ず正しい日付を記入してください"
            Case 3
                L注意決済日.Text = "購入日は重要ですので、必ず正しい日付を記入してください"
            Case 4
                L注意決済日.Text = "購入日は重要ですので、必ず正しい日付を記入してください"
            Case 5
                L注意決済日.Text = "購入日は重要ですので、必ず正しい日付を記入してください"
            Case 6
                L注意決済日.Text = "この日付は変更しないでください"
            Case 7
                L注意決済日.Text = "購入日は重要ですので、必ず正しい日付を記入してください"
            Case 8
                L注意決済日.Text = "購入日は重要ですので、必ず正しい日付を記入してください"
        End Select
        ' Each hint shows the ID layout that the submit method later checks by splitting on
        ' hyphens.
        Select Case 指定番号
            Case 1
                L注意注文番号.Text = "※ 記入例「1234-1234」　"
            Case 2
                L注意注文番号.Text = "※ 記入例　取引ID「12J1234567890123J」" & vbCrLf & "領収証番号「1234-1234-1234」"
            Case 3
                L注意注文番号.Text = "※ 記入例「123-1234567-1234567」"
            Case 4
                L注意注文番号.Text = "※ 記入例「123456-12345678-12345678」"
            Case 5
                L注意注文番号.Text = "※ 記入例「yourshop1-12345678」"
            Case 6
                L注意注文番号.Text = "※ この欄には記入しないでください"
                ' Method 6 fills the ID box with a non-empty placeholder so the empty-ID check in
                ' コマンド送信ボタンクリック passes without user input.
                txペイ番号.Text = "NODATA"
            Case 7
                L注意注文番号.Text = "※ 記入例「注文番号123456-12345678」" & vbCrLf & "領収証番号「1234-1234-1234」など"
            Case 8
                L注意注文番号.Text = "※ 記入例「注文番号123456-12345678」" & vbCrLf & "領収証番号「1234-1234-1234」など"
        End Select
        Select Case 指定番号
            Case 1
                L注意金額.Text = "※ お振込の合計金額をご記入ください（振込手数料は除く）"
            Case 2
                L注意金額.Text = "※ 今回のお支払いの合計金額をご記入ください"
            Case 3
                L注意金額.Text = "※ 今回のamazonの注文番号の支払い総額を記入"
            Case 4
                L注意金額.Text = "※ 今回の楽天市場の注文番号の支払い総額を記入"
            Case 5
                L注意金額.Text = "※ 今回のYAHOOの注文番号の支払い総額を記入"
            Case 6
                ' No amount hint for method 6; that method skips the date-age check and reports
                ' the payment as unpaid.
                L注意金額.Text = ""
            Case 7
                L注意金額.Text = "※ 今回のお支払いの合計金額をご記入ください"
            Case 8
                L注意金額.Text = "※ 今回のお支払いの合計金額をご記入ください"
        End Select
        ' Methods 6 and 8 produce a machine-information text file instead of opening a request
        ' form, so the button caption differs.
        Select Case 指定番号
            Case 1
                送信ボタン.Text = "ライセンスキー発行を申し込む"
            Case 2
                送信ボタン.Text = "ライセンスキー発行を申し込む"
            Case 3
                送信ボタン.Text = "ライセンスキー発行を申し込む"
            Case 4
                送信ボタン.Text = "ライセンスキー発行を申し込む"
            Case 5
                送信ボタン.Text = "ライセンスキー発行を申し込む"
            Case 6
                送信ボタン.Text = "「このパソコン固有の情報」を作成"
            Case 7
                送信ボタン.Text = "ライセンスキー発行を申し込む"
            Case 8
                送信ボタン.Text = "「このパソコン固有の情報」を作成"
        End Select
    End Sub
#End Region
#Region "入力項目チェック"
    ''' <summary>
    ''' Each check below ends the method with Exit Sub on the first failure, so later checks assume
    ''' the earlier ones passed. Field text is normalized in place before it is validated, so the
    ''' sent values match what the user sees.
    ''' </summary>
    Sub コマンド送信ボタンクリック()
        ' Passed to LC.setLc together with the filled PcExp.
        Const 処理番号 As Integer = 2
        Dim 発行中 As String = "工事写真エクスプローラ"
        Dim プロダクト名 As String = "PXP"
        ' Lowest accepted amount; tx6金額 below this value is rejected further down.
        Dim 金額 As Integer = 2900

        ' Both names carry 今の日時() so repeated requests do not overwrite each other. Only one of
        ' the two is written: the .txt for R6/R8, the .htm otherwise.
        Dim ファイル名 As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "「" & 発行中 & "のライセンス請求フォーム」" & 今の日時() & "【送信後削除する】" & ".htm")
        Dim ファイル名2 As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "「" & 発行中 & "のパソコン固有の情報」" & 今の日時() & "【ライセンスキー登録後削除する】" & ".txt")

        ' Empty-or-not test on the raw text; the space stripping happens afterwards.
        If tx1使用ネーム.Text <> "" And tx2使用メール.Text <> "" And Tx3使用メール確認.Text <> "" Then
        Else
            MsgBox("ユーザー情報に未入力の欄があります。")
            Exit Sub
        End If
        tx1使用ネーム.Text = tx1使用ネーム.Text.Replace("　", "")
        tx1使用ネーム.Text = tx1使用ネーム.Text.Replace(" ", "")
        tx1使用ネーム.Text = tx1使用ネーム.Text.Trim

        tx2使用メール.Text = tx2使用メール.Text.Replace("　", "")
        tx2使用メール.Text = tx2使用メール.Text.Replace(" ", "")
        tx2使用メール.Text = tx2使用メール.Text.Trim

        ' Rejects the address when 判定半角英数です returns False, before any format check.
        If 判定半角英数です(tx2使用メール.Text) = False Then
            MsgBox("使用者のメールアドレスの入力値が英数半角ではありません")
            Exit Sub
        End If

        Tx3使用メール確認.Text = Tx3使用メール確認.Text.Replace("　", "")
        Tx3使用メール確認.Text = Tx3使用メール確認.Text.Replace(" ", "")
        Tx3使用メール確認.Text = Tx3使用メール確認.Text.Trim
        If 判定半角英数です(Tx3使用メール確認.Text) = False Then
            MsgBox("使用者のメールアドレス（確認欄）の入力値が英数半角ではありません")
            Exit Sub
        End If

        ' The alternate receiving address is optional; it is normalized and checked only when
        ' something was entered.
        If Tx4受信可能アドレス.Text <> "" Then
            Tx4受信可能アドレス.Text = Tx4受信可能アドレス.Text.Replace("　", "")
            Tx4受信可能アドレス.Text = Tx4受信可能アドレス.Text.Replace(" ", "")
            Tx4受信可能アドレス.Text = Tx4受信可能アドレス.Text.Trim
            If 判定半角英数です(Tx4受信可能アドレス.Text) = False Then
                MsgBox("受信可能なメールアドレスの入力値が英数半角ではありません")
                Exit Sub
            End If
        End If
        If Tx5受信可能アドレス確認.Text <> "" Then
            Tx5受信可能アドレス確認.Text = Tx5受信可能アドレス確認.Text.Replace("　", "")
            Tx5受信可能アドレス確認.Text = Tx5受信可能アドレス確認.Text.Replace(" ", "")
            Tx5受信可能アドレス確認.Text = Tx5受信可能アドレス確認.Text.Trim
            If 判定半角英数です(Tx5受信可能アドレス確認.Text) = False Then
                MsgBox("受信可能なメールアドレス（確認用）の入力値が英数半角ではありません")
                Exit Sub
            End If
        End If

        ' The payer name is normalized but not width-checked; emptiness is tested with the other
        ' payment fields later.
        tx4ペイネーム.Text = tx4ペイネーム.Text.Replace("　", "")
        tx4ペイネーム.Text = tx4ペイネーム.Text.Replace(" ", "")
        tx4ペイネーム.Text = tx4ペイネーム.Text.Trim

        tx6金額.Text = tx6金額.Text.Replace("　", "")
        tx6金額.Text = tx6金額.Text.Replace(" ", "")
        tx6金額.Text = tx6金額.Text.Trim
        ' Only 判定半角英数です guards this field; the numeric conversion comes later with CInt.
        If 判定半角英数です(tx6金額.Text) = False Then
            MsgBox("金額欄の入力値が半角数字ではありません" & vbCrLf & "半角数字で入力してください")
            Exit Sub
        End If
        '########################################################################################入力されていない欄がないかを調べる。2023.09.24

        If System.Text.RegularExpressions.Regex.IsMatch(tx2使用メール.Text, "\b[-\w.]+@[-\w.]+\.[-\w]+\b") Then
            If 判定_正しいメールアドレスです(tx2使用メール.Text) Then
            Else
                MsgBox("使用者のメールアドレスが不正です。" & vbCrLf &
                       "入力内容をご確認ください。")
                Exit Sub
            End If
        Else
            MsgBox("使用者のメールアドレスが不正です。" & vbCrLf &
                       "入力内容をご確認ください。")
            Exit Sub
        End If

        ' The confirmation box goes through the same two-stage check as the main address.
        If System.Text.RegularExpressions.Regex.IsMatch(Tx3使用メール確認.Text,
 "\b[-\w.]+@[-\w.]+\.[-\w]+\b") Then
            If 判定_正しいメールアドレスです(Tx3使用メール確認.Text) Then
            Else
                MsgBox("使用者のメールアドレス（確認用）が不正です。" & vbCrLf &
                       "入力内容をご確認ください。")
                Exit Sub
            End If
        Else
            MsgBox("使用者のメールアドレス（確認用）が不正です。" & vbCrLf &
                       "入力内容をご確認ください。")
            Exit Sub
        End If

        ' Checked only when entered, matching the optional normalization above.
        If Tx4受信可能アドレス.Text <> "" Then
            If System.Text.RegularExpressions.Regex.IsMatch(Tx4受信可能アドレス.Text, "\b[-\w.]+@[-\w.]+\.[-\w]+\b") Then

                If 判定_正しいメールアドレスです(Tx4受信可能アドレス.Text) Then
                Else
                    MsgBox("受信可能なメールアドレスが不正です。" & vbCrLf &
                       "入力内容をご確認ください。")
                    Exit Sub
                End If
            Else
                MsgBox("受信可能なメールアドレスが不正です。" & vbCrLf &
                       "入力内容をご確認ください。")
                Exit Sub

            End If
        End If

        If Tx5受信可能アドレス確認.Text <> "" Then
            If System.Text.RegularExpressions.Regex.IsMatch(Tx5受信可能アドレス確認.Text, "\b[-\w.]+@[-\w.]+\.[-\w]+\b") Then

                If 判定_正しいメールアドレスです(Tx5受信可能アドレス確認.Text) Then
                Else
                    MsgBox("受信可能なメールアドレス（確認用）が不正です。" & vbCrLf &
                       "入力内容をご確認ください。")
                    Exit Sub
                End If
            Else
                MsgBox("受信可能なメールアドレス（確認用）が不正です。" & vbCrLf &
                       "入力内容をご確認ください。")
                Exit Sub
            End If
        End If


        ' The purchaser address is required for every method, including 6 and 8.
        If System.Text.RegularExpressions.Regex.IsMatch(txペイメール.Text, "\b[-\w.]+@[-\w.]+\.[-\w]+\b") Then

            If 判定_正しいメールアドレスです(txペイメール.Text) Then
            Else
                MsgBox("購入者のメールアドレスが不正です。" & vbCrLf &
                       "入力内容をご確認ください。")
                Exit Sub
            End If
        Else
            MsgBox("購入者のメールアドレスが不正です。" & vbCrLf &
                       "入力内容をご確認ください。")
            Exit Sub
        End If

        If System.Text.RegularExpressions.Regex.IsMatch(Txペイメール確認.Text, "\b[-\w.]+@[-\w.]+\.[-\w]+\b") Then

            If 判定_正しいメールアドレスです(Txペイメール確認.Text) Then
            Else
                MsgBox("購入者のメールアドレス（確認用）が不正です。" & vbCrLf &
                       "入力内容をご確認ください。")
                Exit Sub
            End If
        Else
            MsgBox("購入者のメールアドレス（確認用）が不正です。" & vbCrLf &
                       "入力内容をご確認ください。")
            Exit Sub
        End If

        ' Both values were normalized above, so spaces typed in only one of the boxes do not cause
        ' a mismatch.
        If 判定_同じ文字列2018(tx2使用メール.Text, Tx3使用メール確認.Text) = False Then
            MsgBox("メールアドレスとメールアドレス（確認用）が同じではありません。" & vbCrLf &
                       "入力内容をご確認ください。")
            Exit Sub
        End If
        ' tx7年 is the only date part tested for emptiness here.
        If tx1使用ネーム.Text <> "" And tx2使用メール.Text <> "" And Tx3使用メール確認.Text <> "" And
            tx4ペイネーム.Text <> "" And プラ決済方法 <> "" And tx6金額.Text <> "" And tx7年.Text <> "" Then
        Else
            MsgBox("お支払情報に未入力のテキストがあります。" & vbCrLf & "所定の文字を全て記入後、お申し込みください")
            Exit Sub
        End If

        ' The same six boxes that gate 送信ボタン.Enabled are tested again, so this method holds the
        ' rule even when it is called directly.
        If CH1.Checked = True And CH2.Checked = True And CH5.Checked = True And CH6.Checked = True And CH7.Checked = True And CH9.Checked = True Then

        Else
            MsgBox("確認事項でチェックされていない項目があります。" & vbCrLf & "所定の項目を全て確認、ご了承の上お申し込みください。")
            Exit Sub
        End If

        ' The pair is compared only when the confirmation box is filled.
        If Tx5受信可能アドレス確認.Text <> "" Then

            If 判定_同じ文字列2018(Tx4受信可能アドレス.Text, Tx5受信可能アドレス確認.Text) = False Then
                MsgBox("受信可能なメールアドレスと受信可能なメールアドレス（確認用）が同じではありません。" & vbCrLf &
                       "入力内容をご確認ください。")
                Exit Sub
            End If
        End If


        ' If the user's address matches the blocked list, an alternate receiving address becomes
        ' mandatory.
        If 判定NGです(tx2使用メール.Text) Then
            If Tx4受信可能アドレス.Text = "" Then
                MsgBox("お使いのメールアドレスではライセンスキーを受信できない可能性があります。" & vbCrLf &
                       "受信できるサブメールアドレスを入力してください。")
                Exit Sub
            End If
        End If

        ' The alternate address itself must not match the blocked list.
        If Tx4受信可能アドレス.Text <> "" Then
            If 判定NGです(Tx4受信可能アドレス.Text) Then
                MsgBox(Tx4受信可能アドレス.Text & vbCrLf & "は、受信可能なメールアドレス　にはご利用できません。")
                Exit Sub
            End If
        End If

        ' Only when C同人 is unchecked: equal user and payer names raise a Yes/No prompt, and No
        ' stops so the user can enter the real user name.
        If C同人.Checked = False Then
            If tx1使用ネーム.Text = tx4ペイネーム.Text Then
                If MsgBox("ご利用者のお名前とお支払い者のお名前が同じですが" & vbCrLf &
                       "実際にソフトをご利用になられる方が「" & tx1使用ネーム.Text & "様」でよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    MsgBox("実際にご利用者されるお名前をご記入ください。")
                    Exit Sub
                End If
            End If
        End If
        ' txペイ番号 must be non-empty at this point; for method 6 it holds the placeholder set by
        ' 支払い方法更新.
        If txペイメール.Text = " " Or txペイ番号.Text = "" Then
            MsgBox("お支払情報に空白があります。" & vbCrLf &
                    "不備のある申請は処理されませんので。" & vbCrLf & "入力内容をよくご確認ください")
            Exit Sub
        End If


        ' Normalized after the emptiness test, so an ID made only of spaces becomes empty here.
        txペイ番号.Text = txペイ番号.Text.Replace("　", "")
        txペイ番号.Text = txペイ番号.Text.Replace(" ", "")
        txペイ番号.Text = txペイ番号.Text.Trim


        ' Every branch ends at Exit Sub. For R6 the ID box is cleared so the user can simply run
        ' the submission again.
        If 判定半角英数です(txペイ番号.Text) = False Then
            Select Case True
                Case R1銀行.Checked
                    MsgBox("振込決済IDに全角文字が混じっています、半角で入力してください")
                Case R2ペイ.Checked
                    MsgBox("取引番号または領収証番号に全角文字が混じっています、半角で入力してください")
                Case R6ベク.Checked
                    txペイ番号.Text = ""
                    MsgBox("エラーを修正しました、再度実行してください")
                Case R7ほか.Checked, R8固定.Checked

                Case Else
                    MsgBox("注文番号に全角文字が混じっています、半角で入力してください")
            End Select
            Exit Sub
        End If
        '#################################################################################################銀行振込、楽天、ヤフーに対応2024.02.12
        Dim 決済番号 As String = txペイ番号.Text
        ' A missing hyphen stops R1 and methods 3–5 (Case Else); R2, R6, R7 and R8 continue
        ' without one.
        If 判定_指定文字列を含む2018(決済番号, "-") = False Then
            Select Case True
                Case R1銀行.Checked
                    MsgBox("振込決済IDにハイフン「-」がありません、" & vbCrLf & "ハイフン「-」で数値を区切ってください")
                    Exit Sub
                Case R2ペイ.Checked

                Case R6ベク.Checked
                Case R7ほか.Checked, R8固定.Checked
                Case Else
                    MsgBox("注文番号にハイフン「-」がありません、" & vbCrLf & "数値文字列をハイフン「-」で区切ってください")
                    Exit Sub
            End Select
        End If

        Dim A() As String, i As Integer
        ' Splitting "1234-5678" gives {"1234","5678"}, so A.Length equals the hyphen count plus
        ' one. The part count is checked first because the length checks below index A(1) and
        ' A(2).
        A = 決済番号.Split("-"c)
        ' Expected part counts: R1 and R5 need 2, R3 and R4 need 3; the other methods accept any
        ' count.
        Select Case True
            Case R1銀行.Checked
                If A.Length <> 2 Then
                    MsgBox("振込決済IDのハイフン「-」の数がおかしいです")
                    MsgBox("「1234-1234」の形式で振込決済IDを記入してください")
                    Exit Sub
                End If
            Case R3アマ.Checked
                If A.Length <> 3 Then
                    MsgBox("注文番号のハイフン「-」の数がおかしいです" & vbCrLf & "「123-4567890-1234567」の形式で注文番号を記載してください")
                    Exit Sub
                End If
            Case R4楽天.Checked
                If A.Length <> 3 Then
                    MsgBox("注文番号のハイフン「-」の数がおかしいです" & vbCrLf & "「123456-12345678-12345678」の形式で注文番号を記載してください")
                    Exit Sub
                End If
            Case R5ヤフ.Checked
                If A.Length <> 2 Then
                    MsgBox("注文番号のハイフン「-」の数がおかしいです" & vbCrLf & "「yourshop1-12345678」の形式で注文番号を記載してください")
                    Exit Sub
                End If
            Case R2ペイ.Checked

            Case R6ベク.Checked

            Case R7ほか.Checked, R8固定.Checked

            Case Else

        End Select


        ' Per-part lengths: R1 needs 4-4, R3 3-7-7, R4 6-8-8 and R5 9-8. For example
        ' "123-4567890-1234567" passes R3, while "123-456789-1234567" fails on A(1).
        Select Case True
            Case R1銀行.Checked
                If A(0).Length <> 4 Or A(1).Length <> 4 Then
                    MsgBox("振込決済IDの文字数が違います" & vbCrLf & "「1234-1234」の形式で振込決済IDを記入してください")
                    Exit Sub
                End If
            Case R3アマ.Checked
                If A(0).Length <> 3 Or A(1).Length <> 7 Or A(2).Length <> 7 Then
                    MsgBox("注文番号の文字数が違います" & vbCrLf & "「123-4567890-1234567」の形式で注文番号を記載してください")
                    Exit Sub
                End If
            Case R4楽天.Checked
                If A(0).Length <> 6 Or A(1).Length <> 8 Or A(2).Length <> 8 Then
                    MsgBox("注文番号の文字数が違います" & vbCrLf & "「123456-12345678-12345678」の形式で注文番号を記載してください")
                    Exit Sub
                End If
            Case R5ヤフ.Checked
                If A(0).Length <> 9 Or A(1).Length <> 8 Then
                    MsgBox("注文番号の文字数が違います" & vbCrLf & "「yourshop1-12345678」の形式で注文番号を記載してください")
                    Exit Sub
                End If
            Case R2ペイ.Checked

            Case R6ベク.Checked

            Case R7ほか.Checked, R8固定.Checked

            Case Else

        End Select


        ' With 金額 = 2900, an entry of 2900 passes and 2899 is rejected.
        i = CInt(tx6金額.Text)
        If i < 金額 Then
            MsgBox("金額が不正です、" & vbCrLf & "別のソフトの購入ではないですか？")
            Exit Sub
        End If
        Dim 減額申請 As String = ""
        ' Collected before the Try block and appended to the message below.
        Dim パコン情報 As String = DsoModel.PCDATA()
        ' Method 6 carries today's date as a planned payment date, so the age check applies only
        ' to the other methods.
        If R6ベク.Checked = False Then
            Dim x As Integer = tx7年.Text
            Dim y As Integer = tx8月.Text
            Dim z As Integer = tx9日.Text
            Dim 日付 As New Date(x, y, z)
            Dim dif As Integer = DateDiff(DateInterval.Day, 日付, Today)
            ' The threshold counts days from the entered date to Today. A date 201 days back
            ' triggers the warnings, 200 days back does not.
            If dif > 200 Then
                MsgBox("お支払日から半年以上経過しているようです。" & vbCrLf &
                    "ライセンスキーの申請には確認が必要です。" & vbCrLf & vbCrLf &
                    "●ライセンスキー紛失の場合、ライセンスキーは再発行できません。" & vbCrLf &
                    "●ご利用のパソコンが変わった場合、新しいライセンスキーのご購入が必要です。"
             )
                MsgBox("●ライセンスキーご購入済みで、ライセンスキーが未発行だった場合は、" & vbCrLf &
                                  "決済情報の特定に必要ですので「正しい決済情報」を確認の上、申請してください")

                ' Yes ends the submission; No continues with the entered date.
                If MsgBox("日付が間違っている場合は修正してください。" & vbCrLf &
                    "いったんライセンスキーの発行を中断しますか?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Exit Sub
                End If
            End If
        End If

        MsgBox("インターネットからライセンス発行に必要な情報を取得します" & vbCrLf &
                "少し時間がかかる場合がありますが、しばらくそのままでお待ちください")

        ' From here all controls are disabled; both Catch blocks call 有効化 so a failure leaves the
        ' form usable again.
        Try
            無効化()
            ' Lets the form repaint its disabled state between the synchronous steps.
            Application.DoEvents()
            Dim PE As New DsoModel.PcExp
            ' PE is filled by setPcExp before it is handed to setLc; LC.C7 is then sent as the KEY
            ' field.
            PE.setPcExp()
            Application.DoEvents()
            Dim LC As New DsoModel.Lc
            LC.setLc(PE, 処理番号)
            Application.DoEvents()
            Dim aHIKI As String = LC.C7
            Application.DoEvents()
            ' The inquiry ID is プロダクト名, a yyyy-MM-dd-HH-mm-ss timestamp, a hyphen and the user
            ' name. It is used as subject and SID and shown in the message.
            Dim LacID As String = プロダクト名 & DateTime.Now.ToString("yyyy-MM-dd-HH-mm-ss") & "-" & tx1使用ネーム.Text
            LacID = LacID.Replace(" ", "-")
            LacID = LacID.Replace(": ", "-")
            LacID = LacID.Replace("/", "-")

            ' The same text goes into the HTML form's textarea and, for R6/R8, into the text file.
            Dim msg As String = "【お問い合わせ用ID】" & LacID & vbCrLf _
                & vbCrLf & "【入力情報】" & vbCrLf _
                & 入力情報_フル() & vbCrLf _
                & vbCrLf & "【使用するコンピュータ】" & vbCrLf _
                & パコン情報
            Dim PAYペイメール As String = txペイメール.Text
            Dim 受信可能アドレス As String = Tx4受信可能アドレス.Text
            Dim 使っている人のアドレス As String = tx2使用メール.Text
            Dim カンマセパアドレス As String = 使っている人のアドレス


            ' Builds the MIX list: the user's address first, then the payer and receiving
            ' addresses only when they differ from it. Example: user a@x, payer b@y, receiving b@y
            ' gives both flags True; because payer equals receiving, JyouhouFLAG is reset and the
            ' list is "a@x,b@y".
            Dim PayFLAG As Boolean = False
            Dim JyouhouFLAG As Boolean = False

            If PAYペイメール <> "" Then
                If 使っている人のアドレス <> PAYペイメール Then PayFLAG = True
            End If


            If 受信可能アドレス <> "" Then
                If 使っている人のアドレス <> 受信可能アドレス Then JyouhouFLAG = True
            End If

            If PayFLAG And JyouhouFLAG Then
                If PAYペイメール = 受信可能アドレス Then JyouhouFLAG = False
            End If

            If PayFLAG Then カンマセパアドレス = カンマセパアドレス & "," & PAYペイメール
            If JyouhouFLAG Then カンマセパアドレス = カンマセパアドレス & "," & 受信可能アドレス


            '送信を実行に提案する本文作成
            Dim namae As String = "<HTML><HEAD><TITLE>ライセンス請求</TITLE></HEAD><BODY>" & vbCrLf _
            & "<br>■■■■■■■■■■■■■■■■■■■■■■■■■■■■■" & vbCrLf _
            & "<br>" & 発行中 & "　ライセンス請求フォーム" & vbCrLf _
            & "<br>■■■■■■■■■■■■■■■■■■■■■■■■■■■■■" & vbCrLf _
            & "<br>" & vbCrLf _
            & "<br>下記の情報でよろしければ一番下の<br>「送信する」ボタンを押してライセンスを請求してください。" & vbCrLf _
            & "<br>" & vbCrLf _
            & "<form method=post action='" & 設定.Default.ライセンス請求サーバ & "claim2.cgi'>" & vbCrLf _
            & "<input type=hidden name='location' value='" & 設定.Default.ライセンス請求サーバ & "after.htm'>" & vbCrLf _
            & "<input name='email' type=hidden value='" & 使っている人のアドレス & "' size='50' readonly='true'>" & vbCrLf _
            & "<input SIZE='50' type=hidden name='subject' readonly='true' value='【自動返信】ライセンス申込＿＿＿" & LacID & "'>" & vbCrLf _
            & "ライセンス請求ログ：" & "<br>" & "<TEXTAREA NAME='CONTENTS' ROWS='20' COLS='70' readonly='true'>" & vbCrLf & msg & vbCrLf & "</TEXTAREA>" & "<br><br>" _
            & "<INPUT TYPE='submit' VALUE='------　送信する　------'>" & vbCrLf _
            & "<input type=hidden name='c_copy' value='on'>" & vbCrLf _
            & "<input type=hidden name='no_check' value='on' checked>" & vbCrLf _
            & "<br></FORM>" _
            & "</BODY></HTML>"
            ' R6/R8 get a plain-text copy of msg that is opened right away. Every other method
            ' gets an HTML form that posts to claim2.cgi and is opened only after the server
            ' request succeeds.
            Dim 送信クライアントを実行する案内画面を表示する As String
            If R6ベク.Checked Or R8固定.Checked Then
                送信クライアントを実行する案内画面を表示する = "以下の全文をコピーしてください。" & vbCrLf & vbCrLf & "■■■■■■■■■■■これより下をコピー■■■■■■■■■■■■■" & vbCrLf & vbCrLf &
msg
                ' Writes with code page 932; False in the constructor overwrites any file of that
                ' name.
                Dim FILE2 As New System.IO.StreamWriter(ファイル名2, False, System.Text.Encoding.GetEncoding(932))
                FILE2.Write(送信クライアントを実行する案内画面を表示する)
                FILE2.Close()

                Select Case True
                    Case R6ベク.Checked
                        MsgBox("ライセンスキー発行に必要な情報を開きます。" & vbCrLf &
             "内容を全文コピーして、シェアレジサービスの購入ページに貼り付けしてください"
             )
                    Case R8固定.Checked
                        MsgBox("ライセンスキー発行に必要な情報を開きます。" & vbCrLf &
             "内容を全文コピーして、サンプル工房にメールで送ってください"
             )
                End Select
                標準.デスクトップで開く(ファイル名2)

            Else
                ' Written before the POST, so the file stays on the desktop even if the request
                ' below fails.
                Dim FILE2 As New System.IO.StreamWriter(ファイル名, False, System.Text.Encoding.GetEncoding(932))
                FILE2.Write(namae)
                FILE2.Close()
            End If

            'プレーンテキストのエンコードをシフト-JISに指定する
            Dim sjisEnc As System.Text.Encoding =
                System.Text.Encoding.GetEncoding("shift_jis")
            ' The running assembly's version is sent as VER.
            Dim asm As System.Reflection.Assembly =
                System.Reflection.Assembly.GetExecutingAssembly()
            Dim ver As System.Version = asm.GetName().Version
            Dim version As String = ver.ToString()

            ' The direct POST goes to claim1.cgi, while the HTML form posts to claim2.cgi on the
            ' same server setting.
            Dim URI As String =
                設定.Default.ライセンス請求サーバ & "claim1.cgi"
            Dim postData As String = ""

            'URLエンコードを行って連結
            postData += "subject=" &
                System.Web.HttpUtility.UrlEncode(LacID, sjisEnc)

            postData += "&SID=" &
    System.Web.HttpUtility.UrlEncode(LacID, sjisEnc)

            postData += "&VER=" &
    System.Web.HttpUtility.UrlEncode(version, sjisEnc)

            postData += "&UserName=" &
                 System.Web.HttpUtility.UrlEncode(tx1使用ネーム.Text, sjisEnc)
            postData += "&Payer=" &
                System.Web.HttpUtility.UrlEncode(tx4ペイネーム.Text, sjisEnc)

            postData += "&PaymentMethod=" &
            System.Web.HttpUtility.UrlEncode(プラ決済方法, sjisEnc)

            postData += "&YEN=" & tx6金額.Text
            postData += "&DatePay=" & tx7年.Text & "/" & tx8月.Text & "/" & tx9日.Text


            ' Each method sends its ID and mail under its own field names; R7 and R8 match no case
            ' and send neither pair.
            Select Case True
                Case R1銀行.Checked
                    postData += "&GIID=" & System.Web.HttpUtility.UrlEncode(txペイ番号.Text, sjisEnc)
                    postData += "&GIMAIL=" & System.Web.HttpUtility.UrlEncode(txペイメール.Text, sjisEnc)
                Case R2ペイ.Checked
                    postData += "&PAYPALID=" & System.Web.HttpUtility.UrlEncode(txペイ番号.Text, sjisEnc)
                    postData += "&PAYPALMAIL=" & System.Web.HttpUtility.UrlEncode(txペイメール.Text, sjisEnc)
                Case R3アマ.Checked
                    postData += "&AMAID=" & System.Web.HttpUtility.UrlEncode(txペイ番号.Text, sjisEnc)
                    postData += "&AMAMAIL=" & System.Web.HttpUtility.UrlEncode(txペイメール.Text, sjisEnc)
                Case R4楽天.Checked
                    postData += "&RAKUID=" & System.Web.HttpUtility.UrlEncode(txペイ番号.Text, sjisEnc)
                    postData += "&RAKUMAIL=" & System.Web.HttpUtility.UrlEncode(txペイメール.Text, sjisEnc)
                Case R5ヤフ.Checked
                    postData += "&YAHOOID=" & System.Web.HttpUtility.UrlEncode(txペイ番号.Text, sjisEnc)
                    postData += "&YAHOOMAIL=" & System.Web.HttpUtility.UrlEncode(txペイメール.Text, sjisEnc)
                Case R6ベク.Checked
                    postData += "&VECID=" & System.Web.HttpUtility.UrlEncode(txペイ番号.Text, sjisEnc)
                    postData += "&VECMAIL=" & System.Web.HttpUtility.UrlEncode(txペイメール.Text, sjisEnc)
            End Select
            postData += "&EMAIL=" & tx2使用メール.Text
            postData += "&MIX=" & System.Web.HttpUtility.UrlEncode(カンマセパアドレス, sjisEnc)

            postData += "&TYPE=" &
    System.Web.HttpUtility.UrlEncode("KEY無期限ライセンス", sjisEnc)
            postData += "&KEY=" & aHIKI
            postData += "&no_check=on"


            'ASCII文字に変換する
            Dim byteDatas As Byte() =
                System.Text.Encoding.ASCII.GetBytes(postData)


            'HttpWebRequestの作成
            Dim objRequest As System.Net.HttpWebRequest =
                CType(System.Net.WebRequest.Create(URI),
                      System.Net.HttpWebRequest)

            'メソッドにPOSTを指定
            objRequest.ProtocolVersion = System.Net.HttpVersion.Version10
            ' ContentLength is set to the byte count of the encoded body, and Write below sends
            ' exactly those bytes.
            objRequest.Method = "POST"

            'ContentTypeを"application/x-www-form-urlencoded"にする
            objRequest.ContentType = "application/x-www-form-urlencoded"
            'POST送信するデータの長さを指定
            objRequest.ContentLength = byteDatas.Length

            'データをPOST送信するためのStreamを取得
            Try
                ' ORs TLS 1.2 into the enabled protocols without removing existing ones. It must
                ' run before GetRequestStream opens the connection.
                System.Net.ServicePointManager.SecurityProtocol =
    System.Net.ServicePointManager.SecurityProtocol Or
    System.Net.SecurityProtocolType.Tls12
                Dim reqStream As IO.Stream =
                    objRequest.GetRequestStream()
                '送信するデータを書き込む
                reqStream.Write(byteDatas, 0, byteDatas.Length)
                ' The body stream is closed before GetResponse. GetResponse throws on an error
                ' status, which sends control to the Catch; success is simply reaching the next
                ' line.
                reqStream.Close()
                'サーバの返事（断られたら失敗へ）
                objRequest.GetResponse().Close()

                ' Only methods other than 6 and 8 open the HTML form now, since the R6/R8 text
                ' file was already opened above.
                Select Case True
                    Case R6ベク.Checked
                    Case R8固定.Checked
                    Case Else
                        Dim fname As String = 標準.文字列_拡張子有りファイル名(ファイル名)
                        MsgBox("デスクトップに" & vbCrLf & fname & vbCrLf & "という名称のファイルを出力しました。" & vbCrLf & "今からファイルを開きますので、「------　送信する　------」ボタンを押してください")
                        標準.デスクトップで開く(ファイル名)
                End Select


                Me.Close()
            Catch ex As Exception
                ' This Catch covers the network steps; the outer Catch covers failures from 無効化
                ' through the file writing.
                MsgBox("情報の構成を試みましたが" & vbCrLf & "失敗しました。サーバーとの通信ができません。" & vbCrLf & "繰り返し失敗する場合は、セキュリティ設定の可能性があります。")
                MsgBox("「実行時にセキュリティエラーになる場合」を押してください")
                有効化()
            End Try

        Catch ex As Exception
            MsgBox("情報の構成を試みましたが" & vbCrLf & "失敗しました。サーバーとの通信ができません。" & vbCrLf & "繰り返し失敗する場合は、セキュリティ設定の可能性があります。")
            MsgBox("「実行時にセキュリティエラーになる場合」を押してください")
            有効化()
        End Try
    End Sub
#End Region
#Region "入力項目チェック"
    ''' <summary>
    ''' Builds the readable summary used in msg; its text reflects the fields as normalized by the
    ''' submit method.
    ''' </summary>
    Function 入力情報_フル() As String
        Dim R1 As String = ""
        Dim P1 As String
        Dim Q1 As String
        Dim AA As String
        ' Method 6 reports the payment as not yet made and the date as a planned date ("以降"); the
        ' others report the entered amount and payment date.
        If R6ベク.Checked = True Then
            P1 = "お支払い金額（税込）：未入金" & vbCrLf & "お支払予定日：" & tx7年.Text & "年" & tx8月.Text & "月" & tx9日.Text &
               "日以降" & vbCrLf
            If P1 Is Nothing Then P1 = ""
            If P1 Is Nothing Then P1 = ""
            R1 = P1
        Else
            P1 = "お支払い金額（税込）：" & tx6金額.Text & vbCrLf & "お支払日：" & tx7年.Text & "年" & tx8月.Text & "月" & tx9日.Text &
               "日" & vbCrLf
            If P1 Is Nothing Then P1 = ""
            If P1 Is Nothing Then P1 = ""
            R1 = P1
        End If


        Q1 = ""
        ' Q1 stays empty for R7 and R8, so their summary has a blank line where the ID would be.
        Select Case True
            Case R1銀行.Checked
                Q1 = "決済IDを受領したメール：" & txペイメール.Text & vbCrLf & "振込決済ID：" & txペイ番号.Text
            Case R2ペイ.Checked
                Q1 = "購入者のメール：" & txペイメール.Text & vbCrLf & "取引ID or 領収証番号：" & txペイ番号.Text
            Case R3アマ.Checked
                Q1 = "購入者のメール：" & txペイメール.Text & vbCrLf & "注文番号：" & txペイ番号.Text
            Case R4楽天.Checked
                Q1 = "購入者のメール：" & txペイメール.Text & vbCrLf & "注文番号：" & txペイ番号.Text
            Case R5ヤフ.Checked
                Q1 = "購入者のメール：" & txペイメール.Text & vbCrLf & "注文番号：" & txペイ番号.Text
            Case R6ベク.Checked
                Q1 = "購入者のメール：" & txペイメール.Text & vbCrLf
        End Select

        AA = ""
        AA = "【ライセンス種別】" & vbCrLf & "無期限ライセンス（ご利用のパソコンが壊れるまで）"

        ' The six checkbox captions are listed in the order 1, 2, 7, 9, 6, 5.
        Dim LICENSEJOUHOU As String = "" _
                & vbCrLf & vbCrLf & "【ソフトのご利用者】" _
                & vbCrLf & "ご利用者のお名前：" & tx1使用ネーム.Text _
                & vbCrLf & "ご利用者のメールアドレス：" & tx2使用メール.Text _
                & vbCrLf & "受信可能なサブメールアドレス：" & Tx4受信可能アドレス.Text _
                & vbCrLf & "【お支払い情報】" _
                & vbCrLf & "お支払い者のお名前：" & tx4ペイネーム.Text _
                & vbCrLf & "お支払い方法：" & プラ決済方法 _
                & vbCrLf & Q1 _
                & vbCrLf & AA _
                & vbCrLf & R1 _
                & vbCrLf & "【重要確認事項】" & vbCrLf _
                & "次の事項を全て了承する。" _
                & vbCrLf & "・" & CH1.Text _
                & vbCrLf & "・" & CH2.Text _
                & vbCrLf & "・" & CH7.Text _
                & vbCrLf & "・" & CH9.Text _
                & vbCrLf & "・" & CH6.Text _
                & vbCrLf & "・" & CH5.Text & vbCrLf
        Return LICENSEJOUHOU
    End Function
#End Region

    '何も入力されていない場合は、送信ボタンを押せないようにするチェックボックスの一覧
    Private Sub 期限チェック変更CH9_CheckedChanged(sender As Object, e As EventArgs) Handles CH1.CheckedChanged, CH2.CheckedChanged, CH9.CheckedChanged, CH7.CheckedChanged, CH6.CheckedChanged, CH5.CheckedChanged
        送信ボタン.Enabled = False
        ' Nested conditions mean the button is enabled only when all six boxes are checked; any
        ' change first disables it.
        If CH1.Checked Then
            If CH2.Checked Then
                If CH5.Checked Then
                    If CH6.Checked Then
                        If CH7.Checked Then
                            If CH9.Checked Then
                                送信ボタン.Enabled = True
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Cancels every key except 0–9 and Backspace by setting e.Handled, so other characters never
    ''' reach the box.
    ''' </summary>
    Private Sub TextBox6_KeyPress(sender As Object, e As KeyPressEventArgs)
        '入力された文字（e.KeyChar）が「0～9」の範囲にある場合は、
        '何もしない（通常通り、テキストボックスに入力される）
        '何もしない ###　入力された文字（e.KeyChar）が「BackSpace」の場合も、何もせず、テキストボックスに入力できるようにしておく
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) _
        And e.KeyChar <> vbBack Then
            '上記以外の文字が入力された場合は、イベントをキャンセル
            e.Handled = True
        End If
    End Sub
#Region "コントロールの無効化・取り消し"
    ''' <summary>
    ''' Walks only the form's direct controls; children inside a disabled container are disabled
    ''' along with it.
    ''' </summary>
    Public Sub 有効化()
        For Each c As Control In Me.Controls
            c.Enabled = True
        Next
    End Sub


    Public Sub 無効化()
        For Each c As Control In Me.Controls
            c.Enabled = False
        Next
    End Sub
#End Region
#Region "キャンセルボタン"
    ''' <summary>
    ''' Sets DialogResult to Cancel before closing, so a caller using ShowDialog can tell
    ''' cancellation apart.
    ''' </summary>
    Public Sub コマンドキャンセルボタン()
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        コマンドキャンセルボタン()
    End Sub
#End Region
    ''' <summary>
    ''' Set once the terms page has been opened; it keeps コマンド規約開く from asking again.
    ''' </summary>
    Dim 開いた As Boolean = False
    Private Sub CH8_MouseDown(sender As Object, e As MouseEventArgs) Handles CH9.MouseDown
        コマンド規約開く()
    End Sub
    ''' <summary>
    ''' After the first Yes, every later call returns at once. On Yes it opens the page and checks
    ''' CH9, which runs the CheckedChanged handler that gates the send button.
    ''' </summary>
    Public Sub コマンド規約開く()
        If 開いた = True Then Exit Sub
        If MsgBox("「ご利用規約のホームページ」を開いてもよろしいですか。", MsgBoxStyle.YesNo, "確認") = MsgBoxResult.Yes Then
            開いた = True
            標準.デスクトップで開く("https://vendor.example/neokyodaku.htm")
            CH9.Checked = True
        Else
            ' On No, CH9 is not set by this method, and the send button stays disabled until all
            ' six boxes are checked.
            MsgBox("ライセンスキーの発行には、「ご利用規約」への同意が必要です。" & vbCrLf & "ホームページで内容を確認してください。")
        End If
    End Sub
#Region "送信ボタン"
    Private Sub 送信ボタン_Click(sender As Object, e As EventArgs) Handles 送信ボタン.Click
        コマンド送信ボタンクリック()
    End Sub
#End Region

#Region "セキュリティで進まない場合"
    ''' <summary>
    ''' Opens one help page for method 6 and another for all other methods.
    ''' </summary>
    Private Sub Bトラブル_Click(sender As Object, e As EventArgs) Handles Bトラブル.Click
        Select Case True
            Case R6ベク.Checked
                標準.デスクトップで開く("https://vendor.example/PictExpDif3.htm")
            Case Else
                標準.デスクトップで開く("https://vendor.example/PictExpDif4.htm")
        End Select
    End Sub
#End Region
End Class
