''' <summary>
''' アルバムツリーの要素。標準.配列保存のアルバムツリー型 で配列のままXML保存される
''' </summary>
Public Class アルバムツリー型
End Class
