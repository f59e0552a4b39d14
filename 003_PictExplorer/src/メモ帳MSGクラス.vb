Imports System.IO

''' <summary>
''' メッセージをテキストファイルに書いて見せる（メモ帳の代わりに読み取り専用の画面で出す）
''' </summary>
Public Class メモ帳MSGクラス
    ''' <summary>
    ''' This is the target file for MsgBox, and it is overwritten on each call.
    ''' </summary>
    Private ファイルフルパス As String

    Public Sub New(ByVal 引ファイルフルパス As String)
        ファイルフルパス = 引ファイルフルパス
    End Sub

    ''' <summary>
    ''' ファイルに書いて、その中身を閉じるまで出す
    ''' </summary>
    Public Sub MsgBox(ByVal 文字列 As String)
        ' The text is written to disk and then read back, so the window shows exactly what was
        ' saved.
        File.WriteAllText(ファイルフルパス, 文字列)

        ' Using disposes the form, together with its text box, once the modal window closes.
        Using フォーム As New Form
            Dim テキスト As New TextBox
            テキスト.Multiline = True
            テキスト.ReadOnly = True
            テキスト.WordWrap = False
            テキスト.ScrollBars = ScrollBars.Both
            テキスト.Dock = DockStyle.Fill
            テキスト.Text = File.ReadAllText(ファイルフルパス)
            テキスト.Select(0, 0)
            フォーム.Controls.Add(テキスト)
            フォーム.Text = Path.GetFileName(ファイルフルパス)
            フォーム.Size = New Size(640, 480)
            フォーム.StartPosition = FormStartPosition.CenterScreen
            フォーム.ShowDialog()
        End Using
    End Sub
End Class
