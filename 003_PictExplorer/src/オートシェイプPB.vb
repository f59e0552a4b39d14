''' <summary>
''' A PictureBox that draws shapes into a shared shape collection and selects existing ones with the
''' mouse. In ノーマル mode a left press hit-tests the collection and attaches the move handle to the
''' shape it finds. In a drawing mode, a drag shows a dashed preview drawn straight onto the
''' control, and the release builds a 図形オブジェクト from the drag start and end and adds it to the
''' collection. 折線 and 多角形 instead gather one point per release and are finished by a double click.
''' Paint redraws the whole collection, and each finished shape returns the mode to ノーマル.
''' </summary>
Public Class オートシェイプPB
    Inherits System.Windows.Forms.PictureBox

#Region "コンストラクタ"
    Private 参照図形コレクション As 図形コレクションクラス
    Private 参照ハンドル As 図形移動ハンドル
    ''' <summary>
    ''' Current drawing mode, where ノーマル means select. Change it through setドローモード so that the
    ''' cursor and the point list are reset with it.
    ''' </summary>
    Public ドローモード As 図形オブジェクト.図形の種類
    ''' <summary>
    ''' Points clicked so far for a 折線 or 多角形. A new empty list is created each time one of those
    ''' modes is entered.
    ''' </summary>
    Private 仮点コレクション As List(Of Point)

    Private 最後に一回 As Boolean
    Private 選択中図形オブジェクト As 図形オブジェクト

    ''' <summary>
    ''' Drag start and drag end. A left press sets both. During a drag, ePos is updated only after
    ''' each preview frame, so every frame uses the previous move position.
    ''' </summary>
    Private sPos As MouseEventArgs
    Private ePos As MouseEventArgs

    Public Sub New()
        参照図形コレクション = New 図形コレクションクラス
        参照ハンドル = New 図形移動ハンドル
        ドローモード = 図形オブジェクト.図形の種類.ノーマル
        仮点コレクション = New List(Of Point)
        Me.InitializeComponent()

    End Sub

    Public Sub Set参照図形コレクション(ByRef 仮参照図形コレクション As 図形コレクションクラス)
        参照図形コレクション = 仮参照図形コレクション
    End Sub

    Public Sub Set参照ハンドル(ByRef 仮参照ハンドル As 図形移動ハンドル)
        参照ハンドル = 仮参照ハンドル


    End Sub

    ''' <summary>
    ''' Finishes a 折線 or 多角形. It builds the shape from the points gathered on earlier mouse-ups,
    ''' adds it, repaints and returns to ノーマル. Other drawing modes only drop back to ノーマル.
    ''' </summary>
    Private Sub オートシェイプPB_DoubleClick(sender As Object, e As EventArgs) Handles Me.DoubleClick
        If ドローモード = 図形オブジェクト.図形の種類.ノーマル Then Exit Sub


        Select Case ドローモード
            Case 図形オブジェクト.図形の種類.折線
                Dim 作った折れ線 As 図形オブジェクト = New 図形オブジェクト(図形オブジェクト.図形の種類.折線, Me.Size, 仮点コレクション)
                参照図形コレクション.Add(作った折れ線)
                Me.Refresh()
            Case 図形オブジェクト.図形の種類.多角形
                Dim 作った多角形 As 図形オブジェクト = New 図形オブジェクト(図形オブジェクト.図形の種類.多角形, Me.Size, 仮点コレクション)
                参照図形コレクション.Add(作った多角形)
                Me.Refresh()
        End Select
        setドローモード(図形オブジェクト.図形の種類.ノーマル)

    End Sub
#End Region

#Region "マウスダウンイベント処理"
    ''' <summary>
    ''' Always hides the handle first, so it reappears only when a left press in ノーマル mode hits a
    ''' shape. In that case the handle is bound to that shape and given focus.
    ''' </summary>
    Private Sub オートシェイプPB_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        参照ハンドル.Visible = False

        If e.Button = MouseButtons.Left Then
            sPos = e
            ePos = e
            If ドローモード = 図形オブジェクト.図形の種類.ノーマル Then
                If Not IsNothing(参照図形コレクション) Then
                    選択中図形オブジェクト = 参照図形コレクション.選択(e.Location, Me.Size)
                    If Not IsNothing(選択中図形オブジェクト) Then
                        参照ハンドル.set図形オブジェクト(選択中図形オブジェクト)
                        参照ハンドル.Visible = True
                        参照ハンドル.Focus()
                    End If
                End If
            End If
        End If


    End Sub
#End Region

#Region "マウスムーブイベント処理"
    ''' <summary>
    ''' Draws the rubber-band preview while the left button is held in a drawing mode.
    ''' </summary>
    Private Sub オートシェイプPB_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If ドローモード = 図形オブジェクト.図形の種類.ノーマル Then Exit Sub

        If e.Button = MouseButtons.Left Then
            ' Refresh erases the last preview frame by repainting the collection. It is skipped
            ' for 多角形, so that mode's in-progress lines from earlier releases stay on screen.
            If ドローモード <> 図形オブジェクト.図形の種類.多角形 Then
                Me.Refresh()
            End If

            ' Each outline is drawn solid white and then dashed black on top, so the dashes show
            ' on both light and dark backgrounds.
            Dim 作ったグラフィック As Graphics = Me.CreateGraphics
            Dim 作ったペンWhite As Pen = New Pen(Color.White, 1)
            Dim 作ったペンブラック As Pen = New Pen(Color.Black, 1)
            作ったペンブラック.DashStyle = Drawing2D.DashStyle.Dash

            Dim widht As Integer = ePos.X - sPos.X
            Dim hight As Integer = ePos.Y - sPos.Y

            ' For 円 and 楕円, sPos is the centre. A start of (100,100) with an end of (130,120)
            ' gives widht 30 and hight 20, which draws the box (70,80,60,40). Rectangles use
            ' Min/Abs so that a drag in any direction gives a positive size.
            Select Case ドローモード
                Case 図形オブジェクト.図形の種類.楕円
                    作ったグラフィック.DrawEllipse(作ったペンWhite, sPos.X - widht, sPos.Y - hight, widht * 2, hight * 2)
                    作ったグラフィック.DrawEllipse(作ったペンブラック, sPos.X - widht, sPos.Y - hight, widht * 2, hight * 2)
                Case 図形オブジェクト.図形の種類.円
                    作ったグラフィック.DrawEllipse(作ったペンWhite, sPos.X - widht, sPos.Y - hight, widht * 2, hight * 2)
                    作ったグラフィック.DrawEllipse(作ったペンブラック, sPos.X - widht, sPos.Y - hight, widht * 2, hight * 2)
                Case 図形オブジェクト.図形の種類.直線, 図形オブジェクト.図形の種類.矢印
                    作ったグラフィック.DrawLine(作ったペンWhite, sPos.X, sPos.Y, ePos.X, ePos.Y)
                    作ったグラフィック.DrawLine(作ったペンブラック, sPos.X, sPos.Y, ePos.X, ePos.Y)
                Case 図形オブジェクト.図形の種類.四角, 図形オブジェクト.図形の種類.文字
                    作ったグラフィック.DrawRectangle(作ったペンWhite, Math.Min(sPos.X, ePos.X), Math.Min(sPos.Y, ePos.Y), Math.Abs(widht), Math.Abs(hight))
                    作ったグラフィック.DrawRectangle(作ったペンブラック, Math.Min(sPos.X, ePos.X), Math.Min(sPos.Y, ePos.Y), Math.Abs(widht), Math.Abs(hight))
            End Select
            ePos = e
            作ったグラフィック.Dispose()
            作ったペンWhite.Dispose()
            作ったペンブラック.Dispose()
        End If
        Exit Sub
    End Sub
#End Region

#Region "キーダウンイベント処理"
    ''' <summary>
    ''' Places a 100×100 text box starting one third of the way across and down; on a 400×300
    ''' control that is (133,100). It adds the box to the collection, opens the text dialog modally,
    ''' then returns to ノーマル.
    ''' </summary>
    Sub 中央にテキストボックスセット()
        Dim testRect As Rectangle = New Rectangle(Me.Width * 1 / 3, Me.Height * 1 / 3, 100, 100)
        Dim 作った文字オブジェクト As 図形オブジェクト = New 図形オブジェクト(図形オブジェクト.図形の種類.文字, Me.Size, testRect)
        参照図形コレクション.Add(作った文字オブジェクト)
        Dim ダイアログ As 文字ダイアログ = New 文字ダイアログ(作った文字オブジェクト, 作った文字オブジェクト._文字情報, Me)
        ダイアログ.ShowDialog()
        Me.Refresh()
        setドローモード(図形オブジェクト.図形の種類.ノーマル)

    End Sub
#End Region

#Region "マウスアップイベント処理"
    ''' <summary>
    ''' Raised from mouse-up only in ノーマル mode, passing on the original sender.
    ''' </summary>
    Public Event オートシェイプPBマウスアップ(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)     'デリゲート宣言

    Private Sub オートシェイプPB_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        ePos = e

        If ドローモード = 図形オブジェクト.図形の種類.ノーマル Then
            RaiseEvent オートシェイプPBマウスアップ(sender, e)
            Exit Sub
        End If

        Select Case ドローモード

            ' Each release appends the point. After a repaint, all points so far are joined in
            ' blue, which needs at least two. Return keeps the mode so that more points can be
            ' added.
            Case 図形オブジェクト.図形の種類.折線, 図形オブジェクト.図形の種類.多角形
                Dim 作ったグラフィック As Graphics = Me.CreateGraphics
                Me.Refresh()
                Dim 作ったペン As Pen = New Pen(Color.Blue, 1)
                作ったペン.DashStyle = Drawing2D.DashStyle.Solid

                仮点コレクション.Add(e.Location)
                If 仮点コレクション.Count > 1 Then
                    作ったグラフィック.DrawLines(作ったペン, 仮点コレクション.ToArray)
                End If
                作ったペン.Dispose()
                作ったグラフィック.Dispose()
                Return
            Case Else

        End Select


        ' A non-left release, or a release with no prior press, cancels the drawing without adding
        ' a shape.
        If e.Button <> MouseButtons.Left OrElse IsNothing(sPos) Then
            setドローモード(図形オブジェクト.図形の種類.ノーマル)
            Exit Sub
        End If

        Dim widht As Integer = ePos.X - sPos.X
        Dim hight As Integer = ePos.Y - sPos.Y

        Dim 作ったオブジェクト As 図形オブジェクト

        Select Case ドローモード
            ' Circles use the same centre-based box as the preview, with background display turned
            ' off.
            Case 図形オブジェクト.図形の種類.円
                Dim testRect As Rectangle = New Rectangle(sPos.X - widht, sPos.Y - hight, widht * 2, hight * 2)
                作ったオブジェクト = New 図形オブジェクト(ドローモード, Me.Size, testRect)
                作ったオブジェクト.set背景色表示する(False)
            Case 図形オブジェクト.図形の種類.楕円
                Dim testRect As Rectangle = New Rectangle(sPos.X - widht, sPos.Y - hight, widht * 2, hight * 2)
                作ったオブジェクト = New 図形オブジェクト(ドローモード, Me.Size, testRect)
            ' Normalised box. A start of (50,80) with an end of (20,100) gives (20,80,30,20).
            Case 図形オブジェクト.図形の種類.四角, 図形オブジェクト.図形の種類.文字
                Dim testRect As Rectangle = New Rectangle(Math.Min(sPos.X, ePos.X), Math.Min(sPos.Y, ePos.Y), Math.Abs(widht), Math.Abs(hight))
                作ったオブジェクト = New 図形オブジェクト(ドローモード, Me.Size, testRect)
            Case 図形オブジェクト.図形の種類.直線, 図形オブジェクト.図形の種類.矢印
                Dim p1 As Point = New Point(sPos.X, sPos.Y)
                Dim p2 As Point = New Point(ePos.X, ePos.Y)
                作ったオブジェクト = New 図形オブジェクト(ドローモード, Me.Size, p1, p2)
            Case Else
                作ったオブジェクト = Nothing
        End Select

        参照図形コレクション.Add(作ったオブジェクト)
        Me.Refresh()
        ' The text dialog opens only after the shape is added, so its edits apply to the stored
        ' object.
        If ドローモード = 図形オブジェクト.図形の種類.文字 Then
            Dim ダイアログ As 文字ダイアログ = New 文字ダイアログ(作ったオブジェクト, 作ったオブジェクト._文字情報, Me)
            ダイアログ.ShowDialog()
        End If
        setドローモード(図形オブジェクト.図形の種類.ノーマル)

    End Sub

    ''' <summary>
    ''' All drawing is delegated to the collection over the full client area.
    ''' </summary>
    Private Sub 画面ペイント(sender As Object, e As PaintEventArgs) Handles Me.Paint
        If Not 参照図形コレクション Is Nothing Then
            参照図形コレクション.描画(e.Graphics, New Rectangle(New Point(0, 0), Me.Size), Me.Size)
        End If
    End Sub
#End Region

#Region "ドローモードセット関連"

    ''' <summary>
    ''' Entering any drawing mode is refused while the 設定ファイルを生成しない setting is on. A message is
    ''' shown and the mode stays unchanged. ノーマル is always allowed.
    ''' </summary>
    Public Sub setドローモード(仮ドローモード As 図形オブジェクト.図形の種類)
        Console.WriteLine("setドローモード")

        Select Case 仮ドローモード
            Case 図形オブジェクト.図形の種類.ノーマル
            Case Else
                If 設定.Default.設定ファイルを生成しない Then
                    共有.保存できないメッセージ()
                    Exit Sub
                End If
        End Select

        ドローモード = 仮ドローモード


        Select Case ドローモード
            Case 図形オブジェクト.図形の種類.ノーマル
                Me.Cursor = Cursors.Default
            Case 図形オブジェクト.図形の種類.四角,
                    図形オブジェクト.図形の種類.円,
                    図形オブジェクト.図形の種類.楕円,
                    図形オブジェクト.図形の種類.直線,
                    図形オブジェクト.図形の種類.矢印,
                    図形オブジェクト.図形の種類.文字
                Me.Cursor = Cursors.Cross
            Case 図形オブジェクト.図形の種類.多角形,
            図形オブジェクト.図形の種類.折線
                仮点コレクション = Nothing
                仮点コレクション = New List(Of Point)
                Me.Cursor = Cursors.NoMoveHoriz
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' The text argument is ignored; only the mode is applied.
    ''' </summary>
    Public Sub setドローモード(仮ドローモード As 図形オブジェクト.図形の種類, 仮文字 As String)
        setドローモード(仮ドローモード)
    End Sub


    ''' <summary>
    ''' Escape drops back to ノーマル. Points gathered for a 折線 or 多角形 are not turned into a shape.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                setドローモード(図形オブジェクト.図形の種類.ノーマル)
        End Select
    End Sub

#End Region

#Region "順序"

    ''' <summary>
    ''' The z-order methods forward to the collection. The caller must repaint to see the change.
    ''' </summary>
    Public Sub 前面に移動(仮図形 As 図形オブジェクト)
        参照図形コレクション.前面に移動(仮図形)
    End Sub
    Public Sub 背面に移動(仮図形 As 図形オブジェクト)
        参照図形コレクション.背面に移動(仮図形)
    End Sub
    Public Sub 最前面に移動(仮図形 As 図形オブジェクト)
        参照図形コレクション.最前面に移動(仮図形)
    End Sub
    Public Sub 最背面に移動(仮図形 As 図形オブジェクト)
        参照図形コレクション.最背面に移動(仮図形)
    End Sub

#End Region

    ''' <summary>
    ''' Lets the handle adjust itself to the control's new size.
    ''' </summary>
    Private Sub オートシェイプPB_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If Not IsNothing(参照ハンドル) Then
            参照ハンドル.親リサイズ()
        End If

    End Sub
End Class
