' Excel（Microsoft Excel の COM, CreateObject("Excel.Application")）の代わり。
' ここでは COM も Excel もないので、従来方式のエクセル出力が呼ぶメンバーだけを書き、
' 中身は ClosedXML に渡して本当にブックを書き出す。位置と大きさは Excel と同じポイント単位で受け渡す。
Imports System.Collections
Imports System.IO
Imports System.Linq
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel
Imports ClosedXML.Excel.Drawings

Namespace Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Friend 開いているブック As New List(Of Workbook)
        Friend 作業中ブック As Workbook
        Friend 切り取り画像 As Drawing.Image
        Friend 切り取り幅 As Integer
        Friend 切り取り高 As Integer

        ''' <summary>
        ''' DisplayAlerts and ScreenUpdating are only stored and nothing in this stub reads them,
        ''' whereas in Excel they suppress prompts and screen redraws.
        ''' </summary>
        Public Property DisplayAlerts As Boolean = True
        Public Property ScreenUpdating As Boolean = True
        Public Property Selection As Object

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return New Workbooks(Me)
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return 作業中ブック.ActiveSheet
            End Get
        End Property

        Public ReadOnly Property ActiveWindow As Window
            Get
                Return New Window(作業中ブック.ActiveSheet)
            End Get
        End Property

        ''' <summary>
        ''' Closes every open book without saving and leaves this object usable, whereas Excel's
        ''' Quit ends the Excel process.
        ''' </summary>
        Public Sub Quit()
            For Each ブック As Workbook In 開いているブック.ToArray()
                ブック.Close(False)
            Next
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly アプリ As Application

        Friend Sub New(引アプリ As Application)
            アプリ = 引アプリ
        End Sub

        ''' <summary>
        ''' 拡張子が .xls でも中身は xlsx として読む（ClosedXML は名前を見ないストリームで開く）
        ''' </summary>
        Public Function Open(Filename As Object) As Workbook
            Dim 中身 As New MemoryStream(File.ReadAllBytes(CStr(Filename)))
            Return 登録(New XLWorkbook(中身))
        End Function

        Public Function Add() As Workbook
            Dim 新ブック As New XLWorkbook()
            新ブック.AddWorksheet("Sheet1")
            Return 登録(新ブック)
        End Function

        Private Function 登録(中身 As XLWorkbook) As Workbook
            Dim ブック As New Workbook(アプリ, 中身)
            アプリ.開いているブック.Add(ブック)
            アプリ.作業中ブック = ブック
            Return ブック
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly アプリ As Application
        Friend ReadOnly 中身 As XLWorkbook
        Friend 作業中シート As IXLWorksheet

        Friend Sub New(引アプリ As Application, 引中身 As XLWorkbook)
            アプリ = 引アプリ
            中身 = 引中身
            作業中シート = 中身.Worksheets.First()
        End Sub

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return New Sheets(Me)
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return New Worksheet(Me, 作業中シート)
            End Get
        End Property

        ''' <summary>
        ''' 名前の拡張子に関わらず xlsx の中身で書く。保存後はこのブックが保存先のブックになる
        ''' </summary>
        Public Sub SaveAs(Filename As Object)
            作業中シート.SetTabActive()
            Using 書込先 As New FileStream(CStr(Filename), FileMode.Create)
                中身.SaveAs(書込先)
            End Using
        End Sub

        ''' <summary>
        ''' SaveChanges is ignored and nothing is ever written, whereas Excel saves the book when
        ''' SaveChanges is True.
        ''' </summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing)
            中身.Dispose()
            アプリ.開いているブック.Remove(Me)
        End Sub
    End Class

    Public Class Sheets
        Implements IEnumerable

        Private ReadOnly ブック As Workbook

        Friend Sub New(引ブック As Workbook)
            ブック = 引ブック
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return ブック.中身.Worksheets.Count
            End Get
        End Property

        ''' <summary>
        ''' 番号は 1 から
        ''' </summary>
        Public Function Item(Index As Object) As Worksheet
            ' Index goes through CInt, so passing a sheet name fails here, while Excel's
            ' Sheets.Item also accepts a name.
            Return New Worksheet(ブック, ブック.中身.Worksheet(CInt(Index)))
        End Function

        ''' <summary>
        ''' 回している途中で消されてもよいように、その時点の並びで回す
        ''' </summary>
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return ブック.中身.Worksheets.Select(Function(s) New Worksheet(ブック, s)).ToList().GetEnumerator()
        End Function
    End Class

    Public Class Worksheet
        Friend ReadOnly ブック As Workbook
        Friend ReadOnly 中身 As IXLWorksheet

        Friend Sub New(引ブック As Workbook, 引中身 As IXLWorksheet)
            ブック = 引ブック
            中身 = 引中身
        End Sub

        Public Property Name As String
            Get
                Return 中身.Name
            End Get
            Set(value As String)
                中身.Name = value
            End Set
        End Property

        ''' <summary>
        ''' CBool turns any non-zero value into Visible, so Excel's very-hidden value 2 shows the
        ''' sheet here instead of hiding it.
        ''' </summary>
        Public WriteOnly Property Visible As Object
            Set(value As Object)
                中身.Visibility = If(CBool(value), XLWorksheetVisibility.Visible, XLWorksheetVisibility.Hidden)
            End Set
        End Property

        Public ReadOnly Property PageSetup As PageSetup
            Get
                Return New PageSetup(中身.PageSetup)
            End Get
        End Property

        Public ReadOnly Property Cells As Global.Excel.Range
            Get
                Return New Global.Excel.Range(Me, Nothing)
            End Get
        End Property

        Public Function Range(Cell1 As Object) As Global.Excel.Range
            Return New Global.Excel.Range(Me, 中身.Range(CStr(Cell1)))
        End Function

        Public Function Columns(Index As Object) As Global.Excel.Range
            Return New Global.Excel.Range(Me, 中身.Range(CStr(Index)), CStr(Index))
        End Function

        Public ReadOnly Property Pictures As Pictures
            Get
                Return New Pictures(Me)
            End Get
        End Property

        ''' <summary>
        ''' 複製は After（または Before）の位置に入り、作業中のシートになる
        ''' </summary>
        Public Sub Copy(Optional Before As Object = Nothing, Optional After As Object = Nothing)
            Dim 位置 As Integer
            ' With neither Before nor After given, Before stays Nothing and reading its 中身 throws,
            ' whereas Excel copies the sheet into a new workbook in that case.
            If After IsNot Nothing Then
                位置 = DirectCast(After, Worksheet).中身.Position + 1
            Else
                位置 = DirectCast(Before, Worksheet).中身.Position
            End If
            Dim 仮名 As String = 中身.Name & " (" & (ブック.中身.Worksheets.Count + 1) & ")"
            ブック.作業中シート = 中身.CopyTo(仮名, 位置)
        End Sub

        Public Sub [Select]()
            Activate()
        End Sub

        Public Sub Activate()
            ブック.作業中シート = 中身
        End Sub

        ''' <summary>
        ''' Deletes at once with no confirmation, while Excel asks first unless DisplayAlerts is
        ''' False.
        ''' </summary>
        Public Sub Delete()
            中身.Delete()
        End Sub

        ''' <summary>
        ''' 切り取った画像を JPEG にし直して作業中のセルに貼り、選択する
        ''' </summary>
        Public Sub PasteSpecial(Optional Format As Object = Nothing, Optional Link As Object = Nothing, Optional DisplayAsIcon As Object = Nothing)
            ' Format, Link and DisplayAsIcon are ignored and only the picture kept by Cut is
            ' pasted, always as JPEG, whereas Excel pastes whatever is on the clipboard in the
            ' requested format.
            Dim アプリ As Application = ブック.アプリ
            Dim JPEG As New MemoryStream()
            Using 縮小 As New Drawing.Bitmap(アプリ.切り取り画像, Math.Max(1, アプリ.切り取り幅), Math.Max(1, アプリ.切り取り高))
                縮小.Save(JPEG, Drawing.Imaging.ImageFormat.Jpeg)
            End Using
            JPEG.Position = 0
            Dim 画像 As IXLPicture = 中身.AddPicture(JPEG, XLPictureFormat.Jpeg)
            貼付(画像)
        End Sub

        ''' <summary>
        ''' Excel と同じく、画像は作業中のセル（最後に選んだセル）の左上に置く
        ''' </summary>
        Friend Function 貼付(画像 As IXLPicture) As Picture
            Dim 置き場 As Global.Excel.Range = TryCast(ブック.アプリ.Selection, Global.Excel.Range)
            Dim 左上 As IXLCell = If(置き場 IsNot Nothing AndAlso 置き場.中身 IsNot Nothing, 置き場.中身.FirstCell(), 中身.Cell(1, 1))
            Dim 左上範囲 As New Global.Excel.Range(Me, 左上.AsRange())
            画像.MoveTo(CInt(左上範囲.Left * 4 / 3), CInt(左上範囲.Top * 4 / 3))
            Dim 図 As New Picture(Me, 画像)
            ブック.アプリ.Selection = 図
            Return 図
        End Function
    End Class

    Public Class PageSetup
        Private ReadOnly 中身 As IXLPageSetup

        Friend Sub New(引中身 As IXLPageSetup)
            中身 = 引中身
        End Sub

        Public WriteOnly Property PrintArea As String
            Set(value As String)
                中身.PrintAreas.Clear()
                中身.PrintAreas.Add(value)
            End Set
        End Property

        ''' <summary>
        ''' 1 タテ　2 ヨコ
        ''' </summary>
        Public WriteOnly Property Orientation As Integer
            Set(value As Integer)
                中身.PageOrientation = If(value = 2, XLPageOrientation.Landscape, XLPageOrientation.Portrait)
            End Set
        End Property

        ''' <summary>
        ''' Excel の用紙番号（9 A4, 8 A3）は ClosedXML の XLPaperSize と同じ
        ''' </summary>
        Public WriteOnly Property PaperSize As Integer
            Set(value As Integer)
                中身.PaperSize = CType(value, XLPaperSize)
            End Set
        End Property

        Public WriteOnly Property FitToPagesWide As Integer
            Set(value As Integer)
                中身.PagesWide = value
            End Set
        End Property

        Public WriteOnly Property FitToPagesTall As Integer
            Set(value As Integer)
                中身.PagesTall = value
            End Set
        End Property

        Public WriteOnly Property CenterHorizontally As Boolean
            Set(value As Boolean)
                中身.CenterHorizontally = value
            End Set
        End Property

        Public WriteOnly Property CenterVertically As Boolean
            Set(value As Boolean)
                中身.CenterVertically = value
            End Set
        End Property
    End Class

    Public Class Range
        Private ReadOnly シート As Worksheet
        Friend ReadOnly 中身 As IXLRange
        Private ReadOnly 列範囲 As String

        ''' <summary>
        ''' 中身が Nothing ならシート全体（Cells）
        ''' </summary>
        Friend Sub New(引シート As Worksheet, 引中身 As IXLRange, Optional 引列範囲 As String = Nothing)
            シート = 引シート
            中身 = 引中身
            列範囲 = 引列範囲
        End Sub

        ''' <summary>
        ''' 先頭の ' は Excel と同じく「文字のまま」の印なので外して文字で入れる
        ''' </summary>
        Public WriteOnly Property Value As Object
            Set(value As Object)
                ' Value has only a setter here, so a cell cannot be read back as Excel's
                ' Range.Value allows, and only the first cell gets the value, whereas Excel fills
                ' every cell of the range.
                If TypeOf value Is String AndAlso CStr(value).StartsWith("'") Then
                    中身.FirstCell().SetValue(CStr(value).Substring(1))
                Else
                    中身.FirstCell().Value = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' シート上端からのポイント
        ''' </summary>
        Public ReadOnly Property Top As Double
            Get
                Dim 合計 As Double = 0
                For 行 As Integer = 1 To 中身.RangeAddress.FirstAddress.RowNumber - 1
                    合計 += シート.中身.Row(行).Height
                Next
                Return 合計
            End Get
        End Property

        Public ReadOnly Property Left As Double
            Get
                Dim 合計 As Double = 0
                For 列 As Integer = 1 To 中身.RangeAddress.FirstAddress.ColumnNumber - 1
                    合計 += 列幅ポイント(列)
                Next
                Return 合計
            End Get
        End Property

        Public ReadOnly Property Width As Double
            Get
                Dim 合計 As Double = 0
                For 列 As Integer = 中身.RangeAddress.FirstAddress.ColumnNumber To 中身.RangeAddress.LastAddress.ColumnNumber
                    合計 += 列幅ポイント(列)
                Next
                Return 合計
            End Get
        End Property

        Public ReadOnly Property Height As Double
            Get
                Dim 合計 As Double = 0
                For 行 As Integer = 中身.RangeAddress.FirstAddress.RowNumber To 中身.RangeAddress.LastAddress.RowNumber
                    合計 += シート.中身.Row(行).Height
                Next
                Return 合計
            End Get
        End Property

        ''' <summary>
        ''' 文字数の幅を Calibri 11（数字幅 7 ピクセル）のピクセルにしてからポイントにする
        ''' </summary>
        Private Function 列幅ポイント(列 As Integer) As Double
            Dim 文字数 As Double = シート.中身.Column(列).Width
            Dim ピクセル As Double = Math.Truncate(((256 * 文字数 + Math.Truncate(128 / 7)) / 256) * 7)
            Return ピクセル * 72 / 96
        End Function

        ''' <summary>
        ''' 結合セルの一つを選ぶと、Excel と同じく結合範囲全体が選ばれる
        ''' </summary>
        Public Sub [Select]()
            シート.Activate()
            Dim 選択 As Range = Me
            If 中身.Cells().Count() = 1 AndAlso 中身.FirstCell().IsMerged() Then
                選択 = New Range(シート, 中身.FirstCell().MergedRange())
            End If
            シート.ブック.アプリ.Selection = 選択
        End Sub

        Public Sub ClearContents()
            If 中身 Is Nothing Then
                シート.中身.Clear(XLClearOptions.Contents)
            Else
                中身.Clear(XLClearOptions.Contents)
            End If
        End Sub

        ''' <summary>
        ''' 呼ばれるのは Columns("H:P") の削除だけ
        ''' </summary>
        Public Sub Delete()
            シート.中身.Columns(列範囲).Delete()
        End Sub
    End Class

    Public Class Pictures
        Private ReadOnly シート As Worksheet

        Friend Sub New(引シート As Worksheet)
            シート = 引シート
        End Sub

        Public Function Insert(Filename As Object) As Picture
            Return シート.貼付(シート.中身.AddPicture(CStr(Filename)))
        End Function
    End Class

    ''' <summary>
    ''' 貼った画像。大きさと位置はポイント（ClosedXML 側はピクセル）。ShapeRange は縦横比を保って変える
    ''' </summary>
    Public Class Picture
        Private ReadOnly シート As Worksheet
        Private ReadOnly 中身 As IXLPicture

        Friend Sub New(引シート As Worksheet, 引中身 As IXLPicture)
            シート = 引シート
            中身 = 引中身
        End Sub

        Public Sub [Select]()
            シート.ブック.アプリ.Selection = Me
        End Sub

        Public ReadOnly Property ShapeRange As ShapeRange
            Get
                Return New ShapeRange(Me)
            End Get
        End Property

        Public Property Width As Double
            Get
                Return 中身.Width * 72 / 96
            End Get
            Set(value As Double)
                中身.Width = CInt(value * 96 / 72)
            End Set
        End Property

        Public Property Height As Double
            Get
                Return 中身.Height * 72 / 96
            End Get
            Set(value As Double)
                中身.Height = CInt(value * 96 / 72)
            End Set
        End Property

        Public WriteOnly Property Left As Double
            Set(value As Double)
                中身.MoveTo(CInt(value * 96 / 72), 中身.Top)
            End Set
        End Property

        Public WriteOnly Property Top As Double
            Set(value As Double)
                中身.MoveTo(中身.Left, CInt(value * 96 / 72))
            End Set
        End Property

        ''' <summary>
        ''' シートから外し、今の大きさと一緒にアプリに預ける（PasteSpecial で貼る）
        ''' </summary>
        Public Sub Cut()
            Dim アプリ As Application = シート.ブック.アプリ
            アプリ.切り取り画像 = Drawing.Image.FromStream(New MemoryStream(中身.ImageStream.ToArray()))
            アプリ.切り取り幅 = 中身.Width
            アプリ.切り取り高 = 中身.Height
            中身.Delete()
            アプリ.Selection = Nothing
        End Sub
    End Class

    Public Class ShapeRange
        Private ReadOnly 図 As Picture

        Friend Sub New(引図 As Picture)
            図 = 引図
        End Sub

        Public Property Height As Double
            Get
                Return 図.Height
            End Get
            Set(value As Double)
                Dim 比 As Double = value / 図.Height
                図.Width = 図.Width * 比
                図.Height = value
            End Set
        End Property

        Public Property Width As Double
            Get
                Return 図.Width
            End Get
            Set(value As Double)
                Dim 比 As Double = value / 図.Width
                図.Height = 図.Height * 比
                図.Width = value
            End Set
        End Property
    End Class

    Public Class Window
        Private ReadOnly シート As Worksheet

        Friend Sub New(引シート As Worksheet)
            シート = 引シート
        End Sub

        Public WriteOnly Property Zoom As Integer
            Set(value As Integer)
                シート.中身.SheetView.ZoomScale = value
            End Set
        End Property
    End Class

End Namespace
