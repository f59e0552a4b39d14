''' <summary>
''' Shows an image enlarged or reduced around a clicked point, and lets the user pan it by dragging
''' the picture box. The constructor keeps the source image and calls 拡大縮小 with the starting rate.
''' Afterwards, a right-button release doubles the rate and a left click without a drag halves it,
''' and both re-run 拡大縮小 at the release point. MouseDown, MouseMove and MouseUp share drag state
''' through mouseDownPoint, TextBoxNewSize and ドラッグしてません. A double-click closes the form.
''' </summary>
Public Class 拡大写真表示フォーム

    Private 元のイメージ As Image
    Private 拡大率 As Decimal
    Private TextBoxNewSize As Size
    Private mouseDownPoint As Point
    Private ドラッグしてません As Boolean

    Public Sub New(仮元の画像 As Image, 元のサイズ As Size, クリックしたポイント As Point, 仮拡大率 As Decimal)
        ' この呼び出しは、 Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.SuspendLayout()
        元のイメージ = 仮元の画像

        Me.ResumeLayout()

        拡大率 = 仮拡大率


        拡大縮小(拡大率, 元のサイズ, クリックしたポイント)

        Dim caPath_user As String = IO.Path.Combine(標準.パス取得ユーザーアプリフォルダ(), "マウス開いた手.cur")
        Me.PIC1.Cursor = New Cursor(caPath_user)

    End Sub
    Private Sub PIC1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PIC1.DoubleClick, Me.DoubleClick

        Me.Close()
    End Sub

    Private Sub PIC1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PIC1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' Stores where inside PIC1 the press happened, so that MouseMove can subtract it from
            ' the cursor position and keep that same pixel under the cursor while panning.
            TextBoxNewSize = New Size(e.X, e.Y)
            mouseDownPoint = New Point(e.X, e.Y)
            ドラッグしてません = True
        End If
        Dim caPath_user As String = IO.Path.Combine(標準.パス取得ユーザーアプリフォルダ(), "マウス閉じた手.cur")
        Dim 前のカーソル As Cursor = Me.PIC1.Cursor
        Me.PIC1.Cursor = New Cursor(caPath_user)
        ' The new cursor replaces the old one first, so the old one is disposed only once it is no
        ' longer assigned to PIC1.
        If 前のカーソル IsNot Nothing Then 前のカーソル.Dispose()
    End Sub
    Private Sub PIC1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PIC1.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub PIC1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PIC1.MouseMove
        If e.Button = MouseButtons.Left Then
            ' Builds a drag-threshold box centred on the press point. Movement inside it still
            ' counts as a click, and leaving it clears ドラッグしてません so that MouseUp will not zoom
            ' out.
            Dim rect As Rectangle = New Rectangle(CInt(mouseDownPoint.X - SystemInformation.DragSize.Width / 2), CInt(mouseDownPoint.Y - SystemInformation.DragSize.Height / 2), SystemInformation.DragSize.Width, SystemInformation.DragSize.Height)

            If Not rect.Contains(e.X, e.Y) Then
                PIC1.Location = Me.PointToClient(Cursor.Position) - TextBoxNewSize

                ドラッグしてません = False
            End If
        End If
    End Sub

    Private Sub PIC1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PIC1.MouseUp
        Dim caPath_user As String = IO.Path.Combine(標準.パス取得ユーザーアプリフォルダ(), "マウス開いた手.cur")
        Dim 前のカーソル As Cursor = Me.PIC1.Cursor
        Me.PIC1.Cursor = New Cursor(caPath_user)
        If 前のカーソル IsNot Nothing Then 前のカーソル.Dispose()

        ' ドラッグしてません is set only by a left press, so the zoom-out branch follows only a left click
        ' that did not move past the threshold.
        If e.Button = MouseButtons.Right Then
            拡大率 = 拡大率 * 2
            拡大縮小(拡大率, PIC1.Size, New Point(e.X, e.Y))

        ElseIf ドラッグしてません Then
            拡大率 = CDec(拡大率 * 0.5)

            拡大縮小(拡大率, PIC1.Size, New Point(e.X, e.Y))
        End If

    End Sub

    Public Sub はみ出ないように処理()

    End Sub

    Public Sub 拡大縮小(率 As Decimal, 元サイズ As Size, クリックポイント As Point)
        ' The rate is capped at 10, and the capped value is written back to 拡大率 below.
        If 率 > 10 Then
            率 = 10
        End If

        ' These ratios give the click's relative position in the old display size. For example, a
        ' click at (200,100) on 400x200 gives 0.5 and 0.5.
        Dim 幅比 As Decimal = CDec(クリックポイント.X / 元サイズ.Width)
        Dim 高さ比 As Decimal = CDec(クリックポイント.Y / 元サイズ.Height)

        Dim 画像幅 As Integer = Convert.ToInt32(CDec(元のイメージ.Width) * 率)
        Dim 画像高さ As Integer = Convert.ToInt32(CDec(元のイメージ.Height) * 率)
        拡大率 = 率
        ' Keeps the pixel count at or below 48,000,000 by shrinking the rate by 0.8 on each pass.
        ' For example, an 8000x6000 image at rate 2 steps down to 0.8192, which drops it into the
        ' reduced-copy branch.
        Do While CLng(画像幅) * 画像高さ > 48000000
            率 = CDec(率 * 0.8)

            拡大率 = 率
            画像幅 = Convert.ToInt32(CDec(元のイメージ.Width) * 率)
            画像高さ = Convert.ToInt32(CDec(元のイメージ.Height) * 率)
        Loop

        Dim Lb_スクリーンサイズ_ As Rectangle = Screen.PrimaryScreen.WorkingArea


        ' At a rate of 1 or more, the original image is stretched in place. Below 1, a downscaled
        ' copy is shown at its own size. Either way, the previous image is disposed only if it is
        ' not the original.
        If 率 >= 1 Then
            PIC1.AutoSize = False
            PIC1.SizeMode = PictureBoxSizeMode.StretchImage
            Dim 前の画像 As Image = PIC1.Image
            PIC1.Image = 元のイメージ
            If 前の画像 IsNot Nothing AndAlso 前の画像 IsNot 元のイメージ Then 前の画像.Dispose()
            PIC1.Size = New Size(画像幅, 画像高さ)

            ' This places the clicked relative point at the work-area centre. For example, with a
            ' width of 1920, PIC1 at 800 and a ratio of 0.5, the result is 960 minus 400, which
            ' gives 560.
            PIC1.Left = CInt(Lb_スクリーンサイズ_.Width / 2 - CDec(CDec(PIC1.Width) * 幅比))
            PIC1.Top = CInt(Lb_スクリーンサイズ_.Height / 2 - CDec(CDec(PIC1.Height) * 高さ比))
        ElseIf 率 < 1 Then
            PIC1.AutoSize = True
            PIC1.SizeMode = PictureBoxSizeMode.AutoSize
            Dim 前の画像 As Image = PIC1.Image
            PIC1.Image = 画像処理関係.高画質縮小画像取得_fromイメージ(元のイメージ, 画像幅, 画像高さ)
            If 前の画像 IsNot Nothing AndAlso 前の画像 IsNot 元のイメージ Then 前の画像.Dispose()

            PIC1.Left = CInt(Lb_スクリーンサイズ_.Width / 2 - CDec(CDec(PIC1.Image.Width) * 幅比))
            PIC1.Top = CInt(Lb_スクリーンサイズ_.Height / 2 - CDec(CDec(PIC1.Image.Height) * 高さ比))
        End If


    End Sub


    Private Sub OK_Button_Click(sender As Object, e As EventArgs)
        Me.Close()
        Dispose()
    End Sub
End Class
