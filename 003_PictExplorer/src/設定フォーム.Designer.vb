<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 設定フォーム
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(設定フォーム))
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.コメント高ミニ = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.コメント幅ミニ = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TX2ミニ = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.矢印タテミニ = New System.Windows.Forms.PictureBox()
        Me.TX1ミニ = New System.Windows.Forms.TextBox()
        Me.矢印ヨコミニ = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.コメント高 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.コメント幅 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TX2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.矢印タテ = New System.Windows.Forms.PictureBox()
        Me.TX1 = New System.Windows.Forms.TextBox()
        Me.矢印ヨコ = New System.Windows.Forms.PictureBox()
        Me.画面フォントボタン = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.コメント行数 = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.印刷フォントラベル = New System.Windows.Forms.Label()
        Me.印刷フォントボタン = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CBコメントフォント = New System.Windows.Forms.CheckBox()
        Me.画面フォントラベル = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Chタイトル欄 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.NDトリミング = New System.Windows.Forms.NumericUpDown()
        Me.Rd指定 = New System.Windows.Forms.RadioButton()
        Me.Rd自動 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        CType(Me.コメント高ミニ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.コメント幅ミニ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.矢印タテミニ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.矢印ヨコミニ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.コメント高, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.コメント幅, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.矢印タテ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.矢印ヨコ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.コメント行数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NDトリミング, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(342, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 12)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "行"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(203, 17)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(17, 12)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "px"
        '
        'コメント高ミニ
        '
        Me.コメント高ミニ.Location = New System.Drawing.Point(7, 65)
        Me.コメント高ミニ.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.コメント高ミニ.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.コメント高ミニ.Name = "コメント高ミニ"
        Me.コメント高ミニ.Size = New System.Drawing.Size(48, 19)
        Me.コメント高ミニ.TabIndex = 23
        Me.コメント高ミニ.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(36, 89)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 12)
        Me.Label20.TabIndex = 31
        Me.Label20.Text = "px"
        '
        'コメント幅ミニ
        '
        Me.コメント幅ミニ.Location = New System.Drawing.Point(149, 10)
        Me.コメント幅ミニ.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.コメント幅ミニ.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.コメント幅ミニ.Name = "コメント幅ミニ"
        Me.コメント幅ミニ.Size = New System.Drawing.Size(48, 19)
        Me.コメント幅ミニ.TabIndex = 24
        Me.コメント幅ミニ.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(5, 45)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(82, 12)
        Me.Label21.TabIndex = 30
        Me.Label21.Text = "タイトル欄の高さ"
        '
        'TX2ミニ
        '
        Me.TX2ミニ.BackColor = System.Drawing.SystemColors.Window
        Me.TX2ミニ.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TX2ミニ.Location = New System.Drawing.Point(82, 60)
        Me.TX2ミニ.Multiline = True
        Me.TX2ミニ.Name = "TX2ミニ"
        Me.TX2ミニ.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TX2ミニ.Size = New System.Drawing.Size(161, 20)
        Me.TX2ミニ.TabIndex = 25
        Me.TX2ミニ.Text = "あいうえおかきくこけさしすせそ"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(28, 12)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(115, 12)
        Me.Label22.TabIndex = 29
        Me.Label22.Text = "タイトル、コメント欄の幅"
        '
        '矢印タテミニ
        '
        Me.矢印タテミニ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.矢印タテミニ.Image = CType(resources.GetObject("矢印タテミニ.Image"), System.Drawing.Image)
        Me.矢印タテミニ.Location = New System.Drawing.Point(64, 60)
        Me.矢印タテミニ.Name = "矢印タテミニ"
        Me.矢印タテミニ.Size = New System.Drawing.Size(12, 33)
        Me.矢印タテミニ.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.矢印タテミニ.TabIndex = 26
        Me.矢印タテミニ.TabStop = False
        '
        'TX1ミニ
        '
        Me.TX1ミニ.BackColor = System.Drawing.SystemColors.Window
        Me.TX1ミニ.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TX1ミニ.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TX1ミニ.Location = New System.Drawing.Point(81, 86)
        Me.TX1ミニ.Multiline = True
        Me.TX1ミニ.Name = "TX1ミニ"
        Me.TX1ミニ.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TX1ミニ.Size = New System.Drawing.Size(161, 65)
        Me.TX1ミニ.TabIndex = 27
        Me.TX1ミニ.Text = "あいうえおかきくこけさしすせそ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ABCDEFGHIJKLMNOPQRSTU" &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０1234567890"
        '
        '矢印ヨコミニ
        '
        Me.矢印ヨコミニ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.矢印ヨコミニ.Image = CType(resources.GetObject("矢印ヨコミニ.Image"), System.Drawing.Image)
        Me.矢印ヨコミニ.Location = New System.Drawing.Point(82, 33)
        Me.矢印ヨコミニ.Name = "矢印ヨコミニ"
        Me.矢印ヨコミニ.Size = New System.Drawing.Size(149, 10)
        Me.矢印ヨコミニ.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.矢印ヨコミニ.TabIndex = 28
        Me.矢印ヨコミニ.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(195, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "px"
        '
        'コメント高
        '
        Me.コメント高.Location = New System.Drawing.Point(10, 63)
        Me.コメント高.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.コメント高.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.コメント高.Name = "コメント高"
        Me.コメント高.Size = New System.Drawing.Size(48, 19)
        Me.コメント高.TabIndex = 1
        Me.コメント高.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "px"
        '
        'コメント幅
        '
        Me.コメント幅.Location = New System.Drawing.Point(141, 12)
        Me.コメント幅.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.コメント幅.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.コメント幅.Name = "コメント幅"
        Me.コメント幅.Size = New System.Drawing.Size(48, 19)
        Me.コメント幅.TabIndex = 2
        Me.コメント幅.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 12)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "タイトル欄の高さ"
        '
        'TX2
        '
        Me.TX2.BackColor = System.Drawing.SystemColors.Window
        Me.TX2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TX2.Location = New System.Drawing.Point(88, 62)
        Me.TX2.Multiline = True
        Me.TX2.Name = "TX2"
        Me.TX2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TX2.Size = New System.Drawing.Size(161, 50)
        Me.TX2.TabIndex = 3
        Me.TX2.Text = "あいうえおかきくこけさしすせそ"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 12)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "タイトル、コメント欄の幅"
        '
        '矢印タテ
        '
        Me.矢印タテ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.矢印タテ.Image = CType(resources.GetObject("矢印タテ.Image"), System.Drawing.Image)
        Me.矢印タテ.Location = New System.Drawing.Point(71, 62)
        Me.矢印タテ.Name = "矢印タテ"
        Me.矢印タテ.Size = New System.Drawing.Size(11, 50)
        Me.矢印タテ.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.矢印タテ.TabIndex = 4
        Me.矢印タテ.TabStop = False
        '
        'TX1
        '
        Me.TX1.BackColor = System.Drawing.SystemColors.Window
        Me.TX1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TX1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TX1.Location = New System.Drawing.Point(88, 118)
        Me.TX1.Multiline = True
        Me.TX1.Name = "TX1"
        Me.TX1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TX1.Size = New System.Drawing.Size(161, 130)
        Me.TX1.TabIndex = 5
        Me.TX1.Text = "あいうえおかきくこけさしすせそ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ABCDEFGHIJKLMNOPQRSTU" &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０1234567890"
        '
        '矢印ヨコ
        '
        Me.矢印ヨコ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.矢印ヨコ.Image = CType(resources.GetObject("矢印ヨコ.Image"), System.Drawing.Image)
        Me.矢印ヨコ.Location = New System.Drawing.Point(87, 34)
        Me.矢印ヨコ.Name = "矢印ヨコ"
        Me.矢印ヨコ.Size = New System.Drawing.Size(149, 13)
        Me.矢印ヨコ.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.矢印ヨコ.TabIndex = 7
        Me.矢印ヨコ.TabStop = False
        '
        '画面フォントボタン
        '
        Me.画面フォントボタン.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.画面フォントボタン.Image = My.Resources.Resources.FontDialogHS
        Me.画面フォントボタン.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.画面フォントボタン.Location = New System.Drawing.Point(290, 20)
        Me.画面フォントボタン.Name = "画面フォントボタン"
        Me.画面フォントボタン.Size = New System.Drawing.Size(108, 40)
        Me.画面フォントボタン.TabIndex = 21
        Me.画面フォントボタン.Text = "画面フォント"
        Me.画面フォントボタン.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.画面フォントボタン.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.画面フォントボタン.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(164, 36)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(99, 140)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 8
        Me.PictureBox3.TabStop = False
        '
        'コメント行数
        '
        Me.コメント行数.Location = New System.Drawing.Point(288, 129)
        Me.コメント行数.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.コメント行数.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.コメント行数.Name = "コメント行数"
        Me.コメント行数.Size = New System.Drawing.Size(48, 19)
        Me.コメント行数.TabIndex = 10
        Me.コメント行数.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(269, 76)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(10, 100)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 9
        Me.PictureBox4.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(285, 110)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(122, 16)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "コメント欄の行数"
        '
        '印刷フォントラベル
        '
        Me.印刷フォントラベル.AutoSize = True
        Me.印刷フォントラベル.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.印刷フォントラベル.Location = New System.Drawing.Point(79, 63)
        Me.印刷フォントラベル.Name = "印刷フォントラベル"
        Me.印刷フォントラベル.Size = New System.Drawing.Size(109, 14)
        Me.印刷フォントラベル.TabIndex = 33
        Me.印刷フォントラベル.Text = "あいうえおABCD1234"
        '
        '印刷フォントボタン
        '
        Me.印刷フォントボタン.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.印刷フォントボタン.Image = My.Resources.Resources.FontDialogHS
        Me.印刷フォントボタン.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.印刷フォントボタン.Location = New System.Drawing.Point(80, 20)
        Me.印刷フォントボタン.Name = "印刷フォントボタン"
        Me.印刷フォントボタン.Size = New System.Drawing.Size(108, 40)
        Me.印刷フォントボタン.TabIndex = 31
        Me.印刷フォントボタン.Text = "印刷フォント"
        Me.印刷フォントボタン.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.印刷フォントボタン.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.印刷フォントボタン.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(992, 508)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 19
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button2, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(695, 463)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(229, 27)
        Me.TableLayoutPanel2.TabIndex = 23
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Location = New System.Drawing.Point(3, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(108, 21)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "OK"
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Location = New System.Drawing.Point(117, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(109, 21)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "キャンセル"
        '
        'CBコメントフォント
        '
        Me.CBコメントフォント.AutoSize = True
        Me.CBコメントフォント.Location = New System.Drawing.Point(8, 86)
        Me.CBコメントフォント.Name = "CBコメントフォント"
        Me.CBコメントフォント.Size = New System.Drawing.Size(228, 16)
        Me.CBコメントフォント.TabIndex = 35
        Me.CBコメントフォント.Text = "大きなコメント枠には印刷フォントを表示する"
        Me.CBコメントフォント.UseVisualStyleBackColor = True
        '
        '画面フォントラベル
        '
        Me.画面フォントラベル.AutoSize = True
        Me.画面フォントラベル.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.画面フォントラベル.Location = New System.Drawing.Point(289, 63)
        Me.画面フォントラベル.Name = "画面フォントラベル"
        Me.画面フォントラベル.Size = New System.Drawing.Size(109, 14)
        Me.画面フォントラベル.TabIndex = 36
        Me.画面フォントラベル.Text = "あいうえおABCD1234"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(315, 73)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(145, 24)
        Me.Label31.TabIndex = 41
        Me.Label31.Text = "画面表示と印刷結果が" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "近づくように微調整してください"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Navy
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(475, 19)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "画面上でのコメント枠の大きさを設定できます"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Navy
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(330, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 45)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "写真帳画面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "拡大画面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "コメントポップアップ"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Navy
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(349, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 15)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "サムネイル画面"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Navy
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(0, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(438, 15)
        Me.Label29.TabIndex = 39
        Me.Label29.Text = "印刷書式、レイアウトの設定"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chタイトル欄
        '
        Me.Chタイトル欄.AutoCheck = False
        Me.Chタイトル欄.AutoSize = True
        Me.Chタイトル欄.Location = New System.Drawing.Point(269, 42)
        Me.Chタイトル欄.Name = "Chタイトル欄"
        Me.Chタイトル欄.Size = New System.Drawing.Size(126, 28)
        Me.Chタイトル欄.TabIndex = 38
        Me.Chタイトル欄.Text = "印刷時はタイトル欄を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "表示しない"
        Me.Chタイトル欄.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(266, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(124, 16)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "タイトル欄の有無"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(173, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 12)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "№1"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(6, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(148, 139)
        Me.Label8.TabIndex = 33
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Navy
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(0, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(440, 15)
        Me.Label28.TabIndex = 37
        Me.Label28.Text = "文字フォントの設定"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(213, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 32)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "画面用" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "のフォント"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 32)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "印刷用" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "のフォント"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.NDトリミング)
        Me.GroupBox1.Controls.Add(Me.Rd指定)
        Me.GroupBox1.Controls.Add(Me.Rd自動)
        Me.GroupBox1.Location = New System.Drawing.Point(491, 362)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(265, 90)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "（従来方式）エクセル出力の画像サイズ調整"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(259, 12)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "※この数値を変更すれば画像サイズを微調整できます"
        '
        'NDトリミング
        '
        Me.NDトリミング.Location = New System.Drawing.Point(83, 60)
        Me.NDトリミング.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NDトリミング.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NDトリミング.Name = "NDトリミング"
        Me.NDトリミング.Size = New System.Drawing.Size(63, 19)
        Me.NDトリミング.TabIndex = 3
        Me.NDトリミング.Value = New Decimal(New Integer() {749, 0, 0, 0})
        '
        'Rd指定
        '
        Me.Rd指定.AutoCheck = False
        Me.Rd指定.AutoSize = True
        Me.Rd指定.Location = New System.Drawing.Point(6, 60)
        Me.Rd指定.Name = "Rd指定"
        Me.Rd指定.Size = New System.Drawing.Size(71, 16)
        Me.Rd指定.TabIndex = 1
        Me.Rd指定.TabStop = True
        Me.Rd指定.Text = "数値指定"
        Me.Rd指定.UseVisualStyleBackColor = True
        '
        'Rd自動
        '
        Me.Rd自動.AutoCheck = False
        Me.Rd自動.AutoSize = True
        Me.Rd自動.Location = New System.Drawing.Point(6, 38)
        Me.Rd自動.Name = "Rd自動"
        Me.Rd自動.Size = New System.Drawing.Size(71, 16)
        Me.Rd自動.TabIndex = 0
        Me.Rd自動.TabStop = True
        Me.Rd自動.Text = "自動選択"
        Me.Rd自動.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.TX2)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.矢印ヨコ)
        Me.Panel1.Controls.Add(Me.コメント幅)
        Me.Panel1.Controls.Add(Me.矢印タテ)
        Me.Panel1.Controls.Add(Me.コメント高)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.TX1)
        Me.Panel1.Location = New System.Drawing.Point(2, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(473, 260)
        Me.Panel1.TabIndex = 42
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.TX2ミニ)
        Me.Panel2.Controls.Add(Me.コメント高ミニ)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.TX1ミニ)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.矢印タテミニ)
        Me.Panel2.Controls.Add(Me.矢印ヨコミニ)
        Me.Panel2.Controls.Add(Me.コメント幅ミニ)
        Me.Panel2.Location = New System.Drawing.Point(2, 288)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(473, 164)
        Me.Panel2.TabIndex = 43
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Chタイトル欄)
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.コメント行数)
        Me.Panel3.Controls.Add(Me.PictureBox4)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Location = New System.Drawing.Point(489, 140)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(438, 188)
        Me.Panel3.TabIndex = 44
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel4.Controls.Add(Me.画面フォントラベル)
        Me.Panel4.Controls.Add(Me.Label28)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.画面フォントボタン)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.印刷フォントラベル)
        Me.Panel4.Controls.Add(Me.印刷フォントボタン)
        Me.Panel4.Controls.Add(Me.CBコメントフォント)
        Me.Panel4.Location = New System.Drawing.Point(489, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(440, 117)
        Me.Panel4.TabIndex = 45
        '
        '設定フォーム
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(936, 500)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "設定フォーム"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定フォーム"
        CType(Me.コメント高ミニ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.コメント幅ミニ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.矢印タテミニ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.矢印ヨコミニ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.コメント高, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.コメント幅, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.矢印タテ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.矢印ヨコ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.コメント行数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NDトリミング, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label12 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents コメント高 As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents コメント幅 As NumericUpDown
    Friend WithEvents Label6 As Label
    Friend WithEvents TX2 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents 矢印タテ As PictureBox
    Friend WithEvents TX1 As TextBox
    Friend WithEvents 矢印ヨコ As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents コメント行数 As NumericUpDown
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents OK_Button As Button
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents 画面フォントボタン As Button
    Friend WithEvents 印刷フォントボタン As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents コメント高ミニ As NumericUpDown
    Friend WithEvents Label20 As Label
    Friend WithEvents コメント幅ミニ As NumericUpDown
    Friend WithEvents Label21 As Label
    Friend WithEvents TX2ミニ As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents 矢印タテミニ As PictureBox
    Friend WithEvents TX1ミニ As TextBox
    Friend WithEvents 矢印ヨコミニ As PictureBox
    Friend WithEvents 印刷フォントラベル As Label
    Friend WithEvents 画面フォントラベル As Label
    Friend WithEvents CBコメントフォント As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents NDトリミング As NumericUpDown
    Friend WithEvents Rd指定 As RadioButton
    Friend WithEvents Rd自動 As RadioButton
    Friend WithEvents Label14 As Label
    Friend WithEvents Chタイトル欄 As CheckBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
End Class
