''' <summary>
''' しばらくすると自動で閉じるメッセージ
''' </summary>
Public Class FM自動で閉じる
    Inherits System.Windows.Forms.Form

    Friend WithEvents LB1 As Label
    Friend WithEvents Timer1 As Timer

    ''' <summary>
    ''' The form is borderless, topmost and hidden from the taskbar. The Manual start position lets
    ''' 呼び出し place it itself.
    ''' </summary>
    Public Sub New()
        Me.LB1 = New Label()
        Me.Timer1 = New Timer()
        Me.LB1.Dock = DockStyle.Fill
        Me.LB1.TextAlign = ContentAlignment.MiddleCenter
        Me.LB1.Font = New Font("Meiryo UI", 12.0!)
        Me.Controls.Add(Me.LB1)
        Me.FormBorderStyle = FormBorderStyle.None
        Me.BackColor = Color.LightYellow
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.StartPosition = FormStartPosition.Manual
        Me.Size = New Size(420, 140)
    End Sub

    ''' <summary>
    ''' 文字列を指定画面の中央に出して、指定秒数後に隠す
    ''' </summary>
    Public Sub 呼び出し(ByVal 文字列 As String, ByVal 時間 As Single, ByVal 指定画面 As Rectangle)
        ' Stopping first restarts the countdown when the form is called again while it is still
        ' showing.
        Me.Timer1.Stop()
        Me.LB1.Text = 文字列
        ' Centres the form on the given rectangle. For example, a 1920-wide screen at 0 gives Left
        ' = (1920-420)\2 = 750.
        Me.Location = New Point(指定画面.Left + (指定画面.Width - Me.Width) \ 2, 指定画面.Top + (指定画面.Height - Me.Height) \ 2)
        Me.Visible = True
        Me.Refresh()
        ' Converts seconds to milliseconds, with a minimum of 1 because a zero interval is not
        ' accepted.
        Me.Timer1.Interval = Math.Max(1, CInt(時間 * 1000))
        Me.Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Timer1.Stop()
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Clicking the text hides the form before the timer runs out.
    ''' </summary>
    Private Sub LB1_Click(sender As Object, e As EventArgs) Handles LB1.Click
        Me.Timer1.Stop()
        Me.Visible = False
    End Sub
End Class
