<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class クイックフォルダ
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
        Me.ボタンパネル = New System.Windows.Forms.Panel()
        Me.SuspendLayout
        '
        'ボタンパネル
        '
        Me.ボタンパネル.AutoSize = true
        Me.ボタンパネル.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ボタンパネル.BackColor = System.Drawing.Color.White
        Me.ボタンパネル.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ボタンパネル.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ボタンパネル.Location = New System.Drawing.Point(0, 0)
        Me.ボタンパネル.Name = "ボタンパネル"
        Me.ボタンパネル.Size = New System.Drawing.Size(437, 431)
        Me.ボタンパネル.TabIndex = 0
        '
        'クイックフォルダ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 12!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = true
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.ClientSize = New System.Drawing.Size(437, 431)
        Me.Controls.Add(Me.ボタンパネル)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "クイックフォルダ"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "仕分けフォルダ＜右クリックで仕分け実行＞"
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

    Friend WithEvents ボタンパネル As Windows.Forms.Panel
End Class
