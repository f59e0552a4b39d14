<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class オートシェイプPB
    Inherits System.Windows.Forms.PictureBox

    'PictureBox1 はコンポーネント デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャはコンポーネント デザイナーで必要です。
    'コンポーネント デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'オートシェイプPB
        '
        Me.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
