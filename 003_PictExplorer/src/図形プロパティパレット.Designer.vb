<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 図形プロパティパレット
    Inherits System.Windows.Forms.UserControl

    'UserControl は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.線色なし = New System.Windows.Forms.CheckBox()
        Me.背景色なし = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.文字色 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.線種 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.線太さ = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.線色 = New System.Windows.Forms.ComboBox()
        Me.背景色 = New System.Windows.Forms.ComboBox()
        Me.端部形状 = New System.Windows.Forms.GroupBox()
        Me.端部サイズ = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.終点 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.始点 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.角度 = New System.Windows.Forms.NumericUpDown()
        Me.透明度 = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        CType(Me.線太さ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.端部形状.SuspendLayout()
        CType(Me.端部サイズ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.角度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.透明度, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '線色なし
        '
        Me.線色なし.AutoCheck = False
        Me.線色なし.AutoSize = True
        Me.線色なし.Location = New System.Drawing.Point(49, 88)
        Me.線色なし.Name = "線色なし"
        Me.線色なし.Size = New System.Drawing.Size(43, 16)
        Me.線色なし.TabIndex = 24
        Me.線色なし.Text = "なし"
        Me.線色なし.UseVisualStyleBackColor = True
        '
        '背景色なし
        '
        Me.背景色なし.AutoCheck = False
        Me.背景色なし.AutoSize = True
        Me.背景色なし.Location = New System.Drawing.Point(49, 46)
        Me.背景色なし.Name = "背景色なし"
        Me.背景色なし.Size = New System.Drawing.Size(43, 16)
        Me.背景色なし.TabIndex = 23
        Me.背景色なし.Text = "なし"
        Me.背景色なし.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 113)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "文字色"
        '
        '文字色
        '
        Me.文字色.BackColor = System.Drawing.Color.Blue
        Me.文字色.FormattingEnabled = True
        Me.文字色.Location = New System.Drawing.Point(49, 110)
        Me.文字色.Name = "文字色"
        Me.文字色.Size = New System.Drawing.Size(53, 20)
        Me.文字色.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 164)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "線種"
        '
        '線種
        '
        Me.線種.FormattingEnabled = True
        Me.線種.Items.AddRange(New Object() {"━━━━━━━", "- - - - - - - - -", "・・・・・・・・・・・・・・", "━ ・ ━ ・ ━ ・ ━"})
        Me.線種.Location = New System.Drawing.Point(49, 161)
        Me.線種.Name = "線種"
        Me.線種.Size = New System.Drawing.Size(53, 20)
        Me.線種.TabIndex = 19
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 138)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 12)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "線太さ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "背景色"
        '
        '線太さ
        '
        Me.線太さ.Location = New System.Drawing.Point(49, 136)
        Me.線太さ.Name = "線太さ"
        Me.線太さ.Size = New System.Drawing.Size(53, 19)
        Me.線太さ.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "線色"
        '
        '線色
        '
        Me.線色.BackColor = System.Drawing.Color.Blue
        Me.線色.FormattingEnabled = True
        Me.線色.Location = New System.Drawing.Point(49, 66)
        Me.線色.Name = "線色"
        Me.線色.Size = New System.Drawing.Size(53, 20)
        Me.線色.TabIndex = 15
        '
        '背景色
        '
        Me.背景色.BackColor = System.Drawing.Color.Red
        Me.背景色.FormattingEnabled = True
        Me.背景色.Location = New System.Drawing.Point(49, 3)
        Me.背景色.Name = "背景色"
        Me.背景色.Size = New System.Drawing.Size(53, 20)
        Me.背景色.TabIndex = 14
        '
        '端部形状
        '
        Me.端部形状.Controls.Add(Me.端部サイズ)
        Me.端部形状.Controls.Add(Me.Label7)
        Me.端部形状.Controls.Add(Me.終点)
        Me.端部形状.Controls.Add(Me.Label6)
        Me.端部形状.Controls.Add(Me.Label5)
        Me.端部形状.Controls.Add(Me.始点)
        Me.端部形状.Location = New System.Drawing.Point(4, 219)
        Me.端部形状.Name = "端部形状"
        Me.端部形状.Size = New System.Drawing.Size(100, 94)
        Me.端部形状.TabIndex = 25
        Me.端部形状.TabStop = False
        Me.端部形状.Text = "矢印"
        Me.端部形状.Visible = False
        '
        '端部サイズ
        '
        Me.端部サイズ.Location = New System.Drawing.Point(41, 63)
        Me.端部サイズ.Name = "端部サイズ"
        Me.端部サイズ.Size = New System.Drawing.Size(54, 19)
        Me.端部サイズ.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 12)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "ｻｲｽﾞ"
        '
        '終点
        '
        Me.終点.FormattingEnabled = True
        Me.終点.Items.AddRange(New Object() {"――", "―→", "―●"})
        Me.終点.Location = New System.Drawing.Point(41, 38)
        Me.終点.Name = "終点"
        Me.終点.Size = New System.Drawing.Size(54, 20)
        Me.終点.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "終点"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "始点"
        '
        '始点
        '
        Me.始点.FormattingEnabled = True
        Me.始点.Items.AddRange(New Object() {"――", "―→", "―●"})
        Me.始点.Location = New System.Drawing.Point(41, 13)
        Me.始点.Name = "始点"
        Me.始点.Size = New System.Drawing.Size(54, 20)
        Me.始点.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 189)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "角度"
        '
        '角度
        '
        Me.角度.Location = New System.Drawing.Point(49, 186)
        Me.角度.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.角度.Minimum = New Decimal(New Integer() {360, 0, 0, -2147483648})
        Me.角度.Name = "角度"
        Me.角度.Size = New System.Drawing.Size(53, 19)
        Me.角度.TabIndex = 27
        '
        '透明度
        '
        Me.透明度.Location = New System.Drawing.Point(61, 25)
        Me.透明度.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.透明度.Name = "透明度"
        Me.透明度.Size = New System.Drawing.Size(41, 19)
        Me.透明度.TabIndex = 28
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(38, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(21, 16)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "半" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "透明"
        '
        '図形プロパティパレット
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.透明度)
        Me.Controls.Add(Me.角度)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.端部形状)
        Me.Controls.Add(Me.線色なし)
        Me.Controls.Add(Me.背景色なし)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.文字色)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.線種)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.線太さ)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.線色)
        Me.Controls.Add(Me.背景色)
        Me.Name = "図形プロパティパレット"
        Me.Size = New System.Drawing.Size(108, 348)
        CType(Me.線太さ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.端部形状.ResumeLayout(False)
        Me.端部形状.PerformLayout()
        CType(Me.端部サイズ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.角度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.透明度, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 線色なし As CheckBox
    Friend WithEvents 背景色なし As CheckBox
    Friend WithEvents Label8 As Label
    Friend WithEvents 文字色 As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents 線種 As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents 線太さ As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents 線色 As ComboBox
    Friend WithEvents 背景色 As ComboBox
    Friend WithEvents 端部形状 As GroupBox
    Friend WithEvents 端部サイズ As NumericUpDown
    Friend WithEvents Label7 As Label
    Friend WithEvents 終点 As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents 始点 As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents 角度 As NumericUpDown
    Friend WithEvents 透明度 As NumericUpDown
    Friend WithEvents Label10 As Label
End Class
