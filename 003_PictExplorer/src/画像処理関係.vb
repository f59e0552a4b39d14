''' <summary>
''' Resizes images, reads the bitmap stored under image property id 20507, and adjusts contrast or
''' brightness with GDI+. The resize functions either take a Bitmap already in memory or open the
''' file at a path, and then draw onto a new Bitmap with Graphics.DrawImage; on an exception they
''' return a copy of the 読込エラー resource image instead. The thumbnail functions look up property id
''' 20507 and convert its bytes to a Bitmap; when that fails they fall back to サムネイル取得中速, which uses
''' GetThumbnailImage, or they return Nothing. The two adjustment functions lock the bitmap as
''' 24-bit RGB, copy the pixels into a byte array, edit them, then copy them back and unlock, and
''' they change the caller's bitmap in place.
''' </summary>
Module 画像処理関係

    Function 高画質拡大画像取得_fromイメージ_倍率指定(ByVal イメージ As Bitmap, ByVal 比率いち As Single) As Bitmap
        Try
            ' The Single product is rounded to Integer on assignment, so an 800x600 image at 1.5
            ' becomes 1200x900.
            Dim w As Integer = イメージ.Width * 比率いち
            Dim h As Integer = イメージ.Height * 比率いち

            Dim rctImage As RectangleF = New RectangleF(0, 0, w, h)
            Dim bmpResize As Bitmap = New Bitmap(CInt(rctImage.Width), CInt(rctImage.Height))
            Dim g As Graphics = Graphics.FromImage(bmpResize)
            g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(イメージ, rctImage)
            g.Dispose()
            Return bmpResize
        Catch ex As Exception
            ' Unlike the fixed-size variants, this fallback keeps the error image at its own size,
            ' because the target size may not have been computed.
            Return New Bitmap(My.Resources.読込エラー)
        End Try
    End Function

    ''' <summary>
    ''' Draws the whole source stretched to exactly 幅 x 高, so the aspect ratio is not preserved; on
    ''' failure it returns the error image scaled to the same size.
    ''' </summary>
    Function 高画質拡大画像取得_fromイメージ(ByVal イメージ As Bitmap, ByVal 幅 As Integer, ByVal 高 As Integer) As Bitmap
        Try

            Dim rctImage As RectangleF = New RectangleF(0, 0, 幅, 高)
            Dim bmpResize As Bitmap = New Bitmap(CInt(rctImage.Width), CInt(rctImage.Height))
            Dim g As Graphics = Graphics.FromImage(bmpResize)
            g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(イメージ, rctImage)
            g.Dispose()
            Return bmpResize
        Catch ex As Exception
            Return New Bitmap(My.Resources.読込エラー, 幅, 高)
        End Try
    End Function
    ''' <summary>
    ''' Same as the high-quality version except that the Graphics keeps its default interpolation
    ''' mode, which trades quality for speed.
    ''' </summary>
    Function 単純拡大画像取得_fromイメージ(ByVal イメージ As Bitmap, ByVal 幅 As Integer, ByVal 高 As Integer) As Bitmap
        Try
            Dim rctImage As RectangleF = New RectangleF(0, 0, 幅, 高)
            Dim bmpResize As Bitmap = New Bitmap(CInt(rctImage.Width), CInt(rctImage.Height))
            Dim g As Graphics = Graphics.FromImage(bmpResize)
            g.DrawImage(イメージ, rctImage)
            g.Dispose()
            Return bmpResize
        Catch ex As Exception
            Return New Bitmap(My.Resources.読込エラー, 幅, 高)
        End Try
    End Function
    Function 高画質縮小画像取得_fromイメージ(ByVal イメージ As Bitmap, ByVal 幅 As Integer, ByVal 高 As Integer) As Bitmap
        Try
            Dim rctImage As RectangleF = New RectangleF(0, 0, 幅, 高)
            Dim bmpResize As Bitmap = New Bitmap(CInt(rctImage.Width), CInt(rctImage.Height))
            Dim g As Graphics = Graphics.FromImage(bmpResize)
            g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(イメージ, rctImage)
            g.Dispose()
            Return bmpResize
        Catch ex As Exception
            Return New Bitmap(My.Resources.読込エラー, 幅, 高)
        End Try
    End Function

    Function リサイズ_サイズ指定(ByVal フルパス As String, ByVal 長辺 As Integer) As Bitmap
        Dim w As Integer
        Dim h As Integer
        Try
            ' Both the stream and the decoded image are disposed when the Using block exits,
            ' including on the Return inside it, so the result must be a separate Bitmap. The two
            ' False arguments turn off embedded color management and full image-data validation.
            Using fs As System.IO.FileStream = System.IO.File.OpenRead(フルパス), bmp As Image = Image.FromStream(fs, False, False)

                ' Scales the longer side to 長辺 and keeps the aspect ratio. For a 600x800 portrait
                ' with 長辺 400, h is 400 and w is 600*400/800 = 300. A square image takes the Else
                ' branch.
                If (bmp.Width < bmp.Height) Then
                    h = 長辺
                    w = bmp.Width * h / bmp.Height
                Else
                    w = 長辺
                    h = bmp.Height * w / bmp.Width
                End If
                Dim rctImage As RectangleF = New RectangleF(0, 0, w, h)
                Dim bmpResize As Bitmap = New Bitmap(CInt(rctImage.Width), CInt(rctImage.Height))
                Dim g As Graphics = Graphics.FromImage(bmpResize)
                g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
                g.DrawImage(bmp, rctImage)
                g.Dispose()
                Return bmpResize
            End Using
        Catch ex As Exception
            ' w and h are still zero if opening or decoding failed before the size was computed,
            ' so the error image is returned at its native size; otherwise it is stretched to the
            ' planned size.
            If w = 0 Or h = 0 Then
                Return New Bitmap(My.Resources.読込エラー)
            End If
            Return New Bitmap(My.Resources.読込エラー, w, h)
        End Try
    End Function

    Function リサイズ_割合指定(ByVal フルパス As String, ByVal パーセント As Integer) As Bitmap
        Dim w As Integer
        Dim h As Integer
        Try
            Using fs As System.IO.FileStream = System.IO.File.OpenRead(フルパス), bmp As Image = Image.FromStream(fs, False, False)

                ' The division produces a Double that is rounded back to Integer. For example,
                ' 1024x768 at 50 percent gives 512x384.
                w = bmp.Width * パーセント / 100
                h = bmp.Height * パーセント / 100
                Dim rctImage As RectangleF = New RectangleF(0, 0, w, h)
                Dim bmpResize As Bitmap = New Bitmap(CInt(rctImage.Width), CInt(rctImage.Height))
                Dim g As Graphics = Graphics.FromImage(bmpResize)
                g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
                g.DrawImage(bmp, rctImage)
                g.Dispose()
                Return bmpResize
            End Using
        Catch ex As Exception
            If w = 0 Or h = 0 Then
                Return New Bitmap(My.Resources.読込エラー)
            End If
            Return New Bitmap(My.Resources.読込エラー, w, h)
        End Try
    End Function

    ''' <summary>
    ''' Fits the image inside a 幅 x 高 box and preserves its aspect ratio; the result may be smaller
    ''' than the box on one axis.
    ''' </summary>
    Function 高画質縮小画像取得(ByVal フルパス As String, ByVal 幅 As Integer, ByVal 高 As Integer) As Bitmap
        Try
            Using fs As System.IO.FileStream = System.IO.File.OpenRead(フルパス), bmp As Image = Image.FromStream(fs, False, False)
                Dim b元高さ As Integer = bmp.Height()    '幅高さを取得する
                Dim b元幅 As Integer = bmp.Width()

                Dim b新高 As Integer
                Dim b新幅 As Integer

                Dim bmp画像比率 As Single = CSng(b元高さ / b元幅)
                Dim bmp指示比率 As Single = CSng(高 / 幅)

                ' A larger height/width ratio than the box means the image is relatively taller,
                ' so height is the limiting side. For a 1000x500 source and a 400x300 box, 0.5 is
                ' not greater than 0.75, so the width becomes 400 and the height 400*500/1000 =
                ' 200.
                If bmp画像比率 > bmp指示比率 Then
                    b新高 = 高
                    b新幅 = 高 * b元幅 / b元高さ
                Else
                    b新幅 = 幅
                    b新高 = 幅 * b元高さ / b元幅
                End If

                Dim rctImage As RectangleF = New RectangleF(0, 0, b新幅, b新高)
                Dim bmpResize As Bitmap = New Bitmap(CInt(rctImage.Width), CInt(rctImage.Height))

                Dim grp As Graphics = Graphics.FromImage(bmpResize)
                grp.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
                grp.DrawImage(bmp, rctImage)
                grp.Dispose()
                Return bmpResize
            End Using
        Catch ex As Exception
            ' On failure the error image fills the full box rather than the fitted size, since the
            ' fitted size may not be known.
            Return New Bitmap(My.Resources.読込エラー, 幅, 高)
        End Try
    End Function

    ''' <summary>
    ''' Always aims for a 400x300 result on the fallback paths. It falls back to サムネイル取得中速 when the
    ''' property is absent, its value is Nothing, or any step throws, and that fallback can itself
    ''' return Nothing.
    ''' </summary>
    Function サムネイル単純表示2021(フルパス As String) As Bitmap

        Try
            Dim cmv As New ImageConverter

            Using fs As System.IO.FileStream = System.IO.File.OpenRead(フルパス), bmp As Image = Image.FromStream(fs, False, False)

                Dim objX() As Integer = bmp.PropertyIdList()
                ' Array.IndexOf gives the position of id 20507 in PropertyIdList, and that same
                ' index is used to pick the entry from PropertyItems.
                Dim Num As Integer = Array.IndexOf(objX, 20507)

                If Num = -1 Then
                    Return サムネイル取得中速(フルパス, 400, 300)
                End If
                Dim myPropertyItem As System.Drawing.Imaging.PropertyItem = bmp.PropertyItems(Num)
                Dim imageBuffer() As Byte = myPropertyItem.Value
                If IsNothing(imageBuffer) Then
                    Return サムネイル取得中速(フルパス, 400, 300)
                Else

                    ' ImageConverter.ConvertFrom decodes the raw property bytes into an image.
                    Dim bmp1 As Bitmap = cmv.ConvertFrom(imageBuffer)    'いったんbmp1に入れる

                    Return bmp1
                End If


            End Using

        Catch ex As Exception
            Return サムネイル取得中速(フルパス, 400, 300)
        End Try
    End Function
    ''' <summary>
    ''' Unlike サムネイル単純表示2021, it uses the caller's size for the fallback and returns Nothing on any
    ''' exception instead of falling back again.
    ''' </summary>
    Function サムネイル取得高中速複合(フルパス As String, 幅 As Integer, 高 As Integer) As Bitmap

        Try
            Dim cmv As New ImageConverter


            Using fs As System.IO.FileStream = System.IO.File.OpenRead(フルパス), bmp As Image = Image.FromStream(fs, False, False)

                Dim objX() As Integer = bmp.PropertyIdList()
                Dim Num As Integer = Array.IndexOf(objX, 20507)
                If Num = -1 Then
                    Return サムネイル取得中速(フルパス, 幅, 高)        'exif無い場合よくなかったかしら
                End If

                Dim myPropertyItem As System.Drawing.Imaging.PropertyItem = bmp.PropertyItems(Num)
                Dim imageBuffer() As Byte = myPropertyItem.Value

                Dim bmp1 As Bitmap = cmv.ConvertFrom(imageBuffer)
                ' Rescales only when both dimensions are positive; otherwise the stored bitmap is
                ' returned at its own size. The intermediate bitmap is disposed once the copy has
                ' been made.
                If 高 > 0 And 幅 > 0 Then
                    Dim bmp元 As Bitmap = bmp1
                    bmp1 = New Bitmap(bmp元, 幅, 高)
                    bmp元.Dispose()
                End If
                Return bmp1

            End Using


        Catch ex As Exception

            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Never falls back to decoding the full image: when id 20507 is absent or anything fails, it
    ''' returns Nothing. With the default zero size, the stored bitmap is returned unscaled.
    ''' </summary>
    Function サムネイル取得高速(フルパス As String, Optional 幅 As Integer = 0, Optional 高 As Integer = 0) As Bitmap


        Try
            Dim cmv As New ImageConverter


            Using fs As System.IO.FileStream = System.IO.File.OpenRead(フルパス), bmp As Image = Image.FromStream(fs, False, False)

                Dim objX() As Integer = bmp.PropertyIdList()
                Dim Num As Integer = Array.IndexOf(objX, 20507)
                If Num = -1 Then
                    Return Nothing
                End If

                Dim myPropertyItem As System.Drawing.Imaging.PropertyItem = bmp.PropertyItems(Num)
                Dim imageBuffer() As Byte = myPropertyItem.Value

                Dim bmp1 As Bitmap = cmv.ConvertFrom(imageBuffer)
                If 高 > 0 And 幅 > 0 Then
                    Dim bmp元 As Bitmap = bmp1
                    bmp1 = New Bitmap(bmp元, 幅, 高)
                    bmp元.Dispose()
                End If
                Return bmp1

            End Using


        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Passed as the abort callback that GetThumbnailImage requires; returning False never asks it
    ''' to stop.
    ''' </summary>
    Function dummy() As Boolean
        Return False
    End Function
    Function サムネイル取得中速(フルパス As String, 幅 As Integer, 高 As Integer) As Bitmap
        Try

            Using fs As System.IO.FileStream = System.IO.File.OpenRead(フルパス), bmp As Image = Image.FromStream(fs, False, False)

                ' GetThumbnailImage produces exactly 幅 x 高, so callers get the image stretched to
                ' that size.
                Dim bmp1 As Bitmap = bmp.GetThumbnailImage(幅, 高, AddressOf dummy, System.IntPtr.Zero)

                Return bmp1

            End Using


        Catch ex As Exception
            Return Nothing
        End Try


    End Function
    ''' <summary>
    ''' Returns False and leaves the bitmap untouched when 指定値 is outside -100 to 100. The factor a
    ''' is ((100+指定値)/100) squared, so 50 gives 2.25 and -100 gives 0, which turns every channel
    ''' into 127.5, stored as 128.
    ''' </summary>
    Function コントラスト補正(ByVal bmp画像 As Bitmap, ByVal 指定値 As Integer) As Boolean
        If (指定値 < -100) Or (100 < 指定値) Then
            Return False
        End If
        Dim x As Integer
        Dim y As Integer
        Dim val As Double = 0
        Dim a As Double = (100 + 指定値) / 100
        a *= a
        'bmp画像はロックされています
        Dim rect As New Rectangle(0, 0, bmp画像.Width, bmp画像.Height)
        ' The bits are locked as 24bpp RGB, so each pixel is three bytes in blue, green, red
        ' order, and each row is padded out to Stride bytes.
        Dim bmpdata As System.Drawing.Imaging.BitmapData = bmp画像.LockBits(rect, Imaging.ImageLockMode.ReadWrite, Imaging.PixelFormat.Format24bppRgb)
        Dim stride As Integer = bmpdata.Stride
        Dim scan0 As IntPtr = bmpdata.Scan0
        Dim p(stride * bmp画像.Height - 1) As Byte
        System.Runtime.InteropServices.Marshal.Copy(scan0, p, 0, stride * bmp画像.Height)
        ' nOff is the padding at the end of each row, skipped after every row. A width of 5 gives
        ' 15 data bytes, a stride of 16, and an nOff of 1.
        Dim nOff As Integer = stride - bmp画像.Width * 3
        Dim nWidth As Integer = bmp画像.Width
        Dim nHeight As Integer = bmp画像.Height
        Dim pp As Integer = 0
        Dim 黒 As Integer = 0
        For y = 0 To nHeight - 1
            For x = 0 To nWidth - 1
                黒 = p(pp)
                黒 = p(pp + 1)
                黒 = p(pp + 2)
                ' Each channel is stretched around the midpoint 0.5 and clamped to 0 to 255. With
                ' a = 2.25, a value of 100 becomes 65.625, stored as 66, and 200 becomes 290.6,
                ' clamped to 255. Index pp+2 is red, pp+1 green, pp blue.
                val = p(pp + 2) / 255.0
                val -= 0.5
                val *= a
                val += 0.5
                val *= 255
                If val < 0 Then val = 0
                If val > 255 Then val = 255
                p(pp + 2) = CByte(val)

                val = p(pp + 1) / 255.0
                val -= 0.5
                val *= a
                val += 0.5
                val *= 255
                If val < 0 Then val = 0
                If val > 255 Then val = 255
                p(pp + 1) = CByte(val)

                val = p(pp) / 255.0
                val -= 0.5
                val *= a
                val += 0.5
                val *= 255
                If val < 0 Then val = 0
                If val > 255 Then val = 255
                p(pp) = CByte(val)
                pp += 3
            Next x
            pp += nOff
        Next y
        ' The edited array must be copied back before UnlockBits, or the changes never reach the
        ' bitmap.
        System.Runtime.InteropServices.Marshal.Copy(p, 0, scan0, stride * bmp画像.Height)
        bmp画像.UnlockBits(bmpdata)
        Return True
    End Function

    ''' <summary>
    ''' Adds 指定値 to every color byte and clamps the result to 0 to 255, so 250 plus 10 stays at 255.
    ''' No range check is made on 指定値, and it always returns True.
    ''' </summary>
    Function 明るさ補正(ByVal BMP画像 As Bitmap, ByVal 指定値 As Integer) As Boolean

        Dim x As Integer
        Dim y As Integer
        '画像全体の矩形範囲を取得する。
        Dim Rct As New Rectangle(0, 0, BMP画像.Width, BMP画像.Height)
        'BITMAPDATAオブジェクトを作成、24bit(RGB形式)を指定
        Dim bmpDate As System.Drawing.Imaging.BitmapData = BMP画像.LockBits(Rct, Imaging.ImageLockMode.ReadWrite, Imaging.PixelFormat.Format24bppRgb)
        'ろんりデータ幅(4バイト単位のためわかりづらい桁数になる)を取得する
        Dim stride As Integer = bmpDate.Stride
        'ろんりデータ先頭のスキャン行を取得する
        Dim Scan0 As IntPtr = bmpDate.Scan0
        'イメージデータ全体の大きさ分の配列を生成する
        Dim p(stride * BMP画像.Height - 1) As Byte
        '先頭アドレスを起点にコピーする
        System.Runtime.InteropServices.Marshal.Copy(Scan0, p, 0, stride * BMP画像.Height)
        Dim nOff As Integer = stride - BMP画像.Width * 3
        Dim nWidth As Integer = BMP画像.Width
        Dim nHeight As Integer = BMP画像.Height
        Dim pp As Integer = 0
        Dim 白 As Integer = 0
        Dim nPixel As Integer = BMP画像.Width * 3
        For y = 0 To nHeight - 1
            ' The loop runs over Width*3 bytes per row because it treats each color byte alike and
            ' does not work pixel by pixel.
            For x = 0 To nPixel - 1
                白 = p(pp) + 指定値
                If (白) < 0 Then 白 = 0
                If (白) > 255 Then 白 = 255
                p(pp) = CByte(白)
                pp += 1
            Next x
            pp += nOff
        Next y

        System.Runtime.InteropServices.Marshal.Copy(p, 0, Scan0, stride * BMP画像.Height)
        BMP画像.UnlockBits(bmpDate)

        Return True

    End Function


End Module
