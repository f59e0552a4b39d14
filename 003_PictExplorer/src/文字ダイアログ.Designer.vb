<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 文字ダイアログ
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
        Me.TX文字 = New System.Windows.Forms.TextBox()
        Me.BTNフォント = New System.Windows.Forms.Button()
        Me.LBフォント = New System.Windows.Forms.Label()
        Me.BTN文字色 = New System.Windows.Forms.Button()
        Me.LB文字色 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB文字位置 = New System.Windows.Forms.ComboBox()
        Me.BTNスタイル = New System.Windows.Forms.Button()
        Me.BTN枠と背景 = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TX文字
        '
        Me.TX文字.AcceptsReturn = True
        Me.TX文字.Location = New System.Drawing.Point(12, 12)
        Me.TX文字.Multiline = True
        Me.TX文字.Name = "TX文字"
        Me.TX文字.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TX文字.Size = New System.Drawing.Size(280, 96)
        Me.TX文字.TabIndex = 0
        '
        'BTNフォント
        '
        Me.BTNフォント.Location = New System.Drawing.Point(12, 118)
        Me.BTNフォント.Name = "BTNフォント"
        Me.BTNフォント.Size = New System.Drawing.Size(90, 23)
        Me.BTNフォント.TabIndex = 1
        Me.BTNフォント.Text = "フォント..."
        Me.BTNフォント.UseVisualStyleBackColor = True
        '
        'LBフォント
        '
        Me.LBフォント.AutoSize = True
        Me.LBフォント.Location = New System.Drawing.Point(110, 123)
        Me.LBフォント.Name = "LBフォント"
        Me.LBフォント.Size = New System.Drawing.Size(0, 12)
        Me.LBフォント.TabIndex = 2
        '
        'BTN文字色
        '
        Me.BTN文字色.Location = New System.Drawing.Point(12, 147)
        Me.BTN文字色.Name = "BTN文字色"
        Me.BTN文字色.Size = New System.Drawing.Size(90, 23)
        Me.BTN文字色.TabIndex = 3
        Me.BTN文字色.Text = "文字色..."
        Me.BTN文字色.UseVisualStyleBackColor = True
        '
        'LB文字色
        '
        Me.LB文字色.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB文字色.Location = New System.Drawing.Point(110, 150)
        Me.LB文字色.Name = "LB文字色"
        Me.LB文字色.Size = New System.Drawing.Size(40, 17)
        Me.LB文字色.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 181)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "文字位置"
        '
        'CB文字位置
        '
        Me.CB文字位置.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB文字位置.FormattingEnabled = True
        Me.CB文字位置.Location = New System.Drawing.Point(110, 178)
        Me.CB文字位置.Name = "CB文字位置"
        Me.CB文字位置.Size = New System.Drawing.Size(80, 20)
        Me.CB文字位置.TabIndex = 6
        '
        'BTNスタイル
        '
        Me.BTNスタイル.Location = New System.Drawing.Point(12, 206)
        Me.BTNスタイル.Name = "BTNスタイル"
        Me.BTNスタイル.Size = New System.Drawing.Size(90, 23)
        Me.BTNスタイル.TabIndex = 7
        Me.BTNスタイル.Text = "スタイル..."
        Me.BTNスタイル.UseVisualStyleBackColor = True
        '
        'BTN枠と背景
        '
        Me.BTN枠と背景.Location = New System.Drawing.Point(110, 206)
        Me.BTN枠と背景.Name = "BTN枠と背景"
        Me.BTN枠と背景.Size = New System.Drawing.Size(90, 23)
        Me.BTN枠と背景.TabIndex = 8
        Me.BTN枠と背景.Text = "枠と背景..."
        Me.BTN枠と背景.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(212, 238)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(80, 23)
        Me.OK_Button.TabIndex = 9
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        '文字ダイアログ
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(304, 273)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.BTN枠と背景)
        Me.Controls.Add(Me.BTNスタイル)
        Me.Controls.Add(Me.CB文字位置)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LB文字色)
        Me.Controls.Add(Me.BTN文字色)
        Me.Controls.Add(Me.LBフォント)
        Me.Controls.Add(Me.BTNフォント)
        Me.Controls.Add(Me.TX文字)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "文字ダイアログ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "文字"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TX文字 As System.Windows.Forms.TextBox
    Friend WithEvents BTNフォント As System.Windows.Forms.Button
    Friend WithEvents LBフォント As System.Windows.Forms.Label
    Friend WithEvents BTN文字色 As System.Windows.Forms.Button
    Friend WithEvents LB文字色 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CB文字位置 As System.Windows.Forms.ComboBox
    Friend WithEvents BTNスタイル As System.Windows.Forms.Button
    Friend WithEvents BTN枠と背景 As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
End Class
