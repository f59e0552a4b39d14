<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 電子納品ダイアログエクセル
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(電子納品ダイアログエクセル))
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.C画質１ = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.C画質７ = New System.Windows.Forms.CheckBox()
        Me.C画質６ = New System.Windows.Forms.CheckBox()
        Me.C画質２ = New System.Windows.Forms.CheckBox()
        Me.C画質３ = New System.Windows.Forms.CheckBox()
        Me.C画質４ = New System.Windows.Forms.CheckBox()
        Me.C画質５ = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.C頁３ = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.C頁１００ = New System.Windows.Forms.CheckBox()
        Me.C頁１０ = New System.Windows.Forms.CheckBox()
        Me.C頁５ = New System.Windows.Forms.CheckBox()
        Me.C頁１ = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.データ概要 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ChA4見開き = New System.Windows.Forms.CheckBox()
        Me.ChA3見開き = New System.Windows.Forms.CheckBox()
        Me.ChA4方 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(428, 337)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(129, 47)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "エクセルで保存する"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(563, 337)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(129, 47)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.C画質１)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.C画質７)
        Me.GroupBox2.Controls.Add(Me.C画質６)
        Me.GroupBox2.Controls.Add(Me.C画質２)
        Me.GroupBox2.Controls.Add(Me.C画質３)
        Me.GroupBox2.Controls.Add(Me.C画質４)
        Me.GroupBox2.Controls.Add(Me.C画質５)
        Me.GroupBox2.Location = New System.Drawing.Point(455, 109)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(237, 208)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "エクセルに貼り付ける画像サイズ"
        '
        'C画質１
        '
        Me.C画質１.AutoSize = True
        Me.C画質１.Location = New System.Drawing.Point(16, 106)
        Me.C画質１.Name = "C画質１"
        Me.C画質１.Size = New System.Drawing.Size(100, 16)
        Me.C画質１.TabIndex = 11
        Me.C画質１.Text = "表示画像の1倍"
        Me.C画質１.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(149, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "↓"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(149, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "↑"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(149, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "↓"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(149, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "↑"
        '
        'C画質７
        '
        Me.C画質７.AutoSize = True
        Me.C画質７.Location = New System.Drawing.Point(16, 150)
        Me.C画質７.Name = "C画質７"
        Me.C画質７.Size = New System.Drawing.Size(211, 16)
        Me.C画質７.TabIndex = 6
        Me.C画質７.Text = "表示画像1/5　　　　低画質（サイズ小）"
        Me.C画質７.UseVisualStyleBackColor = True
        '
        'C画質６
        '
        Me.C画質６.AutoSize = True
        Me.C画質６.Location = New System.Drawing.Point(16, 128)
        Me.C画質６.Name = "C画質６"
        Me.C画質６.Size = New System.Drawing.Size(100, 16)
        Me.C画質６.TabIndex = 5
        Me.C画質６.Text = "表示画像の1/2"
        Me.C画質６.UseVisualStyleBackColor = True
        '
        'C画質２
        '
        Me.C画質２.AutoSize = True
        Me.C画質２.Location = New System.Drawing.Point(16, 84)
        Me.C画質２.Name = "C画質２"
        Me.C画質２.Size = New System.Drawing.Size(102, 16)
        Me.C画質２.TabIndex = 4
        Me.C画質２.Text = "表示画像の２倍"
        Me.C画質２.UseVisualStyleBackColor = True
        '
        'C画質３
        '
        Me.C画質３.AutoSize = True
        Me.C画質３.Location = New System.Drawing.Point(16, 62)
        Me.C画質３.Name = "C画質３"
        Me.C画質３.Size = New System.Drawing.Size(102, 16)
        Me.C画質３.TabIndex = 3
        Me.C画質３.Text = "表示画像の３倍"
        Me.C画質３.UseVisualStyleBackColor = True
        '
        'C画質４
        '
        Me.C画質４.AutoSize = True
        Me.C画質４.Location = New System.Drawing.Point(16, 40)
        Me.C画質４.Name = "C画質４"
        Me.C画質４.Size = New System.Drawing.Size(102, 16)
        Me.C画質４.TabIndex = 2
        Me.C画質４.Text = "表示画像の４倍"
        Me.C画質４.UseVisualStyleBackColor = True
        '
        'C画質５
        '
        Me.C画質５.AutoSize = True
        Me.C画質５.Location = New System.Drawing.Point(16, 18)
        Me.C画質５.Name = "C画質５"
        Me.C画質５.Size = New System.Drawing.Size(196, 16)
        Me.C画質５.TabIndex = 1
        Me.C画質５.Text = "圧縮なし　　　　　高画質（サイズ大）"
        Me.C画質５.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.C頁３)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.C頁１００)
        Me.GroupBox1.Controls.Add(Me.C頁１０)
        Me.GroupBox1.Controls.Add(Me.C頁５)
        Me.GroupBox1.Controls.Add(Me.C頁１)
        Me.GroupBox1.Location = New System.Drawing.Point(242, 109)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(207, 210)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ひとつのファイルのページ数（シート数）"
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
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(129, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "↓"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(129, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "↑"
        '
        'C頁１００
        '
        Me.C頁１００.AutoSize = True
        Me.C頁１００.Location = New System.Drawing.Point(27, 105)
        Me.C頁１００.Name = "C頁１００"
        Me.C頁１００.Size = New System.Drawing.Size(157, 16)
        Me.C頁１００.TabIndex = 3
        Me.C頁１００.Text = "全ページ　(ファイルサイズ大)"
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
        Me.C頁１.Size = New System.Drawing.Size(157, 16)
        Me.C頁１.TabIndex = 0
        Me.C頁１.Text = "１ページ　（ファイルサイズ小）"
        Me.C頁１.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(38, 36)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.データ概要)
        Me.GroupBox3.Location = New System.Drawing.Point(76, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(616, 89)
        Me.GroupBox3.TabIndex = 9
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
        Me.データ概要.Text = "【アルバムのタイトル】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【出力フォルダ（アルバム）数】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【写真枚数（全フォルダ分）】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【予想データサイズ】" &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【ひとつのファイルサイズの目安】"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ChA4見開き)
        Me.GroupBox4.Controls.Add(Me.ChA3見開き)
        Me.GroupBox4.Controls.Add(Me.ChA4方)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Location = New System.Drawing.Point(76, 109)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(160, 208)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "写真の配置とページ設定"
        '
        'ChA4見開き
        '
        Me.ChA4見開き.AutoSize = True
        Me.ChA4見開き.Location = New System.Drawing.Point(29, 76)
        Me.ChA4見開き.Name = "ChA4見開き"
        Me.ChA4見開き.Size = New System.Drawing.Size(79, 16)
        Me.ChA4見開き.TabIndex = 6
        Me.ChA4見開き.Text = "A4　見開き"
        Me.ChA4見開き.UseVisualStyleBackColor = True
        '
        'ChA3見開き
        '
        Me.ChA3見開き.AutoSize = True
        Me.ChA3見開き.Location = New System.Drawing.Point(29, 134)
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
        Me.Label9.Location = New System.Drawing.Point(43, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 45)
        Me.Label9.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.Location = New System.Drawing.Point(43, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 45)
        Me.Label8.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(43, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 45)
        Me.Label1.TabIndex = 7
        '
        'Button1
        '
        Me.Button1.Image = Global.PictExplorer.My.Resources.Resources._165
        Me.Button1.Location = New System.Drawing.Point(21, 44)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(157, 87)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "ひな形のエクセルファイルを" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "開いて書式設定する"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(709, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(186, 401)
        Me.Panel1.TabIndex = 32
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Gray
        Me.Label17.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(17, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(97, 19)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "レイアウト設定"
        '
        '電子納品ダイアログエクセル
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(895, 401)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "電子納品ダイアログエクセル"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "電子納品　エクセル出力"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents C画質７ As System.Windows.Forms.CheckBox
    Friend WithEvents C画質６ As System.Windows.Forms.CheckBox
    Friend WithEvents C画質２ As System.Windows.Forms.CheckBox
    Friend WithEvents C画質３ As System.Windows.Forms.CheckBox
    Friend WithEvents C画質４ As System.Windows.Forms.CheckBox
    Friend WithEvents C画質５ As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents C頁１００ As System.Windows.Forms.CheckBox
    Friend WithEvents C頁１０ As System.Windows.Forms.CheckBox
    Friend WithEvents C頁５ As System.Windows.Forms.CheckBox
    Friend WithEvents C頁１ As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents C画質１ As System.Windows.Forms.CheckBox
    Friend WithEvents C頁３ As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents データ概要 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ChA4見開き As System.Windows.Forms.CheckBox
    Friend WithEvents ChA3見開き As System.Windows.Forms.CheckBox
    Friend WithEvents ChA4方 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
End Class
