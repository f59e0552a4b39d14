Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms

''' <summary>
''' テストで使う小さな JPEG を作る
''' </summary>
Friend Module テスト用写真
    ''' <summary>
    ''' Each call makes a new folder under the system temp path; these helpers never delete it.
    ''' </summary>
    Friend Function 作業フォルダ() As String
        Dim d = Path.Combine(Path.GetTempPath(), "pxt_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>
    ''' xunit は exe を影コピーで動かすので、共有の FILE フォルダを用意する（ないと起動処理が End する）
    ''' </summary>
    Friend Sub 共有のFILEフォルダを用意する()
        ' Copies the FILE files from the test output directory only when the shared folder is
        ' missing; an existing folder is left as it is.
        Dim 共有 As String = PictExplorer.標準.パス取得オールユーザーアプリフォルダ()
        If Directory.Exists(共有) = False Then
            Directory.CreateDirectory(共有)
            For Each ファイル As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FILE"))
                File.Copy(ファイル, Path.Combine(共有, Path.GetFileName(ファイル)))
            Next
        End If
    End Sub

    ''' <summary>
    ''' 印刷して、PDF プリンタ（cups-pdf、~/PDF）が書き終えたファイルを返す
    ''' </summary>
    Friend Function 印刷したPDF(印刷 As Action) As String
        ' Files already present are recorded, so the new PDF can be found by difference.
        Dim 出力先 As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim 前 As String() = If(Directory.Exists(出力先), Directory.GetFiles(出力先), {})
        Using New ダイアログに答える()
            印刷()
        End Using

        Dim 刷った As String = Nothing
        ' Polls up to 60 times at 500 ms, about 30 seconds, until a new file with nonzero length
        ' appears. The extra second lets the writer finish. Nothing is returned if no file
        ' appears.
        For 待ち As Integer = 1 To 60
            刷った = If(Directory.Exists(出力先), Directory.GetFiles(出力先).Except(前).FirstOrDefault(), Nothing)
            If 刷った IsNot Nothing AndAlso New FileInfo(刷った).Length > 0 Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Threading.Thread.Sleep(1000)
        Return 刷った
    End Function

    Friend Function 写真を作る(引フォルダ As String, ParamArray 名前() As String) As List(Of String)
        Directory.CreateDirectory(引フォルダ)
        Dim パスズ As New List(Of String)
        For Each 名前1 As String In 名前
            Dim パス As String = Path.Combine(引フォルダ, 名前1)
            ' Each photo is a 64×48 sky-blue JPEG; the memo tests check that this size survives
            ' saving.
            Using 画像 As New Bitmap(64, 48)
                Using g As Graphics = Graphics.FromImage(画像)
                    g.Clear(Color.SkyBlue)
                End Using
                画像.Save(パス, Imaging.ImageFormat.Jpeg)
            End Using
            パスズ.Add(パス)
        Next
        Return パスズ
    End Function
End Module

''' <summary>
''' 開いているモーダルの画面に、OK_Button・既定のボタン（OK、はい）を押して答える。
''' エクセルカタログの条件は配置（CH1～CH5）を選ばないと閉じないので、未選択なら 4 枚（CH3）にする
''' </summary>
Friend NotInheritable Class ダイアログに答える
    Implements IDisposable

    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, so answers happen only while messages are
    ''' pumped, for example inside a modal dialog's loop.
    ''' </summary>
    Private ReadOnly タイマー As New Timer With {.Interval = 300}

    Public Sub New()
        AddHandler タイマー.Tick, AddressOf 答える
        タイマー.Start()
    End Sub

    Private Sub 答える(sender As Object, e As EventArgs)
        For Each 画面 As Form In Application.OpenForms.Cast(Of Form)().ToList()
            ' Every tick answers each open modal form; non-modal forms, the main form included,
            ' are skipped.
            If Not 画面.Modal Then Continue For
            Dim 配置 As CheckBox = TryCast(画面.Controls.Find("CH3", True).FirstOrDefault(), CheckBox)
            ' When CH3 exists and none of CH1, CH2, CH4 or CH5 is checked, CH3 is checked.
            ' DirectCast assumes every control found is a CheckBox.
            If 配置 IsNot Nothing AndAlso Not 画面.Controls.Find("CH1", True).Concat(画面.Controls.Find("CH2", True)).Concat(画面.Controls.Find("CH4", True)).Concat(画面.Controls.Find("CH5", True)).Any(Function(c) DirectCast(c, CheckBox).Checked) Then 配置.Checked = True
            ' OK_Button is tried first, then AcceptButton; otherwise setting DialogResult closes
            ' the modal form.
            Dim OK As Control = 画面.Controls.Find("OK_Button", True).FirstOrDefault()
            If OK IsNot Nothing Then
                DirectCast(OK, Button).PerformClick()
            ElseIf 画面.AcceptButton IsNot Nothing Then
                画面.AcceptButton.PerformClick()
            Else
                画面.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    ''' <summary>
    ''' Disposing the timer stops further ticks.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        タイマー.Dispose()
    End Sub
End Class
