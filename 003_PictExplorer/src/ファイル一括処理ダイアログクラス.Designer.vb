Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ファイル一括処理ダイアログクラス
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Ch_albumDATAPXR = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Ch_DIRSPXR = New System.Windows.Forms.CheckBox()
        Me.Chボツ箱フォルダ = New System.Windows.Forms.CheckBox()
        Me.ChPXtxt = New System.Windows.Forms.CheckBox()
        Me.ChZKI = New System.Windows.Forms.CheckBox()
        Me.ChMMZ = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Chpxh = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(756, 50)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "工事写真エクスプローラで自動生成された設定ファイルを一括削除できます"
        '
        'Ch_albumDATAPXR
        '
        Me.Ch_albumDATAPXR.AutoSize = True
        Me.Ch_albumDATAPXR.Location = New System.Drawing.Point(24, 192)
        Me.Ch_albumDATAPXR.Name = "Ch_albumDATAPXR"
        Me.Ch_albumDATAPXR.Size = New System.Drawing.Size(449, 16)
        Me.Ch_albumDATAPXR.TabIndex = 2
        Me.Ch_albumDATAPXR.Text = "(ファイル)　「_albumDATA.PXR」　←←←←←←←←：アルバムの設定が記録されています"
        Me.Ch_albumDATAPXR.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Meiryo UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(14, 60)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(713, 48)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "現在のフォルダ以下（サブフォルダ含む）に存在する「ファイルやフォルダ」を一括削除します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "削除するファイル・フォルダの種類をチェックしてください"
        '
        'Ch_DIRSPXR
        '
        Me.Ch_DIRSPXR.AutoSize = True
        Me.Ch_DIRSPXR.Location = New System.Drawing.Point(24, 214)
        Me.Ch_DIRSPXR.Name = "Ch_DIRSPXR"
        Me.Ch_DIRSPXR.Size = New System.Drawing.Size(462, 16)
        Me.Ch_DIRSPXR.TabIndex = 8
        Me.Ch_DIRSPXR.Text = "(ファイル)　「_DIRS.PXR」　←←←←←←←←：ファイル、フォルダの並び順が記録されています"
        Me.Ch_DIRSPXR.UseVisualStyleBackColor = True
        '
        'Chボツ箱フォルダ
        '
        Me.Chボツ箱フォルダ.AutoSize = True
        Me.Chボツ箱フォルダ.Location = New System.Drawing.Point(24, 236)
        Me.Chボツ箱フォルダ.Name = "Chボツ箱フォルダ"
        Me.Chボツ箱フォルダ.Size = New System.Drawing.Size(430, 16)
        Me.Chボツ箱フォルダ.TabIndex = 10
        Me.Chボツ箱フォルダ.Text = "(フォルダ)　「ボツ箱フォルダ」　←←←←←←←←：削除したファイルが保存されています"
        Me.Chボツ箱フォルダ.UseVisualStyleBackColor = True
        '
        'ChPXtxt
        '
        Me.ChPXtxt.AutoSize = True
        Me.ChPXtxt.Location = New System.Drawing.Point(24, 302)
        Me.ChPXtxt.Name = "ChPXtxt"
        Me.ChPXtxt.Size = New System.Drawing.Size(506, 16)
        Me.ChPXtxt.TabIndex = 11
        Me.ChPXtxt.Text = "(ファイル)　[PX]＊写真ファイルと同じ名前＊.txt　←←←←←←←←：各写真のコメント等のデータです"
        Me.ChPXtxt.UseVisualStyleBackColor = True
        '
        'ChZKI
        '
        Me.ChZKI.AutoSize = True
        Me.ChZKI.Location = New System.Drawing.Point(24, 324)
        Me.ChZKI.Name = "ChZKI"
        Me.ChZKI.Size = New System.Drawing.Size(444, 16)
        Me.ChZKI.TabIndex = 12
        Me.ChZKI.Text = "(ファイル)　＊写真ファイルと同じ名前＊.ZKI　←←←←←←←←：図形描画のデータです"
        Me.ChZKI.UseVisualStyleBackColor = True
        '
        'ChMMZ
        '
        Me.ChMMZ.AutoSize = True
        Me.ChMMZ.Location = New System.Drawing.Point(24, 346)
        Me.ChMMZ.Name = "ChMMZ"
        Me.ChMMZ.Size = New System.Drawing.Size(428, 16)
        Me.ChMMZ.TabIndex = 13
        Me.ChMMZ.Text = "(ファイル)　＊写真ファイルと同じ名前＊.MMZ　←←←←←←←←：豆図のデータです"
        Me.ChMMZ.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Navy
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(1, 279)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(208, 15)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "【写真毎に自動生成されるデータ】"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Navy
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(4, 169)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(221, 15)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "【フォルダ毎に自動生成されるデータ】"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Navy
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(4, 387)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(190, 15)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "【名前を付けて保存したデータ】"
        '
        'Chpxh
        '
        Me.Chpxh.AutoSize = True
        Me.Chpxh.Location = New System.Drawing.Point(24, 410)
        Me.Chpxh.Name = "Chpxh"
        Me.Chpxh.Size = New System.Drawing.Size(334, 16)
        Me.Chpxh.TabIndex = 19
        Me.Chpxh.Text = "(ファイル)　＊＊＊＊.pxh　←←←←←←←←：表紙のデータです"
        Me.Chpxh.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(435, 464)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(202, 64)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "チェックしたファイル・フォルダを" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "一括削除する"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(643, 464)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(101, 64)
        Me.Button2.TabIndex = 21
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(18, 122)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(107, 39)
        Me.Button3.TabIndex = 22
        Me.Button3.Text = "全てチェック"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ファイル一括処理ダイアログクラス
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(756, 540)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Chpxh)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ChMMZ)
        Me.Controls.Add(Me.ChZKI)
        Me.Controls.Add(Me.ChPXtxt)
        Me.Controls.Add(Me.Chボツ箱フォルダ)
        Me.Controls.Add(Me.Ch_DIRSPXR)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Ch_albumDATAPXR)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ファイル一括処理ダイアログクラス"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "ファイル一括処理ダイアログ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Ch_albumDATAPXR As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Ch_DIRSPXR As CheckBox
    Friend WithEvents Chボツ箱フォルダ As CheckBox
    Friend WithEvents ChPXtxt As CheckBox
    Friend WithEvents ChZKI As CheckBox
    Friend WithEvents ChMMZ As CheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Chpxh As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
End Class
