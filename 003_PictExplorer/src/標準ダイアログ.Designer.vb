<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 標準ダイアログ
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.BTN2 = New System.Windows.Forms.Button()
        Me.BTN1 = New System.Windows.Forms.Button()
        Me.BTN4 = New System.Windows.Forms.Button()
        Me.メッセージ = New System.Windows.Forms.Label()
        Me.BTN3 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.BTN3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BTN2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BTN1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BTN4, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(80, 118)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(343, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'BTN2
        '
        Me.BTN2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN2.Location = New System.Drawing.Point(88, 3)
        Me.BTN2.Name = "BTN2"
        Me.BTN2.Size = New System.Drawing.Size(79, 21)
        Me.BTN2.TabIndex = 2
        Me.BTN2.Text = "キャンセル"
        '
        'BTN1
        '
        Me.BTN1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN1.Location = New System.Drawing.Point(3, 3)
        Me.BTN1.Name = "BTN1"
        Me.BTN1.Size = New System.Drawing.Size(79, 21)
        Me.BTN1.TabIndex = 0
        Me.BTN1.Text = "OK"
        '
        'BTN4
        '
        Me.BTN4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN4.Location = New System.Drawing.Point(258, 3)
        Me.BTN4.Name = "BTN4"
        Me.BTN4.Size = New System.Drawing.Size(82, 21)
        Me.BTN4.TabIndex = 1
        Me.BTN4.Text = "キャンセル"
        '
        'メッセージ
        '
        Me.メッセージ.AutoSize = True
        Me.メッセージ.Location = New System.Drawing.Point(28, 21)
        Me.メッセージ.Name = "メッセージ"
        Me.メッセージ.Size = New System.Drawing.Size(38, 12)
        Me.メッセージ.TabIndex = 1
        Me.メッセージ.Text = "Label1"
        '
        'BTN3
        '
        Me.BTN3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN3.Location = New System.Drawing.Point(173, 3)
        Me.BTN3.Name = "BTN3"
        Me.BTN3.Size = New System.Drawing.Size(79, 21)
        Me.BTN3.TabIndex = 3
        Me.BTN3.Text = "キャンセル"
        '
        '標準ダイアログ
        '
        Me.AcceptButton = Me.BTN1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(435, 156)
        Me.Controls.Add(Me.メッセージ)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "標準ダイアログ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dialog3"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BTN1 As System.Windows.Forms.Button
    Friend WithEvents BTN4 As System.Windows.Forms.Button
    Friend WithEvents メッセージ As System.Windows.Forms.Label
    Friend WithEvents BTN2 As System.Windows.Forms.Button
    Friend WithEvents BTN3 As System.Windows.Forms.Button
End Class
