<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EXIF番号変更ダイアログ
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
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Tタイトル = New System.Windows.Forms.TextBox()
        Me.Tコメント = New System.Windows.Forms.TextBox()
        Me.T作成者 = New System.Windows.Forms.TextBox()
        Me.T表題 = New System.Windows.Forms.TextBox()
        Me.T表題現在 = New System.Windows.Forms.TextBox()
        Me.T作成者現在 = New System.Windows.Forms.TextBox()
        Me.Tコメント現在 = New System.Windows.Forms.TextBox()
        Me.Tタイトル現在 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(179, 229)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(209, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "保存先のIDを変更する"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(179, 292)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(209, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(376, 72)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "EXIF保存のIDを設定します" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "コメントデータ他はファイルのEXIF情報のうち、下記のIDにデータを保存して" &
    "います" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・他のソフトと競合して不" &
    "具合が出た場合のみ変更してください" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・ノーサポートですので、ご自分で解決できる方以外は触ら" &
    "ないで下さい" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・EXIF.ORGなどで、あいているEXIF番号を調べる必要が" &
    "あります" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 135)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "タイトル（初期値47472）"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 207)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "表題（初期値47474)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 182)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "作成者（初期値47473)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 158)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "コメント（初期値47471)"
        '
        'Tタイトル
        '
        Me.Tタイトル.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Tタイトル.Location = New System.Drawing.Point(287, 132)
        Me.Tタイトル.Name = "Tタイトル"
        Me.Tタイトル.Size = New System.Drawing.Size(112, 19)
        Me.Tタイトル.TabIndex = 6
        '
        'Tコメント
        '
        Me.Tコメント.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Tコメント.Location = New System.Drawing.Point(287, 155)
        Me.Tコメント.Name = "Tコメント"
        Me.Tコメント.Size = New System.Drawing.Size(112, 19)
        Me.Tコメント.TabIndex = 7
        '
        'T作成者
        '
        Me.T作成者.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.T作成者.Location = New System.Drawing.Point(287, 179)
        Me.T作成者.Name = "T作成者"
        Me.T作成者.Size = New System.Drawing.Size(112, 19)
        Me.T作成者.TabIndex = 8
        '
        'T表題
        '
        Me.T表題.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.T表題.Location = New System.Drawing.Point(287, 204)
        Me.T表題.Name = "T表題"
        Me.T表題.Size = New System.Drawing.Size(112, 19)
        Me.T表題.TabIndex = 9
        '
        'T表題現在
        '
        Me.T表題現在.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.T表題現在.Location = New System.Drawing.Point(153, 204)
        Me.T表題現在.Name = "T表題現在"
        Me.T表題現在.ReadOnly = True
        Me.T表題現在.Size = New System.Drawing.Size(112, 19)
        Me.T表題現在.TabIndex = 13
        '
        'T作成者現在
        '
        Me.T作成者現在.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.T作成者現在.Location = New System.Drawing.Point(153, 179)
        Me.T作成者現在.Name = "T作成者現在"
        Me.T作成者現在.ReadOnly = True
        Me.T作成者現在.Size = New System.Drawing.Size(112, 19)
        Me.T作成者現在.TabIndex = 12
        '
        'Tコメント現在
        '
        Me.Tコメント現在.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Tコメント現在.Location = New System.Drawing.Point(153, 155)
        Me.Tコメント現在.Name = "Tコメント現在"
        Me.Tコメント現在.ReadOnly = True
        Me.Tコメント現在.Size = New System.Drawing.Size(112, 19)
        Me.Tコメント現在.TabIndex = 11
        '
        'Tタイトル現在
        '
        Me.Tタイトル現在.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Tタイトル現在.Location = New System.Drawing.Point(153, 132)
        Me.Tタイトル現在.Name = "Tタイトル現在"
        Me.Tタイトル現在.ReadOnly = True
        Me.Tタイトル現在.Size = New System.Drawing.Size(112, 19)
        Me.Tタイトル現在.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(151, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 12)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "現在のID"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(285, 117)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 12)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "IDを変更する"
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1.Location = New System.Drawing.Point(179, 265)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(209, 21)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "初期値に戻す"
        '
        'EXIF番号変更ダイアログ
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(411, 325)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T表題現在)
        Me.Controls.Add(Me.T作成者現在)
        Me.Controls.Add(Me.Tコメント現在)
        Me.Controls.Add(Me.Tタイトル現在)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.T表題)
        Me.Controls.Add(Me.T作成者)
        Me.Controls.Add(Me.Tコメント)
        Me.Controls.Add(Me.Tタイトル)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EXIF番号変更ダイアログ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EXIF保存詳細設定ダイアログ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Tタイトル As System.Windows.Forms.TextBox
    Friend WithEvents Tコメント As System.Windows.Forms.TextBox
    Friend WithEvents T作成者 As System.Windows.Forms.TextBox
    Friend WithEvents T表題 As System.Windows.Forms.TextBox
    Friend WithEvents T表題現在 As System.Windows.Forms.TextBox
    Friend WithEvents T作成者現在 As System.Windows.Forms.TextBox
    Friend WithEvents Tコメント現在 As System.Windows.Forms.TextBox
    Friend WithEvents Tタイトル現在 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button1 As Button
End Class
