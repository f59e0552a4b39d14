<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class エクセルひな形フォームクラス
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
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.データ概要 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(374, 370)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(231, 29)
        Me.Button2.TabIndex = 31
        Me.Button2.Text = "書式を元に戻す"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources._2011新エクセル保存
        Me.Button1.Location = New System.Drawing.Point(375, 268)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(231, 75)
        Me.Button1.TabIndex = 30
        Me.Button1.Text = "ひな形のエクセルファイルを" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "開いて書式設定する"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(374, 159)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(231, 26)
        Me.Button3.TabIndex = 33
        Me.Button3.Text = "書式を元に戻す"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Image = My.Resources.Resources._165
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(375, 68)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(231, 80)
        Me.Button4.TabIndex = 32
        Me.Button4.Text = "ひな形のエクセルファイルを" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "開いて書式設定する"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Gray
        Me.Label17.Font = New System.Drawing.Font("Meiryo UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(341, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(161, 24)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "従来方式(非推奨)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Gray
        Me.Label1.Font = New System.Drawing.Font("Meiryo UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(341, 225)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(175, 24)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "新方式β版（推奨）"
        '
        'データ概要
        '
        Me.データ概要.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.データ概要.Dock = System.Windows.Forms.DockStyle.Left
        Me.データ概要.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.データ概要.Location = New System.Drawing.Point(0, 0)
        Me.データ概要.Name = "データ概要"
        Me.データ概要.Size = New System.Drawing.Size(320, 524)
        Me.データ概要.TabIndex = 36
        Me.データ概要.Text = "●エクセル出力の書式ファイルを編集できます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "自己解決できる方だけご利用ください" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "－－－－－－－－－－－－" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　編集時のルール" &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "－－－－－－－－－－－－" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    ①ファイル名を変更しない" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    ②行や列を追加・削除しない" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    ③シート名を変更しない" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    ④シートを追加削除しない"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(374, 458)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(231, 54)
        Me.Button5.TabIndex = 37
        Me.Button5.Text = "閉じる"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'エクセルひな形フォームクラス
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 524)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.データ概要)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "エクセルひな形フォームクラス"
        Me.Text = "エクセルひな形ダイアログ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents データ概要 As Label
    Friend WithEvents Button5 As Button
End Class
