''' <summary>
''' 写真帳画面（AForm.AFORM上でドラッグドロップ実行）に渡すドラッグドロップの情報。
''' </summary>
Public Class ドラッグドロップクラス
End Class
