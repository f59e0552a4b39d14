<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 振込通知
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.CH5 = New System.Windows.Forms.CheckBox()
        Me.CH6 = New System.Windows.Forms.CheckBox()
        Me.CH2 = New System.Windows.Forms.CheckBox()
        Me.CH7 = New System.Windows.Forms.CheckBox()
        Me.CH1 = New System.Windows.Forms.CheckBox()
        Me.CH9 = New System.Windows.Forms.CheckBox()
        Me.Fチェック = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.G支払い方法 = New System.Windows.Forms.GroupBox()
        Me.R7ほか = New System.Windows.Forms.RadioButton()
        Me.R8固定 = New System.Windows.Forms.RadioButton()
        Me.R5ヤフ = New System.Windows.Forms.RadioButton()
        Me.R4楽天 = New System.Windows.Forms.RadioButton()
        Me.R6ベク = New System.Windows.Forms.RadioButton()
        Me.R3アマ = New System.Windows.Forms.RadioButton()
        Me.R2ペイ = New System.Windows.Forms.RadioButton()
        Me.R1銀行 = New System.Windows.Forms.RadioButton()
        Me.G支払い欄 = New System.Windows.Forms.GroupBox()
        Me.C同人 = New System.Windows.Forms.CheckBox()
        Me.L注意決済日 = New System.Windows.Forms.Label()
        Me.L注意金額 = New System.Windows.Forms.Label()
        Me.L注意注文番号 = New System.Windows.Forms.Label()
        Me.Lタイトル3決済番号 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txペイメール確認 = New System.Windows.Forms.TextBox()
        Me.Lタイトル5購入日 = New System.Windows.Forms.Label()
        Me.Lタイトル2購入メルアド = New System.Windows.Forms.Label()
        Me.txペイメール = New System.Windows.Forms.TextBox()
        Me.Lタイトル1購入者 = New System.Windows.Forms.Label()
        Me.Lタイトル4支払い金額 = New System.Windows.Forms.Label()
        Me.txペイ番号 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tx9日 = New System.Windows.Forms.NumericUpDown()
        Me.tx6金額 = New System.Windows.Forms.TextBox()
        Me.tx8月 = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tx7年 = New System.Windows.Forms.NumericUpDown()
        Me.tx4ペイネーム = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.L注意タイトル = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Bトラブル = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.送信ボタン = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Tx5受信可能アドレス確認 = New System.Windows.Forms.TextBox()
        Me.Tx4受信可能アドレス = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Tx3使用メール確認 = New System.Windows.Forms.TextBox()
        Me.tx2使用メール = New System.Windows.Forms.TextBox()
        Me.tx1使用ネーム = New System.Windows.Forms.TextBox()
        Me.Fチェック.SuspendLayout()
        Me.G支払い方法.SuspendLayout()
        Me.G支払い欄.SuspendLayout()
        CType(Me.tx9日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tx8月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tx7年, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'CH5
        '
        Me.CH5.BackColor = System.Drawing.Color.Transparent
        Me.CH5.Location = New System.Drawing.Point(3, 125)
        Me.CH5.Name = "CH5"
        Me.CH5.Size = New System.Drawing.Size(407, 28)
        Me.CH5.TabIndex = 15
        Me.CH5.Text = "本ソフトを使って発生した、いかなる損害にも" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "販売者及び作者は責任を負わないことを承諾します"
        Me.CH5.UseVisualStyleBackColor = False
        '
        'CH6
        '
        Me.CH6.BackColor = System.Drawing.Color.Transparent
        Me.CH6.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CH6.ForeColor = System.Drawing.Color.Fuchsia
        Me.CH6.Location = New System.Drawing.Point(3, 91)
        Me.CH6.Name = "CH6"
        Me.CH6.Size = New System.Drawing.Size(407, 28)
        Me.CH6.TabIndex = 16
        Me.CH6.Text = "ライセンスキーは再発行できません。なくしたら再購入が必要です。"
        Me.CH6.UseVisualStyleBackColor = False
        '
        'CH2
        '
        Me.CH2.BackColor = System.Drawing.Color.Transparent
        Me.CH2.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CH2.ForeColor = System.Drawing.Color.Fuchsia
        Me.CH2.Location = New System.Drawing.Point(3, 57)
        Me.CH2.Name = "CH2"
        Me.CH2.Size = New System.Drawing.Size(407, 28)
        Me.CH2.TabIndex = 12
        Me.CH2.Text = "このパソコンが壊れるまでがライセンスキーの有効期限であることを理解している"
        Me.CH2.UseVisualStyleBackColor = False
        '
        'CH7
        '
        Me.CH7.BackColor = System.Drawing.Color.Transparent
        Me.CH7.Location = New System.Drawing.Point(3, 159)
        Me.CH7.Name = "CH7"
        Me.CH7.Size = New System.Drawing.Size(407, 28)
        Me.CH7.TabIndex = 13
        Me.CH7.Text = "エクセル出力機能は正常動作しないことを承諾します" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "今正常に動いたとしても、エクセルの仕様変更で動かなくなります"
        Me.CH7.UseVisualStyleBackColor = False
        '
        'CH1
        '
        Me.CH1.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CH1.ForeColor = System.Drawing.Color.Fuchsia
        Me.CH1.Location = New System.Drawing.Point(3, 23)
        Me.CH1.Name = "CH1"
        Me.CH1.Size = New System.Drawing.Size(407, 28)
        Me.CH1.TabIndex = 4
        Me.CH1.Text = "このパソコン端末で正常動作を十分確認した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "このパソコン専用のライセンスキーを発行する"
        Me.CH1.UseVisualStyleBackColor = True
        '
        'CH9
        '
        Me.CH9.BackColor = System.Drawing.Color.Transparent
        Me.CH9.Location = New System.Drawing.Point(3, 193)
        Me.CH9.Name = "CH9"
        Me.CH9.Size = New System.Drawing.Size(407, 28)
        Me.CH9.TabIndex = 18
        Me.CH9.Text = "ホームページの利用規約に同意しており、作者や販売者にはソフト利用に関する一切のサポート義務がないことを承知しています"
        Me.CH9.UseVisualStyleBackColor = False
        '
        'Fチェック
        '
        Me.Fチェック.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Fチェック.Controls.Add(Me.Label23)
        Me.Fチェック.Controls.Add(Me.CH1)
        Me.Fチェック.Controls.Add(Me.CH2)
        Me.Fチェック.Controls.Add(Me.CH6)
        Me.Fチェック.Controls.Add(Me.CH5)
        Me.Fチェック.Controls.Add(Me.CH7)
        Me.Fチェック.Controls.Add(Me.CH9)
        Me.Fチェック.Location = New System.Drawing.Point(41, 388)
        Me.Fチェック.Name = "Fチェック"
        Me.Fチェック.Size = New System.Drawing.Size(430, 246)
        Me.Fチェック.TabIndex = 50
        Me.Fチェック.Visible = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(3, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(434, 20)
        Me.Label23.TabIndex = 90
        Me.Label23.Text = "【重要確認事項】"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'G支払い方法
        '
        Me.G支払い方法.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.G支払い方法.Controls.Add(Me.R7ほか)
        Me.G支払い方法.Controls.Add(Me.R8固定)
        Me.G支払い方法.Controls.Add(Me.R5ヤフ)
        Me.G支払い方法.Controls.Add(Me.R4楽天)
        Me.G支払い方法.Controls.Add(Me.R6ベク)
        Me.G支払い方法.Controls.Add(Me.R3アマ)
        Me.G支払い方法.Controls.Add(Me.R2ペイ)
        Me.G支払い方法.Controls.Add(Me.R1銀行)
        Me.G支払い方法.Location = New System.Drawing.Point(514, 88)
        Me.G支払い方法.Name = "G支払い方法"
        Me.G支払い方法.Size = New System.Drawing.Size(132, 423)
        Me.G支払い方法.TabIndex = 70
        Me.G支払い方法.TabStop = False
        Me.G支払い方法.Text = "ご決済方法"
        '
        'R7ほか
        '
        Me.R7ほか.AutoCheck = False
        Me.R7ほか.AutoSize = True
        Me.R7ほか.Location = New System.Drawing.Point(6, 71)
        Me.R7ほか.Name = "R7ほか"
        Me.R7ほか.Size = New System.Drawing.Size(112, 16)
        Me.R7ほか.TabIndex = 66
        Me.R7ほか.TabStop = True
        Me.R7ほか.Text = "その他の決済方法"
        Me.R7ほか.UseVisualStyleBackColor = True
        '
        'R8固定
        '
        Me.R8固定.AutoCheck = False
        Me.R8固定.AutoSize = True
        Me.R8固定.Location = New System.Drawing.Point(14, 387)
        Me.R8固定.Name = "R8固定"
        Me.R8固定.Size = New System.Drawing.Size(96, 16)
        Me.R8固定.TabIndex = 65
        Me.R8固定.TabStop = True
        Me.R8固定.Text = "PC固有の情報"
        Me.R8固定.UseVisualStyleBackColor = True
        '
        'R5ヤフ
        '
        Me.R5ヤフ.AutoCheck = False
        Me.R5ヤフ.AutoSize = True
        Me.R5ヤフ.Location = New System.Drawing.Point(14, 322)
        Me.R5ヤフ.Name = "R5ヤフ"
        Me.R5ヤフ.Size = New System.Drawing.Size(103, 16)
        Me.R5ヤフ.TabIndex = 64
        Me.R5ヤフ.TabStop = True
        Me.R5ヤフ.Text = "yahooショッピング"
        Me.R5ヤフ.UseVisualStyleBackColor = True
        Me.R5ヤフ.Visible = False
        '
        'R4楽天
        '
        Me.R4楽天.AutoCheck = False
        Me.R4楽天.AutoSize = True
        Me.R4楽天.Location = New System.Drawing.Point(14, 300)
        Me.R4楽天.Name = "R4楽天"
        Me.R4楽天.Size = New System.Drawing.Size(71, 16)
        Me.R4楽天.TabIndex = 63
        Me.R4楽天.TabStop = True
        Me.R4楽天.Text = "楽天市場"
        Me.R4楽天.UseVisualStyleBackColor = True
        Me.R4楽天.Visible = False
        '
        'R6ベク
        '
        Me.R6ベク.AutoCheck = False
        Me.R6ベク.AutoSize = True
        Me.R6ベク.Location = New System.Drawing.Point(14, 344)
        Me.R6ベク.Name = "R6ベク"
        Me.R6ベク.Size = New System.Drawing.Size(104, 16)
        Me.R6ベク.TabIndex = 62
        Me.R6ベク.TabStop = True
        Me.R6ベク.Text = "ベクターシェアレジ"
        Me.R6ベク.UseVisualStyleBackColor = True
        Me.R6ベク.Visible = False
        '
        'R3アマ
        '
        Me.R3アマ.AutoCheck = False
        Me.R3アマ.AutoSize = True
        Me.R3アマ.Location = New System.Drawing.Point(6, 49)
        Me.R3アマ.Name = "R3アマ"
        Me.R3アマ.Size = New System.Drawing.Size(63, 16)
        Me.R3アマ.TabIndex = 61
        Me.R3アマ.TabStop = True
        Me.R3アマ.Text = "Amazon"
        Me.R3アマ.UseVisualStyleBackColor = True
        '
        'R2ペイ
        '
        Me.R2ペイ.AutoCheck = False
        Me.R2ペイ.AutoSize = True
        Me.R2ペイ.Location = New System.Drawing.Point(14, 278)
        Me.R2ペイ.Name = "R2ペイ"
        Me.R2ペイ.Size = New System.Drawing.Size(81, 16)
        Me.R2ペイ.TabIndex = 60
        Me.R2ペイ.TabStop = True
        Me.R2ペイ.Text = "Paypal決済"
        Me.R2ペイ.UseVisualStyleBackColor = True
        Me.R2ペイ.Visible = False
        '
        'R1銀行
        '
        Me.R1銀行.AutoCheck = False
        Me.R1銀行.AutoSize = True
        Me.R1銀行.Location = New System.Drawing.Point(6, 27)
        Me.R1銀行.Name = "R1銀行"
        Me.R1銀行.Size = New System.Drawing.Size(71, 16)
        Me.R1銀行.TabIndex = 59
        Me.R1銀行.TabStop = True
        Me.R1銀行.Text = "銀行振込"
        Me.R1銀行.UseVisualStyleBackColor = True
        '
        'G支払い欄
        '
        Me.G支払い欄.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.G支払い欄.Controls.Add(Me.C同人)
        Me.G支払い欄.Controls.Add(Me.L注意決済日)
        Me.G支払い欄.Controls.Add(Me.L注意金額)
        Me.G支払い欄.Controls.Add(Me.L注意注文番号)
        Me.G支払い欄.Controls.Add(Me.Lタイトル3決済番号)
        Me.G支払い欄.Controls.Add(Me.Label3)
        Me.G支払い欄.Controls.Add(Me.Txペイメール確認)
        Me.G支払い欄.Controls.Add(Me.Lタイトル5購入日)
        Me.G支払い欄.Controls.Add(Me.Lタイトル2購入メルアド)
        Me.G支払い欄.Controls.Add(Me.txペイメール)
        Me.G支払い欄.Controls.Add(Me.Lタイトル1購入者)
        Me.G支払い欄.Controls.Add(Me.Lタイトル4支払い金額)
        Me.G支払い欄.Controls.Add(Me.txペイ番号)
        Me.G支払い欄.Controls.Add(Me.Label18)
        Me.G支払い欄.Controls.Add(Me.tx9日)
        Me.G支払い欄.Controls.Add(Me.tx6金額)
        Me.G支払い欄.Controls.Add(Me.tx8月)
        Me.G支払い欄.Controls.Add(Me.Label19)
        Me.G支払い欄.Controls.Add(Me.tx7年)
        Me.G支払い欄.Controls.Add(Me.tx4ペイネーム)
        Me.G支払い欄.Controls.Add(Me.Label20)
        Me.G支払い欄.Controls.Add(Me.Label21)
        Me.G支払い欄.Location = New System.Drawing.Point(652, 88)
        Me.G支払い欄.Name = "G支払い欄"
        Me.G支払い欄.Size = New System.Drawing.Size(316, 423)
        Me.G支払い欄.TabIndex = 82
        Me.G支払い欄.TabStop = False
        Me.G支払い欄.Visible = False
        '
        'C同人
        '
        Me.C同人.AutoSize = True
        Me.C同人.Location = New System.Drawing.Point(19, 16)
        Me.C同人.Name = "C同人"
        Me.C同人.Size = New System.Drawing.Size(118, 16)
        Me.C同人.TabIndex = 90
        Me.C同人.Text = "ソフトを使う人と同じ"
        Me.C同人.UseVisualStyleBackColor = True
        '
        'L注意決済日
        '
        Me.L注意決済日.AutoSize = True
        Me.L注意決済日.ForeColor = System.Drawing.Color.Fuchsia
        Me.L注意決済日.Location = New System.Drawing.Point(26, 388)
        Me.L注意決済日.Name = "L注意決済日"
        Me.L注意決済日.Size = New System.Drawing.Size(273, 12)
        Me.L注意決済日.TabIndex = 89
        Me.L注意決済日.Text = "※「注文番号」はAmazonからのメールに記載されています"
        '
        'L注意金額
        '
        Me.L注意金額.AutoSize = True
        Me.L注意金額.ForeColor = System.Drawing.Color.Fuchsia
        Me.L注意金額.Location = New System.Drawing.Point(25, 304)
        Me.L注意金額.Name = "L注意金額"
        Me.L注意金額.Size = New System.Drawing.Size(273, 12)
        Me.L注意金額.TabIndex = 88
        Me.L注意金額.Text = "※「注文番号」はAmazonからのメールに記載されています"
        '
        'L注意注文番号
        '
        Me.L注意注文番号.AutoSize = True
        Me.L注意注文番号.ForeColor = System.Drawing.Color.Fuchsia
        Me.L注意注文番号.Location = New System.Drawing.Point(19, 227)
        Me.L注意注文番号.Name = "L注意注文番号"
        Me.L注意注文番号.Size = New System.Drawing.Size(273, 12)
        Me.L注意注文番号.TabIndex = 87
        Me.L注意注文番号.Text = "※「注文番号」はAmazonからのメールに記載されています"
        '
        'Lタイトル3決済番号
        '
        Me.Lタイトル3決済番号.AutoSize = True
        Me.Lタイトル3決済番号.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lタイトル3決済番号.Location = New System.Drawing.Point(16, 190)
        Me.Lタイトル3決済番号.Name = "Lタイトル3決済番号"
        Me.Lタイトル3決済番号.Size = New System.Drawing.Size(187, 13)
        Me.Lタイトル3決済番号.TabIndex = 85
        Me.Lタイトル3決済番号.Text = "３．決済番号、注文番号、決済ID"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(24, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 12)
        Me.Label3.TabIndex = 82
        Me.Label3.Text = "メールアドレス（確認用）"
        '
        'Txペイメール確認
        '
        Me.Txペイメール確認.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txペイメール確認.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txペイメール確認.Location = New System.Drawing.Point(21, 158)
        Me.Txペイメール確認.Name = "Txペイメール確認"
        Me.Txペイメール確認.Size = New System.Drawing.Size(276, 20)
        Me.Txペイメール確認.TabIndex = 83
        '
        'Lタイトル5購入日
        '
        Me.Lタイトル5購入日.AutoSize = True
        Me.Lタイトル5購入日.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lタイトル5購入日.ForeColor = System.Drawing.Color.Black
        Me.Lタイトル5購入日.Location = New System.Drawing.Point(16, 335)
        Me.Lタイトル5購入日.Name = "Lタイトル5購入日"
        Me.Lタイトル5購入日.Size = New System.Drawing.Size(170, 13)
        Me.Lタイトル5購入日.TabIndex = 81
        Me.Lタイトル5購入日.Text = "５．購入日、決済日、お振込日"
        '
        'Lタイトル2購入メルアド
        '
        Me.Lタイトル2購入メルアド.AutoSize = True
        Me.Lタイトル2購入メルアド.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lタイトル2購入メルアド.Location = New System.Drawing.Point(20, 99)
        Me.Lタイトル2購入メルアド.Name = "Lタイトル2購入メルアド"
        Me.Lタイトル2購入メルアド.Size = New System.Drawing.Size(160, 13)
        Me.Lタイトル2購入メルアド.TabIndex = 72
        Me.Lタイトル2購入メルアド.Text = "２．購入者のメールアドレス"
        '
        'txペイメール
        '
        Me.txペイメール.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txペイメール.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txペイメール.Location = New System.Drawing.Point(21, 122)
        Me.txペイメール.Name = "txペイメール"
        Me.txペイメール.Size = New System.Drawing.Size(276, 19)
        Me.txペイメール.TabIndex = 73
        '
        'Lタイトル1購入者
        '
        Me.Lタイトル1購入者.AutoSize = True
        Me.Lタイトル1購入者.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lタイトル1購入者.ForeColor = System.Drawing.Color.Black
        Me.Lタイトル1購入者.Location = New System.Drawing.Point(20, 49)
        Me.Lタイトル1購入者.Name = "Lタイトル1購入者"
        Me.Lタイトル1購入者.Size = New System.Drawing.Size(100, 13)
        Me.Lタイトル1購入者.TabIndex = 80
        Me.Lタイトル1購入者.Text = "１．購入者の名前"
        '
        'Lタイトル4支払い金額
        '
        Me.Lタイトル4支払い金額.AutoSize = True
        Me.Lタイトル4支払い金額.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lタイトル4支払い金額.Location = New System.Drawing.Point(18, 262)
        Me.Lタイトル4支払い金額.Name = "Lタイトル4支払い金額"
        Me.Lタイトル4支払い金額.Size = New System.Drawing.Size(102, 13)
        Me.Lタイトル4支払い金額.TabIndex = 23
        Me.Lタイトル4支払い金額.Text = "４．お支払い金額"
        '
        'txペイ番号
        '
        Me.txペイ番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txペイ番号.Location = New System.Drawing.Point(22, 205)
        Me.txペイ番号.Name = "txペイ番号"
        Me.txペイ番号.Size = New System.Drawing.Size(276, 19)
        Me.txペイ番号.TabIndex = 71
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(92, 363)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(17, 12)
        Me.Label18.TabIndex = 44
        Me.Label18.Text = "年"
        '
        'tx9日
        '
        Me.tx9日.Location = New System.Drawing.Point(179, 361)
        Me.tx9日.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.tx9日.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tx9日.Name = "tx9日"
        Me.tx9日.Size = New System.Drawing.Size(40, 19)
        Me.tx9日.TabIndex = 10
        Me.tx9日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tx9日.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tx6金額
        '
        Me.tx6金額.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.tx6金額.Location = New System.Drawing.Point(28, 282)
        Me.tx6金額.Name = "tx6金額"
        Me.tx6金額.Size = New System.Drawing.Size(97, 19)
        Me.tx6金額.TabIndex = 7
        Me.tx6金額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tx8月
        '
        Me.tx8月.Location = New System.Drawing.Point(115, 361)
        Me.tx8月.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.tx8月.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tx8月.Name = "tx8月"
        Me.tx8月.Size = New System.Drawing.Size(40, 19)
        Me.tx8月.TabIndex = 9
        Me.tx8月.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tx8月.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(156, 363)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(17, 12)
        Me.Label19.TabIndex = 45
        Me.Label19.Text = "月"
        '
        'tx7年
        '
        Me.tx7年.Location = New System.Drawing.Point(22, 361)
        Me.tx7年.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.tx7年.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.tx7年.Name = "tx7年"
        Me.tx7年.Size = New System.Drawing.Size(64, 19)
        Me.tx7年.TabIndex = 8
        Me.tx7年.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tx7年.Value = New Decimal(New Integer() {2023, 0, 0, 0})
        '
        'tx4ペイネーム
        '
        Me.tx4ペイネーム.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.tx4ペイネーム.Location = New System.Drawing.Point(22, 68)
        Me.tx4ペイネーム.Name = "tx4ペイネーム"
        Me.tx4ペイネーム.Size = New System.Drawing.Size(277, 19)
        Me.tx4ペイネーム.TabIndex = 5
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(129, 285)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 12)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "円（税込）"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(225, 363)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(17, 12)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "日"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("BIZ UDPゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label2.Location = New System.Drawing.Point(40, 363)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(318, 19)
        Me.Label2.TabIndex = 86
        Me.Label2.Text = "すべての項目をチェックしてください"
        '
        'L注意タイトル
        '
        Me.L注意タイトル.AutoSize = True
        Me.L注意タイトル.Font = New System.Drawing.Font("BIZ UDPゴシック", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.L注意タイトル.ForeColor = System.Drawing.Color.Fuchsia
        Me.L注意タイトル.Location = New System.Drawing.Point(8, 9)
        Me.L注意タイトル.Name = "L注意タイトル"
        Me.L注意タイトル.Size = New System.Drawing.Size(833, 32)
        Me.L注意タイトル.TabIndex = 89
        Me.L注意タイトル.Text = "このパソコン専用のライセンスキーの発行を申し込みます。"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("BIZ UDPゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(37, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(430, 30)
        Me.Label6.TabIndex = 88
        Me.Label6.Text = "ソフトを使う人（ライセンスキーを受け取る人）"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("BIZ UDPゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(510, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(461, 30)
        Me.Label10.TabIndex = 87
        Me.Label10.Text = "【お支払い情報】"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bトラブル
        '
        Me.Bトラブル.BackColor = System.Drawing.Color.White
        Me.Bトラブル.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Bトラブル.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bトラブル.ForeColor = System.Drawing.Color.Red
        Me.Bトラブル.Location = New System.Drawing.Point(839, 536)
        Me.Bトラブル.Name = "Bトラブル"
        Me.Bトラブル.Size = New System.Drawing.Size(112, 76)
        Me.Bトラブル.TabIndex = 93
        Me.Bトラブル.Text = "実行時に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "セキュリティエラー" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "になる場合"
        Me.Bトラブル.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Teal
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(535, 589)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(289, 45)
        Me.Button2.TabIndex = 92
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = False
        '
        '送信ボタン
        '
        Me.送信ボタン.BackColor = System.Drawing.Color.Teal
        Me.送信ボタン.Enabled = False
        Me.送信ボタン.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.送信ボタン.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.送信ボタン.ForeColor = System.Drawing.Color.White
        Me.送信ボタン.Location = New System.Drawing.Point(535, 532)
        Me.送信ボタン.Name = "送信ボタン"
        Me.送信ボタン.Size = New System.Drawing.Size(289, 48)
        Me.送信ボタン.TabIndex = 91
        Me.送信ボタン.Text = "ライセンスキー発行を申し込む"
        Me.送信ボタン.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Tx5受信可能アドレス確認)
        Me.GroupBox2.Controls.Add(Me.Tx4受信可能アドレス)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Tx3使用メール確認)
        Me.GroupBox2.Controls.Add(Me.tx2使用メール)
        Me.GroupBox2.Controls.Add(Me.tx1使用ネーム)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(37, 88)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(430, 250)
        Me.GroupBox2.TabIndex = 94
        Me.GroupBox2.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label12.Location = New System.Drawing.Point(43, 124)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(335, 39)
        Me.Label12.TabIndex = 65
        Me.Label12.Text = "『support@vendor.example』が受信できる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "サブアドレスの入力もお願いします。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "個人のアドレスやフリーメールでは受信しやすいようです。"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("BIZ UDPゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label11.Location = New System.Drawing.Point(22, 101)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(359, 15)
        Me.Label11.TabIndex = 64
        Me.Label11.Text = "＜受信できない可能性があるメールアドレスの場合＞"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(23, 206)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(143, 13)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "メールアドレス（確認用）"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(22, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(156, 13)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "受信可能なメールアドレス"
        '
        'Tx5受信可能アドレス確認
        '
        Me.Tx5受信可能アドレス確認.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx5受信可能アドレス確認.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Tx5受信可能アドレス確認.Location = New System.Drawing.Point(195, 205)
        Me.Tx5受信可能アドレス確認.Name = "Tx5受信可能アドレス確認"
        Me.Tx5受信可能アドレス確認.Size = New System.Drawing.Size(216, 20)
        Me.Tx5受信可能アドレス確認.TabIndex = 61
        '
        'Tx4受信可能アドレス
        '
        Me.Tx4受信可能アドレス.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx4受信可能アドレス.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Tx4受信可能アドレス.Location = New System.Drawing.Point(195, 182)
        Me.Tx4受信可能アドレス.Name = "Tx4受信可能アドレス"
        Me.Tx4受信可能アドレス.Size = New System.Drawing.Size(216, 20)
        Me.Tx4受信可能アドレス.TabIndex = 58
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(23, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "使う人のお名前"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(23, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(143, 13)
        Me.Label5.TabIndex = 56
        Me.Label5.Text = "メールアドレス（確認用）"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(22, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(142, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "使う人のメールアドレス"
        '
        'Tx3使用メール確認
        '
        Me.Tx3使用メール確認.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx3使用メール確認.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Tx3使用メール確認.Location = New System.Drawing.Point(195, 59)
        Me.Tx3使用メール確認.Name = "Tx3使用メール確認"
        Me.Tx3使用メール確認.Size = New System.Drawing.Size(216, 20)
        Me.Tx3使用メール確認.TabIndex = 57
        '
        'tx2使用メール
        '
        Me.tx2使用メール.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tx2使用メール.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tx2使用メール.Location = New System.Drawing.Point(195, 36)
        Me.tx2使用メール.Name = "tx2使用メール"
        Me.tx2使用メール.Size = New System.Drawing.Size(216, 20)
        Me.tx2使用メール.TabIndex = 2
        '
        'tx1使用ネーム
        '
        Me.tx1使用ネーム.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.tx1使用ネーム.Location = New System.Drawing.Point(195, 13)
        Me.tx1使用ネーム.Name = "tx1使用ネーム"
        Me.tx1使用ネーム.Size = New System.Drawing.Size(216, 20)
        Me.tx1使用ネーム.TabIndex = 1
        '
        '振込通知
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(992, 661)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Bトラブル)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.送信ボタン)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.L注意タイトル)
        Me.Controls.Add(Me.Fチェック)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.G支払い欄)
        Me.Controls.Add(Me.G支払い方法)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "振込通知"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "このパソコンの固有の情報発行フォーム"
        Me.Fチェック.ResumeLayout(False)
        Me.G支払い方法.ResumeLayout(False)
        Me.G支払い方法.PerformLayout()
        Me.G支払い欄.ResumeLayout(False)
        Me.G支払い欄.PerformLayout()
        CType(Me.tx9日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tx8月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tx7年, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CH5 As CheckBox
    Friend WithEvents CH6 As CheckBox
    Friend WithEvents CH2 As CheckBox
    Friend WithEvents CH7 As CheckBox
    Friend WithEvents CH1 As CheckBox
    Friend WithEvents CH9 As CheckBox
    Friend WithEvents Fチェック As FlowLayoutPanel
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Rアマ As RadioButton
    Friend WithEvents Rペイ As RadioButton
    Friend WithEvents R銀 As RadioButton
    Friend WithEvents G支払い方法 As GroupBox
    Friend WithEvents R5ヤフ As RadioButton
    Friend WithEvents R4楽天 As RadioButton
    Friend WithEvents R6ベク As RadioButton
    Friend WithEvents R3アマ As RadioButton
    Friend WithEvents R2ペイ As RadioButton
    Friend WithEvents R1銀行 As RadioButton
    Friend WithEvents G支払い欄 As GroupBox
    Friend WithEvents C同人 As CheckBox
    Friend WithEvents L注意決済日 As Label
    Friend WithEvents L注意金額 As Label
    Friend WithEvents L注意注文番号 As Label
    Friend WithEvents Lタイトル3決済番号 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Txペイメール確認 As TextBox
    Friend WithEvents Lタイトル5購入日 As Label
    Friend WithEvents Lタイトル2購入メルアド As Label
    Friend WithEvents txペイメール As TextBox
    Friend WithEvents Lタイトル1購入者 As Label
    Friend WithEvents Lタイトル4支払い金額 As Label
    Friend WithEvents txペイ番号 As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents tx9日 As NumericUpDown
    Friend WithEvents tx6金額 As TextBox
    Friend WithEvents tx8月 As NumericUpDown
    Friend WithEvents Label19 As Label
    Friend WithEvents tx7年 As NumericUpDown
    Friend WithEvents tx4ペイネーム As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents L注意タイトル As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Bトラブル As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents 送信ボタン As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Tx3使用メール確認 As TextBox
    Friend WithEvents tx2使用メール As TextBox
    Friend WithEvents tx1使用ネーム As TextBox
    Friend WithEvents R7ほか As RadioButton
    Friend WithEvents R8固定 As RadioButton
    Friend WithEvents Label11 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Tx5受信可能アドレス確認 As TextBox
    Friend WithEvents Tx4受信可能アドレス As TextBox
    Friend WithEvents Label12 As Label
End Class
