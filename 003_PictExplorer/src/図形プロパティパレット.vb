''' <summary>
''' A property palette for one shape: it loads the shape's colors, line settings, end shapes,
''' rotation and transparency into its controls, and writes each edit back to the shape. set図形 must
''' run before any control handler, because every handler reads 参照図形 and calls 参照PB.Refresh to
''' redraw the canvas. Colors are picked in a ColorDialog opened on MouseDown. Values and selections
''' are applied as they change. The "none" checkboxes toggle the shape's show flags, and 画面表示更新 then
''' re-syncs them from the shape. デフォルト設定モード only fills the controls from application settings and
''' disables most of them.
''' </summary>
Public Class 図形プロパティパレット
    Private 参照図形 As 図形オブジェクト
    Private 参照PB As オートシェイプPB
    Private 線幅割合 As Decimal

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

''' <summary>
''' Shows the saved defaults from 設定.Default rather than a shape's values, leaving only the line
''' width editable.
''' </summary>
Public Sub デフォルト設定モード()

    端部形状.Enabled = False
    角度.Enabled = False
    線種.Enabled = False
    線太さ.Enabled = True
    線色なし.Enabled = False
    背景色なし.Enabled = False
    透明度.Enabled = False

    線太さ.Value = 設定.Default.図形線太さ
    文字色.BackColor = 設定.Default.図形文字色
    背景色.BackColor = 設定.Default.図形背景色
    線色.BackColor = 設定.Default.図形線色

End Sub

Public Sub set図形(ByRef 仮図形 As 図形オブジェクト, 参照PB As オートシェイプPB)

    参照図形 = 仮図形
    ' Both references are stored before any control value is assigned below, because those
    ' assignments can raise the ValueChanged and SelectedIndexChanged handlers, which write to
    ' 参照図形 and refresh 参照PB.
    Me.参照PB = 参照PB

    ' Closed shapes get the narrow 113-pixel palette with the end-shape group hidden, while line
    ' shapes widen it to 228 pixels to show that group.
    Select Case 参照図形._形状
        Case 図形オブジェクト.図形の種類.四角, 図形オブジェクト.図形の種類.円, 図形オブジェクト.図形の種類.楕円, 図形オブジェクト.図形の種類.多角形
            Me.Width = 113

            文字色.Enabled = False
            端部形状.Visible = False


        Case 図形オブジェクト.図形の種類.直線, 図形オブジェクト.図形の種類.折線, 図形オブジェクト.図形の種類.矢印

            ' Each end type maps to a combo item (なし→0, 矢印→1, 円形→2), the reverse of the mapping in
            ' the selection handlers. Any other value leaves the text unchanged.
            Select Case 参照図形._起点型
                Case 図形オブジェクト.端部の形状.なし
                    始点.Text = 始点.Items(0)
                Case 図形オブジェクト.端部の形状.矢印
                    始点.Text = 始点.Items(1)
                Case 図形オブジェクト.端部の形状.円形
                    始点.Text = 始点.Items(2)
            End Select

            Select Case 参照図形._終点型
                Case 図形オブジェクト.端部の形状.なし
                    終点.Text = 終点.Items(0)
                Case 図形オブジェクト.端部の形状.矢印
                    終点.Text = 終点.Items(1)
                Case 図形オブジェクト.端部の形状.円形
                    終点.Text = 終点.Items(2)
            End Select

            Me.Width = 228

            文字色.Enabled = False
            端部形状.Visible = True

            角度.Enabled = False

        ' Only text shapes enable the text color swatch and load its color from _文字情報.
        Case 図形オブジェクト.図形の種類.文字
            文字色.Enabled = True
            端部形状.Visible = False

            文字色.BackColor = 参照図形._文字情報._文字色
    End Select

    背景色.BackColor = 参照図形._背景色
    線色.BackColor = 参照図形._線色
    線太さ.Value = 参照図形._線太さ
    端部サイズ.Value = 参照図形._矢印サイズ

    ' Solid, Dash, Dot and DashDot map to items 0–3. Any other DashStyle leaves the previous text
    ' in place.
    Select Case 参照図形._線種
        Case Drawing2D.DashStyle.Solid
            線種.Text = 線種.Items(0)
        Case Drawing2D.DashStyle.Dash
            線種.Text = 線種.Items(1)
        Case Drawing2D.DashStyle.Dot
            線種.Text = 線種.Items(2)
        Case Drawing2D.DashStyle.DashDot
            線種.Text = 線種.Items(3)
    End Select

    角度.Value = 参照図形.回転量
    透明度.Value = 参照図形.半透明

    画面表示更新()

End Sub

Private Sub 画面表示更新()

    ' A checked "none" box means the color is hidden, so the matching swatch is disabled.
    If 参照図形._線色表示する Then
        線色なし.Checked = False
        線色.Enabled = True
    Else
        線色なし.Checked = True
        線色.Enabled = False
    End If

    If 参照図形._背景表示する Then
        背景色なし.Checked = False
        背景色.Enabled = True
    Else
        背景色なし.Checked = True
        背景色.Enabled = False
    End If

End Sub

Private Sub 背景色_MouseDown(sender As Object, e As MouseEventArgs) Handles 背景色.MouseDown

    Dim Dialog As New ColorDialog

    Dialog.Color = 参照図形._背景色

    ' Only OK changes the swatch, the shape and the canvas. Cancel leaves all three as they were.
    If Dialog.ShowDialog = DialogResult.OK Then
        背景色.BackColor = Dialog.Color
        参照図形.set背景色(Dialog.Color)
        参照PB.Refresh()
    End If

    ' Focus goes back to the palette after the modal dialog closes.
    Me.Focus()

End Sub

Private Sub 線色_MouseDown(sender As Object, e As MouseEventArgs) Handles 線色.MouseDown

    Dim Dialog As New ColorDialog

    Dialog.Color = 参照図形._線色

    If Dialog.ShowDialog = DialogResult.OK Then
        線色.BackColor = Dialog.Color
        参照図形.set線色(Dialog.Color)
        参照PB.Refresh()
    End If

    Me.Focus()

End Sub

Private Sub 文字色_MouseDown(sender As Object, e As MouseEventArgs) Handles 文字色.MouseDown

    Dim Dialog As New ColorDialog

    Dialog.Color = 参照図形._文字情報._文字色

    If Dialog.ShowDialog = DialogResult.OK Then
        文字色.BackColor = Dialog.Color
        参照図形._文字情報.set文字色(Dialog.Color)
        参照PB.Refresh()
    End If

    Me.Focus()

End Sub

''' <summary>
''' CInt rounds the Decimal half to even, so a value of 2.5 is stored as 2.
''' </summary>
Private Sub 線太さ_ValueChanged(sender As Object, e As EventArgs) Handles 線太さ.ValueChanged
    参照図形.set線太さ(CInt(線太さ.Value))
    参照PB.Refresh()
End Sub

Private Sub 線種_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 線種.SelectedIndexChanged

    ' A SelectedIndex of -1 (no selection) matches no case, so the shape is unchanged, but the
    ' canvas still refreshes.
    Select Case 線種.SelectedIndex
        Case 0
            参照図形.set線種(Drawing2D.DashStyle.Solid)
        Case 1
            参照図形.set線種(Drawing2D.DashStyle.Dash)
        Case 2
            参照図形.set線種(Drawing2D.DashStyle.Dot)
        Case 3
            参照図形.set線種(Drawing2D.DashStyle.DashDot)
    End Select

    参照PB.Refresh()

End Sub

Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 始点.SelectedIndexChanged

    Select Case 始点.SelectedIndex
        Case 0
            参照図形.set始点(図形オブジェクト.端部の形状.なし)
        Case 1
            参照図形.set始点(図形オブジェクト.端部の形状.矢印)
        Case 2
            参照図形.set始点(図形オブジェクト.端部の形状.円形)
    End Select

    参照PB.Refresh()

End Sub

Private Sub 終点_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 終点.SelectedIndexChanged

    Select Case 終点.SelectedIndex
        Case 0
            参照図形.set終点(図形オブジェクト.端部の形状.なし)
        Case 1
            参照図形.set終点(図形オブジェクト.端部の形状.矢印)
        Case 2
            参照図形.set終点(図形オブジェクト.端部の形状.円形)
    End Select

    参照PB.Refresh()

End Sub

Private Sub 端部サイズ_ValueChanged(sender As Object, e As EventArgs) Handles 端部サイズ.ValueChanged
    参照図形.set矢印サイズ(CInt(端部サイズ.Value))
    参照PB.Refresh()
End Sub

Private Sub 線色なし_MouseDown(sender As Object, e As MouseEventArgs) Handles 線色なし.MouseDown
    ' The click flips the shape's flag first. 画面表示更新 then rewrites the checkbox from that flag, so
    ' the box and the shape stay in step.
    If 参照図形._線色表示する Then
        参照図形.set線色表示する(False)
    Else
        参照図形.set線色表示する(True)
    End If

    画面表示更新()
    参照PB.Refresh()
End Sub

Private Sub 背景色なし_MouseDown(sender As Object, e As MouseEventArgs) Handles 背景色なし.MouseDown
    If 参照図形._背景表示する Then
        参照図形.set背景色表示する(False)
    Else
        参照図形.set背景色表示する(True)
    End If

    画面表示更新()
    参照PB.Refresh()
End Sub

''' <summary>
''' 回転量 is set through the property here rather than through a set method.
''' </summary>
Private Sub 角度_ValueChanged(sender As Object, e As EventArgs) Handles 角度.ValueChanged
    参照図形.回転量 = CInt(角度.Value)
    参照PB.Refresh()
End Sub

Private Sub 透明度_ValueChanged(sender As Object, e As EventArgs) Handles 透明度.ValueChanged
    参照図形.半透明 = CInt(透明度.Value)
    参照PB.Refresh()
End Sub

End Class
