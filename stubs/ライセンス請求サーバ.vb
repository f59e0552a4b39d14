' 販売元のライセンス請求サーバ（claim1.cgi / claim2.cgi）の代わり。
' 振込通知は 設定.ライセンス請求サーバ（既定 http://127.0.0.1:8765/claim/）に請求を送る。
' ここでそのアドレスを受け、どの請求も 403 で断る（キーは発行しない）。テストなどが起動する。
Imports System.Net

Public Class ライセンス請求サーバ
    Implements IDisposable

    Private ReadOnly 受付 As New HttpListener

    ''' <summary>
    ''' 受けた請求の数
    ''' </summary>
    Public ReadOnly Property 受けた件数 As Integer
        Get
            Return プラ_件数
        End Get
    End Property
    Private プラ_件数 As Integer

    ''' <summary>
    ''' アドレス（末尾 / 付き）で受付を始める
    ''' </summary>
    Public Sub New(ByVal アドレス As String)
        受付.Prefixes.Add(アドレス)
        受付.Start()
        受付.BeginGetContext(AddressOf 受けた, Nothing)
    End Sub

    Private Sub 受けた(ByVal 結果 As IAsyncResult)
        Dim 要求 As HttpListenerContext
        Try
            要求 = 受付.EndGetContext(結果)
            受付.BeginGetContext(AddressOf 受けた, Nothing)
        Catch ex As Exception
            '止めたとき
            Return
        End Try

        '本文を読み切ってから断る
        Using 読み As New IO.StreamReader(要求.Request.InputStream)
            読み.ReadToEnd()
        End Using
        Threading.Interlocked.Increment(プラ_件数)
        要求.Response.StatusCode = 403
        要求.Response.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        受付.Close()
    End Sub

End Class
