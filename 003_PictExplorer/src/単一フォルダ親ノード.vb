''' <summary>
''' フォルダ1個を指すツリーのノード（普通のフォルダ、お気に入り、アルバム、取込先など）
''' 見出しだけのノード（マイコンピュータ、最近使ったフォルダ）はフォルダパスが空
''' </summary>
Public Class 単一フォルダ親ノード
    Inherits ノード基底クラス

    Public フォルダパス As String = ""

    Public Sub New(引種別 As ノード種別, 引フォルダパス As String, 引タイトル As String)
        種別 = 引種別
        フォルダパス = 引フォルダパス
        タイトル = 引タイトル
    End Sub

    Public Overrides Function GetPath() As String
        Return フォルダパス
    End Function

    ''' <summary>
    ''' 同じフォルダを指していれば同じノード（円の有無、大文字小文字は問わない）
    ''' </summary>
    Public Function EquallyWith(相手 As 単一フォルダ親ノード) As Boolean
        ' Equality is decided by 標準.判定フォルダパス比較 on the two folder paths alone. The node type and
        ' the title play no part.
        Return 標準.判定フォルダパス比較(フォルダパス, 相手.フォルダパス)
    End Function
End Class
