' Adds two public WithEvents menu item fields to the form, so Handles clauses can receive their
' events.
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents ホームページ形式に出力ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents エクセル形式に出力ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
