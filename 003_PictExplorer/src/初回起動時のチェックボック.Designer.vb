<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 初回起動時のチェックボック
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
        Me.Ch1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Ch2 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Ch3 = New System.Windows.Forms.CheckBox()
        Me.Btn = New System.Windows.Forms.Button()
        Me.Ch5 = New System.Windows.Forms.CheckBox()
        Me.Ch4 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Ch1
        '
        Me.Ch1.AutoSize = True
        Me.Ch1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Ch1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch1.Location = New System.Drawing.Point(74, 291)
        Me.Ch1.Name = "Ch1"
        Me.Ch1.Size = New System.Drawing.Size(605, 52)
        Me.Ch1.TabIndex = 0
        Me.Ch1.Text = "「本ソフトで表示されるフォルダ」と「ウインドウズのフォルダ」は同じです。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "本ソフ" &
    "ト上でファイルを移動するとウインドウズ上でも移動になります"
        Me.Ch1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(654, 72)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ご利用の前にご確認ください"
        '
        'Ch2
        '
        Me.Ch2.AutoSize = True
        Me.Ch2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Ch2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch2.Location = New System.Drawing.Point(74, 391)
        Me.Ch2.Name = "Ch2"
        Me.Ch2.Size = New System.Drawing.Size(365, 76)
        Me.Ch2.TabIndex = 2
        Me.Ch2.Text = "写真のあるフォルダ内にファイルが作られます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（コメント文字や写真の並べ順のデータです）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（不要なら一括で削除できます）"
        Me.Ch2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(68, 264)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(330, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "本ソフト上のファイルはウインドウズと同じ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(70, 364)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(266, 24)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "本ソフトは設定ファイルを自動作成"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(68, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 24)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "本ソフトでできること"
        '
        'Ch3
        '
        Me.Ch3.AutoSize = True
        Me.Ch3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Ch3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch3.Location = New System.Drawing.Point(74, 209)
        Me.Ch3.Name = "Ch3"
        Me.Ch3.Size = New System.Drawing.Size(445, 52)
        Me.Ch3.TabIndex = 5
        Me.Ch3.Text = "３．Windowsと同じようにファイルの操作ができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　（工事写真の仕分けに特化したファイラーソフトです）"
        Me.Ch3.UseVisualStyleBackColor = True
        '
        'Btn
        '
        Me.Btn.Enabled = False
        Me.Btn.Font = New System.Drawing.Font("メイリオ", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn.Location = New System.Drawing.Point(354, 525)
        Me.Btn.Name = "Btn"
        Me.Btn.Size = New System.Drawing.Size(288, 55)
        Me.Btn.TabIndex = 7
        Me.Btn.Text = "全てチェックしたら次へ"
        Me.Btn.UseVisualStyleBackColor = True
        '
        'Ch5
        '
        Me.Ch5.AutoSize = True
        Me.Ch5.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch5.Location = New System.Drawing.Point(72, 119)
        Me.Ch5.Name = "Ch5"
        Me.Ch5.Size = New System.Drawing.Size(285, 28)
        Me.Ch5.TabIndex = 8
        Me.Ch5.Text = "１．３枚つづりの写真帳を作れます"
        Me.Ch5.UseVisualStyleBackColor = True
        '
        'Ch4
        '
        Me.Ch4.AutoSize = True
        Me.Ch4.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Ch4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch4.Location = New System.Drawing.Point(72, 153)
        Me.Ch4.Name = "Ch4"
        Me.Ch4.Size = New System.Drawing.Size(349, 52)
        Me.Ch4.TabIndex = 9
        Me.Ch4.Text = "２．写真を便利に閲覧できます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　（使いやすい写真ビューワーソフトです）"
        Me.Ch4.UseVisualStyleBackColor = True
        '
        '初回起動時のチェックボック
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(705, 592)
        Me.Controls.Add(Me.Ch4)
        Me.Controls.Add(Me.Ch5)
        Me.Controls.Add(Me.Btn)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Ch3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Ch2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Ch1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "初回起動時のチェックボック"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "初回起動時のチェックボック"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Ch1 As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Ch2 As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Ch3 As CheckBox
    Friend WithEvents Btn As Button
    Friend WithEvents Ch5 As CheckBox
    Friend WithEvents Ch4 As CheckBox
End Class
