''' <summary>
''' A tile control that shows one folder as a book spine. Its LB1 paint handler draws the folder
''' name vertically and an image count horizontally. Callers fill it with Setフォルダ or Set要素型 plus
''' Set枚数, but painting reads F名 and 枚数 only when LB1 repaints. LB1's mouse, drag and key events are
''' re-raised as the control's own events with the tile itself as sender. Selection state lives in
''' the 枠 checkbox, and the LB1 background image follows it: selected, unselected, or a separate
''' look during a drag.
''' </summary>
Public Class 本棚の本クラス

    Public F名 As String = ""
    Public Fパス As String = ""
    ''' <summary>
    ''' 99999 lies outside the 1 to 9999 range that painting accepts, so a new tile shows "-" until
    ''' Set枚数 is called.
    ''' </summary>
    Public 枚数 As Integer = 99999

    Dim タテフォント, ヨコフォント As Font
    ''' <summary>
    ''' Only X is shifted into LB1's client coordinates by subtracting LB1.Left; Y is used as is.
    ''' For example, ラベル位置.Left 30 with LB1.Left 10 gives X 20.
    ''' </summary>
    Dim タテ文字レクト, ヨコ文字レクト As Rectangle

    Dim パブ_ツールチップ As ToolTip
    ''' <summary>
    ''' 表示内容初期化 must come after InitializeComponent because it sets 枠 and LB1 through タイル選択解除.
    ''' </summary>
    Public Sub New()

        ' コントロールの設定に必要です。
        InitializeComponent()
        ' InitializeComponent の呼び出しの後で初期化を追加します。

        タテ文字レクト = New Rectangle(Me.ラベル位置.Left - Me.LB1.Left, ラベル位置.Top, ラベル位置.Width, ラベル位置.Height)
        ヨコ文字レクト = New Rectangle(Me.ヨコラベル位置.Left - Me.LB1.Left, ヨコラベル位置.Top, ヨコラベル位置.Width, ヨコラベル位置.Height)
        タテフォント = New Font("@ＭＳ ゴシック", 11, FontStyle.Regular)
        ヨコフォント = New Font("ＭＳ ゴシック", 8, FontStyle.Regular)
        パブ_ツールチップ = New ToolTip

        'ToolTip の初期設定
        'マウスポインタがコントロール上に静止してからツールチップを表示するまでの時間
        パブ_ツールチップ.InitialDelay = 2000
        'マウスポインタがコントロールから離れている状態から
        'コントロール上に移動した際に、次のツールチップを表示するまでの時間
        パブ_ツールチップ.ReshowDelay = 1000
        'マウスポインタがコントロール上に静止してからツールチップを隠すまでの時間
        パブ_ツールチップ.AutoPopDelay = 10000
        'マウスポインタがコントロール上に無くてもツールチップを表示する
        パブ_ツールチップ.ShowAlways = True


        表示内容初期化()
    End Sub

    ''' <summary>
    ''' Unlike Setフォルダ, this keeps the selection and count and does not repaint. The folder path is
    ''' also shown as LB1's tooltip.
    ''' </summary>
    Public Sub Set要素型(引要素 As フォルダ要素型)
        F名 = 引要素.オリジナル名
        Fパス = 引要素.フォルダパス
        パブ_ツールチップ.SetToolTip(LB1, 引要素.フォルダパス)
    End Sub

    Public Sub Set枚数(引枚数 As Integer)
        枚数 = 引枚数
    End Sub

    Private Sub アルバム名のペイント描画コード(sender As Object, e As PaintEventArgs) Handles LB1.Paint

        Dim 描画文字列s = F名

        'アルバム名をタテに描く
        Dim タテ文字フォーマット As StringFormat = New StringFormat()
        タテ文字フォーマット.FormatFlags = StringFormatFlags.DirectionVertical
        ' 行の配置を設定します。
        タテ文字フォーマット.LineAlignment = StringAlignment.Center

        ' The "@" prefix on the font name selects the font's vertical-writing form, which together
        ' with DirectionVertical gives an upright spine title.
        e.Graphics.DrawString(描画文字列s, タテフォント, Brushes.Black, タテ文字レクト, タテ文字フォーマット)


        Dim ヨコ文字フォーマット As StringFormat = New StringFormat()
        ' 行の配置を設定します。
        ヨコ文字フォーマット.Alignment = System.Drawing.StringAlignment.Center
        ヨコ文字フォーマット.LineAlignment = System.Drawing.StringAlignment.Center

        ' 0 or negative, and 10000 or more, all print "-". For example, 25 prints "25" and 12000
        ' prints "-".
        If 枚数 > 0 And 枚数 < 10000 Then
            Dim 描画数字s = 枚数.ToString
            e.Graphics.DrawString(描画数字s, ヨコフォント, Brushes.Black, ヨコ文字レクト, ヨコ文字フォーマット)
        Else
            Dim 描画数字s = "-"
            e.Graphics.DrawString(描画数字s, ヨコフォント, Brushes.Black, ヨコ文字レクト, ヨコ文字フォーマット)
        End If
        タテ文字フォーマット.Dispose()
        ヨコ文字フォーマット.Dispose()



    End Sub

    ''' <summary>
    ''' Clearing first also deselects the tile. The path always ends with a backslash, so "C:\pics"
    ''' and "A" give "C:\pics\A\".
    ''' </summary>
    Public Sub Setフォルダ(フォルダパス As String, フォルダ名 As String)
        表示内容初期化()
        Fパス = System.IO.Path.Combine(フォルダパス, フォルダ名)
        If Fパス.EndsWith("\") = False Then
            Fパス &= "\"
        End If
        F名 = フォルダ名
    End Sub

    Public Sub 表示内容初期化()
        Fパス = ""
        F名 = ""
        タイル選択解除()
    End Sub

    Public Event LBダブルクリック(sender As Object, e As MouseEventArgs)
    Private Sub LB1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles LB1.MouseDoubleClick
        RaiseEvent LBダブルクリック(Me, e)
    End Sub

    Public Sub ドラッグ選択()
        LB1.BackgroundImage = My.Resources.小ボタン１９
    End Sub

    ''' <summary>
    ''' The image is restored from 枠, so a selected tile keeps its selected look after a drag passes
    ''' over it.
    ''' </summary>
    Public Sub ドラッグ選択解除()
        If 枠.Checked Then
            LB1.BackgroundImage = My.Resources.小ボタン１３
        Else
            LB1.BackgroundImage = My.Resources.小ボタン１２
        End If

    End Sub


    Public Event LBドラッグドロップ(sender As Object, e As System.Windows.Forms.DragEventArgs)
    Private Sub LB1_DragDrop(sender As Object, e As DragEventArgs) Handles LB1.DragDrop
        RaiseEvent LBドラッグドロップ(Me, e)
    End Sub

    Public Event LBドラッグオーバー(sender As Object, e As System.Windows.Forms.DragEventArgs)
    Public Sub LB1_DragOver(sender As Object, e As DragEventArgs) Handles LB1.DragOver
        RaiseEvent LBドラッグオーバー(Me, e)
    End Sub

    Public Event LBマウスダウン(sender As Object, e As MouseEventArgs)
    Private Sub LB1_MouseDown(sender As Object, e As MouseEventArgs) Handles LB1.MouseDown
        RaiseEvent LBマウスダウン(Me, e)
    End Sub

    Public Event LBマウスムーブ(sender As Object, e As MouseEventArgs)
    Private Sub LB1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LB1.MouseMove
        RaiseEvent LBマウスムーブ(Me, e)
    End Sub

    Public Event LBキーダウン(sender As Object, e As KeyEventArgs)
    ''' <summary>
    ''' Key presses on the control and on LB1 raise the same event.
    ''' </summary>
    Private Sub MiniPict_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown, LB1.KeyDown
        RaiseEvent LBキーダウン(Me, e)
    End Sub

    Public Event LBドラッグリーブ(sender As Object, e As EventArgs)
    Private Sub LB1_DragLeave(sender As Object, e As EventArgs) Handles LB1.DragLeave
        RaiseEvent LBドラッグリーブ(Me, e)
    End Sub


    Public Event LB右クリック(sender As Object, e As MouseEventArgs)
    ''' <summary>
    ''' A right click raises this on release. It also raises LBマウスクリック, since MouseClick fires for
    ''' every button.
    ''' </summary>
    Private Sub LB1_MouseUp(sender As Object, e As MouseEventArgs) Handles LB1.MouseUp
        If e.Button = MouseButtons.Right Then
            RaiseEvent LB右クリック(Me, e)
        End If
    End Sub

    Public Event LBマウスクリック(sender As Object, e As MouseEventArgs)
    Private Sub LB1_MouseClick(sender As Object, e As MouseEventArgs) Handles LB1.MouseClick
        RaiseEvent LBマウスクリック(Me, e)
    End Sub

    Public Sub タイル選択()
        枠.Checked = True
        LB1.BackgroundImage = My.Resources.小ボタン１３
        ' Refresh repaints at once, so the name and count are redrawn over the new background.
        LB1.Refresh()
    End Sub

    Public Sub タイル選択解除()
        枠.Checked = False
        LB1.BackgroundImage = My.Resources.小ボタン１２
        LB1.Refresh()
    End Sub

    Public ReadOnly Property Selected As Boolean
        Get
            Return Me.枠.Checked
        End Get
    End Property
End Class
