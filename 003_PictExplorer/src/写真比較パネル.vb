' Lays out two to nine photos in a grid on a maximized form so they can be compared, each tile
' overlaid with a green and a red mark toggle, a delete button and a button that drops the photo
' from the comparison. 画面更新 builds every tile from the shared path list. The MouseDown handlers
' recover the tile index from the control's Tag and store it with its path in the click fields
' before acting on that tile. Mark changes are written through ファイルプロパティクラス and passed on to
' 参照タイルズ, while deletes and quick copies or moves go through Program.メイン画面. After a delete or
' removal the list shrinks and the tiles are rebuilt, or the form closes once one photo or none is
' left.
Imports System.IO

Public Class 写真比較パネル
    Private プラ_m_path As String


    Private プラ_タイルi As Integer
    Private プラ_並i As Integer
    Private プラ_m元画像 As Image
    Private プラ_m_Name As String
    Private プラ_m表示倍率 As Double
    Private プラ_mスケール As Double

    ''' <summary>
    ''' Holds the caller's list object itself, not a copy, so RemoveAt in 削除 and 外す also removes
    ''' entries from the list the caller passed in.
    ''' </summary>
    Private プラ_パスリスト As List(Of String)

    Private プラ_m_ratio As Double = 0.2


    ''' <summary>
    ''' Receives each mark change through サムネイル_指定タイルの要否切り替え so the thumbnail tiles stay in step
    ''' with this form.
    ''' </summary>
    Private 参照タイルズ As タイルズ


#Region "図形"
    Private 図形コレクション As New 図形コレクションクラス


#End Region

    Private 仕分けストリップ As クイックフォルダコード
    ''' <summary>
    ''' The clicked tile's path and index are set by the MouseDown handlers and read by 削除, 外す,
    ''' 緑赤白チェック更新 and the quick copy/move; マウスダウン取得情報初期化 resets them to "" and -1.
    ''' </summary>
    Private プラ_クリックファイルパス As String = ""
    Private プラ_クリックidx As Integer = -1

    ''' <summary>
    ''' IndexOf gives -1 when ファイルパス is not in the list; the tiles themselves are built later, when
    ''' the form is shown.
    ''' </summary>
    Public Sub New(ByVal ファイルパス As String, 表示する写真パスリスト As List(Of String), ByRef 仮タイルズ As タイルズ)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Dim ファイル名 As String = Path.GetFileName(ファイルパス)
        参照タイルズ = 仮タイルズ

        プラ_m_Name = ファイル名
        プラ_並i = 表示する写真パスリスト.IndexOf(ファイルパス)
        プラ_パスリスト = 表示する写真パスリスト

    End Sub


    Private Sub 写真比較パネル_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' 画面更新 sizes the tiles from PN1's current size, so the form is maximized before the tiles
        ' are built.
        Me.WindowState = FormWindowState.Maximized
        画面更新()
    End Sub

    ''' <summary>
    ''' Adds new controls without removing old ones, so a caller that rebuilds must clear
    ''' PN1.Controls first, as 削除 and 外す do.
    ''' </summary>
    Public Sub 画面更新()
        Me.SuspendLayout()

        マウスダウン取得情報初期化()

        ' The grid is chosen from the photo count: 2 gives 1x2, 3–4 give 2x2, 5–6 give 2x3 and 7–9
        ' give 3x3; any other count keeps 1x1.
        Dim tile_count As Integer = プラ_パスリスト.Count
        Dim tate_cnt As Integer = 1
        Dim yoko_cnt As Integer = 1

        Select Case tile_count
            Case 2
                tate_cnt = 1
                yoko_cnt = 2
            Case 3
                tate_cnt = 2
                yoko_cnt = 2
            Case 4
                tate_cnt = 2
                yoko_cnt = 2
            Case 5
                tate_cnt = 2
                yoko_cnt = 3
            Case 6
                tate_cnt = 2
                yoko_cnt = 3
            Case 7
                tate_cnt = 3
                yoko_cnt = 3
            Case 8
                tate_cnt = 3
                yoko_cnt = 3
            Case 9
                tate_cnt = 3
                yoko_cnt = 3
        End Select


        ' Example: PN1 of 1202x802 with six photos gives wtil 1200 and htil 800, so each tile is
        ' 1200/3-2 = 398 wide and 800/2-2 = 398 high; the division is floating point and is
        ' rounded when stored in the Integer.
        Dim wtil As Integer = PN1.Width - 2
        Dim htil As Integer = PN1.Height - 2

        Dim wukeire As Integer = wtil / yoko_cnt - 2
        Dim hukeire As Integer = htil / tate_cnt - 2

        ' Row tops and column lefts leave a 2-pixel gap between cells. With 398-pixel tiles, ue2
        ' is 401 and hidari3 is 801.
        Dim ue1 As Integer = 1
        Dim ue2 As Integer = 1 + hukeire + 2
        Dim ue3 As Integer = 1 + hukeire + 2 + hukeire + 2

        Dim hidari1 As Integer = 1
        Dim hidari2 As Integer = 1 + wukeire + 2
        Dim hidari3 As Integer = 1 + wukeire + 2 + wukeire + 2

        For cnt As Integer = 0 To プラ_パスリスト.Count - 1
            Dim ファイルパス As String = プラ_パスリスト(cnt)

            Dim pBox1 As New PictureBox
            pBox1.SuspendLayout()

            ' The tile's index is stored in its Tag; the overlay controls use the same index plus
            ' a role offset.
            pBox1.Tag = cnt
            pBox1.BackColor = Color.DimGray
            pBox1.BorderStyle = BorderStyle.Fixed3D

            pBox1.SizeMode = PictureBoxSizeMode.Zoom

            pBox1.Width = wukeire
            pBox1.Height = hukeire
            ' This default position is kept only when the count falls outside 2–9, because no Case
            ' below matches then.
            pBox1.Location = New Point(1 + 2, 1 + 2)

            pBox1.Visible = True

            Select Case tile_count
                Case 2
                    Select Case cnt
                        Case 0
                            pBox1.Location = New Point(hidari1, ue1)
                        Case 1
                            pBox1.Location = New Point(hidari2, ue1)
                    End Select
                Case 3, 4
                    pBox1.Top = 0 + 1
                    Select Case cnt
                        Case 0
                            pBox1.Location = New Point(hidari1, ue1)
                        Case 1
                            pBox1.Location = New Point(hidari2, ue1)
                        Case 2
                            pBox1.Location = New Point(hidari1, ue2)
                        Case 3
                            pBox1.Location = New Point(hidari2, ue2)
                    End Select
                Case 5, 6
                    Select Case cnt
                        Case 0
                            pBox1.Location = New Point(hidari1, ue1)
                        Case 1
                            pBox1.Location = New Point(hidari2, ue1)
                        Case 2
                            pBox1.Location = New Point(hidari3, ue1)
                        Case 3
                            pBox1.Location = New Point(hidari1, ue2)
                        Case 4
                            pBox1.Location = New Point(hidari2, ue2)
                        Case 5
                            pBox1.Location = New Point(hidari3, ue2)

                    End Select
                Case 7, 8, 9
                    Select Case cnt
                        Case 0
                            pBox1.Location = New Point(hidari1, ue1)
                        Case 1
                            pBox1.Location = New Point(hidari2, ue1)
                        Case 2
                            pBox1.Location = New Point(hidari3, ue1)
                        Case 3
                            pBox1.Location = New Point(hidari1, ue2)
                        Case 4
                            pBox1.Location = New Point(hidari2, ue2)
                        Case 5
                            pBox1.Location = New Point(hidari3, ue2)
                        Case 6
                            pBox1.Location = New Point(hidari1, ue3)
                        Case 7
                            pBox1.Location = New Point(hidari2, ue3)
                        Case 8
                            pBox1.Location = New Point(hidari3, ue3)
                    End Select

            End Select


            Try
                ' A missing file shows ノーファイル.jpg from the user app folder. If that image or the
                ' photo itself cannot be read, the built-in ノーファイル resource is used.
                If Not File.Exists(ファイルパス) Then
                    Dim not_foundパス As String = Path.Combine(標準.パス取得ユーザーアプリフォルダ(), "ノーファイル.jpg")
                    Try
                        Dim fs As FileStream = New FileStream(not_foundパス, FileMode.Open, FileAccess.Read)
                        プラ_m元画像 = Image.FromStream(fs)
                        fs.Close()
                    Catch ex As Exception
                        プラ_m元画像 = My.Resources.ノーファイル
                    End Try
                    pBox1.Image = プラ_m元画像
                Else
                    Try
                        Dim fs As FileStream = New FileStream(ファイルパス, FileMode.Open, FileAccess.Read)
                        プラ_m元画像 = Image.FromStream(fs)
                        fs.Close()
                    Catch ex As Exception
                        プラ_m元画像 = My.Resources.ノーファイル
                    End Try
                    pBox1.Image = プラ_m元画像
                End If
            Catch ex As Exception
            Finally
                pBox1.ResumeLayout()
            End Try

            Dim ch_size As Integer = 32
            Dim checkBox1 As New CheckBox()
            checkBox1.FlatStyle = FlatStyle.Flat
            checkBox1.Appearance = Appearance.Button
            checkBox1.BackColor = Color.White
            ' With AutoCheck off, a click does not toggle the box; its checked state is set only
            ' from the file's yohi value, here and in 緑赤白チェック更新.
            checkBox1.AutoCheck = False
            checkBox1.Appearance = Appearance.Button
            checkBox1.AutoCheck = False
            checkBox1.BackColor = Color.White
            checkBox1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            checkBox1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
            checkBox1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
            checkBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            checkBox1.Location = New System.Drawing.Point(pBox1.Left + 2, pBox1.Top + 2)
            checkBox1.Size = New System.Drawing.Size(ch_size, ch_size)
            checkBox1.TabStop = False
            checkBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            checkBox1.UseVisualStyleBackColor = False
            ' The Tag offsets 10, 100, 1000 and 10000 mark the green box, red box, delete and
            ' remove controls; each handler subtracts its offset to get the tile index. Tags of
            ' different roles stay distinct only while there are at most ten tiles.
            checkBox1.Tag = cnt + 10

            Dim checkBox2 As New CheckBox()
            checkBox2.Appearance = Appearance.Button
            checkBox2.AutoCheck = False
            checkBox2.BackColor = Color.White
            checkBox2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
            checkBox2.FlatAppearance.BorderColor = System.Drawing.Color.Red
            checkBox2.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
            checkBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            checkBox2.Location = New System.Drawing.Point(checkBox1.Right + 2, pBox1.Top + 2)
            checkBox2.Size = New System.Drawing.Size(ch_size, ch_size)
            checkBox2.TabStop = False
            checkBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            checkBox2.UseVisualStyleBackColor = False

            checkBox2.Tag = cnt + 100

            ' The delete button sits 2 pixels inside the tile's bottom-right corner.
            Dim 削除ボタン As New Button
            Dim ボタンの大きさ As Integer = 64
            削除ボタン.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            削除ボタン.Image = My.Resources._010
            削除ボタン.Location = New System.Drawing.Point(pBox1.Right - ボタンの大きさ - 2, pBox1.Bottom - ボタンの大きさ - 2)
            削除ボタン.Size = New System.Drawing.Size(ボタンの大きさ, ボタンの大きさ)

            削除ボタン.Text = "削除"
            削除ボタン.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            削除ボタン.UseVisualStyleBackColor = True
            削除ボタン.Tag = cnt + 1000

            ' The remove button sits at the tile's right edge, level with the check boxes.
            Dim 外すボタン As New Button
            Dim ボタンの大きさ2 As Integer = 64
            外すボタン.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            外すボタン.Image = My.Resources._2012オンオフ
            外すボタン.Location = New System.Drawing.Point(pBox1.Right - ボタンの大きさ2 - 2, checkBox1.Top)
            外すボタン.Size = New System.Drawing.Size(ボタンの大きさ2, ボタンの大きさ2)

            外すボタン.Text = ""
            外すボタン.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            外すボタン.BackColor = Color.White
            外すボタン.Tag = cnt + 10000

            AddHandler checkBox1.MouseDown, AddressOf ch1マウスダウン
            AddHandler checkBox2.MouseDown, AddressOf ch2マウスダウン
            AddHandler 削除ボタン.MouseDown, AddressOf ch3マウスダウン
            AddHandler 外すボタン.MouseDown, AddressOf ch4マウスダウン

            ' The overlays are added before the PictureBox, so they come earlier in the z-order
            ' and are drawn on top of the photo.
            PN1.Controls.Add(checkBox1)
            PN1.Controls.Add(checkBox2)
            PN1.Controls.Add(削除ボタン)
            PN1.Controls.Add(外すボタン)
            PN1.Controls.Add(pBox1)

            Dim prop_cl As New ファイルプロパティクラス(ファイルパス)
            ' yohi 1 checks only the green box, 2 checks only the red box, and any other value
            ' leaves both clear.
            Select Case prop_cl.yohi
                Case 1
                    checkBox1.Checked = True
                    checkBox2.Checked = False
                Case 2
                    checkBox1.Checked = False
                    checkBox2.Checked = True
                Case Else
                    checkBox1.Checked = False
                    checkBox2.Checked = False

            End Select
            prop_cl = Nothing
        Next

        Me.ResumeLayout()
        Me.PerformLayout()
    End Sub


    Public Sub 大画面_戻るリスト追加後(Optional フルパス As String = "")
        ' Only shows a message that this operation is not possible from the enlarged photo screen;
        ' the path argument is not used.
        MsgBox("写真拡大画面からはこの操作はできません")
    End Sub
    ''' <summary>
    ''' Copies or moves just the clicked file. The 処理方法 text "コピー" or "移動" is passed through
    ''' unchanged to PXPで複数ファイル移動.
    ''' </summary>
    Private Sub クイックで選択ファイル移動コピー処理(コピー先パス As String, 処理方法 As String)
        Try
            Dim lst As New List(Of String)
            lst.Add(プラ_クリックファイルパス)

            ' Stops unless the permission check returns exactly "許可".
            If 標準.判定書込権限(コピー先パス) <> "許可" Then
                MsgBox("コピー先のフォルダに書き込み権限がありません")
                Exit Sub
            End If
            For Each pa In lst
                ' Stops when the target folder matches the file's own folder.
                If 標準.判定フォルダパス比較(コピー先パス, Path.GetDirectoryName(pa)) Then
                    MsgBox("移動先と移動元が同じです")
                    Exit Sub
                End If
            Next


            ' After the transfer, the main screen reloads photos from 設定.Default.dir現在 and lays
            ' out its panels again; the tiles here are not rebuilt.
            Program.メイン画面.PXPで複数ファイル移動(lst, コピー先パス, 処理方法)
            Program.メイン画面.PictLoad(設定.Default.dir現在)
            Program.メイン画面.パネル配置()
        Catch ex As Exception
            MsgBox("クイックボタンでファイルの移動時エラーが発生しました")
        End Try
        マウスダウン取得情報初期化()
    End Sub
    Private Sub クイックで選択ファイルコピーが押された(コピー先パス As String)
        クイックで選択ファイル移動コピー処理(コピー先パス, "コピー")
    End Sub

    Private Sub クイックで選択ファイル移動が押された(コピー先パス As String)
        クイックで選択ファイル移動コピー処理(コピー先パス, "移動")
    End Sub

#Region "削除"
    Private Sub 削除ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        削除()
    End Sub
    ''' <summary>
    ''' Needs the click fields set by ch3マウスダウン first; with the reset index -1, RemoveAt throws. The
    ''' file goes to the main screen's delete first, and only then is the path taken out of this
    ''' list.
    ''' </summary>
    Public Sub 削除()
        Dim lst As New List(Of String)
        lst.Add(プラ_クリックファイルパス)
        Program.メイン画面.PXP上で削除処理する(lst)
        Program.メイン画面.パネル配置()

        プラ_パスリスト.RemoveAt(プラ_クリックidx)
        マウスダウン取得情報初期化()

        ' A comparison needs at least two photos, so the form closes when one or none remains.
        If Not プラ_パスリスト.Count > 1 Then
            Me.Close()
        Else
            ' Clears the old tiles before 画面更新 adds new ones, so controls from the previous layout
            ' do not pile up.
            PN1.Controls.Clear()
            画面更新()
        End If

    End Sub
    ''' <summary>
    ''' Drops the clicked photo from the comparison without touching the file itself.
    ''' </summary>
    Public Sub 外す()

        プラ_パスリスト.RemoveAt(プラ_クリックidx)

        マウスダウン取得情報初期化()

        If Not プラ_パスリスト.Count > 1 Then
            Me.Close()
        Else
            PN1.Controls.Clear()
            画面更新()
        End If
    End Sub
#End Region


    Private Sub ch1マウスダウン(sender As Object, e As MouseEventArgs)
        Dim cb As CheckBox = sender
        プラ_クリックidx = cb.Tag - 10
        プラ_クリックファイルパス = プラ_パスリスト(プラ_クリックidx)
        Dim prop_cl As New ファイルプロパティクラス(プラ_クリックファイルパス)

        ' Toggles green: a value of 1 becomes 0, and anything else becomes 1, so a red-marked file
        ' switches straight to green.
        If prop_cl.yohi = 1 Then
            prop_cl.yohi = 0
        Else
            prop_cl.yohi = 1
        End If

        緑赤白チェック更新(prop_cl.yohi)
        ' Called after yohi changes, with an empty string, each time a mark is toggled.
        prop_cl.メモ保存("")
        prop_cl = Nothing

    End Sub

    Private Sub ch2マウスダウン(sender As Object, e As MouseEventArgs)
        Dim cb As CheckBox = sender

        プラ_クリックidx = cb.Tag - 100
        プラ_クリックファイルパス = プラ_パスリスト(プラ_クリックidx)

        Dim prop_cl As New ファイルプロパティクラス(プラ_クリックファイルパス)

        ' Same toggle for red: 2 becomes 0, and any other value becomes 2.
        If prop_cl.yohi = 2 Then
            prop_cl.yohi = 0
        Else
            prop_cl.yohi = 2
        End If

        緑赤白チェック更新(prop_cl.yohi)
        prop_cl.メモ保存("")
        prop_cl = Nothing

    End Sub

    Private Sub ch3マウスダウン(sender As Object, e As MouseEventArgs)
        Dim bt As Button = sender
        プラ_クリックidx = bt.Tag - 1000
        プラ_クリックファイルパス = プラ_パスリスト(プラ_クリックidx)
        削除()
    End Sub
    Private Sub ch4マウスダウン(sender As Object, e As MouseEventArgs)
        Dim bt As Button = sender
        プラ_クリックidx = bt.Tag - 10000
        プラ_クリックファイルパス = プラ_パスリスト(プラ_クリックidx)
        外す()
    End Sub

    Public Sub マウスダウン取得情報初期化()
        プラ_クリックidx = -1
        プラ_クリックファイルパス = ""

    End Sub


    ''' <summary>
    ''' Finds the clicked tile's two boxes by their Tag, using the current プラ_クリックidx, then sets
    ''' them to match 要否 and passes the file path and value on to 参照タイルズ.
    ''' </summary>
    Private Sub 緑赤白チェック更新(要否 As Integer)
        Dim cb1, cb2 As CheckBox

        For Each ct As Control In PN1.Controls
            Select Case ct.Tag
                Case プラ_クリックidx + 10
                    cb1 = ct
                Case プラ_クリックidx + 100
                    cb2 = ct
            End Select
        Next

        ' If either box is missing, the method returns before the thumbnails are updated.
        If IsNothing(cb1) Then Exit Sub
        If IsNothing(cb2) Then Exit Sub

        Select Case 要否
            Case 1
                cb1.Checked = True
                cb2.Checked = False
            Case 2
                cb1.Checked = False
                cb2.Checked = True
            Case Else
                cb1.Checked = False
                cb2.Checked = False
        End Select

        参照タイルズ.サムネイル_指定タイルの要否切り替え(プラ_クリックファイルパス, 要否)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
