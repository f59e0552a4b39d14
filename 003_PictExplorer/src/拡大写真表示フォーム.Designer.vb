<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 拡大写真表示フォーム
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Pn1 = New System.Windows.Forms.Panel()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.Pn1.SuspendLayout()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pn1
        '
        Me.Pn1.AutoScroll = True
        Me.Pn1.Controls.Add(Me.PIC1)
        Me.Pn1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pn1.Location = New System.Drawing.Point(0, 0)
        Me.Pn1.Name = "Pn1"
        Me.Pn1.Size = New System.Drawing.Size(892, 566)
        Me.Pn1.TabIndex = 1
        '
        'PIC1
        '
        Me.PIC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC1.Location = New System.Drawing.Point(3, 3)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(236, 248)
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PIC1.TabIndex = 1
        Me.PIC1.TabStop = False
        '
        '拡大写真表示フォーム
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 566)
        Me.Controls.Add(Me.Pn1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "拡大写真表示フォーム"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "拡大写真表示フォーム"
        Me.Pn1.ResumeLayout(False)
        Me.Pn1.PerformLayout()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pn1 As System.Windows.Forms.Panel
    Public WithEvents PIC1 As System.Windows.Forms.PictureBox
End Class
