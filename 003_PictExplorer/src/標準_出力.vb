Imports System.IO
Imports System.Drawing.Imaging
Imports System.Text.RegularExpressions

Partial Module 標準

#Region "★出力用の画像"
    ''' <summary>
    ''' 写真に、写真の横に保存してある図形（写真のパス＋図形の拡張子）を描き込んで JPEG で保存する。
    ''' 成功なら "成功"、図形が読めないなどで描けなければ "失敗"
    ''' </summary>
    Public Function HP用XL用図形保存(写真パス As String, 保存先パス As String) As String
        Try
            ' The shapes file is read before the photo, so if it is missing or unreadable control
            ' goes straight to the Catch and nothing is written.
            Dim 図形 As 図形コレクションクラス = 図形コレクションクラス.読込(写真パス & My.Resources.図形の拡張子)
            Using 写真 As Image = 画像をファイルを掴まずに読込(写真パス)
                ' The photo is drawn onto a new bitmap of the same size, and the shapes are drawn
                ' on top of it. The shapes get the full photo rectangle as both their bounds and
                ' their size.
                Using 描画先 As New Bitmap(写真.Width, 写真.Height)
                    Using g As Graphics = Graphics.FromImage(描画先)
                        Dim 全体 As New Rectangle(0, 0, 写真.Width, 写真.Height)
                        g.DrawImage(写真, 全体)
                        図形.描画(g, 全体, 全体.Size)
                    End Using
                    ' Saving happens after the Graphics is disposed, so all drawing is finished
                    ' before encoding.
                    JPEG保存(描画先, 保存先パス)
                End Using
            End Using
            Return "成功"
        Catch ex As Exception
            Return "失敗"
        End Try
    End Function

    ''' <summary>
    ''' 写真を回転量（右回り 90, 180, 270）だけ回して仮の保存先に JPEG で保存する。成功なら "成功"
    ''' </summary>
    Public Function HPXLPDF用自動回転イメージ保存(写真パス As String, 仮保存先パス As String, 回転量 As Integer) As String
        Try
            Dim 写真 As Image = 画像をファイルを掴まずに読込(写真パス)
            自動回転を参照イメージに(写真, 回転量)
            ' The rotation call's result is not used, so it must act on 写真 itself before the image
            ' is saved.
            JPEG保存(写真, 仮保存先パス)
            写真.Dispose()
            Return "成功"
        Catch ex As Exception
            Return "失敗"
        End Try
    End Function

    ''' <summary>
    ''' 保存先が読んだ写真と同じ仮ファイルでも上書きできるように、読んだらファイルを離す
    ''' </summary>
    Private Function 画像をファイルを掴まずに読込(パス As String) As Image
        ' The whole file is read into a byte array first, so no handle on the file remains after
        ' this line. The decoded image is then copied into a new Bitmap, because an image decoded
        ' from a stream depends on that stream staying open.
        Using 元 As Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(パス)))
            ' Returning inside Using still disposes 元. The caller owns the returned copy and must
            ' dispose it.
            Return New Bitmap(元)
        End Using
    End Function

    ''' <summary>
    ''' GDI+ にパスを渡すと \ 区切りのパスが Mono で効かないので、ストリームに書く
    ''' </summary>
    Private Sub JPEG保存(画像 As Image, 保存先パス As String)
        ' FileMode.Create truncates any existing file, so earlier output at this path is
        ' overwritten.
        Using 保存先 As New FileStream(保存先パス, FileMode.Create)
            画像.Save(保存先, ImageFormat.Jpeg)
        End Using
    End Sub

    ''' <summary>
    ''' PDF のフォントを名前で探せるようにする。コードが頼む MS ゴシックは IPA ゴシック（Debian の fonts-ipafont-gothic）で受ける
    ''' </summary>
    Public Sub PDF用フォント登録()
        ' Font directories are registered first. The two names are then bound to the IPA Gothic
        ' files, so lookups by those names resolve there.
        iTextSharp.text.FontFactory.RegisterDirectories()
        iTextSharp.text.FontFactory.Register("/usr/share/fonts/opentype/ipafont-gothic/ipag.ttf", "MS-Gothic")
        iTextSharp.text.FontFactory.Register("/usr/share/fonts/opentype/ipafont-gothic/ipagp.ttf", "MS-PGothic")
    End Sub
#End Region

#Region "★エクセル（従来方式）"
    ''' <summary>
    ''' 従来方式の目次。PDF の目次と同じ行（階層の字下げ、写真があれば■なければ□、名前、枚数）を
    ''' ベースフォルダの 000-目次.xls に書く。成功なら "成功"
    ''' </summary>
    Public Function XL目次出力(ベースフォルダ As String, キングファイル As アルバム型, 出力用フォルダ要素リスト As List(Of 写真帳要素クラス)) As String
        Dim タイトル As String = キングファイル.プロパ_アルバムタイトル()
        If タイトル = "" Then タイトル = "工事写真アルバム"

        ' This is late-bound COM. Each intermediate object gets its own variable so that Finally
        ' can release every one of them.
        Dim xlApp As Object = CreateObject("Excel.Application")
        Dim xlBooks As Object = xlApp.Workbooks
        Dim xlBook As Object = xlBooks.Add()
        Dim xlSheets As Object = xlBook.Worksheets
        Dim xlSheet As Object = xlSheets.Item(1)
        Try
            xlSheet.Name = "目次"
            ' The leading apostrophe makes Excel keep the text as typed instead of reading it as a
            ' number or formula.
            xlSheet.Range("A1").Value = "'" & タイトル
            xlSheet.Range("A2").Value = "目次"
            ' Entries start at row 4, which leaves row 3 empty below the heading.
            Dim 行 As Integer = 4
            For Each p要素 In 出力用フォルダ要素リスト
                Dim 階層マーク As String = StrDup(p要素.階層, "　") & "└─"
                Dim ツリーマーク As String = If(p要素.fileフルパスlist.Count > 0, "■ ", "□ ")
                xlSheet.Range("A" & 行).Value = "'" & 階層マーク & ツリーマーク & p要素.オリジナル名 & " [" & Format(p要素.fileフルパスlist.Count, "000") & "pics]"
                行 += 1
            Next
            ' This stops Excel from asking before it overwrites an existing file.
            xlApp.DisplayAlerts = False
            xlBook.SaveAs(Path.Combine(ベースフォルダ, "000-目次.xls"))
            Return "成功"
        Catch ex As Exception
            Return "失敗"
        Finally
            ' Finally also runs after either Return, so the workbook is closed unsaved and Excel
            ' quits on success and on failure. Objects are released from the sheet up to the
            ' application.
            xlBook.Close(False)
            xlApp.Quit()
            Marshal.ReleaseComObject(xlSheet)
            Marshal.ReleaseComObject(xlSheets)
            Marshal.ReleaseComObject(xlBook)
            Marshal.ReleaseComObject(xlBooks)
            Marshal.ReleaseComObject(xlApp)
        End Try
    End Function

    Public Function 判定起動中かどうか(プロセス名 As String) As Boolean
        Return Process.GetProcessesByName(プロセス名).Length > 0
    End Function

    Public Sub 起動中のプロセスを強制終了(プロセス名 As String)
        For Each p As Process In Process.GetProcessesByName(プロセス名)
            ' Every process with this name is killed, whoever started it.
            p.Kill()
        Next
    End Sub

    Public Sub 呼出コマンドエクセルひな形フォーム()
        Dim f As New エクセルひな形フォームクラス
        f.ShowDialog()
        f.Dispose()
    End Sub
#End Region

#Region "★改ざん防止"
    Public Sub 呼び出しコマンド改ざん防止ダイアログ()
        Dim f As New 改ざん防止情報ダイアログ
        f.ShowDialog()
        ' The flag is read before Dispose, so the user's choice outlives the form.
        Dim 保存する As Boolean = f.やっちゃって
        f.Dispose()
        If 保存する Then 加工前データをデスクトップに保存(設定.Default.dir現在)
    End Sub

    ''' <summary>
    ''' フォルダ以下のボツ箱フォルダにある加工前データ（名前が「[回転前]」のように「[○○前]」で始まるファイル）を、
    ''' デスクトップの「加工前データ_日時」フォルダに、ボツ箱のあった場所のフォルダ構成のままコピーする。
    ''' 保存先のフォルダを返す（なければ ""）
    ''' </summary>
    Friend Function 加工前データをデスクトップに保存(フォルダパス As String) As String
        ' The pattern matches names that begin with a bracketed tag ending in "前]". For example,
        ' "[回転前]a.jpg" matches and "[回転]a.jpg" does not.
        Dim 加工前の名前 As New Regex("^\[[^\]]*前\]")
        Dim デスクトップ As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        Dim 保存先 As String = Path.Combine(デスクトップ, "加工前データ_" & Date.Now.ToString("yyyyMMdd_HHmmss"))
        Dim 件数 As Integer = 0
        For Each ボツ箱 As String In Directory.GetDirectories(フォルダパス, My.Resources.ゴミ箱フォルダの名称, SearchOption.AllDirectories)
            ' The bin's path relative to フォルダパス is kept. Example: base C:\A and bin C:\A\B\X give
            ' 保存先\B\X.
            Dim 保存先ボツ箱 As String = Path.Combine(保存先, ボツ箱.Substring(フォルダパス.Length).TrimStart(Path.DirectorySeparatorChar, "\"c))
            For Each ファイル As String In Directory.GetFiles(ボツ箱)
                If Not 加工前の名前.IsMatch(Path.GetFileName(ファイル)) Then Continue For
                ' Folders are created only when a matching file is found, so bins without such
                ' files leave nothing behind. If nothing matches, 保存先 is never created.
                Directory.CreateDirectory(保存先ボツ箱)
                File.Copy(ファイル, Path.Combine(保存先ボツ箱, Path.GetFileName(ファイル)))
                件数 += 1
            Next
        Next
        ' A count of zero returns "" to the caller, and the folder is not opened.
        If 件数 = 0 Then
            MsgBox("現在のフォルダ以下のボツ箱フォルダに加工前データはありませんでした。")
            Return ""
        End If
        MsgBox(件数 & "個の加工前データをデスクトップに保存しました。" & vbCrLf & 保存先)
        デスクトップで開く(保存先)
        Return 保存先
    End Function
#End Region

End Module
