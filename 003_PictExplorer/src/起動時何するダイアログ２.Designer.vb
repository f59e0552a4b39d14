<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 起動時何するダイアログ２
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(起動時何するダイアログ２))
        Me.PB1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PB2 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Ch1 = New System.Windows.Forms.CheckBox()
        Me.TB無料か製品か = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PB1
        '
        Me.PB1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB1.Image = CType(resources.GetObject("PB1.Image"), System.Drawing.Image)
        Me.PB1.Location = New System.Drawing.Point(38, 216)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(404, 249)
        Me.PB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PB1.TabIndex = 0
        Me.PB1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Navy
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Location = New System.Drawing.Point(259, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(383, 31)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "PictExplore_工事写真エクスプローラ"
        '
        'PB2
        '
        Me.PB2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB2.Image = CType(resources.GetObject("PB2.Image"), System.Drawing.Image)
        Me.PB2.Location = New System.Drawing.Point(514, 216)
        Me.PB2.Name = "PB2"
        Me.PB2.Size = New System.Drawing.Size(304, 236)
        Me.PB2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PB2.TabIndex = 2
        Me.PB2.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(509, 172)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(332, 29)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "本棚の画面からはじめる"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(64, 172)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(361, 29)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "フォルダ画面からはじめる"
        '
        'Ch1
        '
        Me.Ch1.AutoSize = True
        Me.Ch1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch1.ForeColor = System.Drawing.Color.White
        Me.Ch1.Location = New System.Drawing.Point(591, 535)
        Me.Ch1.Name = "Ch1"
        Me.Ch1.Size = New System.Drawing.Size(277, 23)
        Me.Ch1.TabIndex = 5
        Me.Ch1.Text = "今後、このダイアログを表示しない"
        Me.Ch1.UseVisualStyleBackColor = True
        '
        'TB無料か製品か
        '
        Me.TB無料か製品か.BackColor = System.Drawing.Color.Navy
        Me.TB無料か製品か.Font = New System.Drawing.Font("メイリオ", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TB無料か製品か.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TB無料か製品か.Location = New System.Drawing.Point(45, 67)
        Me.TB無料か製品か.Name = "TB無料か製品か"
        Me.TB無料か製品か.Size = New System.Drawing.Size(810, 52)
        Me.TB無料か製品か.TabIndex = 6
        Me.TB無料か製品か.Text = "フリーソフト版ですが、全ての機能をご利用いただけます"
        Me.TB無料か製品か.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(26, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(842, 110)
        Me.Label4.TabIndex = 7
        '
        '起動時何するダイアログ２
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(880, 570)
        Me.Controls.Add(Me.TB無料か製品か)
        Me.Controls.Add(Me.Ch1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PB2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PB1)
        Me.Controls.Add(Me.Label4)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "起動時何するダイアログ２"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "起動時何するダイアログ２"
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PB1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents PB2 As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Ch1 As CheckBox
    Friend WithEvents TB無料か製品か As Label
    Friend WithEvents Label4 As Label
End Class
