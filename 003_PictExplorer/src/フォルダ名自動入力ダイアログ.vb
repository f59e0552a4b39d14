Imports System.IO

''' <summary>
''' 写真の文字欄にフォルダ名を自動で表示するかを、フォルダごとにフォルダ順ファイルへ設定する。
''' 写真帳画面からは写真帳のルートフォルダ、アルバム画面からは写真帳要素の写真があるフォルダが対象。
''' </summary>
Public Class フォルダ名自動入力ダイアログ
    Private プラ_写真帳要素 As 写真帳要素クラス
    Private プラ_対象フォルダ As New List(Of String)

    ''' <summary>
    ''' Must run right after New: it sets the 写真帳要素 that アルバムから呼び出し reads, and starts with the root
    ''' folder as the only target.
    ''' </summary>
    Public Sub NEW直後のSET写真帳要素(引写真帳要素 As 写真帳要素クラス)
        プラ_写真帳要素 = 引写真帳要素
        対象フォルダ設定(New List(Of String) From {引写真帳要素.ルートフォルダ})
    End Sub

    ''' <summary>
    ''' アルバム画面で選んだフォルダが対象。アルバム画面は選んだフォルダごとに仮の写真を一枚入れた要素を渡す。
    ''' </summary>
    Public Sub アルバムから呼び出し()
        Dim フォルダズ As New List(Of String)
        For Each ファイル As String In プラ_写真帳要素.fileフルパスlist
            Dim フォルダ As String = Path.GetDirectoryName(ファイル)
            ' Duplicate folders are removed with an exact, case-sensitive comparison, keeping
            ' first-seen order.
            If フォルダズ.Contains(フォルダ) = False Then
                フォルダズ.Add(フォルダ)
            End If
        Next
        対象フォルダ設定(フォルダズ)
    End Sub

    ''' <summary>
    ''' 一覧に出し、最初のフォルダの設定をチェックの初期値にする。
    ''' </summary>
    Private Sub 対象フォルダ設定(引フォルダズ As List(Of String))
        プラ_対象フォルダ = 引フォルダズ
        LBフォルダ一覧.Items.Clear()
        For Each フォルダ As String In プラ_対象フォルダ
            LBフォルダ一覧.Items.Add(フォルダ)
        Next

        Dim 順 As New フォルダ順配列クラス
        順.読込(プラ_対象フォルダ(0), False)
        ' The checkbox shows only the first folder's setting; 1 (title) and 2 (comment) both count
        ' as on.
        CH表示する.Checked = (順.フォルダ名自動記入先 <> 0)
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        For Each フォルダ As String In プラ_対象フォルダ
            Dim 順 As New フォルダ順配列クラス
            順.読込(フォルダ, False)
            'コメント欄に表示する
            順.フォルダ名自動記入先 = If(CH表示する.Checked, 2, 0)
            順.保存()
        Next
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
