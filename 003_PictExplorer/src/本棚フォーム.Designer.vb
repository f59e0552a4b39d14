<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 本棚フォーム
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
        Me.本棚パネル = New System.Windows.Forms.FlowLayoutPanel()
        Me.説明ラベル = New System.Windows.Forms.Label()
        Me.プログレス = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        '本棚パネル
        '
        Me.本棚パネル.AutoScroll = True
        Me.本棚パネル.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.本棚パネル.Dock = System.Windows.Forms.DockStyle.Fill
        Me.本棚パネル.Location = New System.Drawing.Point(0, 24)
        Me.本棚パネル.Name = "本棚パネル"
        Me.本棚パネル.Padding = New System.Windows.Forms.Padding(10)
        Me.本棚パネル.Size = New System.Drawing.Size(784, 307)
        Me.本棚パネル.TabIndex = 0
        '
        '説明ラベル
        '
        Me.説明ラベル.Dock = System.Windows.Forms.DockStyle.Top
        Me.説明ラベル.Location = New System.Drawing.Point(0, 0)
        Me.説明ラベル.Name = "説明ラベル"
        Me.説明ラベル.Size = New System.Drawing.Size(784, 24)
        Me.説明ラベル.TabIndex = 1
        Me.説明ラベル.Text = "本をダブルクリックするとアルバム画面を開きます"
        Me.説明ラベル.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'プログレス
        '
        Me.プログレス.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.プログレス.Location = New System.Drawing.Point(0, 331)
        Me.プログレス.Name = "プログレス"
        Me.プログレス.Size = New System.Drawing.Size(784, 10)
        Me.プログレス.TabIndex = 2
        Me.プログレス.Visible = False
        '
        '本棚フォーム
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 341)
        Me.Controls.Add(Me.本棚パネル)
        Me.Controls.Add(Me.説明ラベル)
        Me.Controls.Add(Me.プログレス)
        Me.Name = "本棚フォーム"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "本棚"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents 本棚パネル As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents 説明ラベル As System.Windows.Forms.Label
    Friend WithEvents プログレス As System.Windows.Forms.ProgressBar
End Class
