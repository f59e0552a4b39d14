''' <summary>
''' 新しく作るフォルダの名前を 1 行にひとつずつ入力するダイアログ
''' </summary>
Public Class 複数フォルダ新規作成ダイアログ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' AcceptsReturn lets Enter start a new line in this box instead of pressing the form's
    ''' AcceptButton. The default text means one name is ready if the user just presses 作成.
    ''' </summary>
    Private WithEvents TX名前 As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical, .AcceptsReturn = True,
                                                   .Location = New Point(12, 40), .Size = New Size(360, 150), .Text = "新しいフォルダ"}
    ''' <summary>
    ''' Setting DialogResult on the button closes the dialog with OK when it is clicked, so no Click
    ''' handler is needed.
    ''' </summary>
    Private WithEvents OK_Button As New Button With {.Text = "作成", .Location = New Point(216, 200), .Size = New Size(75, 25), .DialogResult = DialogResult.OK}
    Private WithEvents Cancel_Button As New Button With {.Text = "キャンセル", .Location = New Point(297, 200), .Size = New Size(75, 25), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Me.Text = "フォルダの新規作成"
        Me.ClientSize = New Size(384, 237)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.AcceptButton = OK_Button
        Me.CancelButton = Cancel_Button
        Me.Controls.Add(New Label With {.Text = "作成するフォルダの名前を入力してください（1行にひとつ、複数作成できます）", .Location = New Point(12, 12), .AutoSize = True})
        Me.Controls.AddRange(New Control() {TX名前, OK_Button, Cancel_Button})
    End Sub

    ''' <summary>
    ''' 入力された名前（空の行は除く）
    ''' </summary>
    Public ReadOnly Property フォルダ名リスト As List(Of String)
        Get
            ' Each line is trimmed and blank lines are dropped, but duplicates stay. The lines " a
            ' ", "" and "b" give ["a", "b"].
            Return TX名前.Lines.Select(Function(行) 行.Trim).Where(Function(行) 行 <> "").ToList
        End Get
    End Property

End Class
