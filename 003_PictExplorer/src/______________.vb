''' <summary>
''' The checkboxes have AutoCheck off, so clicking never toggles them by itself.
''' </summary>
Public Class フォルダ属性ダイアログクラス

End Class
