<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ライセンスキー入力フォーム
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
        Me.TBキー = New System.Windows.Forms.TextBox()
        Me.LB結果 = New System.Windows.Forms.Label()
        Me.登録ボタン = New System.Windows.Forms.Button()
        Me.閉じるボタン = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LB説明
        '
        Me.LB説明.Location = New System.Drawing.Point(12, 9)
        Me.LB説明.Name = "LB説明"
        Me.LB説明.Size = New System.Drawing.Size(420, 30)
        Me.LB説明.TabIndex = 0
        Me.LB説明.Text = "届いたライセンスキーを入力して「登録する」を押してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（ライセンスキーはこのパソコン専用です）"
        '
        'TBキー
        '
        Me.TBキー.Location = New System.Drawing.Point(12, 44)
        Me.TBキー.Name = "TBキー"
        Me.TBキー.Size = New System.Drawing.Size(420, 19)
        Me.TBキー.TabIndex = 1
        '
        'LB結果
        '
        Me.LB結果.Location = New System.Drawing.Point(12, 72)
        Me.LB結果.Name = "LB結果"
        Me.LB結果.Size = New System.Drawing.Size(420, 30)
        Me.LB結果.TabIndex = 2
        '
        '登録ボタン
        '
        Me.登録ボタン.Location = New System.Drawing.Point(266, 110)
        Me.登録ボタン.Name = "登録ボタン"
        Me.登録ボタン.Size = New System.Drawing.Size(80, 27)
        Me.登録ボタン.TabIndex = 3
        Me.登録ボタン.Text = "登録する"
        Me.登録ボタン.UseVisualStyleBackColor = True
        '
        '閉じるボタン
        '
        Me.閉じるボタン.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.閉じるボタン.Location = New System.Drawing.Point(352, 110)
        Me.閉じるボタン.Name = "閉じるボタン"
        Me.閉じるボタン.Size = New System.Drawing.Size(80, 27)
        Me.閉じるボタン.TabIndex = 4
        Me.閉じるボタン.Text = "閉じる"
        Me.閉じるボタン.UseVisualStyleBackColor = True
        '
        'ライセンスキー入力フォーム
        '
        Me.AcceptButton = Me.登録ボタン
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.閉じるボタン
        Me.ClientSize = New System.Drawing.Size(444, 149)
        Me.Controls.Add(Me.閉じるボタン)
        Me.Controls.Add(Me.登録ボタン)
        Me.Controls.Add(Me.LB結果)
        Me.Controls.Add(Me.TBキー)
        Me.Controls.Add(Me.LB説明)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ライセンスキー入力フォーム"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ライセンスキーの入力"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LB説明 As System.Windows.Forms.Label
    Friend WithEvents TBキー As System.Windows.Forms.TextBox
    Friend WithEvents LB結果 As System.Windows.Forms.Label
    Friend WithEvents 登録ボタン As System.Windows.Forms.Button
    Friend WithEvents 閉じるボタン As System.Windows.Forms.Button
End Class
