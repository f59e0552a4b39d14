<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 本棚の本クラス
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ラベル位置 = New System.Windows.Forms.Label()
        Me.LB1 = New System.Windows.Forms.PictureBox()
        Me.枠 = New System.Windows.Forms.CheckBox()
        Me.ヨコラベル位置 = New System.Windows.Forms.Label()
        CType(Me.LB1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ラベル位置
        '
        Me.ラベル位置.BackColor = System.Drawing.Color.White
        Me.ラベル位置.Location = New System.Drawing.Point(4, 32)
        Me.ラベル位置.Name = "ラベル位置"
        Me.ラベル位置.Size = New System.Drawing.Size(32, 223)
        Me.ラベル位置.TabIndex = 2
        Me.ラベル位置.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ラベル位置.Visible = False
        '
        'LB1
        '
        Me.LB1.BackgroundImage = My.Resources.Resources.小ボタン１９
        Me.LB1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LB1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB1.Location = New System.Drawing.Point(0, 0)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(40, 272)
        Me.LB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LB1.TabIndex = 3
        Me.LB1.TabStop = False
        '
        '枠
        '
        Me.枠.Appearance = System.Windows.Forms.Appearance.Button
        Me.枠.AutoCheck = False
        Me.枠.BackColor = System.Drawing.Color.Transparent
        Me.枠.Enabled = False
        Me.枠.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.枠.FlatAppearance.CheckedBackColor = System.Drawing.SystemColors.Highlight
        Me.枠.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.枠.Location = New System.Drawing.Point(0, 0)
        Me.枠.Name = "枠"
        Me.枠.Size = New System.Drawing.Size(40, 272)
        Me.枠.TabIndex = 20
        Me.枠.TabStop = False
        Me.枠.UseVisualStyleBackColor = False
        '
        'ヨコラベル位置
        '
        Me.ヨコラベル位置.BackColor = System.Drawing.Color.White
        Me.ヨコラベル位置.Location = New System.Drawing.Point(4, 255)
        Me.ヨコラベル位置.Name = "ヨコラベル位置"
        Me.ヨコラベル位置.Size = New System.Drawing.Size(32, 12)
        Me.ヨコラベル位置.TabIndex = 21
        Me.ヨコラベル位置.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ヨコラベル位置.Visible = False
        '
        '本棚の本クラス
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Navy
        Me.Controls.Add(Me.ヨコラベル位置)
        Me.Controls.Add(Me.ラベル位置)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.枠)
        Me.Name = "本棚の本クラス"
        Me.Size = New System.Drawing.Size(40, 272)
        CType(Me.LB1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ラベル位置 As Label
    Friend WithEvents LB1 As PictureBox
    Public WithEvents 枠 As CheckBox
    Friend WithEvents ヨコラベル位置 As Label
End Class
