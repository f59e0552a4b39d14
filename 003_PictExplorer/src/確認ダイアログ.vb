''' <summary>
''' Shows one of several fixed messages, picked by a number passed to the constructor, and on OK
''' records that number's flag in 設定.Default when Ch1.Checked is true. The constructor stores the
''' number in 確認番号 and chooses the text for メッセージ. The OK handler later reads the same field to
''' decide which 確認N setting to write, so the two Select Case blocks must stay keyed to the same
''' numbers. Both buttons set DialogResult before closing, which lets a caller that shows the form
''' modally tell OK from Cancel. Only OK can set a flag.
''' </summary>
Public Class 確認ダイアログ

    ''' <summary>
    ''' Set once in the constructor and read again in OK_Button_Click, so it is the only link
    ''' between the message shown and the setting written.
    ''' </summary>
    Dim 確認番号 As Integer

    ''' <summary>
    ''' InitializeComponent must run before anything else so that メッセージ and OK_Button exist when the
    ''' code below touches them.
    ''' </summary>
    Sub New(番号 As Integer)
        InitializeComponent()
        確認番号 = 番号
        ' Visual Basic cases do not fall through. An empty case such as Case 1 leaves メッセージ with
        ' the text it already has, and does not take the text of Case 2. Numbers with no case
        ' here, such as 4 or anything outside 1 to 50, also change nothing.
        Select Case 確認番号
            Case 1
            Case 2
                メッセージ.Text = "ここはクイック仕分けボタンです" & vbCrLf & vbCrLf & "ボタンひとつで写真を指定のフォルダに仕分けできます" & vbCrLf & "フォルダツリーを右クリックで登録できます。"
            Case 3
                メッセージ.Text = "【初回動作時の説明文です】" & vbCrLf & "削除では、実際にファイルは削除されません。" & vbCrLf & "フォルダ内に「ボツ箱フォルダ」を作成して移動します。"
            Case 5
            Case 6
            Case 7
                メッセージ.Text = "【初回動作時の説明文です】" & vbCrLf & "クイック仕分けボタンを使いました" & vbCrLf & "指定のフォルダに選択中の写真をコピーまたは移動しました"
            Case 8
                メッセージ.Text = "【初回動作時の説明文です】" & vbCrLf & "「ｸｲｯｸ仕分けﾎﾞﾀﾝ」です。" & vbCrLf & "クリックしたフォルダに写真を移動します" & vbCrLf & "★「ctrlキー」を押しながら押すと「移動」ではなく「コピー」できます"
            Case 9
            Case 10
            Case 11
                メッセージ.Text = "クイックボタンで指定されたフォルダに" & vbCrLf & "選択された写真をコピーしました。"
            Case 12
                メッセージ.Text = "■■■■■■■■■■■■■■■■■■■■■" & vbCrLf & "　　　　重要です、必ず読んでください" & vbCrLf & "■■■■■■■■■■■■■■■■■■■■■" & vbCrLf & _
                                                        "－－－－－－－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & "異ドライブ間のファイル操作はウインドウズと動作が違います" & vbCrLf & "－－－－－－－－－－－－－－－－－－－－－－－－－－－" & vbCrLf & _
                                                        "　　　・ｳｲﾝﾄﾞｳｽﾞでは「コピー」です" & vbCrLf & "　　　・本ソフトでは「移動」です　"
            Case 13
                メッセージ.Text = "【初回動作時の説明文です】" & vbCrLf & "カラー設定の忘れ防止用のチェックボタンです。" & vbCrLf & "このボタンではカラー設定できません。" & vbCrLf &
                    "印刷ごとに「プリンタの設定」ボタンからプリンタのカラー設定を指定してください" & vbCrLf & vbCrLf & vbCrLf & "プリンタの設定を開きます"
            Case 14
                メッセージ.Text = "【初回動作時の説明文です】" & vbCrLf & "クイックフォルダをすべてクリアします" & vbCrLf & vbCrLf & "登録するときに【固定】で登録すれば、" & vbCrLf & "このボタンでは消えないようにできます"
            Case 15
                メッセージ.Text = "【初回動作時の説明文です】" & vbCrLf & "選択中のサムネイルにはフォルダも含まれています" & vbCrLf & vbCrLf & vbCrLf & "フォルダも含めて処理してもよろしいですか？"
            Case 16
                メッセージ.Text = "【初回動作時の説明文です】" & vbCrLf & "この画面から、フォルダの並べ替えができます" & vbCrLf & vbCrLf & "ドラッグドロップか矢印ボタンを押してください？"
            Case 17
                メッセージ.Text = "【かんたんヘルプ】" & vbCrLf & "このタブは「お気に入りツリー」です" & vbCrLf & vbCrLf & "・「よく使うフォルダ」を登録しましょう" & _
                                          vbCrLf & vbCrLf & "・フォルダアイコンの右クリックから登録できます"
            Case 18
                メッセージ.Text = "【かんたんヘルプ】" & vbCrLf & "このタブは「本棚ツリー」です" & vbCrLf & vbCrLf & "・写真帳フォルダの入ったフォルダを登録しましょう" & _
                                          vbCrLf & vbCrLf & "・複数の写真帳を「アルバム機能」でまとめて操作できます" & vbCrLf & vbCrLf & "・フォルダアイコンの右クリックから登録できます"
            Case 19
            Case 20
            Case 21
            Case 22
            Case 23
            Case 24
            Case 25
            Case 26
            Case 27
                メッセージ.Text = "【初回動作時の説明文です】" & vbCrLf & vbCrLf & "・このツリーは整理した写真帳の保存場所です" & vbCrLf & vbCrLf & _
                                          "・写真帳にしたいフォルダはここに登録することを推奨します" & vbCrLf & vbCrLf & _
                                          "・新しいアルバムはフォルダアイコン右クリックから追加できます"
            Case 28
                メッセージ.Text = "【初回動作時の説明文です】" & vbCrLf & vbCrLf & "今開いたフォルダは、マイドキュメント内に自動生成された" & vbCrLf & "工事写真エクスプローラ用のフォルダです" & vbCrLf & _
                                          vbCrLf & _
                                          "初回起動時には各種フォルダがこの中に初期登録されています。" & vbCrLf & _
                                          "変更してもOKですし、初期設定のままご利用いただいてもOKです" & vbCrLf
            Case 29
                メッセージ.Text = "【初回動作時の説明文です】" & vbCrLf & vbCrLf & _
                                          "・写真に目印を付けます" & vbCrLf & _
                                          "・みどりと赤の目印をつけることができます" & vbCrLf & _
                                          "・目印や色に機能的な意味はありません、単なる目印です" & vbCrLf & _
                                          "・みどり写真だけを写真帳にすることができます（現在表示中のフォルダを写真帳にするとき）" & vbCrLf
            Case 30
                メッセージ.Text = "【初回動作時の説明文です】" & vbCrLf & vbCrLf & _
                                          "「本棚モード」の機能の紹介です" & vbCrLf & _
                                          "ドラッグドロップで簡単に写真帳が作成できます" & vbCrLf
            Case 31
            Case 32
            Case 33
            Case 34
            Case 35

            Case 36

            Case 37

            Case 38

            Case 39

            Case 40

            Case 41

            Case 42

            Case 43

            Case 44

            Case 45

            Case 46

            Case 47

            Case 48

            Case 49

            Case 50

        End Select
        ' Focus is requested after the text is set. The constructor itself does not display the
        ' form, so the caller still has to show it.
        OK_Button.Focus()
    End Sub
    ''' <summary>
    ''' Writes only True. A flag that is already True stays True, and leaving Ch1 unchecked never
    ''' resets a flag to False.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' For example, a dialog built with New(13) writes 確認13 here. A dialog built with 0 or 51
        ' matches no case and writes nothing, yet it still returns OK below.
        Select Case 確認番号
            Case 1
                If Ch1.Checked Then 設定.Default.確認1 = True
            Case 2
                If Ch1.Checked Then 設定.Default.確認2 = True
            Case 3
                If Ch1.Checked Then 設定.Default.確認3 = True
            ' Case 4 has a setting here but no case in the constructor. Dialog 4 therefore shows
            ' メッセージ's existing text, yet it can still record 確認4.
            Case 4
                If Ch1.Checked Then 設定.Default.確認4 = True
            Case 5
                If Ch1.Checked Then 設定.Default.確認5 = True
            Case 6
                If Ch1.Checked Then 設定.Default.確認6 = True
            Case 7
                If Ch1.Checked Then 設定.Default.確認7 = True
            Case 8
                If Ch1.Checked Then 設定.Default.確認8 = True
            Case 9
                If Ch1.Checked Then 設定.Default.確認9 = True
            Case 10
                If Ch1.Checked Then 設定.Default.確認10 = True
            Case 11
                If Ch1.Checked Then 設定.Default.確認11 = True
            Case 12
                If Ch1.Checked Then 設定.Default.確認12 = True
            Case 13
                If Ch1.Checked Then 設定.Default.確認13 = True
            Case 14
                If Ch1.Checked Then 設定.Default.確認14 = True
            Case 15
                If Ch1.Checked Then 設定.Default.確認15 = True
            Case 16
                If Ch1.Checked Then 設定.Default.確認16 = True
            Case 17
                If Ch1.Checked Then 設定.Default.確認17 = True
            Case 18
                If Ch1.Checked Then 設定.Default.確認18 = True
            Case 19
                If Ch1.Checked Then 設定.Default.確認19 = True
            Case 20
                If Ch1.Checked Then 設定.Default.確認20 = True
            Case 21
                If Ch1.Checked Then 設定.Default.確認21 = True
            Case 22
                If Ch1.Checked Then 設定.Default.確認22 = True
            Case 23
                If Ch1.Checked Then 設定.Default.確認23 = True
            Case 24
                If Ch1.Checked Then 設定.Default.確認24 = True
            Case 25
                If Ch1.Checked Then 設定.Default.確認25 = True
            Case 26
                If Ch1.Checked Then 設定.Default.確認26 = True
            Case 27
                If Ch1.Checked Then 設定.Default.確認27 = True
            Case 28
                If Ch1.Checked Then 設定.Default.確認28 = True
            Case 29
                If Ch1.Checked Then 設定.Default.確認29 = True
            Case 30
                If Ch1.Checked Then 設定.Default.確認30 = True
            Case 31
                If Ch1.Checked Then 設定.Default.確認31 = True
            Case 32
                If Ch1.Checked Then 設定.Default.確認32 = True
            Case 33
                If Ch1.Checked Then 設定.Default.確認33 = True
            Case 34
                If Ch1.Checked Then 設定.Default.確認34 = True
            Case 35
                If Ch1.Checked Then 設定.Default.確認35 = True
            Case 36
                If Ch1.Checked Then 設定.Default.確認36 = True
            Case 37
                If Ch1.Checked Then 設定.Default.確認37 = True
            Case 38
                If Ch1.Checked Then 設定.Default.確認38 = True
            Case 39
                If Ch1.Checked Then 設定.Default.確認39 = True
            Case 40
                If Ch1.Checked Then 設定.Default.確認40 = True
            Case 41
                If Ch1.Checked Then 設定.Default.確認41 = True
            Case 42
                If Ch1.Checked Then 設定.Default.確認42 = True
            Case 43
                If Ch1.Checked Then 設定.Default.確認43 = True
            Case 44
                If Ch1.Checked Then 設定.Default.確認44 = True
            Case 45
                If Ch1.Checked Then 設定.Default.確認45 = True
            Case 46
                If Ch1.Checked Then 設定.Default.確認46 = True
            Case 47
                If Ch1.Checked Then 設定.Default.確認47 = True
            Case 48
                If Ch1.Checked Then 設定.Default.確認48 = True
            Case 49
                If Ch1.Checked Then 設定.Default.確認49 = True
            Case 50
                If Ch1.Checked Then 設定.Default.確認50 = True

        End Select
        ' DialogResult is set before Close, so a caller using ShowDialog receives OK only on this
        ' path.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Ch1 is ignored here, so checking it and then cancelling records nothing, and the same
    ''' message can appear again later.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
