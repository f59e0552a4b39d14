''' <summary>
''' Declares a class that has no fields, properties or methods of its own.
''' </summary>
Public Class 仮スタート

End Class
