<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class フォルダ属性ダイアログクラス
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
        Me.Tメモ = New System.Windows.Forms.TextBox()
        Me.Ch印刷ルート = New System.Windows.Forms.CheckBox()
        Me.Ch無視フォルダ = New System.Windows.Forms.CheckBox()
        Me.Chフラグ = New System.Windows.Forms.CheckBox()
        Me.クリアボタン = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Tフォルダパス = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Ch強制二枚表示 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ｃｈ = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Tメモ
        '
        Me.Tメモ.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Tメモ.Location = New System.Drawing.Point(106, 114)
        Me.Tメモ.Multiline = True
        Me.Tメモ.Name = "Tメモ"
        Me.Tメモ.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Tメモ.Size = New System.Drawing.Size(274, 57)
        Me.Tメモ.TabIndex = 1
        '
        'Ch印刷ルート
        '
        Me.Ch印刷ルート.AutoCheck = False
        Me.Ch印刷ルート.BackColor = System.Drawing.SystemColors.Control
        Me.Ch印刷ルート.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Ch印刷ルート.FlatAppearance.CheckedBackColor = System.Drawing.Color.Blue
        Me.Ch印刷ルート.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch印刷ルート.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.Ch印刷ルート.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch印刷ルート.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch印刷ルート.Location = New System.Drawing.Point(112, 5)
        Me.Ch印刷ルート.Name = "Ch印刷ルート"
        Me.Ch印刷ルート.Size = New System.Drawing.Size(274, 30)
        Me.Ch印刷ルート.TabIndex = 4
        Me.Ch印刷ルート.Text = "親フォルダ"
        Me.Ch印刷ルート.UseVisualStyleBackColor = False
        '
        'Ch無視フォルダ
        '
        Me.Ch無視フォルダ.AutoCheck = False
        Me.Ch無視フォルダ.BackColor = System.Drawing.SystemColors.Control
        Me.Ch無視フォルダ.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Ch無視フォルダ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Ch無視フォルダ.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch無視フォルダ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.Ch無視フォルダ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch無視フォルダ.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch無視フォルダ.Location = New System.Drawing.Point(112, 36)
        Me.Ch無視フォルダ.Name = "Ch無視フォルダ"
        Me.Ch無視フォルダ.Size = New System.Drawing.Size(274, 30)
        Me.Ch無視フォルダ.TabIndex = 3
        Me.Ch無視フォルダ.Text = "無視フォルダ"
        Me.Ch無視フォルダ.UseVisualStyleBackColor = False
        '
        'Chフラグ
        '
        Me.Chフラグ.AutoCheck = False
        Me.Chフラグ.BackColor = System.Drawing.SystemColors.Control
        Me.Chフラグ.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Chフラグ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.Chフラグ.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Chフラグ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Chフラグ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Chフラグ.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chフラグ.Location = New System.Drawing.Point(112, 78)
        Me.Chフラグ.Name = "Chフラグ"
        Me.Chフラグ.Size = New System.Drawing.Size(274, 30)
        Me.Chフラグ.TabIndex = 2
        Me.Chフラグ.Text = "赤目印"
        Me.Chフラグ.UseVisualStyleBackColor = False
        '
        'クリアボタン
        '
        Me.クリアボタン.Location = New System.Drawing.Point(315, 177)
        Me.クリアボタン.Name = "クリアボタン"
        Me.クリアボタン.Size = New System.Drawing.Size(65, 25)
        Me.クリアボタン.TabIndex = 4
        Me.クリアボタン.Text = "メモをクリア"
        Me.クリアボタン.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(160, 407)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(109, 25)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Tフォルダパス
        '
        Me.Tフォルダパス.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tフォルダパス.ForeColor = System.Drawing.Color.Gray
        Me.Tフォルダパス.Location = New System.Drawing.Point(109, 311)
        Me.Tフォルダパス.Multiline = True
        Me.Tフォルダパス.Name = "Tフォルダパス"
        Me.Tフォルダパス.ReadOnly = True
        Me.Tフォルダパス.Size = New System.Drawing.Size(274, 60)
        Me.Tフォルダパス.TabIndex = 7
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(275, 407)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(109, 25)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(16, 311)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 12)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "フォルダの場所："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "メモ書き："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 32)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "アルバムに" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "入れる？："
        '
        'CheckBox3
        '
        Me.CheckBox3.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox3.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.CheckBox3.FlatAppearance.BorderSize = 2
        Me.CheckBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox3.Location = New System.Drawing.Point(11, 72)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(375, 1)
        Me.CheckBox3.TabIndex = 22
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Ch強制二枚表示
        '
        Me.Ch強制二枚表示.AutoCheck = False
        Me.Ch強制二枚表示.BackColor = System.Drawing.SystemColors.Control
        Me.Ch強制二枚表示.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Ch強制二枚表示.FlatAppearance.CheckedBackColor = System.Drawing.Color.Blue
        Me.Ch強制二枚表示.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch強制二枚表示.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.Ch強制二枚表示.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch強制二枚表示.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch強制二枚表示.Location = New System.Drawing.Point(112, 218)
        Me.Ch強制二枚表示.Name = "Ch強制二枚表示"
        Me.Ch強制二枚表示.Size = New System.Drawing.Size(274, 51)
        Me.Ch強制二枚表示.TabIndex = 23
        Me.Ch強制二枚表示.Text = "3枚つづりではなく" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2枚つづりの写真帳にする"
        Me.Ch強制二枚表示.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox2.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.CheckBox2.FlatAppearance.BorderSize = 2
        Me.CheckBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox2.Location = New System.Drawing.Point(10, 212)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(375, 1)
        Me.CheckBox2.TabIndex = 24
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ｃｈ
        '
        Me.ｃｈ.AutoSize = True
        Me.ｃｈ.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ｃｈ.Location = New System.Drawing.Point(6, 225)
        Me.ｃｈ.Name = "ｃｈ"
        Me.ｃｈ.Size = New System.Drawing.Size(67, 32)
        Me.ｃｈ.TabIndex = 25
        Me.ｃｈ.Text = "写真" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ﾚｲｱｳﾄ："
        '
        'CheckBox1
        '
        Me.CheckBox1.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox1.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.CheckBox1.FlatAppearance.BorderSize = 2
        Me.CheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox1.Location = New System.Drawing.Point(10, 275)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(375, 1)
        Me.CheckBox1.TabIndex = 26
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'フォルダ属性ダイアログクラス
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(395, 444)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.ｃｈ)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Ch強制二枚表示)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Ch無視フォルダ)
        Me.Controls.Add(Me.Ch印刷ルート)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Tフォルダパス)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.クリアボタン)
        Me.Controls.Add(Me.Chフラグ)
        Me.Controls.Add(Me.Tメモ)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "フォルダ属性ダイアログクラス"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "フォルダの設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents クリアボタン As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Tフォルダパス As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Tメモ As System.Windows.Forms.TextBox
    Public WithEvents Chフラグ As System.Windows.Forms.CheckBox
    Public WithEvents Ch印刷ルート As System.Windows.Forms.CheckBox
    Public WithEvents Ch無視フォルダ As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Public WithEvents Ch強制二枚表示 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ｃｈ As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
