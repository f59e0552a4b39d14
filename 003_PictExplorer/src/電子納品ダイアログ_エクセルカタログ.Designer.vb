<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 電子納品ダイアログ_エクセルカタログ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(電子納品ダイアログ_エクセルカタログ))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CH1 = New System.Windows.Forms.CheckBox()
        Me.CH2 = New System.Windows.Forms.CheckBox()
        Me.CH3 = New System.Windows.Forms.CheckBox()
        Me.CH4 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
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
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.C頁３ = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.C頁１００ = New System.Windows.Forms.CheckBox()
        Me.C頁１０ = New System.Windows.Forms.CheckBox()
        Me.C頁５ = New System.Windows.Forms.CheckBox()
        Me.C頁１ = New System.Windows.Forms.CheckBox()
        Me.CH5 = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(280, 494)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(267, 51)
        Me.TableLayoutPanel1.TabIndex = 0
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CH5)
        Me.GroupBox1.Controls.Add(Me.CH1)
        Me.GroupBox1.Controls.Add(Me.CH2)
        Me.GroupBox1.Controls.Add(Me.CH3)
        Me.GroupBox1.Controls.Add(Me.CH4)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(504, 124)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "写真の配置"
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
        Me.CH1.Location = New System.Drawing.Point(17, 18)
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
        Me.CH2.Location = New System.Drawing.Point(112, 18)
        Me.CH2.Name = "CH2"
        Me.CH2.Size = New System.Drawing.Size(89, 89)
        Me.CH2.TabIndex = 12
        Me.CH2.UseVisualStyleBackColor = False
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
        Me.CH3.Location = New System.Drawing.Point(207, 18)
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
        Me.CH4.Location = New System.Drawing.Point(302, 18)
        Me.CH4.Name = "CH4"
        Me.CH4.Size = New System.Drawing.Size(89, 89)
        Me.CH4.TabIndex = 14
        Me.CH4.UseVisualStyleBackColor = False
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
        Me.GroupBox3.Location = New System.Drawing.Point(5, 304)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(450, 177)
        Me.GroupBox3.TabIndex = 28
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "画質設定"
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
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.C頁３)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.C頁１００)
        Me.GroupBox4.Controls.Add(Me.C頁１０)
        Me.GroupBox4.Controls.Add(Me.C頁５)
        Me.GroupBox4.Controls.Add(Me.C頁１)
        Me.GroupBox4.Location = New System.Drawing.Point(5, 158)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(450, 128)
        Me.GroupBox4.TabIndex = 27
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ひとつのファイルのページ数"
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
        Me.CH5.Location = New System.Drawing.Point(397, 18)
        Me.CH5.Name = "CH5"
        Me.CH5.Size = New System.Drawing.Size(89, 89)
        Me.CH5.TabIndex = 18
        Me.CH5.UseVisualStyleBackColor = False
        '
        '電子納品ダイアログ_エクセルカタログ
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(559, 556)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "電子納品ダイアログ_エクセルカタログ"
        Me.RightToLeftLayout = True
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "エクセルカタログ出力"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CH1 As System.Windows.Forms.CheckBox
    Friend WithEvents CH2 As System.Windows.Forms.CheckBox
    Friend WithEvents CH3 As System.Windows.Forms.CheckBox
    Friend WithEvents CH4 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents C画質１ As System.Windows.Forms.CheckBox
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
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents C頁３ As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents C頁１００ As System.Windows.Forms.CheckBox
    Friend WithEvents C頁１０ As System.Windows.Forms.CheckBox
    Friend WithEvents C頁５ As System.Windows.Forms.CheckBox
    Friend WithEvents C頁１ As System.Windows.Forms.CheckBox
    Friend WithEvents CH5 As System.Windows.Forms.CheckBox
End Class
