Imports System.IO

''' <summary>
''' エクセル出力のひな形ファイルを開く・元に戻す。
''' 出力が使うのはユーザーアプリフォルダのひな形（ユーザーが編集できるコピー）で、
''' 元に戻すときはデータフォルダ FILE のひな形（インストールされたもの）で上書きする。
''' 従来方式は エクセル書式ファイル名、新方式は エクセル書式ファイル名新。
''' </summary>
Public Class 共通処理クラス

    ''' <summary>
    ''' The four public entry points differ only in which resource file name they pass to the two
    ''' private helpers.
    ''' </summary>
    Public Sub エクセル書式を開く処理()
        ひな形を開く(My.Resources.エクセル書式ファイル名)
    End Sub

    Public Sub エクセル書式を開く処理新()
        ひな形を開く(My.Resources.エクセル書式ファイル名新)
    End Sub

    Public Sub エクセル書式元に戻す()
        ひな形を元に戻す(My.Resources.エクセル書式ファイル名)
    End Sub

    Public Sub エクセル書式元に戻す新()
        ひな形を元に戻す(My.Resources.エクセル書式ファイル名新)
    End Sub

    ''' <summary>
    ''' ユーザーのひな形がまだなければ必要ファイルをコピーしてから開く
    ''' </summary>
    Private Sub ひな形を開く(ファイル名 As String)
        Dim ユーザーのひな形 As String = Path.Combine(パス取得ユーザーアプリフォルダ(), ファイル名)
        ' When the user copy is missing, 必要ファイルをコピー実行 runs before the path is opened.
        If Not File.Exists(ユーザーのひな形) Then 必要ファイルをコピー実行()
        デスクトップで開く(ユーザーのひな形)
    End Sub

    Private Sub ひな形を元に戻す(ファイル名 As String)
        ' Only No cancels. Any other answer goes on to overwrite the template.
        If MsgBox("エクセル出力の書式を最初の状態に戻します。" & vbCrLf &
                  "編集した書式は失われます。よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' The overwrite flag is True, so the user's edited template is replaced by the one in the
        ' all-users folder.
        File.Copy(Path.Combine(パス取得オールユーザーアプリフォルダ(), ファイル名),
                  Path.Combine(パス取得ユーザーアプリフォルダ(), ファイル名), True)
        MsgBox("エクセル出力の書式を元に戻しました。")
    End Sub

End Class
