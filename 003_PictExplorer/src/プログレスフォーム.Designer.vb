<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class プログレスフォーム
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
        Me.LB1 = New System.Windows.Forms.Label()
        Me.Tx1 = New System.Windows.Forms.TextBox()
        Me.PB1 = New System.Windows.Forms.ProgressBar()
        Me.PB2 = New System.Windows.Forms.ProgressBar()
        Me.中止ボタン = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LB1
        '
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(12, 9)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(410, 90)
        Me.LB1.TabIndex = 0
        '
        'Tx1
        '
        Me.Tx1.BackColor = System.Drawing.SystemColors.Control
        Me.Tx1.Location = New System.Drawing.Point(12, 102)
        Me.Tx1.Multiline = True
        Me.Tx1.Name = "Tx1"
        Me.Tx1.ReadOnly = True
        Me.Tx1.Size = New System.Drawing.Size(410, 48)
        Me.Tx1.TabIndex = 1
        Me.Tx1.TabStop = False
        '
        'PB1
        '
        Me.PB1.Location = New System.Drawing.Point(12, 156)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(410, 20)
        Me.PB1.TabIndex = 2
        '
        'PB2
        '
        Me.PB2.Location = New System.Drawing.Point(12, 182)
        Me.PB2.Name = "PB2"
        Me.PB2.Size = New System.Drawing.Size(410, 20)
        Me.PB2.TabIndex = 3
        Me.PB2.Visible = False
        '
        '中止ボタン
        '
        Me.中止ボタン.Location = New System.Drawing.Point(322, 208)
        Me.中止ボタン.Name = "中止ボタン"
        Me.中止ボタン.Size = New System.Drawing.Size(100, 25)
        Me.中止ボタン.TabIndex = 4
        Me.中止ボタン.Text = "キャンセル"
        Me.中止ボタン.UseVisualStyleBackColor = True
        '
        'プログレスフォーム
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 243)
        Me.ControlBox = False
        Me.Controls.Add(Me.中止ボタン)
        Me.Controls.Add(Me.PB2)
        Me.Controls.Add(Me.PB1)
        Me.Controls.Add(Me.Tx1)
        Me.Controls.Add(Me.LB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "プログレスフォーム"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "処理中"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents Tx1 As System.Windows.Forms.TextBox
    Friend WithEvents PB1 As System.Windows.Forms.ProgressBar
    Friend WithEvents PB2 As System.Windows.Forms.ProgressBar
    Friend WithEvents 中止ボタン As System.Windows.Forms.Button
End Class
