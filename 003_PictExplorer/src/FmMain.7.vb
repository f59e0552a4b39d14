Partial Public Class FmMain
    Inherits Form






End Class
