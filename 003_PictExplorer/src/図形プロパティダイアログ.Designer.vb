<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 図形プロパティダイアログ
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.矢印の枠太さ = New System.Windows.Forms.NumericUpDown()
        Me.矢印の枠 = New System.Windows.Forms.Label()
        Me.図形プロパティパレット1 = New PictExplorer.図形プロパティパレット()
        CType(Me.矢印の枠太さ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.OK_Button.Location = New System.Drawing.Point(12, 421)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(80, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        '矢印の枠太さ
        '
        Me.矢印の枠太さ.Location = New System.Drawing.Point(50, 395)
        Me.矢印の枠太さ.Name = "矢印の枠太さ"
        Me.矢印の枠太さ.Size = New System.Drawing.Size(55, 19)
        Me.矢印の枠太さ.TabIndex = 2
        '
        '矢印の枠
        '
        Me.矢印の枠.AutoSize = True
        Me.矢印の枠.Location = New System.Drawing.Point(6, 380)
        Me.矢印の枠.Name = "矢印の枠"
        Me.矢印の枠.Size = New System.Drawing.Size(71, 12)
        Me.矢印の枠.TabIndex = 3
        Me.矢印の枠.Text = "矢印の枠太さ"
        '
        '図形プロパティパレット1
        '
        Me.図形プロパティパレット1.AutoSize = True
        Me.図形プロパティパレット1.Location = New System.Drawing.Point(1, 2)
        Me.図形プロパティパレット1.Name = "図形プロパティパレット1"
        Me.図形プロパティパレット1.Size = New System.Drawing.Size(108, 208)
        Me.図形プロパティパレット1.TabIndex = 1
        '
        '図形プロパティダイアログ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(111, 454)
        Me.Controls.Add(Me.矢印の枠)
        Me.Controls.Add(Me.矢印の枠太さ)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.図形プロパティパレット1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "図形プロパティダイアログ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "図形プロパティ"
        CType(Me.矢印の枠太さ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents 図形プロパティパレット1 As 図形プロパティパレット
    Friend WithEvents 矢印の枠太さ As System.Windows.Forms.NumericUpDown
    Friend WithEvents 矢印の枠 As System.Windows.Forms.Label
End Class
