Imports System.IO

''' <summary>
''' 本棚モード。本棚に登録したアルバム（設定.新アルバムパスツリー）を本（本棚の本クラス）で並べる。
''' 本をダブルクリックでアルバム画面を開く
''' </summary>
Public Class 本棚フォーム
    Private プラ_イメージリスト As ImageList
    ''' <summary>
    ''' アルバム画面から写真の並べ替えでフォルダ画面に戻る（閉じた後に開いた側が見る）
    ''' </summary>
    Public 並べ替えにフォルダに戻るぞ As Boolean = False

    Public Sub New(引イメージリスト As ImageList)
        InitializeComponent()
        プラ_イメージリスト = 引イメージリスト
    End Sub

    Private Sub 本棚フォーム_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        本を並べる()
    End Sub

    ''' <summary>
    ''' 登録順に本を並べる。背表紙にアルバムのタイトルと写真の枚数
    ''' </summary>
    Public Sub 本を並べる()
        本棚パネル.Controls.Clear()
        ' With no registered list, the shelf stays empty because the controls were already
        ' cleared.
        If IsNothing(設定.Default.新アルバムパスツリー) Then Exit Sub

        For Each アルバムパス As String In 設定.Default.新アルバムパスツリー
            ' Nothing entries are skipped; other paths are loaded even when the folder no longer
            ' exists.
            If IsNothing(アルバムパス) Then Continue For
            Dim アルバム As New アルバム型
            アルバム.読込(アルバムパス)

            Dim 要素 As New フォルダ要素型
            要素.フォルダパス = アルバムパス
            要素.オリジナル名 = アルバム.アルバムタイトル
            Dim 本 As New 本棚の本クラス
            本.Set要素型(要素)
            ' A book for a missing folder is still shown, only without a count.
            If Directory.Exists(アルバムパス) Then 本.Set枚数(写真の枚数(アルバム))

            AddHandler 本.LBダブルクリック, AddressOf 本_ダブルクリック
            AddHandler 本.LBマウスクリック, AddressOf 本_クリック
            本棚パネル.Controls.Add(本)
        Next
    End Sub

    ''' <summary>
    ''' Refreshes the album's folder list and each folder's counts, then sums パブ_親以下の写真帳枚数 over the
    ''' output list.
    ''' </summary>
    Private Function 写真の枚数(引アルバム As アルバム型) As Integer
        引アルバム.登録された親フォルダ要素リスト_を簡易更新_有無チェック順番無視()
        引アルバム.登録された親フォルダ要素リスト_を枚数更新(プログレス)
        Dim 合計 As Integer = 0
        For Each 要素 As フォルダ要素型 In 引アルバム.プロパ_出力フォルダ要素型リスト(False)
            合計 += 要素.パブ_親以下の写真帳枚数
        Next
        Return 合計
    End Function

    ''' <summary>
    ''' クリックした本だけを選択
    ''' </summary>
    Private Sub 本_クリック(sender As Object, e As MouseEventArgs)
        ' Treats every control in the panel as a book; 本を並べる adds nothing else.
        For Each 本 As 本棚の本クラス In 本棚パネル.Controls
            If 本 Is sender Then
                本.タイル選択()
            ElseIf 本.Selected Then
                本.タイル選択解除()
            End If
        Next
    End Sub

    Private Sub 本_ダブルクリック(sender As Object, e As MouseEventArgs)
        Dim 本 As 本棚の本クラス = CType(sender, 本棚の本クラス)
        ' Checks again because the folder may have gone since the shelf was built.
        If Not Directory.Exists(本.Fパス) Then
            MsgBox("フォルダが見つかりません")
            Exit Sub
        End If
        Dim 画面 As アルバム編集フォーム = アルバム画面を作る(本.Fパス)
        画面.ShowDialog()
        ' A request from the album form to return to folder view is passed up, and this form
        ' closes without rebuilding the shelf.
        If 画面.並べ替えにフォルダに戻るぞ Then
            並べ替えにフォルダに戻るぞ = True
            Me.Close()
            Exit Sub
        End If
        'タイトルや枚数が変わっているかもしれない
        本を並べる()
    End Sub

    ''' <summary>
    ''' Reads the album from disk on every call, so the form sees current data.
    ''' </summary>
    Friend Function アルバム画面を作る(引アルバムパス As String) As アルバム編集フォーム
        Dim アルバム As New アルバム型
        アルバム.読込(引アルバムパス)
        Return New アルバム編集フォーム(アルバム, プラ_イメージリスト)
    End Function

End Class
