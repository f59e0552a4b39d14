Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

End Class
