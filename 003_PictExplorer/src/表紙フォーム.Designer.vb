<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 表紙フォーム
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
        Me.TX表紙0タイトル = New System.Windows.Forms.TextBox()
        Me.LB表紙0タイトル = New System.Windows.Forms.Label()
        Me.TX表紙1工事番号 = New System.Windows.Forms.TextBox()
        Me.LB表紙1工事番号 = New System.Windows.Forms.Label()
        Me.TX表紙2工事名称 = New System.Windows.Forms.TextBox()
        Me.LB表紙2工事名称 = New System.Windows.Forms.Label()
        Me.TX表紙3工事箇所 = New System.Windows.Forms.TextBox()
        Me.LB表紙3工事箇所 = New System.Windows.Forms.Label()
        Me.TX表紙4着工 = New System.Windows.Forms.TextBox()
        Me.LB表紙4着工 = New System.Windows.Forms.Label()
        Me.TX表紙5竣工 = New System.Windows.Forms.TextBox()
        Me.LB表紙5竣工 = New System.Windows.Forms.Label()
        Me.TX表紙6発注者 = New System.Windows.Forms.TextBox()
        Me.LB表紙6発注者 = New System.Windows.Forms.Label()
        Me.TX表紙7設計者 = New System.Windows.Forms.TextBox()
        Me.LB表紙7設計者 = New System.Windows.Forms.Label()
        Me.TX表紙8監理者 = New System.Windows.Forms.TextBox()
        Me.LB表紙8監理者 = New System.Windows.Forms.Label()
        Me.TX表紙9施工者 = New System.Windows.Forms.TextBox()
        Me.LB表紙9施工者 = New System.Windows.Forms.Label()
        Me.TX表紙10コメント = New System.Windows.Forms.TextBox()
        Me.LB表紙10コメント = New System.Windows.Forms.Label()
        Me.BT開く = New System.Windows.Forms.Button()
        Me.BT保存 = New System.Windows.Forms.Button()
        Me.BTエクセル = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LB表紙0タイトル
        '
        Me.LB表紙0タイトル.AutoSize = True
        Me.LB表紙0タイトル.Location = New System.Drawing.Point(12, 16)
        Me.LB表紙0タイトル.Name = "LB表紙0タイトル"
        Me.LB表紙0タイトル.Size = New System.Drawing.Size(80, 12)
        Me.LB表紙0タイトル.TabIndex = 0
        Me.LB表紙0タイトル.Text = "タイトル"
        '
        'TX表紙0タイトル
        '
        Me.TX表紙0タイトル.Location = New System.Drawing.Point(100, 12)
        Me.TX表紙0タイトル.Multiline = True
        Me.TX表紙0タイトル.Name = "TX表紙0タイトル"
        Me.TX表紙0タイトル.Size = New System.Drawing.Size(380, 50)
        Me.TX表紙0タイトル.TabIndex = 1
        '
        'LB表紙1工事番号
        '
        Me.LB表紙1工事番号.AutoSize = True
        Me.LB表紙1工事番号.Location = New System.Drawing.Point(12, 72)
        Me.LB表紙1工事番号.Name = "LB表紙1工事番号"
        Me.LB表紙1工事番号.Size = New System.Drawing.Size(80, 12)
        Me.LB表紙1工事番号.TabIndex = 2
        Me.LB表紙1工事番号.Text = "工事番号"
        '
        'TX表紙1工事番号
        '
        Me.TX表紙1工事番号.Location = New System.Drawing.Point(100, 68)
        Me.TX表紙1工事番号.Name = "TX表紙1工事番号"
        Me.TX表紙1工事番号.Size = New System.Drawing.Size(380, 21)
        Me.TX表紙1工事番号.TabIndex = 3
        '
        'LB表紙2工事名称
        '
        Me.LB表紙2工事名称.AutoSize = True
        Me.LB表紙2工事名称.Location = New System.Drawing.Point(12, 99)
        Me.LB表紙2工事名称.Name = "LB表紙2工事名称"
        Me.LB表紙2工事名称.Size = New System.Drawing.Size(80, 12)
        Me.LB表紙2工事名称.TabIndex = 4
        Me.LB表紙2工事名称.Text = "工事名称"
        '
        'TX表紙2工事名称
        '
        Me.TX表紙2工事名称.Location = New System.Drawing.Point(100, 95)
        Me.TX表紙2工事名称.Name = "TX表紙2工事名称"
        Me.TX表紙2工事名称.Size = New System.Drawing.Size(380, 21)
        Me.TX表紙2工事名称.TabIndex = 5
        '
        'LB表紙3工事箇所
        '
        Me.LB表紙3工事箇所.AutoSize = True
        Me.LB表紙3工事箇所.Location = New System.Drawing.Point(12, 126)
        Me.LB表紙3工事箇所.Name = "LB表紙3工事箇所"
        Me.LB表紙3工事箇所.Size = New System.Drawing.Size(80, 12)
        Me.LB表紙3工事箇所.TabIndex = 6
        Me.LB表紙3工事箇所.Text = "工事箇所"
        '
        'TX表紙3工事箇所
        '
        Me.TX表紙3工事箇所.Location = New System.Drawing.Point(100, 122)
        Me.TX表紙3工事箇所.Name = "TX表紙3工事箇所"
        Me.TX表紙3工事箇所.Size = New System.Drawing.Size(380, 21)
        Me.TX表紙3工事箇所.TabIndex = 7
        '
        'LB表紙4着工
        '
        Me.LB表紙4着工.AutoSize = True
        Me.LB表紙4着工.Location = New System.Drawing.Point(12, 153)
        Me.LB表紙4着工.Name = "LB表紙4着工"
        Me.LB表紙4着工.Size = New System.Drawing.Size(80, 12)
        Me.LB表紙4着工.TabIndex = 8
        Me.LB表紙4着工.Text = "着工"
        '
        'TX表紙4着工
        '
        Me.TX表紙4着工.Location = New System.Drawing.Point(100, 149)
        Me.TX表紙4着工.Name = "TX表紙4着工"
        Me.TX表紙4着工.Size = New System.Drawing.Size(380, 21)
        Me.TX表紙4着工.TabIndex = 9
        '
        'LB表紙5竣工
        '
        Me.LB表紙5竣工.AutoSize = True
        Me.LB表紙5竣工.Location = New System.Drawing.Point(12, 180)
        Me.LB表紙5竣工.Name = "LB表紙5竣工"
        Me.LB表紙5竣工.Size = New System.Drawing.Size(80, 12)
        Me.LB表紙5竣工.TabIndex = 10
        Me.LB表紙5竣工.Text = "竣工"
        '
        'TX表紙5竣工
        '
        Me.TX表紙5竣工.Location = New System.Drawing.Point(100, 176)
        Me.TX表紙5竣工.Name = "TX表紙5竣工"
        Me.TX表紙5竣工.Size = New System.Drawing.Size(380, 21)
        Me.TX表紙5竣工.TabIndex = 11
        '
        'LB表紙6発注者
        '
        Me.LB表紙6発注者.AutoSize = True
        Me.LB表紙6発注者.Location = New System.Drawing.Point(12, 207)
        Me.LB表紙6発注者.Name = "LB表紙6発注者"
        Me.LB表紙6発注者.Size = New System.Drawing.Size(80, 12)
        Me.LB表紙6発注者.TabIndex = 12
        Me.LB表紙6発注者.Text = "発注者"
        '
        'TX表紙6発注者
        '
        Me.TX表紙6発注者.Location = New System.Drawing.Point(100, 203)
        Me.TX表紙6発注者.Name = "TX表紙6発注者"
        Me.TX表紙6発注者.Size = New System.Drawing.Size(380, 21)
        Me.TX表紙6発注者.TabIndex = 13
        '
        'LB表紙7設計者
        '
        Me.LB表紙7設計者.AutoSize = True
        Me.LB表紙7設計者.Location = New System.Drawing.Point(12, 234)
        Me.LB表紙7設計者.Name = "LB表紙7設計者"
        Me.LB表紙7設計者.Size = New System.Drawing.Size(80, 12)
        Me.LB表紙7設計者.TabIndex = 14
        Me.LB表紙7設計者.Text = "設計者"
        '
        'TX表紙7設計者
        '
        Me.TX表紙7設計者.Location = New System.Drawing.Point(100, 230)
        Me.TX表紙7設計者.Name = "TX表紙7設計者"
        Me.TX表紙7設計者.Size = New System.Drawing.Size(380, 21)
        Me.TX表紙7設計者.TabIndex = 15
        '
        'LB表紙8監理者
        '
        Me.LB表紙8監理者.AutoSize = True
        Me.LB表紙8監理者.Location = New System.Drawing.Point(12, 261)
        Me.LB表紙8監理者.Name = "LB表紙8監理者"
        Me.LB表紙8監理者.Size = New System.Drawing.Size(80, 12)
        Me.LB表紙8監理者.TabIndex = 16
        Me.LB表紙8監理者.Text = "監理者"
        '
        'TX表紙8監理者
        '
        Me.TX表紙8監理者.Location = New System.Drawing.Point(100, 257)
        Me.TX表紙8監理者.Name = "TX表紙8監理者"
        Me.TX表紙8監理者.Size = New System.Drawing.Size(380, 21)
        Me.TX表紙8監理者.TabIndex = 17
        '
        'LB表紙9施工者
        '
        Me.LB表紙9施工者.AutoSize = True
        Me.LB表紙9施工者.Location = New System.Drawing.Point(12, 288)
        Me.LB表紙9施工者.Name = "LB表紙9施工者"
        Me.LB表紙9施工者.Size = New System.Drawing.Size(80, 12)
        Me.LB表紙9施工者.TabIndex = 18
        Me.LB表紙9施工者.Text = "施工者"
        '
        'TX表紙9施工者
        '
        Me.TX表紙9施工者.Location = New System.Drawing.Point(100, 284)
        Me.TX表紙9施工者.Name = "TX表紙9施工者"
        Me.TX表紙9施工者.Size = New System.Drawing.Size(380, 21)
        Me.TX表紙9施工者.TabIndex = 19
        '
        'LB表紙10コメント
        '
        Me.LB表紙10コメント.AutoSize = True
        Me.LB表紙10コメント.Location = New System.Drawing.Point(12, 315)
        Me.LB表紙10コメント.Name = "LB表紙10コメント"
        Me.LB表紙10コメント.Size = New System.Drawing.Size(80, 12)
        Me.LB表紙10コメント.TabIndex = 20
        Me.LB表紙10コメント.Text = "コメント"
        '
        'TX表紙10コメント
        '
        Me.TX表紙10コメント.Location = New System.Drawing.Point(100, 311)
        Me.TX表紙10コメント.Multiline = True
        Me.TX表紙10コメント.Name = "TX表紙10コメント"
        Me.TX表紙10コメント.Size = New System.Drawing.Size(380, 80)
        Me.TX表紙10コメント.TabIndex = 21
        '
        'BT開く
        '
        Me.BT開く.Location = New System.Drawing.Point(12, 403)
        Me.BT開く.Name = "BT開く"
        Me.BT開く.Size = New System.Drawing.Size(80, 27)
        Me.BT開く.TabIndex = 22
        Me.BT開く.Text = "開く..."
        Me.BT開く.UseVisualStyleBackColor = True
        '
        'BT保存
        '
        Me.BT保存.Location = New System.Drawing.Point(98, 403)
        Me.BT保存.Name = "BT保存"
        Me.BT保存.Size = New System.Drawing.Size(80, 27)
        Me.BT保存.TabIndex = 23
        Me.BT保存.Text = "保存..."
        Me.BT保存.UseVisualStyleBackColor = True
        '
        'BTエクセル
        '
        Me.BTエクセル.Location = New System.Drawing.Point(184, 403)
        Me.BTエクセル.Name = "BTエクセル"
        Me.BTエクセル.Size = New System.Drawing.Size(110, 27)
        Me.BTエクセル.TabIndex = 24
        Me.BTエクセル.Text = "エクセルで表示"
        Me.BTエクセル.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(310, 403)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(80, 27)
        Me.OK_Button.TabIndex = 25
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(396, 403)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(80, 27)
        Me.Cancel_Button.TabIndex = 26
        Me.Cancel_Button.Text = "キャンセル"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        '表紙フォーム
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(494, 442)
        Me.Controls.Add(Me.BT開く)
        Me.Controls.Add(Me.BT保存)
        Me.Controls.Add(Me.BTエクセル)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.TX表紙0タイトル)
        Me.Controls.Add(Me.LB表紙0タイトル)
        Me.Controls.Add(Me.TX表紙1工事番号)
        Me.Controls.Add(Me.LB表紙1工事番号)
        Me.Controls.Add(Me.TX表紙2工事名称)
        Me.Controls.Add(Me.LB表紙2工事名称)
        Me.Controls.Add(Me.TX表紙3工事箇所)
        Me.Controls.Add(Me.LB表紙3工事箇所)
        Me.Controls.Add(Me.TX表紙4着工)
        Me.Controls.Add(Me.LB表紙4着工)
        Me.Controls.Add(Me.TX表紙5竣工)
        Me.Controls.Add(Me.LB表紙5竣工)
        Me.Controls.Add(Me.TX表紙6発注者)
        Me.Controls.Add(Me.LB表紙6発注者)
        Me.Controls.Add(Me.TX表紙7設計者)
        Me.Controls.Add(Me.LB表紙7設計者)
        Me.Controls.Add(Me.TX表紙8監理者)
        Me.Controls.Add(Me.LB表紙8監理者)
        Me.Controls.Add(Me.TX表紙9施工者)
        Me.Controls.Add(Me.LB表紙9施工者)
        Me.Controls.Add(Me.TX表紙10コメント)
        Me.Controls.Add(Me.LB表紙10コメント)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "表紙フォーム"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "表紙"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LB表紙0タイトル As System.Windows.Forms.Label
    Friend WithEvents TX表紙0タイトル As System.Windows.Forms.TextBox
    Friend WithEvents LB表紙1工事番号 As System.Windows.Forms.Label
    Friend WithEvents TX表紙1工事番号 As System.Windows.Forms.TextBox
    Friend WithEvents LB表紙2工事名称 As System.Windows.Forms.Label
    Friend WithEvents TX表紙2工事名称 As System.Windows.Forms.TextBox
    Friend WithEvents LB表紙3工事箇所 As System.Windows.Forms.Label
    Friend WithEvents TX表紙3工事箇所 As System.Windows.Forms.TextBox
    Friend WithEvents LB表紙4着工 As System.Windows.Forms.Label
    Friend WithEvents TX表紙4着工 As System.Windows.Forms.TextBox
    Friend WithEvents LB表紙5竣工 As System.Windows.Forms.Label
    Friend WithEvents TX表紙5竣工 As System.Windows.Forms.TextBox
    Friend WithEvents LB表紙6発注者 As System.Windows.Forms.Label
    Friend WithEvents TX表紙6発注者 As System.Windows.Forms.TextBox
    Friend WithEvents LB表紙7設計者 As System.Windows.Forms.Label
    Friend WithEvents TX表紙7設計者 As System.Windows.Forms.TextBox
    Friend WithEvents LB表紙8監理者 As System.Windows.Forms.Label
    Friend WithEvents TX表紙8監理者 As System.Windows.Forms.TextBox
    Friend WithEvents LB表紙9施工者 As System.Windows.Forms.Label
    Friend WithEvents TX表紙9施工者 As System.Windows.Forms.TextBox
    Friend WithEvents LB表紙10コメント As System.Windows.Forms.Label
    Friend WithEvents TX表紙10コメント As System.Windows.Forms.TextBox
    Friend WithEvents BT開く As System.Windows.Forms.Button
    Friend WithEvents BT保存 As System.Windows.Forms.Button
    Friend WithEvents BTエクセル As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
