''' <summary>
''' 写真帳の出力先の形式
''' </summary>
Public Enum 出力方法
    PDF
    XLS
    XLSX
    HTML
End Enum
