''' <summary>
''' 写真に描いた図形の集まり。並びがそのまま描画順（後ろほど前面）
''' 写真と同じ場所に「写真のパス＋図形の拡張子」で丸ごとバイナリ保存する
''' </summary>
<Serializable()>
Public Class 図形コレクションクラス
    ''' <summary>
    ''' List order is paint order: index 0 is drawn first, at the back, and the last shape is drawn
    ''' in front.
    ''' </summary>
    Private 図形リスト As New List(Of 図形オブジェクト)

    Public Sub Add(仮図形 As 図形オブジェクト)
        '図形ができなかったとき（Nothing）は足さない
        If IsNothing(仮図形) Then Exit Sub
        図形リスト.Add(仮図形)
    End Sub

    Public Sub 削除(仮図形 As 図形オブジェクト)
        図形リスト.Remove(仮図形)
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return 図形リスト.Count
        End Get
    End Property

    'クリック位置にある一番手前の図形。なければNothing
    Public Function 選択(クリック位置 As Point, PBサイズ As Size) As 図形オブジェクト
        ' The scan starts from the end of the list, so where shapes overlap, the one drawn on top
        ' is selected.
        For i As Integer = 図形リスト.Count - 1 To 0 Step -1
            If 図形リスト(i).入ってる(クリック位置, PBサイズ) Then
                Return 図形リスト(i)
            End If
        Next
        Return Nothing
    End Function

    '奥から順に描く
    Public Sub 描画(g As Graphics, 引数レクト As Rectangle, PBサイズ As Size)
        For Each 仮図形 As 図形オブジェクト In 図形リスト
            仮図形.描画(g, 引数レクト, PBサイズ)
        Next
    End Sub

#Region "順序"
    'ひとつ手前と入れ替える
    Public Sub 前面に移動(仮図形 As 図形オブジェクト)
        ' Nothing happens when the shape is not in the list or is already front-most.
        Dim i As Integer = 図形リスト.IndexOf(仮図形)
        If i < 0 OrElse i = 図形リスト.Count - 1 Then Exit Sub
        図形リスト.RemoveAt(i)
        図形リスト.Insert(i + 1, 仮図形)
    End Sub
    'ひとつ奥と入れ替える
    Public Sub 背面に移動(仮図形 As 図形オブジェクト)
        ' Nothing happens when the shape is absent (-1) or is already at the back (0).
        Dim i As Integer = 図形リスト.IndexOf(仮図形)
        If i <= 0 Then Exit Sub
        図形リスト.RemoveAt(i)
        図形リスト.Insert(i - 1, 仮図形)
    End Sub
    Public Sub 最前面に移動(仮図形 As 図形オブジェクト)
        ' Remove returns False for a shape that is not in the list, so an unknown shape is never
        ' added.
        If 図形リスト.Remove(仮図形) Then
            図形リスト.Add(仮図形)
        End If
    End Sub
    Public Sub 最背面に移動(仮図形 As 図形オブジェクト)
        If 図形リスト.Remove(仮図形) Then
            図形リスト.Insert(0, 仮図形)
        End If
    End Sub
#End Region

#Region "保存読込"
    ''' <summary>
    ''' 図形ファイル（写真のパス＋My.Resources.図形の拡張子）に保存する。隠し属性は設定に従う
    ''' </summary>
    Public Function 保存(図形ファイルパス As String) As Boolean
        '隠しファイルのままだと上書きできないので一度外す
        FSOクラス.読み取り専用あったので解除しました(図形ファイルパス)
        ' If writing fails, the method returns False without setting the hidden attribute.
        If Not FSOクラス.SaveToBinaryFile(Me, 図形ファイルパス) Then Return False
        FSOクラス.設定確認後_隠し属性をセット(図形ファイルパス)
        Return True
    End Function

    Public Shared Function 読込(図形ファイルパス As String) As 図形コレクションクラス
        ' The loaded object is cast with CType, so a file holding another type raises an invalid
        ' cast.
        Return CType(FSOクラス.LoadFromBinaryFile(図形ファイルパス), 図形コレクションクラス)
    End Function
#End Region

End Class
