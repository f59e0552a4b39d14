''' <summary>
''' Holds one drawable shape (box, ellipse, text, line, arrow, polyline or polygon) together with
''' its colours, line style, end caps, rotation and transparency, and can hit-test and draw it.
''' Geometry is kept twice: as pixel values (Left/Top/Width/Height, the two endpoints or a point
''' list) and as ratios of the canvas size. Each constructor and setter updates the pixel values and
''' then calls 形状to割合, while 描画 and 入ってる first call 割合to形状 with the current canvas size, so a shape
''' rescales when the picture box is resized. Drawing rotates the Graphics about the box centre, and
''' hit-testing instead counter-rotates the click point.
''' </summary>
<Serializable()>
Public Class 図形オブジェクト
    ''' <summary>
    ''' Pixel endpoints used only by 直線 and 矢印 shapes, rebuilt from the 起点/終点 ratio fields by
    ''' 割合to形状.
    ''' </summary>
    Private 起点 As Point
    Private 終点 As Point   'pb上の座標
    ''' <summary>
    ''' Endpoint ratios: pixel coordinate divided by the canvas width or height, so 0 to 1 covers
    ''' the canvas.
    ''' </summary>
    Public 起点X割合 As Decimal
    Public 終点X割合 As Decimal
    Public 起点Y割合 As Decimal
    Public 終点Y割合 As Decimal
    ''' <summary>
    ''' This class only copies this field in the copy constructor and never reads or writes it
    ''' anywhere else.
    ''' </summary>
    Public 割合レクト As RectangleF
    Public 高割合 As Decimal
    Public 幅割合 As Decimal
    Public X割合 As Decimal
    Public Y割合 As Decimal    'pbの大きさに対する割合
    ''' <summary>
    ''' Set only by the box constructor and the copy constructor, so for line and point-list shapes
    ''' it stays Nothing.
    ''' </summary>
    Private テキスト情報 As テキスト情報クラス
    Private 形状 As 図形の種類   '図形の種類
    Private 背景色 As Color
    Private 線色 As Color '線の色
    Private 線太さ As Integer '線の太さ
    Private 矢印サイズ As Integer
    Private 線種 As Drawing2D.DashStyle    '線の種類
    Private 起点型 As 端部の形状    '開始点の形状
    Private 終点型 As 端部の形状    '終了点の形状
    ''' <summary>
    ''' Both display flags are checked separately before every fill and every outline in 描画 and
    ''' 文字列描画.
    ''' </summary>
    Private 背景表示する As Boolean = True
    Private 線色表示する As Boolean = True
    ''' <summary>
    ''' Pixel points for 多角形 and 折線, cleared and rebuilt from 点割合コレクション each time 割合to形状 runs.
    ''' </summary>
    Private 点コレクション As New List(Of Point)       'pb上の座標
    ''' <summary>
    ''' Ratio form of 点コレクション, and the only point list that the copy constructor carries over.
    ''' </summary>
    Public 点割合コレクション As New List(Of PointF)   'pbの大きさに対する割合

    ''' <summary>
    ''' Box constructor: takes the pixel rectangle as given and derives the ratios from PBサイズ, so
    ''' PBサイズ must have nonzero width and height.
    ''' </summary>
    Sub New(形状 As 図形の種類, PBサイズ As Size, 図形レクト As Rectangle)
        Me.形状 = 形状
        Call set初期設定()
        size = 図形レクト.Size
        Location = 図形レクト.Location
        テキスト情報 = New テキスト情報クラス
        Call 形状to割合(PBサイズ)
    End Sub
    ''' <summary>
    ''' Line constructor: the stored shape kind is always 直線, and the 形状 argument only picks the end
    ''' caps, so an arrow is a 直線 whose end cap is 矢印.
    ''' </summary>
    Sub New(形状 As 図形の種類, PBサイズ As Size, 起点 As Point, 終点 As Point)
        Me.形状 = 図形の種類.直線
        Call set初期設定()
        Me.起点 = 起点
        Me.終点 = 終点
        Call 直線から自分のサイズを設定()
        Call 形状to割合(PBサイズ)
        ' This runs after set初期設定 has already reset both caps to なし, so only the 矢印 case actually
        ' changes anything.
        Select Case 形状
            Case 図形の種類.直線
                起点型 = 端部の形状.なし
                終点型 = 端部の形状.なし
            Case 図形の種類.矢印
                起点型 = 端部の形状.なし
                終点型 = 端部の形状.矢印
        End Select
    End Sub
    ''' <summary>
    ''' Point-list constructor: it keeps the caller's list object itself, so 割合to形状 later clears and
    ''' refills that same list.
    ''' </summary>
    Sub New(形状 As 図形の種類, PBサイズ As Size, 仮点コレクション As List(Of Point))
        Me.形状 = 形状
        Call set初期設定()
        点コレクション = 仮点コレクション
        ' The bounding box has to be set before the ratios, because the box fields are what 形状to割合
        ' would read for box shapes.
        Call 点コレクションから自分のサイズを設定()
        Call 形状to割合(PBサイズ)
    End Sub
    ''' <summary>
    ''' Moves one ratio by 0.02 when the result stays below 1. For example, 0.5 becomes 0.52, 0.97
    ''' becomes 0.99, and 0.99 stays 0.99 because 1.01 is not below 1.
    ''' </summary>
    Public Sub 要素ずらす(ByRef 要素 As Decimal)
        ' A Decimal argument is a value type, so this test always passes and the real guard is the
        ' range check below.
        If Not IsNothing(要素) = True Then
            If CDbl(要素) + 0.02 < 1 Then
                要素 += 0.02
            End If
        End If
    End Sub
    ''' <summary>
    ''' Offsets a pasted copy by 2% of the canvas right and down, for both the box ratios and the
    ''' line endpoint ratios, whatever the shape kind. Width/height ratios and point-list ratios are
    ''' left unchanged.
    ''' </summary>
    Public Sub コピー少しずらす()
        Call 要素ずらす(X割合)
        Call 要素ずらす(Y割合)
        Call 要素ずらす(起点X割合)
        Call 要素ずらす(起点Y割合)
        Call 要素ずらす(終点X割合)
        Call 要素ずらす(終点Y割合)
    End Sub
    ''' <summary>
    ''' Copy constructor: pixel point lists are not copied. The copy gets its own 点割合コレクション and
    ''' rebuilds pixels on its next 割合to形状.
    ''' </summary>
    Sub New(仮図形 As 図形オブジェクト)
        起点 = 仮図形.起点
        終点 = 仮図形.終点
        起点X割合 = 仮図形.起点X割合
        終点X割合 = 仮図形.終点X割合
        起点Y割合 = 仮図形.起点Y割合
        終点Y割合 = 仮図形.終点Y割合
        割合レクト = 仮図形.割合レクト
        高割合 = 仮図形.高割合
        幅割合 = 仮図形.幅割合
        X割合 = 仮図形.X割合
        Y割合 = 仮図形.Y割合
        形状 = 仮図形.形状
        背景色 = 仮図形.背景色
        線色 = 仮図形.線色
        線太さ = 仮図形.線太さ
        矢印サイズ = 仮図形.矢印サイズ
        線種 = 仮図形.線種
        起点型 = 仮図形.起点型
        終点型 = 仮図形.終点型
        背景表示する = 仮図形.背景表示する
        線色表示する = 仮図形.線色表示する
        ' The points are added one by one, so the copy and the source never share a ratio list.
        For Each 仮点 In 仮図形.点割合コレクション
            点割合コレクション.Add(仮点)
        Next
        回転量 = 仮図形.回転量
        半透明 = 仮図形.半透明
        ' Left and X share one backing field, as do Top and Y, so setting Top/Left copies the
        ' whole position.
        Top = 仮図形.Top
        Left = 仮図形.Left
        Width = 仮図形.Width
        Height = 仮図形.Height
        ' A fresh text object is built through setters, so later text edits on the copy do not
        ' affect the source.
        If IsNothing(仮図形.テキスト情報) = False Then
            テキスト情報 = New テキスト情報クラス
            テキスト情報.setスタイル(仮図形.テキスト情報._スタイル)
            テキスト情報.setフォント(仮図形.テキスト情報._フォント)
            テキスト情報.set文字位置(仮図形.テキスト情報._文字位置)
            テキスト情報.set文字色(仮図形.テキスト情報._文字色)
            テキスト情報.set文字列(仮図形.テキスト情報._文字列)
        End If
    End Sub
    'ある座標を中心座標の周りに回転した座標を返す
    Public Function 座標回転(対象位置 As Point, 中心位置 As Point, 回転角 As Integer) As Point
        ' Screen y grows downward, so y is negated here to work in an upward-pointing frame around
        ' the centre.
        Dim x間隔 As Integer = 対象位置.X - 中心位置.X
        Dim y間隔 As Integer = -(対象位置.Y - 中心位置.Y)
        Dim r As Decimal = Math.Pow((x間隔 ^ 2) + (y間隔 ^ 2), 0.5)
        ' A point sitting exactly on the centre is returned unchanged; this also avoids dividing
        ' by a zero radius.
        If r = 0 Then Return 対象位置
        Dim s As Decimal = x間隔 / r
        ' Asin of x/r gives the angle from the upward axis, between -90 and 90 degrees. The
        ' quadrant code d below widens it to a clockwise angle of 0 to 360.
        Dim Θ As Decimal = Math.Asin(s)
        Dim d As Integer
        ' d numbers the quadrants clockwise from upper right: 1 upper right, 2 lower right, 3
        ' lower left, 4 upper left.
        If x間隔 >= 0 Then
            If y間隔 >= 0 Then
                d = 1
            Else
                d = 2
            End If
        Else
            If y間隔 >= 0 Then
                d = 4
            Else
                d = 3
            End If
        End If
        Dim Θa As Decimal = 180 / Math.PI * Θ
        ' Quadrant 2 and 3 mirror the angle about 90 (a -30 asin in quadrant 3 becomes 210), and
        ' quadrant 4 adds 360 (-30 becomes 330).
        Select Case d
            Case 1
            Case 2
                Θa = 180 - Θa
            Case 3
                Θa = 180 - Θa
            Case 4
                Θa = 360 + Θa
        End Select
        ' With a negative 回転角, as 入ってる passes, the sum can go below zero. Mod keeps that sign, so
        ' the range test below sees the negative value.
        Dim Θ回転 As Decimal = Θa + 回転角
        Dim 角度 As Decimal = Θ回転 Mod 360
        Dim Θb As Decimal = 角度 * (Math.PI / 180)  'ラジアンに変換
        Dim s回転 As Decimal = Math.Sin(Θb)
        Dim x回転 As Decimal = s回転 * r
        ' Only the magnitude of the new y comes from r and the new x; its sign is chosen by the
        ' angle range test that follows.
        Dim y回転 As Decimal = (r * r - x回転 * x回転) ^ 0.5
        ' Example: (10,0) from the centre rotated by 90 gives a start angle of 90 and a new angle
        ' of 180. Sin is about 0, so the result is the centre plus (0,-10).
        If 90 <= 角度 And 角度 < 270 Then
            Return New Point(x回転, -y回転) + 中心位置
        Else
            Return New Point(x回転, y回転) + 中心位置
        End If
    End Function
    'クリック座標に図形が入っているか
    Public Function 入ってる(クリック位置 As Point, PBサイズ As Size) As Boolean
        ' The pixel box and points may be stale from another canvas size, so they are rebuilt
        ' before any test.
        Call 割合to形状(PBサイズ)
        Select Case 形状
            Case 図形の種類.四角, 図形の種類.円, 図形の種類.楕円, 図形の種類.多角形, 図形の種類.文字
                ' Polygons land in this case too, so a polygon is hit anywhere inside its bounding
                ' box.
                If 回転量 <> 0 Then
                    '図形を回転するより、クリック位置を回転した方が楽
                    Dim 中間 As New Point(Left + Width / 2, Top + Height / 2)
                    ' Rotating the click by minus the shape's rotation about the box centre lets
                    ' the test use the unrotated rectangle.
                    Dim 平行移動後のクリック位置 As Point = 座標回転(クリック位置, 中間, -回転量)
                    Dim r1 As Rectangle = New Rectangle(Location, size)
                    Return r1.Contains(平行移動後のクリック位置)
                Else
                    Dim r As New Rectangle(Location, size)
                    Return r.Contains(クリック位置)
                End If
            ' Two-step test: a cheap box check first, then the exact distance check. 直線に近い
            ' measures distance to the infinite line, so the box is what limits hits to the
            ' segment.
            Case 図形の種類.直線, 図形の種類.矢印
                Dim r As New Rectangle(Location, size)
                'マウスの当たり判定用のレクト
                If r.Width < 4 Then
                    ' A horizontal or vertical line has a box only 0 to 3 pixels thick, so it is
                    ' widened to the same 3 pixels on each side as the distance tolerance.
                    r.X -= 3
                    r.Width += 6
                End If
                If r.Height < 4 Then
                    r.Y -= 3
                    r.Height += 6
                End If
                If r.Contains(クリック位置) = True Then
                    If 直線に近い(クリック位置, 起点, 終点) = True Then
                        Return True
                    End If
                End If
            Case 図形の種類.折線
                ' Unlike straight lines this box is not widened, so a click must fall inside the
                ' points' own bounding box.
                Dim r As New Rectangle(Location, size)
                'マウスの当たり判定用のレクト
                If r.Contains(クリック位置) = True Then
                    ' Point is a value type, so IsNothing never rejects an item and this list is
                    ' just a copy of 点コレクション.
                    Dim 仮点コレクション As New List(Of Point)
                    For Each 仮点 In 点コレクション
                        If IsNothing(仮点) = False Then
                            仮点コレクション.Add(仮点)
                        End If
                    Next
                    ' Each pass tests the segment from point i to point i+1, and the first segment
                    ' within 3 pixels returns True.
                    For i = 0 To 仮点コレクション.Count - 1
                        ' Reaching the last point means every segment missed, so it returns False;
                        ' with one point or none, nothing is tested.
                        If i + 1 > 仮点コレクション.Count - 1 Then
                            Return False
                        End If
                        Dim 起点 As Point = 仮点コレクション(i)
                        Dim 終点 As Point = 仮点コレクション(i + 1)
                        If 直線に近い(クリック位置, 起点, 終点) = True Then
                            Return True
                        End If
                    Next
                End If
        End Select
        Return False
    End Function
    'クリック座標　＋　点１座標　＋　点２座標
    Public Function 直線に近い(調査点 As Point, 点1 As Point, 点2 As Point) As Boolean

        ' The work is done in Decimal; Math.Pow and Math.Abs below take the values through Double.
        Dim x0 As Decimal = CDec(調査点.X)
        Dim y0 As Decimal = CDec(調査点.Y)
        Dim x1 As Decimal = CDec(点1.X)
        Dim y1 As Decimal = CDec(点1.Y)
        Dim x2 As Decimal = CDec(点2.X)
        Dim y2 As Decimal = CDec(点2.Y)

        Dim x軸差 As Decimal = x2 - x1
        Dim y軸差 As Decimal = y2 - y1

        ' A vertical line has no slope, so only the x distance is checked against the same 3-pixel
        ' tolerance. The y range is left to the caller's box test.
        If x軸差 = 0 Then
            If x1 - 3 < x0 And x0 < x1 + 3 Then
                Return True
            Else
                Return False
            End If
        End If

        ' Writes the line as a·x - y + c = 0, with a as the slope and c chosen so that both given
        ' points satisfy it.
        Dim tmpa As Decimal = (y軸差) / (x軸差)
        Dim tmpb As Decimal = -1
        Dim tmpc As Decimal = (x2 * y1 - x1 * y2) / (x軸差)
        ' This is the point-to-line distance |a·x0 - y0 + c| / √(a² + 1). Example: for points
        ' (0,0) and (10,10), a is 1 and c is 0, so a click at (5,7) gives |5 - 7| / 1.414 ≈ 1.41,
        ' which counts as a hit.
        Dim ds As Decimal = Math.Abs((tmpa * x0 + tmpb * y0 + tmpc) / Math.Pow((tmpa * tmpa + tmpb * tmpb), 0.5))

        If ds < 3 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Draws the text of a 文字 shape. 仮レクト is in canvas coordinates and キャンパスレクト supplies both the
    ''' offset into the target surface and the width the font scales with.
    ''' </summary>
    Public Sub 文字列描画(ByRef g As Graphics, 文字列情報 As テキスト情報クラス, 仮レクト As Rectangle, キャンパスレクト As Rectangle, ペン As Pen, ブラシ As SolidBrush)
        Dim 文字サイズ1 As Single = 文字列情報._フォント.Size
        ' The stored font size counts per 1000 pixels of canvas width, so size 20 on a
        ' 500-pixel-wide canvas draws at 10.
        Dim 文字サイズ2 As Single = (文字サイズ1 * キャンパスレクト.Width) / 1000       '文字サイズを可変にする
        Dim フォント名 = 文字列情報._フォント.Name
        Dim フォントスタイル = 文字列情報._フォント.Style
        Dim フォント As Font = New Font(フォント名, 文字サイズ2, フォントスタイル)   '生成したフォントオブジェクト

        Dim brush As Brush = New SolidBrush(文字列情報._文字色)          '文字色を設定

        Dim sf As New StringFormat()    '文字のフォーマットを指定するインスタンスを生成

        ' Maps the nine text positions to horizontal (Alignment) and vertical (LineAlignment)
        ' near/center/far; unknown values fall back to top-left.
        Select Case 文字列情報._文字位置
            Case テキスト情報クラス.文字位置列挙体.右下
                sf.Alignment = StringAlignment.Far
                sf.LineAlignment = StringAlignment.Far
            Case テキスト情報クラス.文字位置列挙体.右上
                sf.Alignment = StringAlignment.Far
                sf.LineAlignment = StringAlignment.Near
            Case テキスト情報クラス.文字位置列挙体.右中
                sf.Alignment = StringAlignment.Far
                sf.LineAlignment = StringAlignment.Center
            Case テキスト情報クラス.文字位置列挙体.左下
                sf.Alignment = StringAlignment.Near
                sf.LineAlignment = StringAlignment.Far
            Case テキスト情報クラス.文字位置列挙体.左上
                sf.Alignment = StringAlignment.Near
                sf.LineAlignment = StringAlignment.Near
            Case テキスト情報クラス.文字位置列挙体.左中
                sf.Alignment = StringAlignment.Near
                sf.LineAlignment = StringAlignment.Center
            Case テキスト情報クラス.文字位置列挙体.中下
                sf.Alignment = StringAlignment.Center
                sf.LineAlignment = StringAlignment.Far
            Case テキスト情報クラス.文字位置列挙体.中上
                sf.Alignment = StringAlignment.Center
                sf.LineAlignment = StringAlignment.Near
            Case テキスト情報クラス.文字位置列挙体.中中
                sf.Alignment = StringAlignment.Center
                sf.LineAlignment = StringAlignment.Center
            Case Else
                sf.Alignment = StringAlignment.Near
                sf.LineAlignment = StringAlignment.Near
        End Select
        ' FitBlackBox lets glyphs overhang the layout box, and EllipsisWord cuts text that does
        ' not fit at a word, followed by an ellipsis.
        sf.FormatFlags = StringFormatFlags.FitBlackBox
        sf.Trimming = StringTrimming.EllipsisWord

        ' The measured size starts as the shape's own size and is replaced by a measurement in the
        ' auto-sizing styles.
        Dim 計測サイズ As Size = 仮レクト.Size
        Select Case 文字列情報._スタイル
            ' ノーマル draws inside the shape's current box with no measuring.
            Case テキスト情報クラス.スタイル列挙体.ノーマル
                Dim r As New Rectangle(仮レクト.Location + CType(キャンパスレクト.Location, Size), 計測サイズ)

                If 背景表示する = True Then
                    g.FillRectangle(ブラシ, r)        '背景を生成
                End If

                If 線色表示する = True Then
                    g.DrawRectangle(ペン, r)
                End If

                g.DrawString(文字列情報._文字列, フォント, brush, r, sf)        '文字列を描画
            ' Measures the text with no width limit, adds 2 pixels each way, and writes that size
            ' back to the shape (and its ratios) through setレクト. The drawn box uses the location
            ' passed in.
            Case テキスト情報クラス.スタイル列挙体.サイズ自動調整
                計測サイズ = g.MeasureString(文字列情報._文字列, フォント, New Point(0, 0), sf).ToSize + New Size(2, 2)
                ' Passes the shape's own Location, not 仮レクト's, so only the size actually changes.
                Call setレクト(Location, 計測サイズ, キャンパスレクト.Size)
                Dim r As New Rectangle(仮レクト.Location + CType(キャンパスレクト.Location, Size), 計測サイズ)

                If 背景表示する = True Then
                    g.FillRectangle(ブラシ, r)        '背景を生成
                End If

                If 線色表示する = True Then
                    g.DrawRectangle(ペン, r)
                End If

                g.DrawString(文字列情報._文字列, フォント, brush, r, sf)        '文字列を描画
            ' Keeps the current width and measures wrapped text within it, so only the height
            ' grows or shrinks to fit the lines.
            Case テキスト情報クラス.スタイル列挙体.枠を下に伸ばす
                Dim 仮幅 As Integer = Width
                計測サイズ = g.MeasureString(文字列情報._文字列, フォント, Width).ToSize + New Size(2, 2)
                計測サイズ.Width = 仮幅
                ' Storing the new height here means the next 形状to割合 and redraw use the stretched
                ' box.
                Call setレクト(Location, 計測サイズ, キャンパスレクト.Size)
                Dim r As New Rectangle(仮レクト.Location + CType(キャンパスレクト.Location, Size), 計測サイズ)

                If 背景表示する = True Then
                    g.FillRectangle(ブラシ, r)        '背景を生成
                End If

                If 線色表示する = True Then
                    g.DrawRectangle(ペン, r)
                End If

                g.DrawString(文字列情報._文字列, フォント, brush, r, sf)        '文字列を描画
            ' Shrinks the font by 5% per pass until the unwrapped text plus a 2-pixel margin fits
            ' the box; the box itself keeps its size.
            Case テキスト情報クラス.スタイル列挙体.文字サイズ調整
                Dim 調整終わった As Boolean = False
                While 調整終わった = False
                    計測サイズ = g.MeasureString(文字列情報._文字列, フォント, New Point(0, 0), sf).ToSize + New Size(2, 2)
                    ' Width and Height are the shape's pixel size, which 描画 has just refreshed by
                    ' calling 割合to形状.
                    If 計測サイズ.Width > Width OrElse 計測サイズ.Height > Height Then
                        調整終わった = False
                        文字サイズ1 *= 0.95
                        文字サイズ2 = (文字サイズ1 * キャンパスレクト.Width) / 1000       '文字サイズを可変にする
                        フォント名 = 文字列情報._フォント.Name
                        フォントスタイル = 文字列情報._フォント.Style
                        フォント.Dispose()
                        フォント = New Font(フォント名, 文字サイズ2, フォントスタイル)   '生成したフォントオブジェクト
                    Else
                        調整終わった = True
                    End If
                End While
                Dim r As New Rectangle(仮レクト.Location + CType(キャンパスレクト.Location, Size), 仮レクト.Size)

                If 背景表示する = True Then
                    g.FillRectangle(ブラシ, r)        '背景を生成
                End If

                If 線色表示する = True Then
                    g.DrawRectangle(ペン, r)
                End If

                g.DrawString(文字列情報._文字列, フォント, brush, r, sf)        '文字列を描画
            ' Starts from ten times the stored font size and shrinks by 5% until the text fits,
            ' giving roughly the largest font that fills the box. There is no 2-pixel margin in
            ' this style.
            Case テキスト情報クラス.スタイル列挙体.ストレッチ
                Dim 調整終わった As Boolean = False
                文字サイズ1 *= 10
                文字サイズ2 = (文字サイズ1 * キャンパスレクト.Width) / 1000       '文字サイズを可変にする
                フォント名 = 文字列情報._フォント.Name
                フォントスタイル = 文字列情報._フォント.Style
                フォント.Dispose()
                フォント = New Font(フォント名, 文字サイズ2, フォントスタイル)   '生成したフォントオブジェクト
                ' Example: a stored size of 20 starts at 200, then tries 190, 180.5 and so on
                ' until the measured text fits.
                While 調整終わった = False
                    計測サイズ = g.MeasureString(文字列情報._文字列, フォント, New Point(0, 0), sf).ToSize
                    If 計測サイズ.Width > Width OrElse 計測サイズ.Height > Height Then
                        調整終わった = False
                        文字サイズ1 *= 0.95
                        文字サイズ2 = (文字サイズ1 * キャンパスレクト.Width) / 1000       '文字サイズを可変にする
                        フォント名 = 文字列情報._フォント.Name
                        フォントスタイル = 文字列情報._フォント.Style
                        フォント.Dispose()
                        フォント = New Font(フォント名, 文字サイズ2, フォントスタイル)   '生成したフォントオブジェクト
                    Else
                        調整終わった = True
                    End If
                End While
                Dim r As New Rectangle(仮レクト.Location + CType(キャンパスレクト.Location, Size), 仮レクト.Size)

                If 背景表示する = True Then
                    g.FillRectangle(ブラシ, r)        '背景を生成
                End If

                If 線色表示する = True Then
                    g.DrawRectangle(ペン, r)
                End If

                g.DrawString(文字列情報._文字列, フォント, brush, r, sf)        '文字列を描画
        End Select
        フォント.Dispose()
        brush.Dispose()
        sf.Dispose()
    End Sub
    ''' <summary>
    ''' Picks black or white to contrast with a colour, from the plain average of its RGB channels.
    ''' Example: (30,60,90) averages 60, which is under 100, so the result is white.
    ''' </summary>
    Private Function 補色(元色 As Color) As Color
        Dim 脳内標準輝度 As Double = 元色.R / 3 + 元色.G / 3 + 元色.B / 3
        If 脳内標準輝度 < 100 Then
            Return Color.FromArgb(255, 255, 255)
        Else
            Return Color.FromArgb(0, 0, 0)
        End If
    End Function
    ''' <summary>
    ''' Cloning keeps the width, dash style and caps of the original pen, so only the colour
    ''' differs.
    ''' </summary>
    Private Function 補色ペン(元色ペン As Pen) As Pen
        '得たペンと同じ太さで補色のペンを作る
        Dim 元補色 As Color = 元色ペン.Color
        Dim 仮補色ペン As Pen = DirectCast(元色ペン.Clone, Pen)
        仮補色ペン.Color = 補色(元補色)
        Return 仮補色ペン
    End Function
    ''' <summary>
    ''' Draws the contrast-coloured line four times, shifted right, up, left and down by the
    ''' configured thickness, and then the real line on top, giving the line and its arrow cap a
    ''' contrasting outline.
    ''' </summary>
    Private Sub 補色影描画(ByRef g As Graphics, ペン As Pen, 起点 As Point, 終点 As Point)
        Dim 補色 As Pen = 補色ペン(ペン)
        ' The offset comes from application settings and is read into a Byte.
        Dim 太さ As Byte = 設定.Default.図形矢印の枠太さ
        g.DrawLine(補色, 起点 + New Point(太さ, 0), 終点 + New Point(太さ, 0))
        g.DrawLine(補色, 起点 + New Point(0, -太さ), 終点 + New Point(0, -太さ))
        g.DrawLine(補色, 起点 + New Point(-太さ, 0), 終点 + New Point(-太さ, 0))
        g.DrawLine(補色, 起点 + New Point(0, +太さ), 終点 + New Point(0, +太さ))
        g.DrawLine(ペン, 起点, 終点)
    End Sub
    ''' <summary>
    ''' Polyline variant: a single contrast copy shifted by (1,1) is drawn under the real lines.
    ''' </summary>
    Private Sub 補色折れ線影描画(ByRef g As Graphics, ペン As Pen, 仮点() As Point)
        Dim 影点(仮点.Length - 1) As Point
        Dim i As Integer = 0
        For Each 点 As Point In 仮点
            影点(i) = 点 + New Point(1, 1)
            i += 1
        Next
        Dim 補色 As Pen = 補色ペン(ペン)
        g.DrawLines(補色, 影点)
        g.DrawLines(ペン, 仮点)
    End Sub

    ''' <summary>
    ''' Draws a solid contrast line and then the original pen dotted on top of it. This changes the
    ''' caller's pen to Dot.
    ''' </summary>
    Private Sub 補色交互線描画(ByRef g As Graphics, ペン As Pen, 起点 As Point, 終点 As Point)
        Dim 補色 As Pen = 補色ペン(ペン)
        補色.DashStyle = Drawing2D.DashStyle.Solid
        g.DrawLine(補色, 起点, 終点)

        ペン.DashStyle = Drawing2D.DashStyle.Dot
        g.DrawLine(ペン, 起点, 終点)
    End Sub
    ''' <summary>
    ''' Reverse of the line version: the original pen is drawn solid first and a dotted contrast
    ''' copy goes on top. The caller's pen is left as Solid.
    ''' </summary>
    Private Sub 補色交互折れ線描画(ByRef g As Graphics, ペン As Pen, 仮点() As Point)
        ペン.DashStyle = Drawing2D.DashStyle.Solid
        g.DrawLines(ペン, 仮点)

        Dim 補色 As Pen = 補色ペン(ペン)
        補色.DashStyle = Drawing2D.DashStyle.Dot
        g.DrawLines(補色, 仮点)
    End Sub

    ''' <summary>
    ''' Main paint routine: rebuilds pixel geometry for the canvas size, builds the pen and brush,
    ''' sets rotation if any, draws according to the shape kind, then clears the transform and
    ''' disposes the pen and brush.
    ''' </summary>
    Public Sub 描画(ByRef g As Graphics, 引数レクト As Rectangle, PBサイズ As Size)
        ' Geometry is scaled to 引数レクト's size, but the pen width uses PBサイズ, so these two sizes may
        ' differ.
        Call 割合to形状(引数レクト.Size)
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Dim r As New Rectangle(Location + 引数レクト.Location, size)
        Dim キャンパスサイズ As Size = 引数レクト.Size
        ' The line thickness counts per 3000 pixels of width; for example, thickness 10 on a
        ' 900-pixel-wide box gives a 3-pixel pen.
        Dim ペン As New Pen(線色, PBサイズ.Width * (線太さ / 3000))
        ペン.DashStyle = 線種
        ' Nothing is 0 for an Integer, so both branches turn a raw alpha of 0 into 255 (fully
        ' opaque) before the brush is built.
        If _半透明 = Nothing Then
            _半透明 = 255
        Else
            If _半透明 = 0 Then _半透明 = 255
        End If
        ' _半透明 holds the raw alpha 0-255, not the 0-10 step that the 半透明 property exposes.
        Dim ブラシ As Object = New SolidBrush(Color.FromArgb(_半透明, 背景色))
        ' Nothing is 0 for an Integer, so this rotates whenever the angle is nonzero; the property
        ' stores 360 rather than 0, which turns out to be a full turn.
        If _回転量 <> Nothing Then
            ' The pivot adds 引数レクト.Location, as the box r does.
            Call Me.RotateAt(g, X + 引数レクト.X + Width / 2, Y + 引数レクト.Y + Height / 2, _回転量)
        End If
        ' ノーマル has no branch here or in 入ってる, so such a shape draws nothing and can never be hit.
        Select Case 形状
            Case 図形の種類.楕円
                If 背景表示する = True Then
                    g.FillEllipse(ブラシ, r)     '楕円だしてみる
                End If
                If 線色表示する = True Then
                    g.DrawEllipse(ペン, r)     '楕円だしてみる
                End If
            Case 図形の種類.円
                If 背景表示する = True Then
                    g.FillEllipse(ブラシ, r)     '楕円だしてみる
                End If
                If 線色表示する = True Then
                    g.DrawEllipse(ペン, r)     '楕円だしてみる
                End If
            ' The text box is passed without the canvas offset, because 文字列描画 adds
            ' キャンパスレクト.Location itself.
            Case 図形の種類.文字
                Dim 仮レクト As Rectangle
                仮レクト = New Rectangle(Location, size)

                文字列描画(g, テキスト情報, 仮レクト, 引数レクト, ペン, ブラシ)
            Case 図形の種類.四角
                If 背景表示する = True Then
                    g.FillRectangle(ブラシ, r)
                End If

                If 線色表示する = True Then
                    g.DrawRectangle(ペン, r)       '四角だしてみる
                End If
            ' The 直線 and 矢印 branches are identical. The line constructor always stores 直線 and lets
            ' the end caps say whether it is an arrow.
            Case 図形の種類.直線
                Select Case 起点型
                    Case 端部の形状.円形
                        ペン.StartCap = Drawing2D.LineCap.RoundAnchor
                    Case 端部の形状.矢印
                        ' The cap's width and height both use 矢印サイズ, which set初期設定 sets to 5.
                        Using 仮キャップ As New Drawing2D.AdjustableArrowCap(矢印サイズ, 矢印サイズ)
                            ペン.CustomStartCap = 仮キャップ
                        End Using
                    Case Else
                        ペン.StartCap = Drawing2D.LineCap.NoAnchor
                End Select
                Select Case 終点型
                    Case 端部の形状.円形
                        ペン.EndCap = Drawing2D.LineCap.RoundAnchor
                    Case 端部の形状.矢印
                        Using 仮キャップ As New Drawing2D.AdjustableArrowCap(矢印サイズ, 矢印サイズ)
                            ペン.CustomEndCap = 仮キャップ
                        End Using
                    Case Else
                        ペン.EndCap = Drawing2D.LineCap.NoAnchor
                End Select
                ' The endpoints are in canvas coordinates, so the canvas offset is added here, as
                ' r does for boxes.
                Dim s As Point = 起点 + 引数レクト.Location
                Dim e As Point = 終点 + 引数レクト.Location
                ' Any arrow end goes through 補色影描画 so the line and its caps get a contrasting
                ' outline; plain lines are drawn once.
                If 起点型 = 端部の形状.矢印 Or 終点型 = 端部の形状.矢印 Then
                    If 線色表示する = True Then
                        Call 補色影描画(g, ペン, s, e)
                    End If
                Else
                    If 線色表示する = True Then
                        g.DrawLine(ペン, s, e)
                    End If
                End If
            Case 図形の種類.矢印
                Select Case 起点型
                    Case 端部の形状.円形
                        ペン.StartCap = Drawing2D.LineCap.RoundAnchor
                    Case 端部の形状.矢印
                        Using 仮キャップ As New Drawing2D.AdjustableArrowCap(矢印サイズ, 矢印サイズ)
                            ペン.CustomStartCap = 仮キャップ
                        End Using
                    Case Else
                        ペン.StartCap = Drawing2D.LineCap.NoAnchor
                End Select

                Select Case 終点型
                    Case 端部の形状.円形
                        ペン.EndCap = Drawing2D.LineCap.RoundAnchor
                    Case 端部の形状.矢印
                        Using 仮キャップ As New Drawing2D.AdjustableArrowCap(矢印サイズ, 矢印サイズ)
                            ペン.CustomEndCap = 仮キャップ
                        End Using
                    Case Else
                        ペン.EndCap = Drawing2D.LineCap.NoAnchor
                End Select
                Dim s As Point = 起点 + 引数レクト.Location
                Dim e As Point = 終点 + 引数レクト.Location
                If 起点型 = 端部の形状.矢印 Or 終点型 = 端部の形状.矢印 Then
                    If 線色表示する = True Then
                        Call 補色影描画(g, ペン, s, e)
                    End If
                Else
                    If 線色表示する = True Then
                        g.DrawLine(ペン, s, e)
                    End If
                End If
            ' DrawLines is called only when there are at least two points, so a single-point
            ' polyline draws nothing.
            Case 図形の種類.折線
                If 点コレクション.Count > 1 Then
                    Dim 仮コレクション As New List(Of Point)
                    For Each 仮点 As Point In 点コレクション
                        仮コレクション.Add(仮点 + 引数レクト.Location)
                    Next
                    Dim Points As Point() = 仮コレクション.ToArray
                    If 線色表示する = True Then
                        g.DrawLines(ペン, Points)
                    End If
                End If
            ' Polygons are closed automatically by FillPolygon and DrawPolygon and use the same
            ' two-point minimum.
            Case 図形の種類.多角形
                If 点コレクション.Count > 1 Then
                    Dim 仮コレクション As New List(Of Point)
                    For Each 仮点 As Point In 点コレクション
                        仮コレクション.Add(仮点 + 引数レクト.Location)
                    Next
                    Dim Points As Point() = 仮コレクション.ToArray
                    If 背景表示する = True Then
                        g.FillPolygon(ブラシ, Points)
                    End If
                    If 線色表示する = True Then
                        g.DrawPolygon(ペン, Points)
                    End If
                End If
        End Select
        ' Clears every transform on g, including any the caller set before this call.
        If _回転量 <> Nothing Then
            g.ResetTransform()
        End If
        ペン.Dispose()
        CType(ブラシ, IDisposable).Dispose()
    End Sub
    ''' <summary>
    ''' オブジェクトを回転する
    ''' </summary>
    Private Sub RotateAt(ByVal gr As Graphics, ByVal cx As Integer, _
            ByVal cy As Integer, ByVal angle As Single)
        ' RotateAt also resets first, so rotations of earlier shapes never build up.
        gr.ResetTransform()

        ' With Append, the steps run in the order written: move the pivot to the origin, rotate,
        ' move back.
        gr.TranslateTransform(-cx, _
                -cy, Drawing2D.MatrixOrder.Append)
        gr.RotateTransform(angle, _
                Drawing2D.MatrixOrder.Append)
        gr.TranslateTransform(cx, _
                cy, Drawing2D.MatrixOrder.Append)
    End Sub
    ''' <summary>
    ''' Defaults that each geometry constructor applies before its shape data. The colours and width
    ''' come from application settings, and the alpha and angle are written to the raw fields
    ''' directly.
    ''' </summary>
    Public Sub set初期設定()
        _半透明 = 255
        _回転量 = 0
        背景色 = 設定.Default.図形背景色
        線色 = 設定.Default.図形線色
        線太さ = 設定.Default.図形線太さ
        線種 = System.Drawing.Drawing2D.DashStyle.Solid
        矢印サイズ = 5
        起点型 = 端部の形状.なし
        終点型 = 端部の形状.なし
    End Sub
    ''' <summary>
    ''' Replaces both line endpoints, then recomputes the bounding box and the ratios in that order.
    ''' </summary>
    Public Sub set直線移動(仮起点 As Point, 仮終点 As Point, PBサイズ As Size)
        起点 = 仮起点
        終点 = 仮終点
        Call 直線から自分のサイズを設定()
        Call 形状to割合(PBサイズ)
    End Sub
    ''' <summary>
    ''' Lines and arrows ignore the new position and size, since their box always comes from the
    ''' endpoints, but their ratios are still recomputed.
    ''' </summary>
    Public Sub setレクト(仮位置 As Point, 仮サイズ As Size, キャンパスサイズ As Size)
        Select Case 形状
            Case 図形の種類.直線, 図形の種類.矢印
            Case Else
                Location = 仮位置
                size = 仮サイズ
        End Select
        Call 形状to割合(キャンパスサイズ)
    End Sub
    ''' <summary>
    ''' Rescales every point so that its position relative to 元レクト is kept inside 今レクト. 元レクト needs a
    ''' nonzero width and height.
    ''' </summary>
    Public Sub set点コレクション変形(元レクト As Rectangle, 今レクト As Rectangle, PBサイズ As Size)
        Dim 仮コレクション As New List(Of Point)
        ' The points are first copied so that the list can be cleared and refilled in one pass.
        For I = 0 To 点コレクション.Count - 1
            Dim 点 As Point = 点コレクション(I)
            仮コレクション.Add(点)
        Next
        点コレクション.Clear()
        For I = 0 To 仮コレクション.Count - 1
            Dim 点 As Point = 仮コレクション(I) - 元レクト.Location
            ' Example: old box (10,10,100,50) with point (60,35) gives a relative position of
            ' (0.5,0.5). A new box (0,0,200,100) then maps it to (100,50).
            Dim 仮点 As Point = New Point((点.X / 元レクト.Width) * 今レクト.Width, (点.Y / 元レクト.Height) * 今レクト.Height) + 今レクト.Location
            点コレクション.Add(仮点)
        Next
        Call 形状to割合(PBサイズ)
    End Sub
    ''' <summary>
    ''' Converts pixel geometry to ratios of 指定サイズ. Example: Top 50 on a height of 200 gives a Y
    ''' ratio of 0.25.
    ''' </summary>
    Public Sub 形状to割合(指定サイズ As Size)
        Select Case 形状
            Case 図形の種類.四角, 図形の種類.円, 図形の種類.楕円, 図形の種類.文字
                ' A box larger than the canvas in one dimension stores 1 for its size ratio in
                ' that dimension; its position ratio is worked out as usual.
                If 指定サイズ.Height < Height Then
                    高割合 = 1
                    Y割合 = Top / 指定サイズ.Height
                Else
                    高割合 = Height / 指定サイズ.Height
                    Y割合 = Top / 指定サイズ.Height
                End If
                If 指定サイズ.Width < Width Then
                    幅割合 = 1
                    X割合 = Left / 指定サイズ.Width
                Else
                    幅割合 = Width / 指定サイズ.Width
                    X割合 = Left / 指定サイズ.Width
                End If
            ' Each endpoint is stored as its own pair of ratios, so it can later be restored on
            ' any canvas size.
            Case 図形の種類.直線, 図形の種類.矢印
                起点X割合 = 起点.X / 指定サイズ.Width
                起点Y割合 = 起点.Y / 指定サイズ.Height
                終点X割合 = 終点.X / 指定サイズ.Width
                終点Y割合 = 終点.Y / 指定サイズ.Height
            ' The ratio list is rebuilt from scratch each time, so it always has the same count as
            ' the pixel points.
            Case 図形の種類.多角形, 図形の種類.折線
                Dim 仮点 As PointF
                Dim i As Integer
                点割合コレクション.Clear()
                For i = 0 To 点コレクション.Count - 1
                    仮点.X = 点コレクション(i).X / 指定サイズ.Width
                    仮点.Y = 点コレクション(i).Y / 指定サイズ.Height
                    点割合コレクション.Add(仮点)
                Next
        End Select
    End Sub
    ''' <summary>
    ''' Inverse of 形状to割合. Because results are assigned to Integer fields, they are rounded to whole
    ''' pixels, so pixel values are valid only for the last size passed in.
    ''' </summary>
    Public Sub 割合to形状(指定サイズ As Size)
        Select Case 形状
            Case 図形の種類.四角, 図形の種類.円, 図形の種類.楕円, 図形の種類.文字
                Top = 指定サイズ.Height * Y割合
                Left = 指定サイズ.Width * X割合
                Height = 指定サイズ.Height * 高割合
                Width = 指定サイズ.Width * 幅割合
            ' After the endpoints are restored, the bounding box is derived from them again.
            Case 図形の種類.直線, 図形の種類.矢印
                起点.X = 起点X割合 * 指定サイズ.Width
                起点.Y = 起点Y割合 * 指定サイズ.Height
                終点.X = 終点X割合 * 指定サイズ.Width
                終点.Y = 終点Y割合 * 指定サイズ.Height
                Call 直線から自分のサイズを設定()
            ' The pixel point list is rebuilt from the ratios, and the bounding box is then taken
            ' from those points.
            Case 図形の種類.多角形, 図形の種類.折線
                Dim 仮点 As Point
                Dim i As Integer
                点コレクション.Clear()
                For i = 0 To 点割合コレクション.Count - 1
                    仮点.X = 点割合コレクション(i).X * 指定サイズ.Width
                    仮点.Y = 点割合コレクション(i).Y * 指定サイズ.Height
                    点コレクション.Add(仮点)
                Next
                Call 点コレクションから自分のサイズを設定()
        End Select
    End Sub
    Public Sub 点コレクションから自分のサイズを設定()
        ' The maximums start at 0, so with all points at negative coordinates the right and bottom
        ' edges are taken as 0.
        Dim 最大X As Integer = Nothing
        ' The minimums start at 100000, so an empty list leaves Left and Top at 100000 and both
        ' sizes at 100000.
        Dim 最小X As Integer = 100000
        Dim 最大Y As Integer = Nothing
        Dim 最小Y As Integer = 100000
        For Each 仮点 As Point In 点コレクション
            If 仮点.X > 最大X Then
                最大X = 仮点.X
            End If
            If 仮点.X < 最小X Then
                最小X = 仮点.X
            End If
            If 仮点.Y > 最大Y Then
                最大Y = 仮点.Y
            End If
            If 仮点.Y < 最小Y Then
                最小Y = 仮点.Y
            End If
        Next
        Top = 最小Y
        Left = 最小X
        Width = Math.Abs(最大X - 最小X)
        Height = Math.Abs(最大Y - 最小Y)
    End Sub
    ''' <summary>
    ''' The box runs from the smaller to the larger coordinate on each axis, so it does not depend
    ''' on which end is the start.
    ''' </summary>
    Public Sub 直線から自分のサイズを設定()
        If 起点.X < 終点.X Then
            Left = 起点.X
        Else
            Left = 終点.X
        End If
        If 起点.Y < 終点.Y Then
            Top = 起点.Y
        Else
            Top = 終点.Y
        End If
        Width = Math.Abs(起点.X - 終点.X)
        Height = Math.Abs(起点.Y - 終点.Y)
    End Sub
    Public Sub set線色表示する(引数 As Boolean)
        線色表示する = 引数
    End Sub
    Public Sub set背景色表示する(引数 As Boolean)
        背景表示する = 引数
    End Sub
    Public ReadOnly Property _線色表示する As Boolean
        Get
            Return 線色表示する
        End Get
    End Property
    Public ReadOnly Property _背景表示する As Boolean
        Get
            Return 背景表示する
        End Get
    End Property
    Public ReadOnly Property _文字情報 As テキスト情報クラス
        Get
            Return テキスト情報
        End Get
    End Property
    Public ReadOnly Property _起点型 As 端部の形状
        Get
            Return 起点型
        End Get
    End Property
    Public ReadOnly Property _終点型 As 端部の形状
        Get
            Return 終点型
        End Get
    End Property
    Public ReadOnly Property _線種 As Drawing2D.DashStyle
        Get
            Return 線種
        End Get
    End Property
    Public ReadOnly Property _矢印サイズ As Integer
        Get
            Return 矢印サイズ
        End Get
    End Property
    Public ReadOnly Property _線太さ As Integer
        Get
            Return 線太さ
        End Get
    End Property
    Public ReadOnly Property _背景色 As Color
        Get
            Return 背景色
        End Get
    End Property
    Public ReadOnly Property _線色 As Color
        Get
            Return 線色
        End Get
    End Property
    Public ReadOnly Property _形状 As 図形の種類
        Get
            Return 形状
        End Get
    End Property
    Public ReadOnly Property _起点 As Point
        Get
            Return 起点
        End Get
    End Property
    Public ReadOnly Property _終点 As Point
        Get
            Return 終点
        End Get
    End Property


    Public Sub set終点(仮終点型 As 端部の形状)
        終点型 = 仮終点型
    End Sub
    Public Sub set始点(仮起点型 As 端部の形状)
        起点型 = 仮起点型
    End Sub
    Public Sub set線種(仮線種 As Drawing2D.DashStyle)
        線種 = 仮線種
    End Sub
    Public Sub set背景色(色 As Color)
        背景色 = 色
    End Sub
    Public Sub set線色(色 As Color)
        線色 = 色
    End Sub
    Public Sub set線太さ(仮太さ As Integer)
        線太さ = 仮太さ
    End Sub
    Public Sub set矢印サイズ(仮太さ As Integer)
        矢印サイズ = 仮太さ
    End Sub
    ''' <summary>
    ''' Backing fields shared by the Left/X, Top/Y, Location and size properties.
    ''' </summary>
    Dim _X As Integer
    Dim _Y As Integer
    Dim _height As Integer
    Dim _width As Integer
    Public Property Left As Integer
        Get
            Return _X
        End Get
        Set(value As Integer)
            _X = value
        End Set
    End Property
    Public Property Top As Integer
        Get
            Return _Y
        End Get
        Set(value As Integer)
            _Y = value
        End Set
    End Property
    ''' <summary>
    ''' An alias of Left over the same field, used by 描画 for the rotation pivot.
    ''' </summary>
    Public Property X As Integer
        Get
            Return _X
        End Get
        Set(value As Integer)
            _X = value
        End Set
    End Property
    Public Property Y As Integer
        Get
            Return _Y
        End Get
        Set(value As Integer)
            _Y = value
        End Set
    End Property
    Public Property Height As Integer
        Get
            Return _height
        End Get
        Set(value As Integer)
            _height = value
        End Set
    End Property
    Public Property Width As Integer
        Get
            Return _width
        End Get
        Set(value As Integer)
            _width = value
        End Set
    End Property
    ''' <summary>
    ''' Builds and splits the point each time, so Location and Left/Top are always the same value.
    ''' </summary>
    Public Property Location As Point
        Get
            Dim r As New Point(_X, _Y)
            Return r
        End Get
        Set(value As Point)
            _X = value.X
            _Y = value.Y
        End Set
    End Property
    Public Property size As Size
        Get
            Dim r As New Size(_width, _height)
            Return r
        End Get
        Set(value As Size)
            _width = value.Width
            _height = value.Height
        End Set
    End Property
    ''' <summary>
    ''' Raw rotation in degrees. set初期設定 writes 0 here directly, avoiding the property's
    ''' normalising.
    ''' </summary>
    Dim _回転量 As Integer
    Public Property 回転量 As Integer
        Get
            Return _回転量
        End Get
        Set(value As Integer)
            ' Maps any angle into 1 to 360: -90 gives 270, 450 gives 90, and both 0 and 360 give
            ' 360.
            Dim 仮回転量 As Integer = value Mod 360
            Dim 新回転量 As Integer
            If 仮回転量 > 0 Then
                新回転量 = 仮回転量
            Else
                新回転量 = 360 + 仮回転量
            End If
            _回転量 = 新回転量
        End Set
    End Property
    ''' <summary>
    ''' Raw alpha 0-255 used by 描画's brush; the property below exposes it in steps of 25.
    ''' </summary>
    Dim _半透明 As Integer
    Public Property 半透明 As Integer
        Get
            ' Only exact multiples of 25 from 0 to 225 map back to steps 0-9; any other raw value,
            ' including 255, reads as 10.
            Select Case _半透明
                Case 0, 25, 50, 75, 100, 125, 150, 175, 200, 225
                    Return _半透明 / 25
                Case Else
                    Return 10
            End Select
        End Get
        Set(value As Integer)
            ' Steps 0-9 become alphas 0-225 (4 gives 100); any other value becomes 255, fully
            ' opaque.
            Select Case value
                Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9
                    _半透明 = value * 25
                Case Else
                    _半透明 = 255
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Shape kinds. Each branch in 描画, 入ってる, 形状to割合 and 割合to形状 groups these kinds in its own way.
    ''' </summary>
    Public Enum 図形の種類
        ノーマル
        四角
        円
        楕円
        多角形
        直線
        折線
        矢印
        文字
    End Enum
    ''' <summary>
    ''' End cap kinds for line ends, applied as pen caps in 描画.
    ''' </summary>
    Public Enum 端部の形状
        なし
        矢印
        円形
    End Enum

End Class
