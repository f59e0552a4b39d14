<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MiniPict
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
        Me.LB1 = New System.Windows.Forms.PictureBox()
        Me.TXタイトル = New System.Windows.Forms.TextBox()
        Me.TXコメント = New System.Windows.Forms.TextBox()
        Me.LB要否 = New System.Windows.Forms.Label()
        Me.PB豆図 = New System.Windows.Forms.PictureBox()
        Me.枠 = New System.Windows.Forms.CheckBox()
        CType(Me.LB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB豆図, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LB1
        '
        Me.LB1.BackColor = System.Drawing.Color.DimGray
        Me.LB1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB1.Location = New System.Drawing.Point(3, 3)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(240, 180)
        Me.LB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LB1.TabIndex = 3
        Me.LB1.TabStop = False
        '
        'TXタイトル
        '
        Me.TXタイトル.BackColor = System.Drawing.Color.White
        Me.TXタイトル.Location = New System.Drawing.Point(246, 3)
        Me.TXタイトル.Multiline = True
        Me.TXタイトル.Name = "TXタイトル"
        Me.TXタイトル.Size = New System.Drawing.Size(200, 30)
        Me.TXタイトル.TabIndex = 1
        '
        'TXコメント
        '
        Me.TXコメント.BackColor = System.Drawing.Color.White
        Me.TXコメント.Location = New System.Drawing.Point(246, 38)
        Me.TXコメント.Multiline = True
        Me.TXコメント.Name = "TXコメント"
        Me.TXコメント.Size = New System.Drawing.Size(200, 145)
        Me.TXコメント.TabIndex = 2
        '
        'LB要否
        '
        Me.LB要否.BackColor = System.Drawing.Color.White
        Me.LB要否.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB要否.Location = New System.Drawing.Point(7, 7)
        Me.LB要否.Name = "LB要否"
        Me.LB要否.Size = New System.Drawing.Size(16, 16)
        Me.LB要否.TabIndex = 21
        Me.LB要否.Visible = False
        '
        'PB豆図
        '
        Me.PB豆図.BackColor = System.Drawing.Color.White
        Me.PB豆図.Location = New System.Drawing.Point(246, 123)
        Me.PB豆図.Name = "PB豆図"
        Me.PB豆図.Size = New System.Drawing.Size(200, 60)
        Me.PB豆図.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB豆図.TabIndex = 22
        Me.PB豆図.TabStop = False
        Me.PB豆図.Visible = False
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
        Me.枠.Size = New System.Drawing.Size(449, 186)
        Me.枠.TabIndex = 20
        Me.枠.TabStop = False
        Me.枠.UseVisualStyleBackColor = False
        '
        'MiniPict
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.LB要否)
        Me.Controls.Add(Me.PB豆図)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.TXタイトル)
        Me.Controls.Add(Me.TXコメント)
        Me.Controls.Add(Me.枠)
        Me.Name = "MiniPict"
        Me.Size = New System.Drawing.Size(449, 186)
        CType(Me.LB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB豆図, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LB1 As PictureBox
    Friend WithEvents TXタイトル As TextBox
    Friend WithEvents TXコメント As TextBox
    Friend WithEvents LB要否 As Label
    Friend WithEvents PB豆図 As PictureBox
    Public WithEvents 枠 As CheckBox
End Class
