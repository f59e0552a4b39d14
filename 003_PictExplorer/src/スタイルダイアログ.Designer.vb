<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class スタイルダイアログ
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Ch1 = New System.Windows.Forms.CheckBox()
        Me.Ch2 = New System.Windows.Forms.CheckBox()
        Me.Ch3 = New System.Windows.Forms.CheckBox()
        Me.Ch4 = New System.Windows.Forms.CheckBox()
        Me.Ch5 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(12, 122)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(113, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Ch1
        '
        Me.Ch1.AutoCheck = False
        Me.Ch1.AutoSize = True
        Me.Ch1.Location = New System.Drawing.Point(12, 12)
        Me.Ch1.Name = "Ch1"
        Me.Ch1.Size = New System.Drawing.Size(90, 16)
        Me.Ch1.TabIndex = 24
        Me.Ch1.Text = "サイズそのまま"
        Me.Ch1.UseVisualStyleBackColor = True
        '
        'Ch2
        '
        Me.Ch2.AutoCheck = False
        Me.Ch2.AutoSize = True
        Me.Ch2.Location = New System.Drawing.Point(12, 34)
        Me.Ch2.Name = "Ch2"
        Me.Ch2.Size = New System.Drawing.Size(113, 16)
        Me.Ch2.TabIndex = 25
        Me.Ch2.Text = "枠サイズ自動調整"
        Me.Ch2.UseVisualStyleBackColor = True
        '
        'Ch3
        '
        Me.Ch3.AutoCheck = False
        Me.Ch3.AutoSize = True
        Me.Ch3.Location = New System.Drawing.Point(12, 56)
        Me.Ch3.Name = "Ch3"
        Me.Ch3.Size = New System.Drawing.Size(98, 16)
        Me.Ch3.TabIndex = 26
        Me.Ch3.Text = "枠を下に伸ばす"
        Me.Ch3.UseVisualStyleBackColor = True
        '
        'Ch4
        '
        Me.Ch4.AutoCheck = False
        Me.Ch4.AutoSize = True
        Me.Ch4.Location = New System.Drawing.Point(12, 78)
        Me.Ch4.Name = "Ch4"
        Me.Ch4.Size = New System.Drawing.Size(101, 16)
        Me.Ch4.TabIndex = 27
        Me.Ch4.Text = "文字サイズ縮小"
        Me.Ch4.UseVisualStyleBackColor = True
        '
        'Ch5
        '
        Me.Ch5.AutoCheck = False
        Me.Ch5.AutoSize = True
        Me.Ch5.Location = New System.Drawing.Point(12, 100)
        Me.Ch5.Name = "Ch5"
        Me.Ch5.Size = New System.Drawing.Size(119, 16)
        Me.Ch5.TabIndex = 28
        Me.Ch5.Text = "文字サイズストレッチ"
        Me.Ch5.UseVisualStyleBackColor = True
        '
        'スタイルダイアログ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(135, 147)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Ch5)
        Me.Controls.Add(Me.Ch4)
        Me.Controls.Add(Me.Ch3)
        Me.Controls.Add(Me.Ch2)
        Me.Controls.Add(Me.Ch1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "スタイルダイアログ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "スタイル"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Ch1 As System.Windows.Forms.CheckBox
    Friend WithEvents Ch2 As System.Windows.Forms.CheckBox
    Friend WithEvents Ch3 As System.Windows.Forms.CheckBox
    Friend WithEvents Ch4 As System.Windows.Forms.CheckBox
    Friend WithEvents Ch5 As System.Windows.Forms.CheckBox

End Class
