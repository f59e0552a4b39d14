<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class フォルダ並べ替えダイアログ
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
        Me.Tフォルダパス = New System.Windows.Forms.TextBox()
        Me.LBフォルダ = New System.Windows.Forms.ListBox()
        Me.上へボタン = New System.Windows.Forms.Button()
        Me.下へボタン = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Tフォルダパス
        '
        Me.Tフォルダパス.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tフォルダパス.ForeColor = System.Drawing.Color.Gray
        Me.Tフォルダパス.Location = New System.Drawing.Point(12, 12)
        Me.Tフォルダパス.Name = "Tフォルダパス"
        Me.Tフォルダパス.ReadOnly = True
        Me.Tフォルダパス.Size = New System.Drawing.Size(360, 12)
        Me.Tフォルダパス.TabIndex = 5
        Me.Tフォルダパス.TabStop = False
        '
        'LBフォルダ
        '
        Me.LBフォルダ.AllowDrop = True
        Me.LBフォルダ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBフォルダ.IntegralHeight = False
        Me.LBフォルダ.Location = New System.Drawing.Point(12, 32)
        Me.LBフォルダ.Name = "LBフォルダ"
        Me.LBフォルダ.Size = New System.Drawing.Size(280, 320)
        Me.LBフォルダ.TabIndex = 0
        '
        '上へボタン
        '
        Me.上へボタン.Location = New System.Drawing.Point(300, 140)
        Me.上へボタン.Name = "上へボタン"
        Me.上へボタン.Size = New System.Drawing.Size(72, 40)
        Me.上へボタン.TabIndex = 1
        Me.上へボタン.Text = "▲"
        Me.上へボタン.UseVisualStyleBackColor = True
        '
        '下へボタン
        '
        Me.下へボタン.Location = New System.Drawing.Point(300, 186)
        Me.下へボタン.Name = "下へボタン"
        Me.下へボタン.Size = New System.Drawing.Size(72, 40)
        Me.下へボタン.TabIndex = 2
        Me.下へボタン.Text = "▼"
        Me.下へボタン.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(184, 364)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(90, 25)
        Me.OK_Button.TabIndex = 3
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(282, 364)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(90, 25)
        Me.Cancel_Button.TabIndex = 4
        Me.Cancel_Button.Text = "キャンセル"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'フォルダ並べ替えダイアログ
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(384, 401)
        Me.Controls.Add(Me.Tフォルダパス)
        Me.Controls.Add(Me.LBフォルダ)
        Me.Controls.Add(Me.上へボタン)
        Me.Controls.Add(Me.下へボタン)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "フォルダ並べ替えダイアログ"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "フォルダ並べ替え"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Tフォルダパス As System.Windows.Forms.TextBox
    Friend WithEvents LBフォルダ As System.Windows.Forms.ListBox
    Friend WithEvents 上へボタン As System.Windows.Forms.Button
    Friend WithEvents 下へボタン As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
