<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 電子納品ダイアログ_エクセルカタログ2
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(電子納品ダイアログ_エクセルカタログ2))
        Me.C頁３ = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.C頁１００ = New System.Windows.Forms.CheckBox()
        Me.C頁１０ = New System.Windows.Forms.CheckBox()
        Me.C頁１ = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.C頁５ = New System.Windows.Forms.CheckBox()
        Me.C画質１ = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CH3 = New System.Windows.Forms.CheckBox()
        Me.CH4 = New System.Windows.Forms.CheckBox()
        Me.C画質７ = New System.Windows.Forms.CheckBox()
        Me.C画質６ = New System.Windows.Forms.CheckBox()
        Me.C画質２ = New System.Windows.Forms.CheckBox()
        Me.C画質３ = New System.Windows.Forms.CheckBox()
        Me.C画質４ = New System.Windows.Forms.CheckBox()
        Me.C画質５ = New System.Windows.Forms.CheckBox()
        Me.CH5 = New System.Windows.Forms.CheckBox()
        Me.CH1 = New System.Windows.Forms.CheckBox()
        Me.CH2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Nu写真高16 = New System.Windows.Forms.NumericUpDown()
        Me.Nu写真幅16 = New System.Windows.Forms.NumericUpDown()
        Me.Nu写真高8 = New System.Windows.Forms.NumericUpDown()
        Me.Nu写真幅8 = New System.Windows.Forms.NumericUpDown()
        Me.Nu写真高4 = New System.Windows.Forms.NumericUpDown()
        Me.Nu写真幅4 = New System.Windows.Forms.NumericUpDown()
        Me.Nu写真高2 = New System.Windows.Forms.NumericUpDown()
        Me.Nu写真幅2 = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Nu写真高1 = New System.Windows.Forms.NumericUpDown()
        Me.Nu写真幅1 = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Nu割合 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.Nu写真高16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nu写真幅16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nu写真高8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nu写真幅8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nu写真高4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nu写真幅4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nu写真高2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nu写真幅2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nu写真高1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nu写真幅1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nu割合, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C頁３
        '
        Me.C頁３.AutoSize = True
        Me.C頁３.Location = New System.Drawing.Point(27, 39)
        Me.C頁３.Name = "C頁３"
        Me.C頁３.Size = New System.Drawing.Size(211, 16)
        Me.C頁３.TabIndex = 6
        Me.C頁３.Text = "３ページごとにエクセルファイルを出力する"
        Me.C頁３.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(316, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "↓"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(316, 53)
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
        Me.C頁１００.Size = New System.Drawing.Size(388, 16)
        Me.C頁１００.TabIndex = 3
        Me.C頁１００.Text = "全ページを一つのエクセルファイルに出力する (ファイルのサイズが大きくなります)"
        Me.C頁１００.UseVisualStyleBackColor = True
        '
        'C頁１０
        '
        Me.C頁１０.AutoSize = True
        Me.C頁１０.Location = New System.Drawing.Point(27, 83)
        Me.C頁１０.Name = "C頁１０"
        Me.C頁１０.Size = New System.Drawing.Size(219, 16)
        Me.C頁１０.TabIndex = 2
        Me.C頁１０.Text = "１０ページごとにエクセルファイルを出力する"
        Me.C頁１０.UseVisualStyleBackColor = True
        '
        'C頁１
        '
        Me.C頁１.AutoSize = True
        Me.C頁１.Location = New System.Drawing.Point(27, 18)
        Me.C頁１.Name = "C頁１"
        Me.C頁１.Size = New System.Drawing.Size(389, 16)
        Me.C頁１.TabIndex = 0
        Me.C頁１.Text = "１ページごとにエクセルファイルを出力する　（各ファイルのサイズが小さくなります）"
        Me.C頁１.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.C頁３)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.C頁１００)
        Me.GroupBox4.Controls.Add(Me.C頁１０)
        Me.GroupBox4.Controls.Add(Me.C頁５)
        Me.GroupBox4.Controls.Add(Me.C頁１)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 291)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(661, 128)
        Me.GroupBox4.TabIndex = 31
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ひとつのファイルのページ数"
        '
        'C頁５
        '
        Me.C頁５.AutoSize = True
        Me.C頁５.Location = New System.Drawing.Point(27, 61)
        Me.C頁５.Name = "C頁５"
        Me.C頁５.Size = New System.Drawing.Size(211, 16)
        Me.C頁５.TabIndex = 1
        Me.C頁５.Text = "５ページごとにエクセルファイルを出力する"
        Me.C頁５.UseVisualStyleBackColor = True
        '
        'C画質１
        '
        Me.C画質１.AutoSize = True
        Me.C画質１.Location = New System.Drawing.Point(27, 107)
        Me.C画質１.Name = "C画質１"
        Me.C画質１.Size = New System.Drawing.Size(212, 16)
        Me.C画質１.TabIndex = 11
        Me.C画質１.Text = "低画質(表示画像の画質で保存します)"
        Me.C画質１.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(341, 121)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "↓"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(341, 68)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "↑"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(341, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "↓"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(341, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "↑"
        '
        'CH3
        '
        Me.CH3.Appearance = System.Windows.Forms.Appearance.Button
        Me.CH3.AutoCheck = False
        Me.CH3.BackColor = System.Drawing.Color.Transparent
        Me.CH3.FlatAppearance.BorderColor = System.Drawing.SystemColors.ScrollBar
        Me.CH3.FlatAppearance.CheckedBackColor = System.Drawing.SystemColors.Highlight
        Me.CH3.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CH3.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.CH3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CH3.Image = CType(resources.GetObject("CH3.Image"), System.Drawing.Image)
        Me.CH3.Location = New System.Drawing.Point(319, 22)
        Me.CH3.Name = "CH3"
        Me.CH3.Size = New System.Drawing.Size(89, 89)
        Me.CH3.TabIndex = 13
        Me.CH3.UseVisualStyleBackColor = False
        '
        'CH4
        '
        Me.CH4.Appearance = System.Windows.Forms.Appearance.Button
        Me.CH4.AutoCheck = False
        Me.CH4.BackColor = System.Drawing.Color.Transparent
        Me.CH4.FlatAppearance.BorderColor = System.Drawing.SystemColors.ScrollBar
        Me.CH4.FlatAppearance.CheckedBackColor = System.Drawing.SystemColors.Highlight
        Me.CH4.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CH4.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.CH4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CH4.Image = CType(resources.GetObject("CH4.Image"), System.Drawing.Image)
        Me.CH4.Location = New System.Drawing.Point(426, 21)
        Me.CH4.Name = "CH4"
        Me.CH4.Size = New System.Drawing.Size(89, 89)
        Me.CH4.TabIndex = 14
        Me.CH4.UseVisualStyleBackColor = False
        '
        'C画質７
        '
        Me.C画質７.AutoSize = True
        Me.C画質７.Location = New System.Drawing.Point(27, 151)
        Me.C画質７.Name = "C画質７"
        Me.C画質７.Size = New System.Drawing.Size(346, 16)
        Me.C画質７.TabIndex = 6
        Me.C画質７.Text = "低画質(表示される画像の１／５の画質で保存します)　　　　低画質"
        Me.C画質７.UseVisualStyleBackColor = True
        '
        'C画質６
        '
        Me.C画質６.AutoSize = True
        Me.C画質６.Location = New System.Drawing.Point(27, 129)
        Me.C画質６.Name = "C画質６"
        Me.C画質６.Size = New System.Drawing.Size(278, 16)
        Me.C画質６.TabIndex = 5
        Me.C画質６.Text = "低画質(表示される画像の１／２の画質で保存します)"
        Me.C画質６.UseVisualStyleBackColor = True
        '
        'C画質２
        '
        Me.C画質２.AutoSize = True
        Me.C画質２.Location = New System.Drawing.Point(27, 85)
        Me.C画質２.Name = "C画質２"
        Me.C画質２.Size = New System.Drawing.Size(254, 16)
        Me.C画質２.TabIndex = 4
        Me.C画質２.Text = "標準画質(表示画像の２倍の画質で保存します)"
        Me.C画質２.UseVisualStyleBackColor = True
        '
        'C画質３
        '
        Me.C画質３.AutoSize = True
        Me.C画質３.Location = New System.Drawing.Point(27, 63)
        Me.C画質３.Name = "C画質３"
        Me.C画質３.Size = New System.Drawing.Size(254, 16)
        Me.C画質３.TabIndex = 3
        Me.C画質３.Text = "標準画質(表示画像の３倍の画質で保存します)"
        Me.C画質３.UseVisualStyleBackColor = True
        '
        'C画質４
        '
        Me.C画質４.AutoSize = True
        Me.C画質４.Location = New System.Drawing.Point(27, 41)
        Me.C画質４.Name = "C画質４"
        Me.C画質４.Size = New System.Drawing.Size(242, 16)
        Me.C画質４.TabIndex = 2
        Me.C画質４.Text = "高画質(表示画像の４倍の画質で保存します)"
        Me.C画質４.UseVisualStyleBackColor = True
        '
        'C画質５
        '
        Me.C画質５.AutoSize = True
        Me.C画質５.Location = New System.Drawing.Point(27, 19)
        Me.C画質５.Name = "C画質５"
        Me.C画質５.Size = New System.Drawing.Size(348, 16)
        Me.C画質５.TabIndex = 1
        Me.C画質５.Text = "高画質(元のjpgファイルの画質そのままで保存します)　　　　　高画質"
        Me.C画質５.UseVisualStyleBackColor = True
        '
        'CH5
        '
        Me.CH5.Appearance = System.Windows.Forms.Appearance.Button
        Me.CH5.AutoCheck = False
        Me.CH5.BackColor = System.Drawing.Color.Transparent
        Me.CH5.FlatAppearance.BorderColor = System.Drawing.SystemColors.ScrollBar
        Me.CH5.FlatAppearance.CheckedBackColor = System.Drawing.SystemColors.Highlight
        Me.CH5.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CH5.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.CH5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CH5.Image = CType(resources.GetObject("CH5.Image"), System.Drawing.Image)
        Me.CH5.Location = New System.Drawing.Point(533, 21)
        Me.CH5.Name = "CH5"
        Me.CH5.Size = New System.Drawing.Size(89, 89)
        Me.CH5.TabIndex = 18
        Me.CH5.UseVisualStyleBackColor = False
        '
        'CH1
        '
        Me.CH1.Appearance = System.Windows.Forms.Appearance.Button
        Me.CH1.AutoCheck = False
        Me.CH1.BackColor = System.Drawing.Color.Transparent
        Me.CH1.FlatAppearance.BorderColor = System.Drawing.SystemColors.ScrollBar
        Me.CH1.FlatAppearance.CheckedBackColor = System.Drawing.SystemColors.Highlight
        Me.CH1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CH1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.CH1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CH1.Image = CType(resources.GetObject("CH1.Image"), System.Drawing.Image)
        Me.CH1.Location = New System.Drawing.Point(108, 21)
        Me.CH1.Name = "CH1"
        Me.CH1.Size = New System.Drawing.Size(89, 89)
        Me.CH1.TabIndex = 11
        Me.CH1.UseVisualStyleBackColor = False
        '
        'CH2
        '
        Me.CH2.Appearance = System.Windows.Forms.Appearance.Button
        Me.CH2.AutoCheck = False
        Me.CH2.BackColor = System.Drawing.Color.Transparent
        Me.CH2.FlatAppearance.BorderColor = System.Drawing.SystemColors.ScrollBar
        Me.CH2.FlatAppearance.CheckedBackColor = System.Drawing.SystemColors.Highlight
        Me.CH2.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CH2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.CH2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CH2.Image = CType(resources.GetObject("CH2.Image"), System.Drawing.Image)
        Me.CH2.Location = New System.Drawing.Point(213, 21)
        Me.CH2.Name = "CH2"
        Me.CH2.Size = New System.Drawing.Size(89, 89)
        Me.CH2.TabIndex = 12
        Me.CH2.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.CH5)
        Me.GroupBox1.Controls.Add(Me.Nu写真高16)
        Me.GroupBox1.Controls.Add(Me.CH1)
        Me.GroupBox1.Controls.Add(Me.CH2)
        Me.GroupBox1.Controls.Add(Me.CH3)
        Me.GroupBox1.Controls.Add(Me.CH4)
        Me.GroupBox1.Controls.Add(Me.Nu写真幅16)
        Me.GroupBox1.Controls.Add(Me.Nu写真幅1)
        Me.GroupBox1.Controls.Add(Me.Nu写真高1)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Nu写真高4)
        Me.GroupBox1.Controls.Add(Me.Nu写真高2)
        Me.GroupBox1.Controls.Add(Me.Nu写真幅8)
        Me.GroupBox1.Controls.Add(Me.Nu写真高8)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Nu写真幅2)
        Me.GroupBox1.Controls.Add(Me.Nu写真幅4)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(661, 262)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "写真の配置"
        '
        'OK_Button
        '
        Me.OK_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(127, 45)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "エクセル出力する"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cancel_Button.Location = New System.Drawing.Point(136, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(128, 45)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.C画質１)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.C画質７)
        Me.GroupBox3.Controls.Add(Me.C画質６)
        Me.GroupBox3.Controls.Add(Me.C画質２)
        Me.GroupBox3.Controls.Add(Me.C画質３)
        Me.GroupBox3.Controls.Add(Me.C画質４)
        Me.GroupBox3.Controls.Add(Me.C画質５)
        Me.GroupBox3.Location = New System.Drawing.Point(737, 43)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(450, 177)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "画質設定"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(378, 438)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(267, 51)
        Me.TableLayoutPanel1.TabIndex = 29
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Nu割合)
        Me.GroupBox5.Location = New System.Drawing.Point(108, 188)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(331, 60)
        Me.GroupBox5.TabIndex = 33
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "写真の大きさの調整"
        '
        'Nu写真高16
        '
        Me.Nu写真高16.DecimalPlaces = 1
        Me.Nu写真高16.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nu写真高16.Location = New System.Drawing.Point(553, 157)
        Me.Nu写真高16.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nu写真高16.Name = "Nu写真高16"
        Me.Nu写真高16.Size = New System.Drawing.Size(56, 19)
        Me.Nu写真高16.TabIndex = 41
        Me.Nu写真高16.Value = New Decimal(New Integer() {45, 0, 0, 65536})
        '
        'Nu写真幅16
        '
        Me.Nu写真幅16.DecimalPlaces = 1
        Me.Nu写真幅16.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nu写真幅16.Location = New System.Drawing.Point(553, 128)
        Me.Nu写真幅16.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nu写真幅16.Name = "Nu写真幅16"
        Me.Nu写真幅16.Size = New System.Drawing.Size(56, 19)
        Me.Nu写真幅16.TabIndex = 39
        Me.Nu写真幅16.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Nu写真高8
        '
        Me.Nu写真高8.DecimalPlaces = 1
        Me.Nu写真高8.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nu写真高8.Location = New System.Drawing.Point(446, 157)
        Me.Nu写真高8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nu写真高8.Name = "Nu写真高8"
        Me.Nu写真高8.Size = New System.Drawing.Size(56, 19)
        Me.Nu写真高8.TabIndex = 37
        Me.Nu写真高8.Value = New Decimal(New Integer() {45, 0, 0, 65536})
        '
        'Nu写真幅8
        '
        Me.Nu写真幅8.DecimalPlaces = 1
        Me.Nu写真幅8.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nu写真幅8.Location = New System.Drawing.Point(446, 128)
        Me.Nu写真幅8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nu写真幅8.Name = "Nu写真幅8"
        Me.Nu写真幅8.Size = New System.Drawing.Size(56, 19)
        Me.Nu写真幅8.TabIndex = 35
        Me.Nu写真幅8.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Nu写真高4
        '
        Me.Nu写真高4.DecimalPlaces = 1
        Me.Nu写真高4.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nu写真高4.Location = New System.Drawing.Point(339, 157)
        Me.Nu写真高4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nu写真高4.Name = "Nu写真高4"
        Me.Nu写真高4.Size = New System.Drawing.Size(56, 19)
        Me.Nu写真高4.TabIndex = 33
        Me.Nu写真高4.Value = New Decimal(New Integer() {45, 0, 0, 65536})
        '
        'Nu写真幅4
        '
        Me.Nu写真幅4.DecimalPlaces = 1
        Me.Nu写真幅4.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nu写真幅4.Location = New System.Drawing.Point(339, 128)
        Me.Nu写真幅4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nu写真幅4.Name = "Nu写真幅4"
        Me.Nu写真幅4.Size = New System.Drawing.Size(56, 19)
        Me.Nu写真幅4.TabIndex = 31
        Me.Nu写真幅4.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Nu写真高2
        '
        Me.Nu写真高2.DecimalPlaces = 1
        Me.Nu写真高2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nu写真高2.Location = New System.Drawing.Point(235, 157)
        Me.Nu写真高2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nu写真高2.Name = "Nu写真高2"
        Me.Nu写真高2.Size = New System.Drawing.Size(56, 19)
        Me.Nu写真高2.TabIndex = 29
        Me.Nu写真高2.Value = New Decimal(New Integer() {45, 0, 0, 65536})
        '
        'Nu写真幅2
        '
        Me.Nu写真幅2.DecimalPlaces = 1
        Me.Nu写真幅2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nu写真幅2.Location = New System.Drawing.Point(233, 128)
        Me.Nu写真幅2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nu写真幅2.Name = "Nu写真幅2"
        Me.Nu写真幅2.Size = New System.Drawing.Size(56, 19)
        Me.Nu写真幅2.TabIndex = 27
        Me.Nu写真幅2.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(26, 130)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 12)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "●写真幅(cm)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(26, 159)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(76, 12)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "●写真高(cm)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(143, 12)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "●出力サイズを微調整します"
        '
        'Nu写真高1
        '
        Me.Nu写真高1.DecimalPlaces = 1
        Me.Nu写真高1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nu写真高1.Location = New System.Drawing.Point(129, 157)
        Me.Nu写真高1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nu写真高1.Name = "Nu写真高1"
        Me.Nu写真高1.Size = New System.Drawing.Size(56, 19)
        Me.Nu写真高1.TabIndex = 22
        Me.Nu写真高1.Value = New Decimal(New Integer() {45, 0, 0, 65536})
        '
        'Nu写真幅1
        '
        Me.Nu写真幅1.DecimalPlaces = 1
        Me.Nu写真幅1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nu写真幅1.Location = New System.Drawing.Point(129, 128)
        Me.Nu写真幅1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nu写真幅1.Name = "Nu写真幅1"
        Me.Nu写真幅1.Size = New System.Drawing.Size(56, 19)
        Me.Nu写真幅1.TabIndex = 20
        Me.Nu写真幅1.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(246, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 12)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "パーセント"
        '
        'Nu割合
        '
        Me.Nu割合.Location = New System.Drawing.Point(165, 25)
        Me.Nu割合.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Nu割合.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Nu割合.Name = "Nu割合"
        Me.Nu割合.Size = New System.Drawing.Size(75, 19)
        Me.Nu割合.TabIndex = 18
        Me.Nu割合.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        '電子納品ダイアログ_エクセルカタログ2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 510)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "電子納品ダイアログ_エクセルカタログ2"
        Me.Text = "電子納品ダイアログエクセルカタログ2"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.Nu写真高16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nu写真幅16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nu写真高8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nu写真幅8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nu写真高4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nu写真幅4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nu写真高2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nu写真幅2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nu写真高1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nu写真幅1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nu割合, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents C頁３ As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents C頁１００ As System.Windows.Forms.CheckBox
    Friend WithEvents C頁１０ As System.Windows.Forms.CheckBox
    Friend WithEvents C頁１ As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents C頁５ As System.Windows.Forms.CheckBox
    Friend WithEvents C画質１ As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CH3 As System.Windows.Forms.CheckBox
    Friend WithEvents CH4 As System.Windows.Forms.CheckBox
    Friend WithEvents C画質７ As System.Windows.Forms.CheckBox
    Friend WithEvents C画質６ As System.Windows.Forms.CheckBox
    Friend WithEvents C画質２ As System.Windows.Forms.CheckBox
    Friend WithEvents C画質３ As System.Windows.Forms.CheckBox
    Friend WithEvents C画質４ As System.Windows.Forms.CheckBox
    Friend WithEvents C画質５ As System.Windows.Forms.CheckBox
    Friend WithEvents CH5 As System.Windows.Forms.CheckBox
    Friend WithEvents CH1 As System.Windows.Forms.CheckBox
    Friend WithEvents CH2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Nu写真高1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Nu写真幅1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Nu割合 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Nu写真高16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Nu写真幅16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Nu写真高8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Nu写真幅8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Nu写真高4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Nu写真幅4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Nu写真高2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Nu写真幅2 As System.Windows.Forms.NumericUpDown
End Class
