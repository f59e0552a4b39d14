<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SForm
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
        Me.components = New System.ComponentModel.Container()
        Me.PN1 = New System.Windows.Forms.Panel()
        Me.PB1 = New PictExplorer.オートシェイプPB()
        Me.CMS写真 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSM拡大表示 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSM明るく = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM暗く = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMコントラスト強く = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMコントラスト弱く = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM補正を戻す = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM補正を保存 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSM文字を追加 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM貼り付け = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS図形 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSM図形の書式 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM文字の編集 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSM前面へ移動 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM背面へ移動 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM最前面へ移動 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM最背面へ移動 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMコピー = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TS1 = New System.Windows.Forms.ToolStrip()
        Me.BTN前へ = New System.Windows.Forms.ToolStripButton()
        Me.BTN次へ = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.BTN四角 = New System.Windows.Forms.ToolStripButton()
        Me.BTN円 = New System.Windows.Forms.ToolStripButton()
        Me.BTN楕円 = New System.Windows.Forms.ToolStripButton()
        Me.BTN直線 = New System.Windows.Forms.ToolStripButton()
        Me.BTN矢印 = New System.Windows.Forms.ToolStripButton()
        Me.BTN折線 = New System.Windows.Forms.ToolStripButton()
        Me.BTN多角形 = New System.Windows.Forms.ToolStripButton()
        Me.BTN文字 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.BTN線色 = New PictExplorer.カラーボタン()
        Me.BTN背景色 = New PictExplorer.カラーボタン()
        Me.BTN既定の書式 = New System.Windows.Forms.ToolStripButton()
        Me.BTN閉じる = New System.Windows.Forms.ToolStripButton()
        Me.PN1.SuspendLayout()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS写真.SuspendLayout()
        Me.CMS図形.SuspendLayout()
        Me.TS1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PN1
        '
        Me.PN1.BackColor = System.Drawing.Color.DimGray
        Me.PN1.Controls.Add(Me.PB1)
        Me.PN1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PN1.Location = New System.Drawing.Point(0, 0)
        Me.PN1.Name = "PN1"
        Me.PN1.Size = New System.Drawing.Size(984, 636)
        Me.PN1.TabIndex = 0
        '
        'PB1
        '
        Me.PB1.ContextMenuStrip = Me.CMS写真
        Me.PB1.Location = New System.Drawing.Point(0, 0)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(984, 636)
        Me.PB1.TabIndex = 0
        Me.PB1.TabStop = False
        '
        'CMS写真
        '
        Me.CMS写真.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM拡大表示, Me.ToolStripSeparator1, Me.TSM明るく, Me.TSM暗く, Me.TSMコントラスト強く, Me.TSMコントラスト弱く, Me.TSM補正を戻す, Me.TSM補正を保存, Me.ToolStripSeparator2, Me.TSM文字を追加, Me.TSM貼り付け})
        Me.CMS写真.Name = "CMS写真"
        Me.CMS写真.Size = New System.Drawing.Size(221, 214)
        '
        'TSM拡大表示
        '
        Me.TSM拡大表示.Name = "TSM拡大表示"
        Me.TSM拡大表示.Size = New System.Drawing.Size(220, 22)
        Me.TSM拡大表示.Text = "拡大表示"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(217, 6)
        '
        'TSM明るく
        '
        Me.TSM明るく.Name = "TSM明るく"
        Me.TSM明るく.Size = New System.Drawing.Size(220, 22)
        Me.TSM明るく.Text = "明るくする"
        '
        'TSM暗く
        '
        Me.TSM暗く.Name = "TSM暗く"
        Me.TSM暗く.Size = New System.Drawing.Size(220, 22)
        Me.TSM暗く.Text = "暗くする"
        '
        'TSMコントラスト強く
        '
        Me.TSMコントラスト強く.Name = "TSMコントラスト強く"
        Me.TSMコントラスト強く.Size = New System.Drawing.Size(220, 22)
        Me.TSMコントラスト強く.Text = "コントラストを強くする"
        '
        'TSMコントラスト弱く
        '
        Me.TSMコントラスト弱く.Name = "TSMコントラスト弱く"
        Me.TSMコントラスト弱く.Size = New System.Drawing.Size(220, 22)
        Me.TSMコントラスト弱く.Text = "コントラストを弱くする"
        '
        'TSM補正を戻す
        '
        Me.TSM補正を戻す.Name = "TSM補正を戻す"
        Me.TSM補正を戻す.Size = New System.Drawing.Size(220, 22)
        Me.TSM補正を戻す.Text = "明るさを元に戻す"
        '
        'TSM補正を保存
        '
        Me.TSM補正を保存.Name = "TSM補正を保存"
        Me.TSM補正を保存.Size = New System.Drawing.Size(220, 22)
        Me.TSM補正を保存.Text = "明るさを変えた写真を保存"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(217, 6)
        '
        'TSM文字を追加
        '
        Me.TSM文字を追加.Name = "TSM文字を追加"
        Me.TSM文字を追加.Size = New System.Drawing.Size(220, 22)
        Me.TSM文字を追加.Text = "文字を追加"
        '
        'TSM貼り付け
        '
        Me.TSM貼り付け.Name = "TSM貼り付け"
        Me.TSM貼り付け.ShortcutKeyDisplayString = "Ctrl+V"
        Me.TSM貼り付け.Size = New System.Drawing.Size(220, 22)
        Me.TSM貼り付け.Text = "図形を貼り付け"
        '
        'CMS図形
        '
        Me.CMS図形.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM図形の書式, Me.TSM文字の編集, Me.ToolStripSeparator3, Me.TSM前面へ移動, Me.TSM背面へ移動, Me.TSM最前面へ移動, Me.TSM最背面へ移動, Me.ToolStripSeparator4, Me.TSMコピー, Me.TSM削除})
        Me.CMS図形.Name = "CMS図形"
        Me.CMS図形.Size = New System.Drawing.Size(181, 192)
        '
        'TSM図形の書式
        '
        Me.TSM図形の書式.Name = "TSM図形の書式"
        Me.TSM図形の書式.Size = New System.Drawing.Size(180, 22)
        Me.TSM図形の書式.Text = "図形の書式"
        '
        'TSM文字の編集
        '
        Me.TSM文字の編集.Name = "TSM文字の編集"
        Me.TSM文字の編集.Size = New System.Drawing.Size(180, 22)
        Me.TSM文字の編集.Text = "文字の編集"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(177, 6)
        '
        'TSM前面へ移動
        '
        Me.TSM前面へ移動.Name = "TSM前面へ移動"
        Me.TSM前面へ移動.Size = New System.Drawing.Size(180, 22)
        Me.TSM前面へ移動.Text = "前面へ移動"
        '
        'TSM背面へ移動
        '
        Me.TSM背面へ移動.Name = "TSM背面へ移動"
        Me.TSM背面へ移動.Size = New System.Drawing.Size(180, 22)
        Me.TSM背面へ移動.Text = "背面へ移動"
        '
        'TSM最前面へ移動
        '
        Me.TSM最前面へ移動.Name = "TSM最前面へ移動"
        Me.TSM最前面へ移動.Size = New System.Drawing.Size(180, 22)
        Me.TSM最前面へ移動.Text = "最前面へ移動"
        '
        'TSM最背面へ移動
        '
        Me.TSM最背面へ移動.Name = "TSM最背面へ移動"
        Me.TSM最背面へ移動.Size = New System.Drawing.Size(180, 22)
        Me.TSM最背面へ移動.Text = "最背面へ移動"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(177, 6)
        '
        'TSMコピー
        '
        Me.TSMコピー.Name = "TSMコピー"
        Me.TSMコピー.ShortcutKeyDisplayString = "Ctrl+C"
        Me.TSMコピー.Size = New System.Drawing.Size(180, 22)
        Me.TSMコピー.Text = "コピー"
        '
        'TSM削除
        '
        Me.TSM削除.Name = "TSM削除"
        Me.TSM削除.ShortcutKeyDisplayString = "Del"
        Me.TSM削除.Size = New System.Drawing.Size(180, 22)
        Me.TSM削除.Text = "削除"
        '
        'TS1
        '
        Me.TS1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TS1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TS1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTN前へ, Me.BTN次へ, Me.ToolStripSeparator5, Me.BTN四角, Me.BTN円, Me.BTN楕円, Me.BTN直線, Me.BTN矢印, Me.BTN折線, Me.BTN多角形, Me.BTN文字, Me.ToolStripSeparator6, Me.BTN線色, Me.BTN背景色, Me.BTN既定の書式, Me.BTN閉じる})
        Me.TS1.Location = New System.Drawing.Point(0, 636)
        Me.TS1.Name = "TS1"
        Me.TS1.Size = New System.Drawing.Size(984, 25)
        Me.TS1.TabIndex = 1
        '
        'BTN前へ
        '
        Me.BTN前へ.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BTN前へ.Name = "BTN前へ"
        Me.BTN前へ.Size = New System.Drawing.Size(47, 22)
        Me.BTN前へ.Text = "◀前へ"
        '
        'BTN次へ
        '
        Me.BTN次へ.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BTN次へ.Name = "BTN次へ"
        Me.BTN次へ.Size = New System.Drawing.Size(47, 22)
        Me.BTN次へ.Text = "次へ▶"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'BTN四角
        '
        Me.BTN四角.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BTN四角.Name = "BTN四角"
        Me.BTN四角.Size = New System.Drawing.Size(35, 22)
        Me.BTN四角.Text = "四角"
        '
        'BTN円
        '
        Me.BTN円.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BTN円.Name = "BTN円"
        Me.BTN円.Size = New System.Drawing.Size(23, 22)
        Me.BTN円.Text = "円"
        '
        'BTN楕円
        '
        Me.BTN楕円.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BTN楕円.Name = "BTN楕円"
        Me.BTN楕円.Size = New System.Drawing.Size(35, 22)
        Me.BTN楕円.Text = "楕円"
        '
        'BTN直線
        '
        Me.BTN直線.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BTN直線.Name = "BTN直線"
        Me.BTN直線.Size = New System.Drawing.Size(35, 22)
        Me.BTN直線.Text = "直線"
        '
        'BTN矢印
        '
        Me.BTN矢印.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BTN矢印.Name = "BTN矢印"
        Me.BTN矢印.Size = New System.Drawing.Size(35, 22)
        Me.BTN矢印.Text = "矢印"
        '
        'BTN折線
        '
        Me.BTN折線.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BTN折線.Name = "BTN折線"
        Me.BTN折線.Size = New System.Drawing.Size(35, 22)
        Me.BTN折線.Text = "折線"
        Me.BTN折線.ToolTipText = "クリックで点を打ち、ダブルクリックで終わり"
        '
        'BTN多角形
        '
        Me.BTN多角形.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BTN多角形.Name = "BTN多角形"
        Me.BTN多角形.Size = New System.Drawing.Size(47, 22)
        Me.BTN多角形.Text = "多角形"
        Me.BTN多角形.ToolTipText = "クリックで点を打ち、ダブルクリックで終わり"
        '
        'BTN文字
        '
        Me.BTN文字.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BTN文字.Name = "BTN文字"
        Me.BTN文字.Size = New System.Drawing.Size(35, 22)
        Me.BTN文字.Text = "文字"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'BTN線色
        '
        Me.BTN線色.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.BTN線色.Name = "BTN線色"
        Me.BTN線色.Size = New System.Drawing.Size(63, 22)
        Me.BTN線色.Text = "線色"
        Me.BTN線色.ToolTipText = "押すと選んでいる図形の線の色を変えます"
        '
        'BTN背景色
        '
        Me.BTN背景色.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.BTN背景色.Name = "BTN背景色"
        Me.BTN背景色.Size = New System.Drawing.Size(75, 22)
        Me.BTN背景色.Text = "背景色"
        Me.BTN背景色.ToolTipText = "押すと選んでいる図形の背景の色を変えます"
        '
        'BTN既定の書式
        '
        Me.BTN既定の書式.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BTN既定の書式.Name = "BTN既定の書式"
        Me.BTN既定の書式.Size = New System.Drawing.Size(71, 22)
        Me.BTN既定の書式.Text = "既定の書式"
        '
        'BTN閉じる
        '
        Me.BTN閉じる.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.BTN閉じる.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BTN閉じる.Name = "BTN閉じる"
        Me.BTN閉じる.Size = New System.Drawing.Size(47, 22)
        Me.BTN閉じる.Text = "閉じる"
        '
        'SForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 661)
        Me.Controls.Add(Me.PN1)
        Me.Controls.Add(Me.TS1)
        Me.KeyPreview = True
        Me.Name = "SForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "写真表示"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PN1.ResumeLayout(False)
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMS写真.ResumeLayout(False)
        Me.CMS図形.ResumeLayout(False)
        Me.TS1.ResumeLayout(False)
        Me.TS1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PN1 As System.Windows.Forms.Panel
    Friend WithEvents PB1 As PictExplorer.オートシェイプPB
    Friend WithEvents CMS写真 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSM拡大表示 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSM明るく As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM暗く As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMコントラスト強く As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMコントラスト弱く As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM補正を戻す As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM補正を保存 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSM文字を追加 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM貼り付け As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMS図形 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSM図形の書式 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM文字の編集 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSM前面へ移動 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM背面へ移動 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM最前面へ移動 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM最背面へ移動 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMコピー As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM削除 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BTN前へ As System.Windows.Forms.ToolStripButton
    Friend WithEvents BTN次へ As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTN四角 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BTN円 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BTN楕円 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BTN直線 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BTN矢印 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BTN折線 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BTN多角形 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BTN文字 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTN線色 As PictExplorer.カラーボタン
    Friend WithEvents BTN背景色 As PictExplorer.カラーボタン
    Friend WithEvents BTN既定の書式 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BTN閉じる As System.Windows.Forms.ToolStripButton
End Class
