''' <summary>
''' Keeps a private list of フォルダ要素型 items and two private strings; all three stay Nothing until
''' something assigns them.
''' </summary>
Public Class 写真帳のファイルパスリストクラス
    Dim フォルダ要素リスト As List(Of フォルダ要素型)
    Dim タイトル追加文字, コメント追加文字 As String
End Class
