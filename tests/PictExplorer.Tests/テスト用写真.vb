Imports System.Drawing

''' <summary>
''' テストで使う小さな JPEG を作る
''' </summary>
Friend Module テスト用写真
    Friend Function 写真を作る(引フォルダ As String, ParamArray 名前() As String) As List(Of String)
        Directory.CreateDirectory(引フォルダ)
        Dim パスズ As New List(Of String)
        For Each 名前1 As String In 名前
            Dim パス As String = Path.Combine(引フォルダ, 名前1)
            Using 画像 As New Bitmap(64, 48)
                Using g As Graphics = Graphics.FromImage(画像)
                    g.Clear(Color.SkyBlue)
                End Using
                画像.Save(パス, Imaging.ImageFormat.Jpeg)
            End Using
            パスズ.Add(パス)
        Next
        Return パスズ
    End Function
End Module
