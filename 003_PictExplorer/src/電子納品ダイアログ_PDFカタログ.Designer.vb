<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 電子納品ダイアログ_PDFカタログ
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
        Me.データ概要 = New System.Windows.Forms.Label()
        Me.GroupBox配置 = New System.Windows.Forms.GroupBox()
        Me.RB枚数1 = New System.Windows.Forms.RadioButton()
        Me.RB枚数2 = New System.Windows.Forms.RadioButton()
        Me.RB枚数4 = New System.Windows.Forms.RadioButton()
        Me.RB枚数8 = New System.Windows.Forms.RadioButton()
        Me.RB枚数16 = New System.Windows.Forms.RadioButton()
        Me.GroupBox用紙 = New System.Windows.Forms.GroupBox()
        Me.RB用紙タテ = New System.Windows.Forms.RadioButton()
        Me.RB用紙ヨコ = New System.Windows.Forms.RadioButton()
        Me.GroupBox画質 = New System.Windows.Forms.GroupBox()
        Me.RB画質1 = New System.Windows.Forms.RadioButton()
        Me.RB画質2 = New System.Windows.Forms.RadioButton()
        Me.RB画質3 = New System.Windows.Forms.RadioButton()
        Me.RB画質4 = New System.Windows.Forms.RadioButton()
        Me.RB画質5 = New System.Windows.Forms.RadioButton()
        Me.Label隙間 = New System.Windows.Forms.Label()
        Me.Nu隙間 = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox配置.SuspendLayout()
        Me.GroupBox用紙.SuspendLayout()
        Me.GroupBox画質.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.Nu隙間, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'データ概要
        '
        Me.データ概要.AutoSize = True
        Me.データ概要.Location = New System.Drawing.Point(12, 12)
        Me.データ概要.Name = "データ概要"
        Me.データ概要.Size = New System.Drawing.Size(80, 12)
        Me.データ概要.TabIndex = 0
        Me.データ概要.Text = "【写真枚数】"
        '
        'GroupBox配置
        '
        Me.GroupBox配置.Controls.Add(Me.RB枚数1)
        Me.GroupBox配置.Controls.Add(Me.RB枚数2)
        Me.GroupBox配置.Controls.Add(Me.RB枚数4)
        Me.GroupBox配置.Controls.Add(Me.RB枚数8)
        Me.GroupBox配置.Controls.Add(Me.RB枚数16)
        Me.GroupBox配置.Location = New System.Drawing.Point(12, 36)
        Me.GroupBox配置.Name = "GroupBox配置"
        Me.GroupBox配置.Size = New System.Drawing.Size(150, 136)
        Me.GroupBox配置.TabIndex = 1
        Me.GroupBox配置.TabStop = False
        Me.GroupBox配置.Text = "1ページの枚数"
        '
        'RB枚数1
        '
        Me.RB枚数1.AutoSize = True
        Me.RB枚数1.Location = New System.Drawing.Point(12, 20)
        Me.RB枚数1.Name = "RB枚数1"
        Me.RB枚数1.Size = New System.Drawing.Size(100, 16)
        Me.RB枚数1.TabIndex = 0
        Me.RB枚数1.Text = "1枚"
        Me.RB枚数1.UseVisualStyleBackColor = True
        '
        'RB枚数2
        '
        Me.RB枚数2.AutoSize = True
        Me.RB枚数2.Location = New System.Drawing.Point(12, 42)
        Me.RB枚数2.Name = "RB枚数2"
        Me.RB枚数2.Size = New System.Drawing.Size(100, 16)
        Me.RB枚数2.TabIndex = 1
        Me.RB枚数2.Text = "2枚"
        Me.RB枚数2.UseVisualStyleBackColor = True
        '
        'RB枚数4
        '
        Me.RB枚数4.AutoSize = True
        Me.RB枚数4.Checked = True
        Me.RB枚数4.Location = New System.Drawing.Point(12, 64)
        Me.RB枚数4.Name = "RB枚数4"
        Me.RB枚数4.Size = New System.Drawing.Size(100, 16)
        Me.RB枚数4.TabIndex = 2
        Me.RB枚数4.TabStop = True
        Me.RB枚数4.Text = "4枚"
        Me.RB枚数4.UseVisualStyleBackColor = True
        '
        'RB枚数8
        '
        Me.RB枚数8.AutoSize = True
        Me.RB枚数8.Location = New System.Drawing.Point(12, 86)
        Me.RB枚数8.Name = "RB枚数8"
        Me.RB枚数8.Size = New System.Drawing.Size(100, 16)
        Me.RB枚数8.TabIndex = 3
        Me.RB枚数8.Text = "8枚"
        Me.RB枚数8.UseVisualStyleBackColor = True
        '
        'RB枚数16
        '
        Me.RB枚数16.AutoSize = True
        Me.RB枚数16.Location = New System.Drawing.Point(12, 108)
        Me.RB枚数16.Name = "RB枚数16"
        Me.RB枚数16.Size = New System.Drawing.Size(100, 16)
        Me.RB枚数16.TabIndex = 4
        Me.RB枚数16.Text = "16枚"
        Me.RB枚数16.UseVisualStyleBackColor = True
        '
        'GroupBox用紙
        '
        Me.GroupBox用紙.Controls.Add(Me.RB用紙タテ)
        Me.GroupBox用紙.Controls.Add(Me.RB用紙ヨコ)
        Me.GroupBox用紙.Location = New System.Drawing.Point(172, 36)
        Me.GroupBox用紙.Name = "GroupBox用紙"
        Me.GroupBox用紙.Size = New System.Drawing.Size(150, 70)
        Me.GroupBox用紙.TabIndex = 2
        Me.GroupBox用紙.TabStop = False
        Me.GroupBox用紙.Text = "用紙の向き（A4）"
        '
        'RB用紙タテ
        '
        Me.RB用紙タテ.AutoSize = True
        Me.RB用紙タテ.Location = New System.Drawing.Point(12, 20)
        Me.RB用紙タテ.Name = "RB用紙タテ"
        Me.RB用紙タテ.Size = New System.Drawing.Size(100, 16)
        Me.RB用紙タテ.TabIndex = 0
        Me.RB用紙タテ.Text = "タテ"
        Me.RB用紙タテ.UseVisualStyleBackColor = True
        '
        'RB用紙ヨコ
        '
        Me.RB用紙ヨコ.AutoSize = True
        Me.RB用紙ヨコ.Checked = True
        Me.RB用紙ヨコ.Location = New System.Drawing.Point(12, 42)
        Me.RB用紙ヨコ.Name = "RB用紙ヨコ"
        Me.RB用紙ヨコ.Size = New System.Drawing.Size(100, 16)
        Me.RB用紙ヨコ.TabIndex = 1
        Me.RB用紙ヨコ.TabStop = True
        Me.RB用紙ヨコ.Text = "ヨコ"
        Me.RB用紙ヨコ.UseVisualStyleBackColor = True
        '
        'GroupBox画質
        '
        Me.GroupBox画質.Controls.Add(Me.RB画質1)
        Me.GroupBox画質.Controls.Add(Me.RB画質2)
        Me.GroupBox画質.Controls.Add(Me.RB画質3)
        Me.GroupBox画質.Controls.Add(Me.RB画質4)
        Me.GroupBox画質.Controls.Add(Me.RB画質5)
        Me.GroupBox画質.Location = New System.Drawing.Point(332, 36)
        Me.GroupBox画質.Name = "GroupBox画質"
        Me.GroupBox画質.Size = New System.Drawing.Size(150, 136)
        Me.GroupBox画質.TabIndex = 3
        Me.GroupBox画質.TabStop = False
        Me.GroupBox画質.Text = "画質"
        '
        'RB画質1
        '
        Me.RB画質1.AutoSize = True
        Me.RB画質1.Location = New System.Drawing.Point(12, 20)
        Me.RB画質1.Name = "RB画質1"
        Me.RB画質1.Size = New System.Drawing.Size(100, 16)
        Me.RB画質1.TabIndex = 0
        Me.RB画質1.Text = "1（低い・軽い）"
        Me.RB画質1.UseVisualStyleBackColor = True
        '
        'RB画質2
        '
        Me.RB画質2.AutoSize = True
        Me.RB画質2.Location = New System.Drawing.Point(12, 42)
        Me.RB画質2.Name = "RB画質2"
        Me.RB画質2.Size = New System.Drawing.Size(100, 16)
        Me.RB画質2.TabIndex = 1
        Me.RB画質2.Text = "2"
        Me.RB画質2.UseVisualStyleBackColor = True
        '
        'RB画質3
        '
        Me.RB画質3.AutoSize = True
        Me.RB画質3.Checked = True
        Me.RB画質3.Location = New System.Drawing.Point(12, 64)
        Me.RB画質3.Name = "RB画質3"
        Me.RB画質3.Size = New System.Drawing.Size(100, 16)
        Me.RB画質3.TabIndex = 2
        Me.RB画質3.TabStop = True
        Me.RB画質3.Text = "3"
        Me.RB画質3.UseVisualStyleBackColor = True
        '
        'RB画質4
        '
        Me.RB画質4.AutoSize = True
        Me.RB画質4.Location = New System.Drawing.Point(12, 86)
        Me.RB画質4.Name = "RB画質4"
        Me.RB画質4.Size = New System.Drawing.Size(100, 16)
        Me.RB画質4.TabIndex = 3
        Me.RB画質4.Text = "4"
        Me.RB画質4.UseVisualStyleBackColor = True
        '
        'RB画質5
        '
        Me.RB画質5.AutoSize = True
        Me.RB画質5.Location = New System.Drawing.Point(12, 108)
        Me.RB画質5.Name = "RB画質5"
        Me.RB画質5.Size = New System.Drawing.Size(100, 16)
        Me.RB画質5.TabIndex = 4
        Me.RB画質5.Text = "5（高い・重い）"
        Me.RB画質5.UseVisualStyleBackColor = True
        '
        'Label隙間
        '
        Me.Label隙間.AutoSize = True
        Me.Label隙間.Location = New System.Drawing.Point(172, 118)
        Me.Label隙間.Name = "Label隙間"
        Me.Label隙間.Size = New System.Drawing.Size(90, 12)
        Me.Label隙間.TabIndex = 4
        Me.Label隙間.Text = "写真の隙間（%）"
        '
        'Nu隙間
        '
        Me.Nu隙間.Location = New System.Drawing.Point(172, 136)
        Me.Nu隙間.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.Nu隙間.Name = "Nu隙間"
        Me.Nu隙間.Size = New System.Drawing.Size(80, 19)
        Me.Nu隙間.TabIndex = 5
        Me.Nu隙間.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(302, 184)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(180, 36)
        Me.TableLayoutPanel1.TabIndex = 90
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(5, 4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(80, 28)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(95, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(80, 28)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        '電子納品ダイアログ_PDFカタログ
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(494, 232)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Nu隙間)
        Me.Controls.Add(Me.Label隙間)
        Me.Controls.Add(Me.GroupBox画質)
        Me.Controls.Add(Me.GroupBox用紙)
        Me.Controls.Add(Me.GroupBox配置)
        Me.Controls.Add(Me.データ概要)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "電子納品ダイアログ_PDFカタログ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "写真を並べてPDFで保存"
        Me.GroupBox配置.ResumeLayout(False)
        Me.GroupBox配置.PerformLayout()
        Me.GroupBox用紙.ResumeLayout(False)
        Me.GroupBox用紙.PerformLayout()
        Me.GroupBox画質.ResumeLayout(False)
        Me.GroupBox画質.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.Nu隙間, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents データ概要 As System.Windows.Forms.Label
    Friend WithEvents GroupBox配置 As System.Windows.Forms.GroupBox
    Friend WithEvents RB枚数1 As System.Windows.Forms.RadioButton
    Friend WithEvents RB枚数2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB枚数4 As System.Windows.Forms.RadioButton
    Friend WithEvents RB枚数8 As System.Windows.Forms.RadioButton
    Friend WithEvents RB枚数16 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox用紙 As System.Windows.Forms.GroupBox
    Friend WithEvents RB用紙タテ As System.Windows.Forms.RadioButton
    Friend WithEvents RB用紙ヨコ As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox画質 As System.Windows.Forms.GroupBox
    Friend WithEvents RB画質1 As System.Windows.Forms.RadioButton
    Friend WithEvents RB画質2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB画質3 As System.Windows.Forms.RadioButton
    Friend WithEvents RB画質4 As System.Windows.Forms.RadioButton
    Friend WithEvents RB画質5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label隙間 As System.Windows.Forms.Label
    Friend WithEvents Nu隙間 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
