''' <summary>
''' Declares a class that has no fields, properties or methods of its own.
''' </summary>
Public Class フォルダツリーのアイコンの図形番号クラス


End Class
