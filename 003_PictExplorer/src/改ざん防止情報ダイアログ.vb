' Asks for confirmation and reports the answer through a public flag, not DialogResult.
Option Strict On
Option Explicit On
Public Class 改ざん防止情報ダイアログ

    ''' <summary>
    ''' Only Button1 sets this to True, so any other way of closing leaves it False.
    ''' </summary>
    Public やっちゃって As Boolean = False

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        やっちゃって = True
        Me.Close()
    End Sub
End Class
