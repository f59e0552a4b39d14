''' <summary>
''' 頁割りの計算（行×列の枠に全枚数を並べる）。枚目・行・列・頁はすべて1から数える
''' </summary>
Public Class 立方体
    ''' <summary>
    ''' Both counts must be at least 1: GET_壱頁内の要素数 is their product, and every division and Mod
    ''' below divides by it or by one of them.
    ''' </summary>
    Private 行分割数 As Integer
    Private 列分割数 As Integer
    Private 全枚数 As Integer
    ''' <summary>
    ''' Trueなら1頁内を縦（上から下）に埋めてから次の列へ（写真帳）、Falseなら横に埋めてから次の行へ（カタログ）
    ''' </summary>
    Private 縦に並べる As Boolean

    Public Sub New(ByVal 引行 As Integer, ByVal 引列 As Integer, ByVal 引全枚数 As Integer, ByVal 引縦に並べる As Boolean)
        行分割数 = 引行
        列分割数 = 引列
        全枚数 = 引全枚数
        縦に並べる = 引縦に並べる
    End Sub

    Public ReadOnly Property GET_行分割数 As Integer
        Get
            Return 行分割数
        End Get
    End Property

    Public ReadOnly Property GET_列分割数 As Integer
        Get
            Return 列分割数
        End Get
    End Property

    Public ReadOnly Property GET_全枚数 As Integer
        Get
            Return 全枚数
        End Get
    End Property

    Public ReadOnly Property GET_壱頁内の要素数 As Integer
        Get
            Return 行分割数 * 列分割数
        End Get
    End Property

    ''' <summary>
    ''' 写真が0枚でも空の1頁はある
    ''' </summary>
    Public ReadOnly Property GET_全頁数 As Integer
        Get
            ' This rounds up. 7 photos on a 2-by-3 page of 6 give (7 + 5) \ 6 = 2 pages. With 0
            ' photos the result is 0, which the next line lifts to 1.
            Dim 頁数 As Integer = (全枚数 + GET_壱頁内の要素数 - 1) \ GET_壱頁内の要素数
            If 頁数 < 1 Then 頁数 = 1
            Return 頁数
        End Get
    End Property

    ''' <summary>
    ''' 頁の中の枚目から全体での枚目
    ''' </summary>
    Public Function GET_全体での枚目取得(ByVal 頁 As Integer, ByVal 頁内の枚目 As Integer) As Integer
        ' With 6 photos per page, page 2 and in-page number 3 give (2 - 1) × 6 + 3 = 9.
        Return (頁 - 1) * GET_壱頁内の要素数 + 頁内の枚目
    End Function

    Public Function GET_今行_今枚目より(ByVal 枚目 As Integer) As Integer
        Dim 位置 As Integer = (枚目 - 1) Mod GET_壱頁内の要素数
        If 縦に並べる Then
            ' Vertical order fills a column first. With 2 rows and 3 columns, photo 8 gives
            ' position 7 Mod 6 = 1, so the row is 1 Mod 2 + 1 = 2 and the column is 1 \ 2 + 1 = 1.
            Return 位置 Mod 行分割数 + 1
        Else
            ' Horizontal order fills a row first. Position 1 with 3 columns gives row 1 \ 3 + 1 =
            ' 1 and column 1 Mod 3 + 1 = 2.
            Return 位置 \ 列分割数 + 1
        End If
    End Function

    Public Function GET_今列_今枚目より(ByVal 枚目 As Integer) As Integer
        Dim 位置 As Integer = (枚目 - 1) Mod GET_壱頁内の要素数
        If 縦に並べる Then
            Return 位置 \ 行分割数 + 1
        Else
            Return 位置 Mod 列分割数 + 1
        End If
    End Function
End Class
