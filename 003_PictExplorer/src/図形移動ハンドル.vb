''' <summary>
''' 選択中の図形に重ねて枠とつまみを出す。中をドラッグで移動、つまみで大きさ（線は端点）を変える
''' オートシェイプPBの子コントロールとして置く
''' </summary>
Public Class 図形移動ハンドル
    Inherits System.Windows.Forms.Control

    ''' <summary>
    ''' The shape being edited. Every move writes into this shape, and the control is then
    ''' repositioned around it.
    ''' </summary>
    Private 参照図形 As 図形オブジェクト
    ''' <summary>
    ''' For example, a shape at (50,40) with size 100×60 gives control bounds of (44,34) and 112×72.
    ''' </summary>
    Private Const つまみ As Integer = 6       'つまみの大きさ（枠はこの分だけ図形より広い）

    Private Enum 掴み位置
        なし
        全体
        左上
        右上
        左下
        右下
        起点
        終点
    End Enum
    ''' <summary>
    ''' Drag state recorded on mouse down: what was grabbed, where it was grabbed, and the shape's
    ''' geometry at that moment. Each move applies the total offset to that original geometry
    ''' instead of adding up steps.
    ''' </summary>
    Private 掴んだ所 As 掴み位置 = 掴み位置.なし
    Private 押した位置 As Point      '親PB上の座標
    Private 元レクト As Rectangle
    Private 元起点 As Point
    Private 元終点 As Point

    Public Sub New()
        ' The transparent background and custom painting let the photo show through. Selectable
        ' lets the control take focus, so it can receive arrow keys.
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.Selectable, True)
        BackColor = Color.Transparent
        Cursor = Cursors.SizeAll
        Visible = False
    End Sub

    Public ReadOnly Property _図形 As 図形オブジェクト
        Get
            Return 参照図形
        End Get
    End Property

    Public Sub set図形オブジェクト(仮図形 As 図形オブジェクト)
        参照図形 = 仮図形
        親リサイズ()
    End Sub

    '親PBの大きさに合わせて図形の位置を出し直し、枠をそこへ置く
    Public Sub 親リサイズ()
        ' Both a shape and a parent are required. 割合to形状 first recomputes the shape's pixel
        ' geometry from the parent's size.
        If IsNothing(参照図形) OrElse IsNothing(Parent) Then Exit Sub
        参照図形.割合to形状(Parent.Size)
        Dim r As New Rectangle(参照図形.Location, 参照図形.size)
        ' The rectangle grows by つまみ on every side so that the corner handles fit inside the
        ' control.
        r.Inflate(つまみ, つまみ)
        Bounds = r
        Invalidate()
    End Sub

    ''' <summary>
    ''' Straight lines and arrows get endpoint handles instead of corner handles, and no frame is
    ''' drawn for them.
    ''' </summary>
    Private ReadOnly Property 線です As Boolean
        Get
            Return 参照図形._形状 = 図形オブジェクト.図形の種類.直線 OrElse 参照図形._形状 = 図形オブジェクト.図形の種類.矢印
        End Get
    End Property

    'つまみの四角（このコントロール上の座標）
    Private Function つまみレクト(親の点 As Point) As Rectangle
        ' Converts a parent point to this control's coordinates and centres a square of size つまみ
        ' on it. For example, the parent point (50,40) with the control at (44,34) gives
        ' (3,3,6,6).
        Return New Rectangle(親の点.X - Left - つまみ \ 2, 親の点.Y - Top - つまみ \ 2, つまみ, つまみ)
    End Function

    Private Function つまみ一覧() As Dictionary(Of 掴み位置, Rectangle)
        Dim 一覧 As New Dictionary(Of 掴み位置, Rectangle)
        If 線です Then
            一覧.Add(掴み位置.起点, つまみレクト(参照図形._起点))
            一覧.Add(掴み位置.終点, つまみレクト(参照図形._終点))
        Else
            Dim r As New Rectangle(参照図形.Location, 参照図形.size)
            一覧.Add(掴み位置.左上, つまみレクト(New Point(r.Left, r.Top)))
            一覧.Add(掴み位置.右上, つまみレクト(New Point(r.Right, r.Top)))
            一覧.Add(掴み位置.左下, つまみレクト(New Point(r.Left, r.Bottom)))
            一覧.Add(掴み位置.右下, つまみレクト(New Point(r.Right, r.Bottom)))
        End If
        Return 一覧
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        If IsNothing(参照図形) Then Exit Sub
        '白の実線に黒の破線を重ねて、明るい写真でも暗い写真でも見えるようにする
        Dim 枠 As New Rectangle(つまみ, つまみ, Width - つまみ * 2 - 1, Height - つまみ * 2 - 1)
        Using 白 As New Pen(Color.White), 黒 As New Pen(Color.Black)
            黒.DashStyle = Drawing2D.DashStyle.Dash
            If Not 線です Then
                e.Graphics.DrawRectangle(白, 枠)
                e.Graphics.DrawRectangle(黒, 枠)
            End If
            For Each r As Rectangle In つまみ一覧().Values
                e.Graphics.FillRectangle(Brushes.White, r)
                e.Graphics.DrawRectangle(Pens.Black, r)
            Next
        End Using
    End Sub

#Region "マウス"
    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        ' Taking focus here is what lets the arrow keys reach OnKeyDown.
        Focus()
        If e.Button <> MouseButtons.Left OrElse IsNothing(参照図形) Then Exit Sub
        押した位置 = e.Location + CType(Location, Size)
        元レクト = New Rectangle(参照図形.Location, 参照図形.size)
        元起点 = 参照図形._起点
        元終点 = 参照図形._終点
        掴んだ所 = 掴み位置.全体
        ' A press defaults to moving the whole shape. A press within 2 pixels of a handle grabs
        ' that handle instead, and where handles overlap, the later one wins.
        For Each 組 In つまみ一覧()
            '少し外れても掴めるように広げて判定
            Dim r As Rectangle = 組.Value
            r.Inflate(2, 2)
            If r.Contains(e.Location) Then 掴んだ所 = 組.Key
        Next
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' Moves act only while the left button is held after a grab, and mouse up clears the grab.
        If 掴んだ所 = 掴み位置.なし OrElse e.Button <> MouseButtons.Left Then Exit Sub
        ' Points are converted to parent coordinates because the control itself moves during a
        ' drag, so its local coordinates would drift.
        Dim 今の位置 As Point = e.Location + CType(Location, Size)
        図形を動かす(今の位置.X - 押した位置.X, 今の位置.Y - 押した位置.Y)
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        掴んだ所 = 掴み位置.なし
    End Sub

    '押した時の形から dx, dy だけ動かす（つまみなら大きさを変える）
    Private Sub 図形を動かす(dx As Integer, dy As Integer)
        ' The offset is always applied to the geometry recorded when the drag or key press began.
        Dim 親サイズ As Size = Parent.Size
        If 線です Then
            Select Case 掴んだ所
                Case 掴み位置.起点
                    参照図形.set直線移動(元起点 + New Size(dx, dy), 元終点, 親サイズ)
                Case 掴み位置.終点
                    参照図形.set直線移動(元起点, 元終点 + New Size(dx, dy), 親サイズ)
                Case Else
                    参照図形.set直線移動(元起点 + New Size(dx, dy), 元終点 + New Size(dx, dy), 親サイズ)
            End Select
        Else
            ' Each grabbed corner moves its own two edges, while a whole-shape move shifts all
            ' four edges.
            Dim 左 As Integer = 元レクト.Left, 上 As Integer = 元レクト.Top, 右 As Integer = 元レクト.Right, 下 As Integer = 元レクト.Bottom
            Select Case 掴んだ所
                Case 掴み位置.全体
                    左 += dx : 右 += dx : 上 += dy : 下 += dy
                Case 掴み位置.左上
                    左 += dx : 上 += dy
                Case 掴み位置.右上
                    右 += dx : 上 += dy
                Case 掴み位置.左下
                    左 += dx : 下 += dy
                Case 掴み位置.右下
                    右 += dx : 下 += dy
            End Select
            '裏返しにはしない。最小1ピクセル
            If 右 - 左 < 1 Then 右 = 左 + 1
            ' For example, dragging the top-left corner past the right edge clamps the width to 1
            ' instead of flipping the shape.
            If 下 - 上 < 1 Then 下 = 上 + 1
            Dim 新レクト As Rectangle = Rectangle.FromLTRB(左, 上, 右, 下)
            Select Case 参照図形._形状
                ' Polygons and polylines map their points from the current box onto the new one.
                ' Every other shape simply takes the new rectangle.
                Case 図形オブジェクト.図形の種類.多角形, 図形オブジェクト.図形の種類.折線
                    '点は今の形から新しい形へ写す
                    参照図形.set点コレクション変形(New Rectangle(参照図形.Location, 参照図形.size), 新レクト, 親サイズ)
                Case Else
                    参照図形.setレクト(新レクト.Location, 新レクト.Size, 親サイズ)
            End Select
        End If
        親リサイズ()
        ' After the control is repositioned, the parent is repainted at once so the shape appears
        ' in its new place.
        Parent.Refresh()
    End Sub
#End Region

#Region "キー"
    '矢印キーは1ピクセルずつ動かす
    Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
        ' Claiming the arrow keys as input keys sends them to OnKeyDown.
        Select Case keyData
            Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                Return True
        End Select
        Return MyBase.IsInputKey(keyData)
    End Function

    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        If IsNothing(参照図形) Then Exit Sub
        ' Each arrow press is a one-pixel move of the whole shape. The current geometry is taken
        ' as the original, moved, and then the grab state is cleared again.
        Dim dx As Integer = 0, dy As Integer = 0
        Select Case e.KeyCode
            Case Keys.Left : dx = -1
            Case Keys.Right : dx = 1
            Case Keys.Up : dy = -1
            Case Keys.Down : dy = 1
            ' Other keys are ignored and left unhandled.
            Case Else : Exit Sub
        End Select
        元レクト = New Rectangle(参照図形.Location, 参照図形.size)
        元起点 = 参照図形._起点
        元終点 = 参照図形._終点
        掴んだ所 = 掴み位置.全体
        図形を動かす(dx, dy)
        掴んだ所 = 掴み位置.なし
        e.Handled = True
    End Sub
#End Region

End Class
