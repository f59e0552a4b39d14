<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 電子納品ダイアログ_PDF
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(電子納品ダイアログ_PDF))
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ChA3見開き = New System.Windows.Forms.CheckBox()
        Me.ChA4方 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.データ概要 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.L短辺 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NU圧縮率 = New System.Windows.Forms.NumericUpDown()
        Me.NU長辺 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.C画質４ = New System.Windows.Forms.CheckBox()
        Me.C画質５ = New System.Windows.Forms.CheckBox()
        Me.C画質３ = New System.Windows.Forms.CheckBox()
        Me.C画質２ = New System.Windows.Forms.CheckBox()
        Me.C画質１ = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.C頁３ = New System.Windows.Forms.CheckBox()
        Me.C頁１００ = New System.Windows.Forms.CheckBox()
        Me.C頁１０ = New System.Windows.Forms.CheckBox()
        Me.C頁５ = New System.Windows.Forms.CheckBox()
        Me.C頁１ = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Nu頁初期値 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NU圧縮率, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NU長辺, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Nu頁初期値, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(569, 336)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(129, 34)
        Me.Cancel_Button.TabIndex = 12
        Me.Cancel_Button.Text = "キャンセル"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(434, 336)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(129, 34)
        Me.OK_Button.TabIndex = 11
        Me.OK_Button.Text = "PDFで保存する"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ChA3見開き)
        Me.GroupBox4.Controls.Add(Me.ChA4方)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Location = New System.Drawing.Point(76, 109)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(160, 199)
        Me.GroupBox4.TabIndex = 17
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "写真の配置とページ設定"
        '
        'ChA3見開き
        '
        Me.ChA3見開き.AutoSize = True
        Me.ChA3見開き.Location = New System.Drawing.Point(29, 84)
        Me.ChA3見開き.Name = "ChA3見開き"
        Me.ChA3見開き.Size = New System.Drawing.Size(79, 16)
        Me.ChA3見開き.TabIndex = 1
        Me.ChA3見開き.Text = "A3　見開き"
        Me.ChA3見開き.UseVisualStyleBackColor = True
        '
        'ChA4方
        '
        Me.ChA4方.AutoSize = True
        Me.ChA4方.Location = New System.Drawing.Point(27, 18)
        Me.ChA4方.Name = "ChA4方"
        Me.ChA4方.Size = New System.Drawing.Size(66, 16)
        Me.ChA4方.TabIndex = 0
        Me.ChA4方.Text = "A4 片側"
        Me.ChA4方.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Image = CType(resources.GetObject("Label9.Image"), System.Drawing.Image)
        Me.Label9.Location = New System.Drawing.Point(43, 94)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 45)
        Me.Label9.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(43, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 45)
        Me.Label1.TabIndex = 7
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.データ概要)
        Me.GroupBox3.Location = New System.Drawing.Point(76, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(635, 89)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "出力するアルバムの概要"
        '
        'データ概要
        '
        Me.データ概要.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.データ概要.Location = New System.Drawing.Point(25, 15)
        Me.データ概要.Name = "データ概要"
        Me.データ概要.Size = New System.Drawing.Size(581, 68)
        Me.データ概要.TabIndex = 9
        Me.データ概要.Text = "【アルバムのタイトル】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【出力フォルダ（アルバム）数】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【写真枚数（" &
    "全フォルダ分）】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【予想データサイズ】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【ひとつの" &
    "ファイルサイズの目安】"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.L短辺)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.NU圧縮率)
        Me.GroupBox2.Controls.Add(Me.NU長辺)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.C画質４)
        Me.GroupBox2.Controls.Add(Me.C画質５)
        Me.GroupBox2.Controls.Add(Me.C画質３)
        Me.GroupBox2.Controls.Add(Me.C画質２)
        Me.GroupBox2.Controls.Add(Me.C画質１)
        Me.GroupBox2.Location = New System.Drawing.Point(413, 109)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(298, 199)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "写真の画質設定"
        '
        'L短辺
        '
        Me.L短辺.AutoSize = True
        Me.L短辺.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.L短辺.Location = New System.Drawing.Point(226, 144)
        Me.L短辺.Name = "L短辺"
        Me.L短辺.Size = New System.Drawing.Size(43, 12)
        Me.L短辺.TabIndex = 15
        Me.L短辺.Text = "×　900"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(19, 169)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 12)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "JPG圧縮率（％）"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Location = New System.Drawing.Point(19, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 12)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "目安サイズ（ピクセル）"
        '
        'NU圧縮率
        '
        Me.NU圧縮率.BackColor = System.Drawing.SystemColors.MenuBar
        Me.NU圧縮率.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.NU圧縮率.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NU圧縮率.Location = New System.Drawing.Point(132, 167)
        Me.NU圧縮率.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NU圧縮率.Name = "NU圧縮率"
        Me.NU圧縮率.Size = New System.Drawing.Size(46, 19)
        Me.NU圧縮率.TabIndex = 12
        Me.NU圧縮率.Value = New Decimal(New Integer() {75, 0, 0, 0})
        '
        'NU長辺
        '
        Me.NU長辺.BackColor = System.Drawing.SystemColors.MenuBar
        Me.NU長辺.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.NU長辺.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NU長辺.Location = New System.Drawing.Point(132, 142)
        Me.NU長辺.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NU長辺.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NU長辺.Name = "NU長辺"
        Me.NU長辺.Size = New System.Drawing.Size(88, 19)
        Me.NU長辺.TabIndex = 11
        Me.NU長辺.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(149, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "↑"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(149, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "↓"
        '
        'C画質４
        '
        Me.C画質４.AutoSize = True
        Me.C画質４.Location = New System.Drawing.Point(16, 84)
        Me.C画質４.Name = "C画質４"
        Me.C画質４.Size = New System.Drawing.Size(60, 16)
        Me.C画質４.TabIndex = 6
        Me.C画質４.Text = "中画質"
        Me.C画質４.UseVisualStyleBackColor = True
        '
        'C画質５
        '
        Me.C画質５.AutoSize = True
        Me.C画質５.Location = New System.Drawing.Point(16, 107)
        Me.C画質５.Name = "C画質５"
        Me.C画質５.Size = New System.Drawing.Size(195, 16)
        Me.C画質５.TabIndex = 5
        Me.C画質５.Text = "低画質　　　　　　（ファイルサイズ小）"
        Me.C画質５.UseVisualStyleBackColor = True
        '
        'C画質３
        '
        Me.C画質３.AutoSize = True
        Me.C画質３.Location = New System.Drawing.Point(16, 62)
        Me.C画質３.Name = "C画質３"
        Me.C画質３.Size = New System.Drawing.Size(78, 16)
        Me.C画質３.TabIndex = 3
        Me.C画質３.Text = "標準画質2"
        Me.C画質３.UseVisualStyleBackColor = True
        '
        'C画質２
        '
        Me.C画質２.AutoSize = True
        Me.C画質２.Location = New System.Drawing.Point(16, 40)
        Me.C画質２.Name = "C画質２"
        Me.C画質２.Size = New System.Drawing.Size(78, 16)
        Me.C画質２.TabIndex = 2
        Me.C画質２.Text = "標準画質1"
        Me.C画質２.UseVisualStyleBackColor = True
        '
        'C画質１
        '
        Me.C画質１.AutoSize = True
        Me.C画質１.Location = New System.Drawing.Point(16, 18)
        Me.C画質１.Name = "C画質１"
        Me.C画質１.Size = New System.Drawing.Size(187, 16)
        Me.C画質１.TabIndex = 1
        Me.C画質１.Text = "高画質　　　　　（ファイルサイズ大）"
        Me.C画質１.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources._548
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(38, 36)
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Nu頁初期値)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.C頁３)
        Me.GroupBox1.Controls.Add(Me.C頁１００)
        Me.GroupBox1.Controls.Add(Me.C頁１０)
        Me.GroupBox1.Controls.Add(Me.C頁５)
        Me.GroupBox1.Controls.Add(Me.C頁１)
        Me.GroupBox1.Location = New System.Drawing.Point(242, 109)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(165, 199)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ひとつのファイルのページ数"
        '
        'C頁３
        '
        Me.C頁３.AutoSize = True
        Me.C頁３.Location = New System.Drawing.Point(27, 39)
        Me.C頁３.Name = "C頁３"
        Me.C頁３.Size = New System.Drawing.Size(62, 16)
        Me.C頁３.TabIndex = 6
        Me.C頁３.Text = "３ページ"
        Me.C頁３.UseVisualStyleBackColor = True
        '
        'C頁１００
        '
        Me.C頁１００.AutoSize = True
        Me.C頁１００.Location = New System.Drawing.Point(27, 105)
        Me.C頁１００.Name = "C頁１００"
        Me.C頁１００.Size = New System.Drawing.Size(117, 16)
        Me.C頁１００.TabIndex = 3
        Me.C頁１００.Text = "指定なし(全ページ)"
        Me.C頁１００.UseVisualStyleBackColor = True
        '
        'C頁１０
        '
        Me.C頁１０.AutoSize = True
        Me.C頁１０.Location = New System.Drawing.Point(27, 83)
        Me.C頁１０.Name = "C頁１０"
        Me.C頁１０.Size = New System.Drawing.Size(70, 16)
        Me.C頁１０.TabIndex = 2
        Me.C頁１０.Text = "１０ページ"
        Me.C頁１０.UseVisualStyleBackColor = True
        '
        'C頁５
        '
        Me.C頁５.AutoSize = True
        Me.C頁５.Location = New System.Drawing.Point(27, 61)
        Me.C頁５.Name = "C頁５"
        Me.C頁５.Size = New System.Drawing.Size(62, 16)
        Me.C頁５.TabIndex = 1
        Me.C頁５.Text = "５ページ"
        Me.C頁５.UseVisualStyleBackColor = True
        '
        'C頁１
        '
        Me.C頁１.AutoSize = True
        Me.C頁１.Location = New System.Drawing.Point(27, 18)
        Me.C頁１.Name = "C頁１"
        Me.C頁１.Size = New System.Drawing.Size(62, 16)
        Me.C頁１.TabIndex = 0
        Me.C頁１.Text = "１ページ"
        Me.C頁１.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(25, 137)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 24)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "■ページ初期値" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（0は頁印字なし）"
        '
        'Nu頁初期値
        '
        Me.Nu頁初期値.Location = New System.Drawing.Point(63, 167)
        Me.Nu頁初期値.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Nu頁初期値.Name = "Nu頁初期値"
        Me.Nu頁初期値.Size = New System.Drawing.Size(50, 19)
        Me.Nu頁初期値.TabIndex = 26
        '
        '電子納品ダイアログ_PDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(724, 385)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "電子納品ダイアログ_PDF"
        Me.Text = "電子納品　PDF出力"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NU圧縮率, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NU長辺, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Nu頁初期値, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Cancel_Button As Button
    Friend WithEvents OK_Button As Button
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents ChA3見開き As CheckBox
    Friend WithEvents ChA4方 As CheckBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents データ概要 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents C画質４ As CheckBox
    Friend WithEvents C画質５ As CheckBox
    Friend WithEvents C画質３ As CheckBox
    Friend WithEvents C画質２ As CheckBox
    Friend WithEvents C画質１ As CheckBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents NU圧縮率 As NumericUpDown
    Friend WithEvents NU長辺 As NumericUpDown
    Friend WithEvents L短辺 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents C頁３ As CheckBox
    Friend WithEvents C頁１００ As CheckBox
    Friend WithEvents C頁１０ As CheckBox
    Friend WithEvents C頁５ As CheckBox
    Friend WithEvents C頁１ As CheckBox
    Friend WithEvents Nu頁初期値 As NumericUpDown
    Friend WithEvents Label5 As Label
End Class
