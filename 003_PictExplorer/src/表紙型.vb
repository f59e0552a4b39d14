''' <summary>
''' アルバムの表紙（工事概要）。アルバム型と一緒にバイナリ保存される
''' </summary>
<Serializable>
Public Class 表紙型
    ''' <summary>
    ''' Every field starts as an empty string, so a new cover never holds Nothing. Because the type
    ''' is Serializable, adding or renaming fields changes the binary form that saved albums are
    ''' read back from.
    ''' </summary>
    Public 表紙0タイトル As String = ""
    Public 表紙1工事番号 As String = ""
    Public 表紙2工事名称 As String = ""
    Public 表紙3工事箇所 As String = ""
    Public 表紙4着工 As String = ""
    Public 表紙5竣工 As String = ""
    Public 表紙6発注者 As String = ""
    Public 表紙7設計者 As String = ""
    Public 表紙8監理者 As String = ""
    Public 表紙9施工者 As String = ""
    Public 表紙10コメント As String = ""

    ''' <summary>
    ''' 元の表紙の全項目を自分に写す
    ''' </summary>
    Public Sub コピー(ByVal 元 As 表紙型)
        表紙0タイトル = 元.表紙0タイトル
        表紙1工事番号 = 元.表紙1工事番号
        表紙2工事名称 = 元.表紙2工事名称
        表紙3工事箇所 = 元.表紙3工事箇所
        表紙4着工 = 元.表紙4着工
        表紙5竣工 = 元.表紙5竣工
        表紙6発注者 = 元.表紙6発注者
        表紙7設計者 = 元.表紙7設計者
        表紙8監理者 = 元.表紙8監理者
        表紙9施工者 = 元.表紙9施工者
        表紙10コメント = 元.表紙10コメント
    End Sub
End Class
