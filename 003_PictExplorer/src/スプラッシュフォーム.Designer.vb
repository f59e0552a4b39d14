<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class スプラッシュフォーム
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
        Me.LBタイトル = New System.Windows.Forms.Label()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LBタイトル
        '
        Me.LBタイトル.Dock = System.Windows.Forms.DockStyle.Top
        Me.LBタイトル.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBタイトル.Location = New System.Drawing.Point(0, 0)
        Me.LBタイトル.Name = "LBタイトル"
        Me.LBタイトル.Size = New System.Drawing.Size(480, 110)
        Me.LBタイトル.TabIndex = 0
        Me.LBタイトル.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB1
        '
        Me.LB1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(0, 110)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(480, 130)
        Me.LB1.TabIndex = 1
        Me.LB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'スプラッシュフォーム
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(480, 240)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.LBタイトル)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.ControlBox = False
        Me.Name = "スプラッシュフォーム"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LBタイトル As System.Windows.Forms.Label
    Friend WithEvents LB1 As System.Windows.Forms.Label
End Class
