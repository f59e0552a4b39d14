''' <summary>
''' フォルダツリーの「最近使ったフォルダ」の下に並ぶ、最近開いたフォルダ1個
''' </summary>
Public Class 最近使ったフォルダの各ノード
    Inherits ノード基底クラス

    Public フォルダパス As String = ""

    ''' <summary>
    ''' タイトル shows only the folder name, while コメント keeps the full path.
    ''' </summary>
    Public Sub New(引フォルダパス As String)
        種別 = ノード種別.最近使ったフォルダの各ノード
        フォルダパス = 引フォルダパス
        タイトル = 標準.文字列フォルダ名取得(引フォルダパス)
        コメント = 引フォルダパス
    End Sub

    Public Overrides Function GetPath() As String
        Return フォルダパス
    End Function

    ''' <summary>
    ''' Nodes are matched by 判定フォルダパス比較 on their paths, not by reference.
    ''' </summary>
    Public Function EquallyWith(相手 As 最近使ったフォルダの各ノード) As Boolean
        Return 標準.判定フォルダパス比較(フォルダパス, 相手.フォルダパス)
    End Function
End Class
