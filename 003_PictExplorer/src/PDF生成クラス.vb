Imports System.Drawing.Imaging

''' <summary>
''' Builds a PDF with iTextSharp that places photos in up to three horizontal rows per page, each
''' row holding the photo on the left and a column on the right with a title box above a comment
''' box, all outlined in gray.
''' </summary>
Public Class PDF生成クラス


	''' <summary>
	''' Writes straight to the file through the PdfWriter bound to a FileStream in Create mode, so
	''' an existing file at the path is replaced. Nothing is committed until doc.Close at the end.
	''' </summary>
	Private Sub 全体出力(引数写真帳要素 As String, 引数PDFファイル保存先 As String)

		Dim doc As New iTextSharp.text.Document()

		Dim fileName As String = 引数PDFファイル保存先
		Dim writer As iTextSharp.text.pdf.PdfWriter = iTextSharp.text.pdf.PdfWriter.GetInstance(doc, New System.IO.FileStream(fileName, System.IO.FileMode.Create))
		doc.Open()
		' The layout reads doc.PageSize when it is built, so any page size change has to be made
		' on doc before this line.
		Dim PDF出力設定 As New PDF出力設定クラス(doc)

		Dim ページの総数 As Integer = 3
		' k runs 0 to 2, so (k Mod 3)+1 gives slot numbers 1, 2, 3 on one page. A larger total
		' would start a new page at k = 3, 6 and so on and reuse slots 1 to 3.
		For k As Integer = 0 To ページの総数 - 1

			If k Mod 3 = 0 Then
				doc.NewPage()
			End If
			写真一枚描画(doc, (k Mod 3) + 1, "画像.jpg", PDF出力設定, writer)
		Next

		doc.Close()
		MessageBox.Show("完了", "iTextSharp")
	End Sub

	''' <summary>
	''' 枚目 picks the row: 1 is the top, 2 the middle, 3 the bottom. Frames are drawn first, then the
	''' resized photo, then the text on the writer's direct content.
	''' </summary>
	Private Sub 写真一枚描画(doc As iTextSharp.text.Document, 枚目 As Integer, フルパス As String, 引数PDF出力設定 As PDF出力設定クラス, writer As iTextSharp.text.pdf.PdfWriter)

		枠線描画(枚目, doc, 引数PDF出力設定.位置)
		Dim 仮保存ファイル名 As String = "仮保存画像.jpg"
		Dim 位置 As 位置クラス = 引数PDF出力設定.位置
		Dim 画質 As Int32 = 引数PDF出力設定.画質
		Dim 長辺 As Int32 = 引数PDF出力設定.長辺

		画質 = 75
		長辺 = 2000
		品質とサイズを指定してJPG保存(フルパス, 仮保存ファイル名, 長辺, 画質)

		Dim img As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(仮保存ファイル名)
		' Fits the temporary image into the photo frame without distorting it. Example: a
		' 2000×1500 image in a 300×200 frame gives 200/300 = 0.667 < 1500/2000 = 0.75. That makes
		' it height-limited: 266×200, centred with X offset 17.
		Dim 仮四角形 As RectangleF = レクト_範囲_画像(位置.写真枠(枚目), New Size(img.Width, img.Height))
		' Separate X and Y percentages map the pixel size exactly onto the fitted rectangle, e.g.
		' 266*100/2000 = 13.3%.
		img.ScalePercent(仮四角形.Width * 100 / img.Width, 仮四角形.Height * 100 / img.Height)

		' PDF coordinates start at the bottom-left, and 位置クラス measures Y up from the bottom
		' margin. The RectangleF's Y/Top is therefore the lower edge on the page.
		img.SetAbsolutePosition(仮四角形.X, 仮四角形.Y)
		doc.Add(img)

		Dim タイトル As String = "たいとる文字" & vbCrLf & "たくさん" & vbCrLf & "たくさん"
		Dim コメント As String = "こめんと文字" & vbCrLf & "たくさん" & vbCrLf & "たくさん" & vbCrLf & "たくさん" & vbCrLf & "たくさん" & vbCrLf & "たくさん" & vbCrLf & "たくさん" & vbCrLf & "たくさん" & vbCrLf & "たくさん" & vbCrLf & "たくさん" & vbCrLf & "たくさん" & vbCrLf & "たくさん" & vbCrLf & "たくさん" & vbCrLf & "たくさん" & vbCrLf & "たくさん" & vbCrLf & "たくさん" & vbCrLf & "たくさん"
		' Registers the system font folders so GetFont can find the font by name. This runs again
		' for every photo.
		iTextSharp.text.FontFactory.RegisterDirectories()

		Dim 文字のサイズ As Single = 12
		Dim フォント名 As String = "MS-PGothic"
		' IDENTITY_H is the Unicode encoding that lets Japanese text render. The False argument
		' leaves the font unembedded.
		Dim fnt As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont(フォント名, iTextSharp.text.pdf.BaseFont.IDENTITY_H, False, 文字のサイズ, iTextSharp.text.Font.NORMAL)
		Dim cb As iTextSharp.text.pdf.PdfContentByte = writer.DirectContent

		' Passed as the ColumnText alignment; 1 is iText's ALIGN_CENTER value.
		Dim col As Integer = 1
		Dim 存在する要素数 As Integer = 0

		' Odd slots (1 and 3) shrink the text until it fits. The even slot (2) draws at the fixed
		' 12 pt size, and any text that does not fit the box is left out.
		Select Case 枚目 Mod 2

			Case 0
				文字枠内に描画(位置.タイトル枠(枚目), タイトル, cb, col, fnt)
				文字枠内に描画(位置.文字枠(枚目), コメント, cb, col, fnt)
			Case 1
				文字枠内に縮小して描画(位置.タイトル枠(枚目), タイトル, cb, col, fnt)
				文字枠内に縮小して描画(位置.文字枠(枚目), コメント, cb, col, fnt)

		End Select
	End Sub

	''' <summary>
	''' Returns the largest rectangle with the size's aspect ratio that fits inside the range,
	''' centred on both axes. All inputs are rounded to whole units first, so the result is on an
	''' integer grid.
	''' </summary>
	Public Function レクト_範囲_画像(指定範囲 As RectangleF, 指定サイズ As Size) As RectangleF
		Dim 幅 As Int32 = 指定サイズ.Width
		Dim 高 As Int32 = 指定サイズ.Height
		Dim left As Int32 = 指定範囲.Left
		Dim top As Int32 = 指定範囲.Top
		Dim width As Int32 = 指定範囲.Width
		Dim height As Int32 = 指定範囲.Height

		Dim レクト As RectangleF = New RectangleF

		' If the range is flatter than the image, height limits the fit; otherwise width does. The
		' same centring then applies on both branches.
		If height / width < 高 / 幅 Then
			レクト.Width = CInt(height * 幅 / 高)
			レクト.Height = height
			レクト.Y = top + (height - レクト.Height) / 2
			レクト.X = left + (width - レクト.Width) / 2
		Else
			レクト.Width = width
			レクト.Height = CInt(width * 高 / 幅)
			レクト.Y = top + (height - レクト.Height) / 2
			レクト.X = left + (width - レクト.Width) / 2
		End If

		Return レクト
	End Function

	''' <summary>
	''' Carries the layout object and output options for one PDF. Its margin fields are separate
	''' from the margins that 位置クラス sets for itself.
	''' </summary>
	Private Class PDF出力設定クラス
		Public 余白上 As Int32
		Public 余白下 As Int32
		Public 余白左 As Int32
		Public 余白右 As Int32
		Public 用紙サイズ As Size
		Public 画質 As Int32 = 70
		Public 長辺 As Int32 = 2000
		Public 位置 As 位置クラス
		Public 文字の縮小タイトル As Boolean
		Public 文字の縮小コメント As Boolean
		Public フォントは明朝 As Boolean
		Public iフォント As iTextSharp.text.Font
		Public Sub New(doc As iTextSharp.text.Document)
			位置 = New 位置クラス(doc)


			余白上 = 36
			余白下 = 36
			余白左 = 72
			余白右 = 36
			用紙サイズ = New Size(297, 210)
		End Sub
		Sub セット余白(上 As Int32, 下 As Int32, 左 As Int32, 右 As Int32)
			余白上 = 上
			余白下 = 下
			余白左 = 左
			余白右 = 右
		End Sub
	End Class

	''' <summary>
	''' Converts a layout given in millimetre-like units into PDF points. Each axis has its own
	''' scale, chosen so the whole layout stretches to fill the printable area.
	''' </summary>
	Private Class 位置クラス
		Private 余白上ポイント As Int32
		Private 余白下ポイント As Int32
		Private 余白左ポイント As Int32
		Private 余白右ポイント As Int32
		Private 用紙幅ポイント As Int32
		Private 用紙高ポイント As Int32
		Private 写真同士のスキマ As Int32 = 5 'ミリ
		Private 写真の縦サイズ As Int32 = 90 'ミリ
		Private 写真の横サイズ As Int32 = 120 'ミリ
		Private 写真と文字枠のスキマ As Int32 = 5 'ミリ
		Private 文字枠の横サイズ As Int32 = 55
		Private 豆図枠の縦サイズ As Int32 = 40 'ミリ
		Private 文字枠の縦サイズ As Int32 = 75 'ミリ
		Private タイトル枠の縦サイズ As Int32 = 15 'ミリ
		''' <summary>
		''' Height and width are passed in the 高, 幅 order of the parameters. With iText's default A4
		''' page of 595×842 points, the Single sizes convert exactly to integers.
		''' </summary>
		Sub New(doc As iTextSharp.text.Document)
			用紙サイズセット(doc.PageSize.Height, doc.PageSize.Width)
			余白セット(36, 36, 36, 36)

		End Sub
		Private Sub 余白セット(上 As Int32, 下 As Int32, 左 As Int32, 右 As Int32)
			余白上ポイント = 上
			余白下ポイント = 下
			余白左ポイント = 左
			余白右ポイント = 右
		End Sub
		Private Sub 用紙サイズセット(高 As Int32, 幅 As Int32)
			用紙幅ポイント = 幅
			用紙高ポイント = 高
		End Sub
		Private Function 印刷範囲高ポイント() As Single
			Return (用紙高ポイント - 余白上ポイント - 余白下ポイント)
		End Function
		Private Function 印刷範囲幅ポイント() As Single
			Return (用紙幅ポイント - 余白左ポイント - 余白右ポイント)
		End Function

		Private Function 仮想ミリ高() As Single
			' Three photo heights plus two gaps make 280 units. With A4 and 36-point margins this
			' gives (842-72)/280 = 2.75 points per unit.
			Dim 写真範囲の秤としての高さ As Int32 = 写真の縦サイズ * 3 + 写真同士のスキマ * 2 'ミリ '写真3枚の縦長さ＋スキマ
			Return 印刷範囲高ポイント() / 写真範囲の秤としての高さ
		End Function
		Private Function 仮想ミリ幅() As Single
			' The photo, gap and text column make 180 units. On A4 that gives (595-72)/180 ≈ 2.906
			' points per unit.
			Dim 写真同士の秤としての幅 As Int32 = 写真の横サイズ + 写真と文字枠のスキマ + 文字枠の横サイズ 'ミリ
			Return 印刷範囲幅ポイント() / 写真同士の秤としての幅
		End Function
		''' <summary>
		''' Rows stack up from the bottom: slot 3 at 0 units, slot 2 at 95, slot 1 and any other
		''' number at 190. Example for slot 1 on A4: Y = 2.75*190 + 36 = 558.5 and height 247.5, so
		''' its upper edge reaches 806 = 842 - 36.
		''' </summary>
		Public Function 三枚枠(枚目 As Integer) As RectangleF
			Dim top As Single = 仮想ミリ高() * (写真の縦サイズ + 写真同士のスキマ + 写真の縦サイズ + 写真同士のスキマ)
			Dim 写真枠よう As Single = 仮想ミリ高() * (写真の縦サイズ + 写真同士のスキマ)
			Dim 三枚目Top As Single = 仮想ミリ高() * (0)
			Dim 左ポイント As Single = 余白左ポイント
			Dim 高さ As Single = 仮想ミリ高() * 写真の縦サイズ
			Dim 幅 As Single = 印刷範囲幅ポイント()
			Dim 仮top As Single
			Select Case 枚目
				Case 3
					仮top = 三枚目Top
				Case 2
					仮top = 写真枠よう
				Case Else
					仮top = top
			End Select
			仮top += 余白下ポイント
			Dim 仮レクト As New RectangleF(左ポイント, 仮top, 幅, 高さ)
			Return 仮レクト
		End Function
		Public Function 写真枠(枚目 As Integer) As RectangleF
			Dim top As Single = 三枚枠(枚目).Top
			Dim 左ポイント As Single = 三枚枠(枚目).Left
			Dim 高さ As Single = 三枚枠(枚目).Height
			Dim 幅 As Single = 仮想ミリ幅() * 写真の横サイズ
			Dim 仮レクト As New RectangleF(左ポイント, top, 幅, 高さ)
			Return 仮レクト
		End Function
		Public Function コメント欄(枚目 As Integer) As RectangleF
			Dim top As Single = 三枚枠(枚目).Top
			' The text column starts 125 units to the right of the row's left edge, after the
			' photo and its gap.
			Dim 左ポイント As Single = 三枚枠(枚目).Left + 仮想ミリ幅() * (写真の横サイズ + 写真と文字枠のスキマ)
			Dim 高さ As Single = 三枚枠(枚目).Height
			Dim 幅 As Single = 仮想ミリ幅() * 文字枠の横サイズ
			Dim 仮レクト As New RectangleF(左ポイント, top, 幅, 高さ)
			Return 仮レクト
		End Function
		''' <summary>
		''' The comment box fills the bottom 75 units of the text column.
		''' </summary>
		Public Function 文字枠(枚目 As Integer) As System.Drawing.RectangleF
			Dim top As Single = コメント欄(枚目).Top
			Dim 左ポイント As Single = コメント欄(枚目).Left
			Dim 高さ As Single = 仮想ミリ高() * 文字枠の縦サイズ
			Dim 幅 As Single = コメント欄(枚目).Width
			Dim 仮レクト As New RectangleF(左ポイント, top, 幅, 高さ)
			Return 仮レクト
		End Function

		''' <summary>
		''' Occupies the bottom 40 units of the column, which is the same place as the lower part of
		''' 文字枠.
		''' </summary>
		Public Function 豆図枠(枚目 As Integer) As RectangleF
			Dim top As Single = コメント欄(枚目).Top
			Dim 左ポイント As Single = コメント欄(枚目).Left
			Dim 高さ As Single = 仮想ミリ高() * 豆図枠の縦サイズ
			Dim 幅 As Single = コメント欄(枚目).Width
			Dim 仮レクト As New RectangleF(左ポイント, top, 幅, 高さ)
			Return 仮レクト
		End Function

		Public Function タイトル枠(枚目 As Integer) As RectangleF
			' Sits directly above 文字枠, so title (15) plus comment (75) fill the 90-unit row
			' height.
			Dim top As Single = コメント欄(枚目).Top + 仮想ミリ高() * 文字枠の縦サイズ
			Dim 左ポイント As Single = コメント欄(枚目).Left
			Dim 高さ As Single = 仮想ミリ高() * タイトル枠の縦サイズ
			Dim 幅 As Single = コメント欄(枚目).Width
			Dim 仮レクト As New RectangleF(左ポイント, top, 幅, 高さ)
			Return 仮レクト
		End Function
	End Class


	Public Sub 品質とサイズを指定してJPG保存(フルパス As String, fileName2 As String, 長辺 As Integer, quality As Integer)
		品質を指定してjpg保存(リサイズ_サイズ指定(フルパス, 長辺), fileName2, quality)
	End Sub


	''' <summary>
	''' Saves with a single quality parameter, from 0 to 100, for the JPEG codec. The image passed
	''' in is disposed here, so callers must not use it afterwards.
	''' </summary>
	Public Sub 品質を指定してjpg保存(bmp As System.Drawing.Image, fileName2 As String, quality As Integer)
		Dim encSetting As New EncoderParameters(1)
		' クオリティを設定
		Dim encParam As New EncoderParameter(Imaging.Encoder.Quality, quality)

		encSetting.Param(0) = encParam

		' 保存
		Dim jpegEncoder As ImageCodecInfo = GetEncoderInfo("image/jpeg")
		'拡張子は自動セット
		Dim ext As String = jpegEncoder.FilenameExtension.Split(";"c)(0)
		ext = System.IO.Path.GetExtension(ext).ToLower()
		Dim savePath As String = System.IO.Path.ChangeExtension(fileName2, ext)
		bmp.Save(savePath, jpegEncoder, encSetting)

		bmp.Dispose()
	End Sub

	Public Sub 品質を指定してjpg保存(fileName As String, fileName2 As String, quality As Integer)
		Dim bmp As Bitmap = New Bitmap(fileName)
		Call 品質を指定してjpg保存(bmp, fileName2, quality)
		bmp.Dispose()
	End Sub

	''' <summary>
	''' Returns Nothing when no installed encoder has the given MIME type.
	''' </summary>
	Private Shared Function GetEncoderInfo(mineType As String) As ImageCodecInfo
		Dim encoders As ImageCodecInfo() = ImageCodecInfo.GetImageEncoders()

		For Each encoder As ImageCodecInfo In encoders
			If encoder.MimeType = mineType Then
				Return encoder
			End If
		Next

		Return Nothing
	End Function

	''' <summary>
	''' Scales so the longer side becomes 長辺, enlarging small images too. Example: 4000×3000 with
	''' 2000 gives w = 2000 and h = 3000*2000/4000 = 1500; a portrait image sets h instead.
	''' </summary>
	Public Function リサイズ_サイズ指定(フルパス As String, 長辺 As Integer) As Bitmap
		Dim w As Integer, h As Integer
		Try
			Using fs As System.IO.FileStream = System.IO.File.OpenRead(フルパス)

				' The stream stays open while the image is drawn, which GDI+ needs for images
				' loaded from a stream. That is why drawing happens inside the Using block.
				Dim original As Image = Image.FromStream(fs, False, False)
				If original.Width < original.Height Then
					h = 長辺
					w = original.Width * h / original.Height
				Else
					w = 長辺
					h = original.Height * w / original.Width
				End If

				Dim re As New RectangleF(0, 0, w, h)

				Dim bmp As New Bitmap(CInt(re.Width), CInt(re.Height))
				Dim g As Graphics = Graphics.FromImage(bmp)

				g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic

				g.DrawImage(original, re)
				g.Dispose()
				original.Dispose()


				Return bmp

			End Using
		Catch ex As Exception
			' On any failure a blank bitmap is returned. If the failure happened before the sizes
			' were worked out, it is a 長辺 × 長辺 square.
			If w = 0 Then w = 長辺
			If h = 0 Then h = 長辺
			Dim bmp As New Bitmap(w, h)
			Return bmp

		End Try


	End Function

	''' <summary>
	''' Stretches to exactly 幅 × 高 without keeping the aspect ratio. Any failure returns a blank
	''' bitmap of that size.
	''' </summary>
	Public Function 高画質縮小画像取得_fromイメージ(イメージ As Bitmap, 幅 As Integer, 高 As Integer) As Bitmap
		Try
			Dim w As Integer = 幅
			Dim h As Integer = 高

			Dim re As New RectangleF(0, 0, w, h)


			Dim asp As Double = re.Width / re.Height

			Dim bmp As New Bitmap(CInt(re.Width), CInt(re.Height))
			Dim g As Graphics = Graphics.FromImage(bmp)

			g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic

			g.DrawImage(イメージ, re)


			Return bmp



		Catch ex As Exception
			Dim bmp As New Bitmap(幅, 高)
			Return bmp

		End Try

	End Function
	Private Sub 文字枠内に描画(仮四角形 As System.Drawing.RectangleF, 指定文字列 As String, canvas As iTextSharp.text.pdf.PdfContentByte, 文字配置 As Integer, fnt As iTextSharp.text.Font)
		Dim column As New iTextSharp.text.pdf.ColumnText(canvas)
		Dim left As Single = 仮四角形.Left
		Dim top As Single = 仮四角形.Top
		Dim right As Single = 仮四角形.Left + 仮四角形.Width
		Dim bottom As Single = 仮四角形.Top + 仮四角形.Height
		' SetSimpleColumn takes the lower-left then the upper-right corner. Since Top is the lower
		' PDF Y, the arguments are in the right order.
		column.SetSimpleColumn(left, top, right, bottom)

		column = New iTextSharp.text.pdf.ColumnText(canvas)

		column.SetSimpleColumn(left, top, right, bottom)


		column.Alignment = 文字配置
		' Line spacing is 1.2 times the font size, e.g. 14.4 pt for 12 pt text.
		column.Leading = (fnt.Size * 1.2)

		column.AddText(New iTextSharp.text.Phrase(指定文字列, fnt))

		column.Go()

	End Sub
	''' <summary>
	''' Shrinks the font by 5% per pass until the text fits, e.g. 12 → 11.4 → 10.83. There is no
	''' lower limit; the loop only ends once a trial run reports the text fits.
	''' </summary>
	Private Sub 文字枠内に縮小して描画(仮四角形 As System.Drawing.RectangleF, 指定文字列 As String, canvas As iTextSharp.text.pdf.PdfContentByte, 文字配置 As Integer, 指定フォント As iTextSharp.text.Font)

		Dim 文字の大きさ As Single = 指定フォント.Size
		Dim drwing As Boolean = False
		While (drwing = False)
			' The font is rebuilt from the passed font's family name at each new size. Changing
			' 指定フォント itself is avoided.
			Dim フォント名 As String = 指定フォント.Familyname
			Dim fnt As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont(フォント名, iTextSharp.text.pdf.BaseFont.IDENTITY_H, False, 文字の大きさ, iTextSharp.text.Font.NORMAL)
			Dim column As New iTextSharp.text.pdf.ColumnText(canvas)
			Dim left As Single = 仮四角形.Left
			Dim top As Single = 仮四角形.Top
			Dim right As Single = 仮四角形.Left + 仮四角形.Width
			Dim bottom As Single = 仮四角形.Top + 仮四角形.Height
			column.SetSimpleColumn(left, top, right, bottom)


			column.Alignment = 文字配置
			column.Leading = (文字の大きさ * 1.2)

			column.AddText(New iTextSharp.text.Phrase(指定文字列, fnt))
			' Go(True) only simulates the layout. A status of exactly 2 (NO_MORE_COLUMN) means the
			' text ran out of room.
			If column.Go(True) = 2 Then
				文字の大きさ *= 0.95
			Else
				' A fresh ColumnText is needed because the simulation has already used up the
				' first one's text and position.
				column = New iTextSharp.text.pdf.ColumnText(canvas)

				column.SetSimpleColumn(left, top, right, bottom)


				column.Alignment = 文字配置
				column.Leading = (文字の大きさ * 1.2)

				column.AddText(New iTextSharp.text.Phrase(指定文字列, fnt))

				column.Go()
				drwing = True
			End If
		End While
	End Sub
	Private Sub 枠線描画(枚目 As Int32, doc As iTextSharp.text.Document, 仮位置 As 位置クラス)
		Dim 位置 As 位置クラス = 仮位置
		枠書き込み(doc, 位置.コメント欄(枚目))
		枠書き込み(doc, 位置.タイトル枠(枚目))
		枠書き込み(doc, 位置.文字枠(枚目))

	End Sub
	Private Sub 枠書き込み(doc As iTextSharp.text.Document, 仮四角形 As RectangleF)
		' iText's Rectangle takes the lower-left then the upper-right corner. Adding it to the
		' document draws it as an outlined box using the border settings below.
		Dim 枠 As New iTextSharp.text.Rectangle(仮四角形.Left, 仮四角形.Top, 仮四角形.Left + 仮四角形.Width, 仮四角形.Top + 仮四角形.Height)
		枠.BorderColor = New iTextSharp.text.BaseColor(150, 150, 150)
		枠.BorderWidth = 1.0F
		枠.Border = iTextSharp.text.Rectangle.LEFT_BORDER Or iTextSharp.text.Rectangle.RIGHT_BORDER Or iTextSharp.text.Rectangle.TOP_BORDER Or iTextSharp.text.Rectangle.BOTTOM_BORDER
		doc.Add(枠)
	End Sub
End Class
