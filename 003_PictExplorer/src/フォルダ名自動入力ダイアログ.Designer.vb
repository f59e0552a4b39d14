<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class フォルダ名自動入力ダイアログ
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
        Me.LBフォルダ一覧 = New System.Windows.Forms.ListBox()
        Me.CH表示する = New System.Windows.Forms.CheckBox()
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
        Me.LB説明.Text = "次のフォルダの写真の文字欄に、フォルダ名を自動で表示します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（写真のタイトルやコメントには書き込みません）"
        '
        'LBフォルダ一覧
        '
        Me.LBフォルダ一覧.FormattingEnabled = True
        Me.LBフォルダ一覧.HorizontalScrollbar = True
        Me.LBフォルダ一覧.ItemHeight = 12
        Me.LBフォルダ一覧.Location = New System.Drawing.Point(12, 44)
        Me.LBフォルダ一覧.Name = "LBフォルダ一覧"
        Me.LBフォルダ一覧.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.LBフォルダ一覧.Size = New System.Drawing.Size(420, 100)
        Me.LBフォルダ一覧.TabIndex = 1
        '
        'CH表示する
        '
        Me.CH表示する.AutoSize = True
        Me.CH表示する.Location = New System.Drawing.Point(12, 154)
        Me.CH表示する.Name = "CH表示する"
        Me.CH表示する.Size = New System.Drawing.Size(200, 16)
        Me.CH表示する.TabIndex = 2
        Me.CH表示する.Text = "文字欄にフォルダ名を表示する"
        Me.CH表示する.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(266, 182)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(80, 27)
        Me.OK_Button.TabIndex = 3
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(352, 182)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(80, 27)
        Me.Cancel_Button.TabIndex = 4
        Me.Cancel_Button.Text = "キャンセル"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'フォルダ名自動入力ダイアログ
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(444, 221)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.CH表示する)
        Me.Controls.Add(Me.LBフォルダ一覧)
        Me.Controls.Add(Me.LB説明)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "フォルダ名自動入力ダイアログ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "フォルダ名の自動表示"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LB説明 As System.Windows.Forms.Label
    Friend WithEvents LBフォルダ一覧 As System.Windows.Forms.ListBox
    Friend WithEvents CH表示する As System.Windows.Forms.CheckBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
