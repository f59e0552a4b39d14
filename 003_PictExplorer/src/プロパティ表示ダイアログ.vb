Imports System.IO

''' <summary>
''' ファイルやフォルダのプロパティ（名前・種類・場所・サイズ・日時）を表示する。
''' ウインドウズのプロパティ画面が使えないので、その代わりに出す簡単な画面
''' </summary>
Public Class プロパティ表示ダイアログ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A details view with hidden headers gives a two-column table of items and values. The columns
    ''' are added in the constructor.
    ''' </summary>
    Private LV1 As New ListView With {.View = View.Details, .FullRowSelect = True, .HeaderStyle = ColumnHeaderStyle.None,
                                      .Location = New Point(12, 30), .Size = New Size(400, 162)}
    Private WithEvents OK_Button As New Button With {.Text = "閉じる", .Location = New Point(337, 200), .Size = New Size(75, 25), .DialogResult = DialogResult.OK}

    ''' <summary>
    ''' Everything is built here. Trailing separators are trimmed first, so a folder path such as
    ''' C:\Photos\ still gives "Photos" for the caption.
    ''' </summary>
    Public Sub New(パス As String)
        Me.Text = "プロパティ　" & Path.GetFileName(パス.TrimEnd("\"c, "/"c))
        Me.ClientSize = New Size(424, 237)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.AcceptButton = OK_Button
        LV1.Columns.Add("項目", 90)
        LV1.Columns.Add("値", 300)
        Me.Controls.Add(New Label With {.Text = "※ウインドウズのプロパティ画面の代わりに表示しています", .Location = New Point(12, 9), .AutoSize = True})
        Me.Controls.AddRange(New Control() {LV1, OK_Button})

        Dim 情報 As FileSystemInfo
        If Directory.Exists(パス) Then
            Dim フォルダ As New DirectoryInfo(パス)
            ' The listing is recursive. The size and the file count include every nested
            ' subfolder, so a large tree is scanned in full before the dialog appears.
            Dim ファイル達 As FileInfo() = フォルダ.GetFiles("*", SearchOption.AllDirectories)
            項目追加("種類", "フォルダ")
            項目追加("サイズ", サイズ文字列(ファイル達.Sum(Function(f) f.Length)))
            項目追加("内容", "ファイル " & ファイル達.Length & "、フォルダ " & フォルダ.GetDirectories("*", SearchOption.AllDirectories).Length)
            情報 = フォルダ
        Else
            Dim ファイル As New FileInfo(パス)
            項目追加("種類", ファイル.Extension.TrimStart("."c).ToUpper & " ファイル")
            項目追加("サイズ", サイズ文字列(ファイル.Length))
            情報 = ファイル
        End If
        ' The name is inserted at index 0 so that it heads the list, even though it is only known
        ' after the branch above.
        LV1.Items.Insert(0, New ListViewItem({"名前", 情報.Name}))
        項目追加("場所", Path.GetDirectoryName(情報.FullName.TrimEnd("\"c, "/"c)))
        項目追加("作成日時", 情報.CreationTime.ToString)
        項目追加("更新日時", 情報.LastWriteTime.ToString)
        項目追加("属性", 情報.Attributes.ToString)
    End Sub

    Private Sub 項目追加(項目 As String, 値 As String)
        LV1.Items.Add(New ListViewItem({項目, 値}))
    End Sub

    Private Function サイズ文字列(バイト As Long) As String
        ' For example, 1,572,864 bytes gives "1.50 MB（1,572,864 バイト）", because 1572864 / 1024 /
        ' 1024 = 1.5.
        Return (バイト / 1024 / 1024).ToString("0.00") & " MB（" & バイト.ToString("#,0") & " バイト）"
    End Function

End Class
