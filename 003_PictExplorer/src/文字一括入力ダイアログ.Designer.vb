<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 文字一括入力ダイアログ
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
        Me.LB説明 = New System.Windows.Forms.Label()
        Me.CHタイトル = New System.Windows.Forms.CheckBox()
        Me.TXタイトル = New System.Windows.Forms.TextBox()
        Me.CHコメント = New System.Windows.Forms.CheckBox()
        Me.TXコメント = New System.Windows.Forms.TextBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LB説明
        '
        Me.LB説明.Location = New System.Drawing.Point(12, 9)
        Me.LB説明.Name = "LB説明"
        Me.LB説明.Size = New System.Drawing.Size(420, 30)
        Me.LB説明.TabIndex = 0
        Me.LB説明.Text = "選択中の写真に、チェックした欄の文字を入力します"
        '
        'CHタイトル
        '
        Me.CHタイトル.AutoSize = True
        Me.CHタイトル.Location = New System.Drawing.Point(12, 44)
        Me.CHタイトル.Name = "CHタイトル"
        Me.CHタイトル.Size = New System.Drawing.Size(120, 16)
        Me.CHタイトル.TabIndex = 1
        Me.CHタイトル.Text = "タイトル欄に入力"
        Me.CHタイトル.UseVisualStyleBackColor = True
        '
        'TXタイトル
        '
        Me.TXタイトル.Location = New System.Drawing.Point(12, 64)
        Me.TXタイトル.Name = "TXタイトル"
        Me.TXタイトル.Size = New System.Drawing.Size(420, 19)
        Me.TXタイトル.TabIndex = 2
        '
        'CHコメント
        '
        Me.CHコメント.AutoSize = True
        Me.CHコメント.Location = New System.Drawing.Point(12, 94)
        Me.CHコメント.Name = "CHコメント"
        Me.CHコメント.Size = New System.Drawing.Size(120, 16)
        Me.CHコメント.TabIndex = 3
        Me.CHコメント.Text = "コメント欄に入力"
        Me.CHコメント.UseVisualStyleBackColor = True
        '
        'TXコメント
        '
        Me.TXコメント.AcceptsReturn = True
        Me.TXコメント.Location = New System.Drawing.Point(12, 114)
        Me.TXコメント.Multiline = True
        Me.TXコメント.Name = "TXコメント"
        Me.TXコメント.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TXコメント.Size = New System.Drawing.Size(420, 100)
        Me.TXコメント.TabIndex = 4
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(266, 226)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(80, 27)
        Me.OK_Button.TabIndex = 5
        Me.OK_Button.Text = "入力実行"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(352, 226)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(80, 27)
        Me.Cancel_Button.TabIndex = 6
        Me.Cancel_Button.Text = "キャンセル"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        '文字一括入力ダイアログ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(444, 265)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.TXコメント)
        Me.Controls.Add(Me.CHコメント)
        Me.Controls.Add(Me.TXタイトル)
        Me.Controls.Add(Me.CHタイトル)
        Me.Controls.Add(Me.LB説明)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "文字一括入力ダイアログ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "文字入力（一括）"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LB説明 As System.Windows.Forms.Label
    Friend WithEvents CHタイトル As System.Windows.Forms.CheckBox
    Friend WithEvents TXタイトル As System.Windows.Forms.TextBox
    Friend WithEvents CHコメント As System.Windows.Forms.CheckBox
    Friend WithEvents TXコメント As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
