' Builds a framed static website from photo-album data. The site has a title frameset, a
' table-of-contents tree, a cover page, and paged photo tables for each album folder, in both a
' viewing and a printing layout. HP全体出力 drives the whole run in a fixed order: create folders and
' copy icons, then the tree, the cover, every folder's pages, and finally the frameset. Each
' helper returns "成功" on success, and the driver stops at the first other result. The two public
' format setters must be called before HP全体出力 to affect page layout. The shared progress form and
' the module-level cancel flag are polled between steps.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing, System.IO

Public Class HP出力クラス
    ''' <summary>
    ''' Short ASCII names under pics/ for the fixed icons. HP初期処理 copies each one there from the
    ''' user app folder, and the generated pages refer to them as ../pics/&lt;name&gt;.
    ''' </summary>
    Dim プラ_インデックス As String = "idx.gif"
    Dim プラ_印刷 As String = "prt.gif"
    Dim プラ_ロゴ1 As String = "lg1.gif"
    Dim プラ_ロゴ2 As String = "lg2.gif"
    Dim プラ_本 As String = "book.gif"
    Dim プラ_表紙 As String = "hyo.gif"
    ''' <summary>
    ''' Layout overrides read by HP各ページ出力. The shown code only ever sets them to True, so once set
    ''' they apply to every later page written by this instance.
    ''' </summary>
    Dim プラ_写真帳から出力中_今回二枚出力を強制する As Boolean = False
    Dim プラ_写真帳から出力中_今回三枚出力を強制する As Boolean = False


    Public Sub 二枚書式を指定する()
        プラ_写真帳から出力中_今回二枚出力を強制する = True
    End Sub
    Public Sub 三枚書式を指定する()
        プラ_写真帳から出力中_今回三枚出力を強制する = True
    End Sub
    ''' <summary>
    ''' Runs the full export. It walks a four-step progress bar, then loops over the folders,
    ''' writing each folder's viewing pages and then its printing pages. On any abort it closes the
    ''' progress form and opens the base folder so the partial output can be seen.
    ''' </summary>
    Public Sub HP全体出力(処理フォルダリスト As List(Of 写真帳要素クラス), ByVal 仮キングファイル As アルバム型)

        Dim 電子納品ダイアログ As New 電子納品ダイアログ_ホームページ
        ' Anything other than OK in the options dialog ends the export before any folder or file
        ' is created.
        If 電子納品ダイアログ.ShowDialog() <> DialogResult.OK Then Exit Sub

        Dim プログレス As New プログレスフォーム
        プログレス.Show()
        プログレス.TopMost = True
        プログレス.PB1.Maximum = 4
        プログレス.LB1.Text = "出力用のフォルダを作成中"
        プログレス.PB1.Value = 1
        プログレス.Refresh()

        Dim アルバムタイトル As String
        アルバムタイトル = 仮キングファイル.プロパ_アルバムタイトル

        ' 標準.パス取得ベースフォルダ reports an abort by returning the literal "失敗", so that string is
        ' compared here.
        Dim ベースフォルダパス As String = 標準.パス取得ベースフォルダ(アルバムタイトル, False)
        If ベースフォルダパス = "失敗" Then
            MsgBox("出力が中断されました。")
            プログレス.Close()
            Exit Sub
        End If
        ' HP初期処理 returns the base folder path on completion, so this check compares that path to
        ' "失敗".
        Dim メッセージ As String = HP初期処理(ベースフォルダパス)
        If メッセージ = "失敗" Then
            MsgBox("出力が中断されました。")
            プログレス.Close()
            デスクトップで開く(ベースフォルダパス)
            Exit Sub
        End If

        プログレス.LB1.Text = "目次用のツリーを作成中"
        プログレス.PB1.Value = 2
        プログレス.Refresh()
        ' The tree and the cover both go into the html subfolder. The frameset written at the end
        ' sits one level up and points into it.
        Dim htmフォルダパス As String = Path.Combine(ベースフォルダパス, "html")
        メッセージ = HPツリー出力(htmフォルダパス, 処理フォルダリスト, アルバムタイトル)
        If メッセージ <> "成功" Then
            MsgBox("出力が中断されました。")
            プログレス.Close()
            デスクトップで開く(ベースフォルダパス)
            Exit Sub
        End If

        プログレス.LB1.Text = "表紙用の画面を作成中"
        プログレス.Refresh()
        プログレス.PB1.Value = 3
        メッセージ = HP表紙出力(htmフォルダパス, 仮キングファイル.パブ_表紙型)
        If メッセージ <> "成功" Then
            MsgBox("出力が中断されました。")
            プログレス.Close()
            デスクトップで開く(ベースフォルダパス)
            Exit Sub
        End If

        プログレス.LB1.Refresh()
        プログレス.PB1.Value = 4
        プログレス.PB2.Maximum = 処理フォルダリスト.Count + 1
        プログレス.PB2.Minimum = 0
        プログレス.PB2.Value = 0
        プログレス.PB2.Visible = True
        ' PB2 tracks folders, with its maximum set to Count+1, while HP各ページ出力 reuses PB1 for the
        ' photos within a folder.
        For Each foo In 処理フォルダリスト
            プログレス.PB2.Value += 1
            プログレス.LB1.Text = foo.ルートフォルダ()
            プログレス.Refresh()
            ' Lets the form process pending input before the cancel flag is checked, so a cancel
            ' click can take effect between folders.
            System.Windows.Forms.Application.DoEvents()

            If モジュール宣言用_処理中断 = True Then
                MsgBox("キャンセルボタンが押されましたので出力を終了します。")
                プログレス.Close()
                デスクトップで開く(ベースフォルダパス)
                Exit Sub
            End If
            メッセージ = HP各ページ出力(ベースフォルダパス, foo, "閲覧用", プログレス)

            ' The result "キャンセルボタン" means HP各ページ出力 has already shown its own message and closed
            ' the progress form, so no second box is shown here.
            If メッセージ <> "成功" Then
                If メッセージ <> "キャンセルボタン" Then MsgBox("出力が中断されました。")
                プログレス.Close()
                デスクトップで開く(ベースフォルダパス)
                Exit Sub
            End If
            ' The flag is checked again between the two passes. The viewing pages for this folder
            ' already exist at this point, which is why the message asks for manual cleanup.
            If モジュール宣言用_処理中断 = True Then
                プログレス.Close()
                MsgBox("キャンセルボタンが押されましたので" & vbCrLf & "出力を終了します。" & vbCrLf & "出力途中のファイルは、手動で削除してください。")
                プログレス.Close()
                デスクトップで開く(ベースフォルダパス)
                Exit Sub
            End If
            メッセージ = HP各ページ出力(ベースフォルダパス, foo, "印刷用", プログレス)
            If メッセージ <> "成功" Then
                If メッセージ <> "キャンセルボタン" Then MsgBox("出力が中断されました。")
                プログレス.Close()
                デスクトップで開く(ベースフォルダパス)
                Exit Sub
            End If
        Next
        プログレス.PB2.Visible = False
        メッセージ = HPインデックス出力(ベースフォルダパス, アルバムタイトル)
        If メッセージ <> "成功" Then
            MsgBox("出力が中断されました。")
            プログレス.Close()
            デスクトップで開く(ベースフォルダパス)
            Exit Sub
        End If

        Dim おおもとのHTM As String = Path.Combine(ベースフォルダパス, アルバムタイトル & ".htm")
        デスクトップで開く(ベースフォルダパス)
        プログレス.Close()
    End Sub
    ''' <summary>
    ''' Writes the top-level frameset page, named after the album title. The caller passes the base
    ''' folder here, so the relative sources html/tree.htm and html/open.htm resolve into the html
    ''' subfolder. An empty title is replaced by a default string so the file name is never just
    ''' ".htm".
    ''' </summary>
    Private Function HPインデックス出力(ByVal 引htmフォルダパス As String, ByVal 引アルバムタイトル As String) As String
        Dim s As String = "成功"
        If 引アルバムタイトル = "" Then 引アルバムタイトル = "PictExpore工事写真"

        Dim FilePath As String = Path.Combine(引htmフォルダパス, 引アルバムタイトル & ".htm")

        ' Code page 932 is used to match the Shift_JIS charset declared in the meta tag. Every
        ' writer in this class does the same.
        Dim SW As New StreamWriter(FilePath, False, System.Text.Encoding.GetEncoding(932))
        SW.WriteLine("<html><head>")
        SW.WriteLine("<title>【PictExplore】" & System.Web.HttpUtility.HtmlEncode(引アルバムタイトル) & "</title>")
        SW.WriteLine("<meta http-equiv='Content-Type' content='text/html; charset=Shift_JIS'>")
        SW.WriteLine("</head>")
        SW.WriteLine("<frameset cols='400,*' frameborder='YES' border='1' framespacing='1' rows='*'>")
        SW.WriteLine("   <frame name='leftFrame' scrolling='AUTO' src='html/tree.htm'>")
        SW.WriteLine("  <frame name='mainFrame' src='html/open.htm'>")
        SW.WriteLine("</frameset>")
        SW.WriteLine("<noframes><body bgcolor='#FFFFFF'>")
        SW.WriteLine("</body></noframes>")
        SW.WriteLine("</html>")
        SW.Close()
        Return s
    End Function
    ''' <summary>
    ''' Writes every page of one folder in one layout. 引形式 "閲覧用" writes the viewing pages. "印刷用"
    ''' writes the printing pages ending in p.htm and is the only pass that copies photo files into
    ''' pics/. Both passes emit the same image paths, so the viewing pages show images once the
    ''' printing pass for the folder has run. Returns "成功", "失敗" after an exception, or "キャンセルボタン".
    ''' </summary>
    Private Function HP各ページ出力(ByVal 引ベースフォルダパス As String, ByVal 引数写真帳要素 As 写真帳要素クラス, ByVal 引形式 As String, ByRef 引プログレスくん As プログレスフォーム) As String
        Dim 二枚表示強制 As Boolean = False '印刷設定では来ないパラメータなので

        ' The checks run in this order so that the three-per-page flag, tested last, overrides
        ' both sources of the two-per-page setting.
        If 引数写真帳要素.ぷろぱてぃ強制二枚表示する Then 二枚表示強制 = True '写真帳の強制二枚指定がある場合は二枚に強制する
        If プラ_写真帳から出力中_今回二枚出力を強制する Then 二枚表示強制 = True '今回の出力に合わせた強制二枚がある場合は二枚に強制する
        If プラ_写真帳から出力中_今回三枚出力を強制する Then 二枚表示強制 = False '今回の出力に合わせた強制三枚がある場合は三枚に強制する


        ' These are pixel sizes kept as strings. They are concatenated straight into HTML
        ' attributes and converted with CInt only for the aspect-ratio math. The Select below
        ' fills them for the two known format strings.
        Dim HP類_母艦写真幅 As String = ""
        Dim HP類_母艦写真高さ As String = ""
        Dim HP類_子写真幅 As String = ""
        Dim HP類_子写真高さ As String = ""
        Dim HP類_タイトル高さ As String = ""
        Dim HP類_コメント高さ As String = ""
        Dim HP類_横表_コメント高さ As String = ""
        Dim HP類_横表_子写真幅 As String = ""
        Dim HP類_横表_子写真高さ As String = ""
        Dim HP類_表内テーブル横幅 As String = ""

        Dim HP類_母艦写真の豆図幅 As String = ""
        Dim HP類_母艦写真の豆図高さ As String = ""
        Dim HP類_横表_コメント豆図幅 As String = ""

        ' The title cell height and the inner table width are the same for both layouts.
        Dim HP類_タイトル文字高 As String = "30"
        Dim HP類_テーブル横幅 As String = "100%"

        Dim 年 As String = System.DateTime.Today.Year.ToString
        Dim サイト広告 As String = "///////////////Edited by PictExplore工事写真エクスプローラ～無料版～///////////////<br>///////////////Copyright (C) " & 年 & " obmelin. All Rights Reserved.///////////////"
        Dim 広告行 As String

        ' A モジュール宣言用_LcVer of 2 leaves the notice row empty. Any other value produces a full table
        ' row, which is written after the page navigation and again at the page foot.
        Select Case モジュール宣言用_LcVer
            Case 2
                広告行 = ""
            Case Else
                'フリーソフト版なら広告
                広告行 = "<tr><td align='center' valign='middle' class='unnamed3'>" & サイト広告 & " </td></tr>"
        End Select

        ' The printing layout uses larger frames than the viewing layout. For example, the main
        ' photo box is 400x300 when printing and 240x180 when viewing, and the shorter comment
        ' heights apply when a thumbnail row is present.
        Select Case 引形式
            Case "印刷用"
                HP類_母艦写真幅 = "400"
                HP類_母艦写真高さ = "300"
                HP類_子写真幅 = "225"
                HP類_子写真高さ = "300"
                HP類_横表_子写真幅 = "630"
                HP類_横表_子写真高さ = "280"
                HP類_横表_コメント高さ = "250"
                HP類_表内テーブル横幅 = "220"
                HP類_コメント高さ = "125"
                HP類_タイトル高さ = "160"
                HP類_母艦写真の豆図幅 = "120"
                HP類_母艦写真の豆図高さ = "90"
                HP類_横表_コメント豆図幅 = "120"
            Case "閲覧用"
                HP類_母艦写真幅 = "240"
                HP類_母艦写真高さ = "180"
                HP類_子写真幅 = "135"
                HP類_子写真高さ = "180"
                HP類_横表_子写真幅 = "500"
                HP類_横表_子写真高さ = "170"
                HP類_横表_コメント高さ = "140"
                HP類_表内テーブル横幅 = "250"
                HP類_コメント高さ = "70"
                HP類_タイトル高さ = "92"
                HP類_母艦写真の豆図幅 = "69"
                HP類_母艦写真の豆図高さ = "51"
                HP類_横表_コメント豆図幅 = "68"

        End Select
        Dim メッセージ As String = "成功"

        Dim アルバム名 As String
        アルバム名 = System.Web.HttpUtility.HtmlEncode(引数写真帳要素.オリジナル名)
        ' The name is HTML-encoded first, so an empty encoded result means an empty original name,
        ' and the default label is used instead.
        If アルバム名 = "" Then アルバム名 = "工事写真アルバム"

        Dim 枚数 As Integer = 引数写真帳要素.fileフルパスlist.Count

        Dim 一画面の表示枚数 As Integer = 3
        If 二枚表示強制 = True Then 一画面の表示枚数 = 2

        ' This is ceiling division. For example, 7 photos at 3 per page gives (7+2)\3 = 3 pages. A
        ' folder with no photos gives 0, which is raised to 1 so a single empty page is still
        ' written. The tree never links to that page, because it only links folders with photos.
        Dim 表示回数 As Integer = (枚数 + (一画面の表示枚数 - 1)) \ 一画面の表示枚数
        If 表示回数 = 0 Then 表示回数 = 1

        引プログレスくん.PB1.Maximum = 枚数 + 1
        引プログレスくん.Refresh()
        引プログレスくん.PB1.Value = 0

        ' Progress, page files and cancellation are all handled per page.
        For i = 1 To 表示回数
            ' Page files are named after the folder's 出力ID plus a three-digit page number. For
            ' example, ID X page 2 becomes X002.htm for viewing and X002p.htm for printing, and
            ' the printing link and the tree both rely on this pattern.
            Dim FilePath As String = Path.Combine(引ベースフォルダパス, "html\" & 引数写真帳要素.出力ID & Format(i, "000") & ".htm")
            Dim FilePathP As String = Path.Combine(引ベースフォルダパス, "html\" & 引数写真帳要素.出力ID & Format(i, "000") & "p.htm")
            Dim 書込ファイル As String = ""
            Select Case 引形式
                Case "印刷用"
                    書込ファイル = FilePathP
                Case "閲覧用"
                    書込ファイル = FilePath
            End Select

            Dim SW As New StreamWriter(書込ファイル, False, System.Text.Encoding.GetEncoding(932))
            ' Any exception while writing a page closes the writer, marks the result "失敗", and
            ' stops the remaining pages of this folder.
            Try
            '見出し
            SW.WriteLine("<!DOCTYPE html PUBLIC '-//W3C//DTD html 4.01 Transitional//EN'>")
            SW.WriteLine("<html><head><meta http-equiv='Content-Type' content='text/html; charset=Shift_JIS'>")
            SW.WriteLine("<title>PictExplore-" & アルバム名 & "　" & i & "/" & 表示回数 & "ページ</title><style type='text/css'>")
            SW.WriteLine("<!--")
            SW.WriteLine(".unnamed1 {")
            SW.WriteLine("    font-size: 14px;")
            SW.WriteLine("    LINE-HEIGHT: 120%;")
            SW.WriteLine("    font-weight: bold;")
            SW.WriteLine("}")
            SW.WriteLine(".unnamed2 {")
            SW.WriteLine("    font-size: 14px; LINE-HEIGHT: 120%")
            SW.WriteLine("}")
            SW.WriteLine("BODY {")
            SW.WriteLine("    PADDING-RIGHT: 0px; PADDING-LEFT: 0px")
            SW.WriteLine("}")
            SW.WriteLine(".unnamed3 {")
            SW.WriteLine("font-size: 12px;")
            SW.WriteLine("line-height: normal;")
            SW.WriteLine("color: #000000;")
            SW.WriteLine("}")
            SW.WriteLine("-->")
            SW.WriteLine("</style></head><body>")

            SW.WriteLine("<table border='1' align='left' bordercolor='#CCCCCC'>")
            ' Printing pages skip the album header, the print link, the page navigation and the
            ' top notice row. They contain only the photo table and the footer.
            Select Case 引形式
                Case "印刷用"
                Case "閲覧用"
                    SW.WriteLine("<tr><td align='center' valign='middle' class='unnamed1'><table width='100%' align='center'><tr><td align='left' class='unnamed1'><strong>")
                    SW.WriteLine(アルバム名)
                    SW.WriteLine("</strong></td><td align='right' class='unnamed1'><img src='../pics/" & プラ_印刷 & "' width='16' height='16'><a href='")
                    SW.WriteLine(引数写真帳要素.出力ID & Format(i, "000"))
                    SW.WriteLine("p.htm' target='_blank'> このページを印刷する</a></td></tr></table></td></tr>")
                    SW.WriteLine("<tr><td align='center' valign='middle' class='unnamed1'><strong>")
                    ' Page navigation lists every page number. The current page is shown in red
                    ' with no link, and the others link to their viewing file by the same naming
                    ' rule.
                    For j = 1 To 表示回数
                        If j = i Then
                            SW.WriteLine("<font color='#a90a08'>" & j & ",　</FONT>")
                        Else
                            Dim jHTMファイル As String = 引数写真帳要素.出力ID & Format(j, "000") & ".htm"
                            SW.WriteLine("<a href='" & jHTMファイル & "'>" & j & ",</a>　")
                        End If
                    Next
                    SW.WriteLine("</strong></td></tr>")
                    SW.WriteLine(広告行)
            End Select
            SW.WriteLine("<tr><td>")
            SW.WriteLine("<table width='" & HP類_横表_子写真幅 & "' border='0' align='center' cellpadding='1' bgcolor='#FFFFFF'>")

            Dim 写真ファイル_実コピー先_フルパス As String
            写真ファイル_実コピー先_フルパス = Path.Combine(引ベースフォルダパス, "pics")
            写真ファイル_実コピー先_フルパス = Path.Combine(写真ファイル_実コピー先_フルパス, 引数写真帳要素.出力ID)
            ' Each page has a fixed number of slots. Slots past the last photo write nothing,
            ' which leaves the final page short.
            For j = 1 To 一画面の表示枚数
                ' The bar gets one increment per slot, including empty slots, so it is guarded
                ' against passing its maximum. For example, 7 photos over 3 pages is 9 slots
                ' against a maximum of 8, and the last increment is skipped.
                If 引プログレスくん.PB1.Maximum >= 引プログレスくん.PB1.Value + 1 Then
                    引プログレスくん.PB1.Value += 1
                    引プログレスくん.Refresh()
                End If
                ' Maps the page and slot to a 1-based photo index. For example, page 2, slot 1 at
                ' 3 per page gives k = 4, which reads fileフルパスlist(3) and is exported as 4.jpg.
                Dim k As Integer = (i - 1) * 一画面の表示枚数 + j
                If k <= 引数写真帳要素.fileフルパスlist.Count Then
                    Dim 写真ファイルID As String = k & ".jpg"
                    Dim 写真ファイルフルパス As String = 引数写真帳要素.fileフルパスlist(k - 1)

                    引プログレスくん.LB1.Text = "フォルダ内の写真をホームページ出力中です" & vbCrLf & k & "/" & 引数写真帳要素.fileフルパスlist.Count & "枚"
                    引プログレスくん.Refresh()

                    ' Exported photos are renamed to their index inside pics/<出力ID>/. This
                    ' decouples the site from the original file names.
                    Dim 写真ファイル_実コピー先_フルパスじつ As String = Path.Combine(写真ファイル_実コピー先_フルパス, 写真ファイルID)
                    Dim 写真ファイル_HP上の場所 As String = "../pics/" & 引数写真帳要素.出力ID & "/" & 写真ファイルID

                    Dim 特殊写真のない場合の写真ファイルパスフルパス As String = Path.Combine(パス取得ユーザーアプリフォルダ(), "ノーファイル.jpg")
                    Dim 特殊ファイル読込失敗の際の写真ファイルパスフルパス As String = Path.Combine(パス取得ユーザーアプリフォルダ(), "だめファイル.jpg")

                    Dim b豆図存在 As Boolean = False
                    ' A thumbnail is looked for beside the photo, named as the photo path plus the
                    ' 豆図の拡張子 resource. It is exported as k plus that extension plus ".jpg" in the
                    ' same folder as the photo.
                    Dim 編集済み豆図フルパス As String = 写真ファイルフルパス & My.Resources.豆図の拡張子
                    Dim 写真ファイル_実コピー先_豆図フルパス As String = k & My.Resources.豆図の拡張子 & ".jpg"
                    Dim 写真ファイル_実コピー先_豆図フルパスじつ As String = Path.Combine(写真ファイル_実コピー先_フルパス, 写真ファイル_実コピー先_豆図フルパス)
                    Dim 写真ファイル_HP上の場所_豆図 As String = "../pics/" & 引数写真帳要素.出力ID & "/" & 写真ファイル_実コピー先_豆図フルパス
                    If IO.File.Exists(編集済み豆図フルパス) Then b豆図存在 = True
                    ' Title, comment and number come from the photo's property data. The folder's
                    ' auto-added text is placed in front of the title and the comment.
                    Dim fileP As New ファイルプロパティクラス(写真ファイルフルパス)
                    fileP.読込("")

                    Dim wk_ttl As String
                    Dim wk_cmt As String
                    Dim wk_nmb As String = fileP.nmb

                    wk_ttl = 引数写真帳要素.自動追記タイトル文字列(写真ファイルフルパス) & fileP.ttl
                    wk_cmt = 引数写真帳要素.自動追記コメント文字列(写真ファイルフルパス) & fileP.cmt

                    ' Each text field is HTML-encoded and its line breaks become <br> before it is
                    ' placed into a cell.
                    wk_ttl = HP改行処理(wk_ttl)
                    wk_cmt = HP改行処理(wk_cmt)
                    wk_nmb = HP改行処理(wk_nmb)

                    Select Case 引形式
                        Case "印刷用"

                            ' A missing source photo is replaced in the output by the placeholder
                            ' ノーファイル.jpg under the same exported name, so the page's image link
                            ' still resolves.
                            If File.Exists(写真ファイルフルパス) Then
                                Dim 図形フォルダパス As String = 写真ファイルフルパス & My.Resources.図形の拡張子
                                ' When a shape file sits beside the photo, 標準.HP用XL用図形保存 writes
                                ' the exported image itself. On "成功" the unmodified photo is also
                                ' copied with a _図形抜き.jpg suffix. On any other result only the
                                ' plain photo is copied to the exported name.
                                If System.IO.File.Exists(図形フォルダパス) Then
                                    Dim hLWK図形抜き写真ファイルフルパス As String
                                    hLWK図形抜き写真ファイルフルパス = 標準.HP用XL用図形保存(写真ファイルフルパス, 写真ファイル_実コピー先_フルパスじつ)
                                    If hLWK図形抜き写真ファイルフルパス = "成功" Then
                                        My.Computer.FileSystem.CopyFile(写真ファイルフルパス, 写真ファイル_実コピー先_フルパスじつ & "_図形抜き.jpg", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                                    Else
                                        My.Computer.FileSystem.CopyFile(写真ファイルフルパス, 写真ファイル_実コピー先_フルパスじつ, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                                    End If
                                Else
                                    My.Computer.FileSystem.CopyFile(写真ファイルフルパス, 写真ファイル_実コピー先_フルパスじつ, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                                End If
                            Else
                                My.Computer.FileSystem.CopyFile(特殊写真のない場合の写真ファイルパスフルパス, 写真ファイル_実コピー先_フルパスじつ, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                            End If

                            ' The thumbnail is copied only during the printing pass, just like the
                            ' photos.
                            If b豆図存在 Then
                                My.Computer.FileSystem.CopyFile(編集済み豆図フルパス, 写真ファイル_実コピー先_豆図フルパスじつ, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                            End If
                        Case "閲覧用"
                    End Select

                    '縮小拡大表示するので、オリジナル画像ファイルサイズを知らなければならない
                    Dim 写真元高さ As Integer
                    Dim 写真元幅 As Integer
                    ' Only the pixel size is needed, so image-data validation is turned off. The
                    ' Using blocks release the source file right away. If the read fails, 3 and 4
                    ' are used as height and width, which gives a 0.75 ratio, the same as the 4:3
                    ' frames.
                    Try
                        Using fs As FileStream = System.IO.File.OpenRead(写真ファイルフルパス)
                            Using Img As System.Drawing.Image = System.Drawing.Image.FromStream(fs, False, False)
                            写真元高さ = Img.Height
                            写真元幅 = Img.Width
                            End Using
                        End Using
                    Catch ex As Exception
                        写真元高さ = 3 : 写真元幅 = 4 'あくまでも仮の値。
                    End Try

                    ' This fits the photo inside the frame while keeping its aspect ratio. In the
                    ' 240x180 viewing frame (ratio 0.75), a 3000-wide by 4000-high photo has a
                    ' ratio of 1.33, which is greater, so the height is pinned at 180 and the
                    ' width becomes 3000*180/4000 = 135. A 4000x3000 photo is not greater than
                    ' 0.75, so the width is pinned at 240 and the height becomes 180.
                    Dim 高さ比較 As Double = 写真元高さ / 写真元幅
                    Dim 横幅比較 As Double = CInt(HP類_母艦写真高さ) / CInt(HP類_母艦写真幅)
                    Dim 写真表示高さ As String
                    Dim 写真表示幅 As String
                    If 高さ比較 > 横幅比較 Then
                        写真表示高さ = HP類_母艦写真高さ
                        写真表示幅 = CInt(写真元幅 * CInt(HP類_母艦写真高さ) / 写真元高さ).ToString
                    Else
                        写真表示幅 = HP類_母艦写真幅
                        写真表示高さ = CInt(写真元高さ * CInt(HP類_母艦写真幅) / 写真元幅).ToString
                    End If

                    ' The scaled image links to the exported file and opens it in a new window at
                    ' full size.
                    SW.WriteLine("<tr><td align='center' valign='middle' width='" & HP類_母艦写真幅 & "' ><a href='" & 写真ファイル_HP上の場所 & "' target='_blank'>")
                    SW.WriteLine("<img src='" & 写真ファイル_HP上の場所 & "' width='" & 写真表示幅 & "' height='" & 写真表示高さ & "' border='0'></a></td>")
                    SW.WriteLine("<td valign='top'>")
                    SW.WriteLine("<table width='" & HP類_テーブル横幅 & "' height='" & HP類_横表_子写真高さ & "' border='1' cellpadding='0' cellspacing='1' bordercolor='#999999' bgcolor='#FFFFFF'>")
                    'タイトル入力ブロック
                    SW.WriteLine("<tr><td height='" & HP類_タイトル文字高 & "' valign='middle' class='unnamed2'>")
                    SW.WriteLine(wk_ttl & "&nbsp; ")
                    SW.WriteLine("　</td></tr>")

                    ' With a thumbnail, the comment cell uses the shorter HP類_コメント高さ and is
                    ' followed by a thumbnail cell that also carries the number. Without one, the
                    ' comment takes the taller HP類_横表_コメント高さ and the number is not written.
                    If b豆図存在 Then

                        SW.WriteLine("<tr><td height='" & HP類_コメント高さ & "' valign='top' class='unnamed2'>")
                        SW.WriteLine(wk_cmt & "&nbsp; ")
                        SW.WriteLine("　</td></tr>")

                        '縮小拡大表示するので、オリジナル画像ファイルサイズを知らなければならない
                        Dim 豆図元高さ As Integer
                        Dim 豆図元幅 As Integer
                        ' The open happens outside the inner Try. An unreadable thumbnail file
                        ' therefore reaches the outer Catch and ends the folder with "失敗", while a
                        ' file that opens but cannot be decoded falls back to 3x4.
                        Using fs As FileStream = System.IO.File.OpenRead(編集済み豆図フルパス)
                            Try
                                Using Img As System.Drawing.Image = System.Drawing.Image.FromStream(fs, False, False)
                                豆図元高さ = Img.Height
                                豆図元幅 = Img.Width
                                End Using
                            Catch ex As Exception
                                豆図元高さ = 3 : 豆図元幅 = 4 'あくまでも仮の値。
                            End Try
                        End Using

                        ' Same fit as the main photo, but against the comment height and the inner
                        ' table width. For example, in the viewing layout the box ratio is 70/250
                        ' = 0.28, so a 400-wide by 300-high thumbnail has its height pinned to 70
                        ' and its width set to CInt(400*70/300) = 93.
                        Dim 豆高さ比較 As Double = 豆図元高さ / 豆図元幅
                        Dim 豆横幅比較 As Double = CInt(HP類_コメント高さ) / CInt(HP類_表内テーブル横幅)
                        Dim 豆図表示高さ As String
                        Dim 豆図表示幅 As String
                        If 豆高さ比較 > 豆横幅比較 Then
                            豆図表示高さ = HP類_コメント高さ
                            豆図表示幅 = CInt(豆図元幅 * CInt(HP類_コメント高さ) / 豆図元高さ).ToString
                        Else
                            豆図表示幅 = HP類_表内テーブル横幅
                            豆図表示高さ = CInt(豆図元高さ * CInt(HP類_表内テーブル横幅) / 豆図元幅).ToString
                        End If

                        SW.WriteLine("<tr><td  align='center' height='" & HP類_コメント高さ & "'  valign='top' class='unnamed2'><a href='" & 写真ファイル_HP上の場所_豆図 & "' target='_blank'>")
                        SW.WriteLine("<img src='" & 写真ファイル_HP上の場所_豆図 & "' width='" & 豆図表示幅 & "' height='" & 豆図表示高さ & "' border='0'></a>")
                        SW.WriteLine("<br>" & wk_nmb)
                        SW.WriteLine("</td></tr>")
                    Else
                        SW.WriteLine("<tr><td height='" & HP類_横表_コメント高さ & "' valign='top' class='unnamed2'>")
                        SW.WriteLine(wk_cmt & "&nbsp; ")
                        SW.WriteLine("　</td></tr>")
                    End If

                    SW.WriteLine("</table></td></tr>")
                End If
            Next
            SW.WriteLine("</table>")
            ' The notice row is repeated at the foot of both layouts, because 広告行 is written here
            ' whatever 引形式 is.
            SW.WriteLine("</td></tr>" & 広告行 & "</table></body></html>")
            SW.Close()
            Catch ex As Exception
                SW.Close()
                メッセージ = "失敗"
                Exit For
            End Try
            引プログレスくん.Activate()
            引プログレスくん.Focus()

            ' Cancellation is checked once per page. This method closes the progress form and
            ' shows its own message, and the distinct result tells the caller not to show another.
            If モジュール宣言用_処理中断 = True Then
                MsgBox("キャンセルボタンが押されましたので" & vbCrLf & "出力を終了します。" & vbCrLf & "出力途中のファイルは、手動で削除してください。")
                引プログレスくん.Close()
                メッセージ = "キャンセルボタン"
                Exit For
            End If

        Next

        Return メッセージ

    End Function
    ''' <summary>
    ''' Writes open.htm, the page first shown in the main frame. It shows the cover image copied by
    ''' HP初期処理 above a table of the project fields. The labels written beside each value follow the
    ''' 表紙型 field names rather than the local variable names.
    ''' </summary>
    Private Function HP表紙出力(ByVal 引htmフォルダパス As String, ByVal 工事概要 As 表紙型) As String
        Dim メッセージ As String = "成功"

        Dim 写真ファイル_HP上の場所 As String = "../pics/" & プラ_表紙
        ' Every field goes through HP改行処理, so a blank field still renders as a full-width space
        ' and multi-line text keeps its breaks.
        Dim タイトル As String = HP改行処理(工事概要.表紙0タイトル)       'タイトルに改行が入っている可能性アリ
        Dim 建物名 As String = HP改行処理(工事概要.表紙1工事番号)
        Dim 学校名 As String = HP改行処理(工事概要.表紙2工事名称)
        Dim 教室名 As String = HP改行処理(工事概要.表紙3工事箇所)
        Dim 着工 As String = HP改行処理(工事概要.表紙4着工)
        Dim 竣工 As String = HP改行処理(工事概要.表紙5竣工)
        Dim 発注者 As String = HP改行処理(工事概要.表紙6発注者)
        Dim 設計 As String = HP改行処理(工事概要.表紙7設計者)
        Dim 監理者 As String = HP改行処理(工事概要.表紙8監理者)
        Dim 施工者 As String = HP改行処理(工事概要.表紙9施工者)
        Dim コメント As String = HP改行処理(工事概要.表紙10コメント)

        Dim FilePath As String = Path.Combine(引htmフォルダパス, "open.htm")
        Dim SW As New StreamWriter(FilePath, False, System.Text.Encoding.GetEncoding(932))

        SW.WriteLine("<html><head><meta http-equiv='Content-Type' content='text/html; charset=Shift_JIS'><title>表紙</title><style type='text/css'>")
        SW.WriteLine("<!--")
        SW.WriteLine(".unnamed1 {")
        SW.WriteLine("font-size: 14px;")
        SW.WriteLine("LINE-HEIGHT: 120%;")
        SW.WriteLine("font-weight: bold;")
        SW.WriteLine("}")
        SW.WriteLine(".unnamed2 {")
        SW.WriteLine("font-size: 14px; LINE-HEIGHT: 120%")
        SW.WriteLine("}")
        SW.WriteLine("BODY {")
        SW.WriteLine("PADDING-RIGHT: 0px; PADDING-LEFT: 0px")
        SW.WriteLine("}")
        SW.WriteLine(".unnamed3 {")
        SW.WriteLine("    font-size: 24px; LINE-HEIGHT: 120%")
        SW.WriteLine("}")
        SW.WriteLine("-->")
        SW.WriteLine("</style></head><body>")
        SW.WriteLine("<div align='center'><img src='")
        SW.WriteLine(写真ファイル_HP上の場所)
        SW.WriteLine("'> </div>")
        SW.WriteLine("<br><table width='500' border='1' align='center' bgcolor='#FFFFFF'><tr bgcolor='#CCCCFF' class='unnamed2'> <td colspan='3'><div align='center'>")
        SW.WriteLine(タイトル)
        SW.WriteLine("</div></td>  </tr>  <tr class='unnamed2'><td width='102' align='center'>")
        SW.WriteLine("工事番号")
        SW.WriteLine("</td><td colspan='2'>")
        SW.WriteLine(建物名)
        SW.WriteLine("</td>  </tr>  <tr class='unnamed2'>    <td align='center'>")
        SW.WriteLine("工　事　名")
        SW.WriteLine("</td>    <td colspan='2'>")
        SW.WriteLine(学校名)
        SW.WriteLine("</td>  </tr>  <tr class='unnamed2'>     <td align='center'>")
        SW.WriteLine("工事箇所</td>    <td colspan='2'>")
        SW.WriteLine(教室名)
        SW.WriteLine("</td>  </tr>  <tr class='unnamed2'>     <td align='center'>")
        SW.WriteLine("工　　　期</td>    <td width='46' align='center'>着工</td>    <td width='338'>")
        SW.WriteLine(着工)
        SW.WriteLine("</td>  </tr>  <tr class='unnamed2'>     <td> 　　</td>    <td align='center'>竣工</td>    <td>")
        SW.WriteLine(竣工)
        SW.WriteLine("</td>  </tr>  <tr class='unnamed2'>     <td align='center'>")
        SW.WriteLine("発　注　者")
        SW.WriteLine("</td>    <td colspan='2'>")
        SW.WriteLine(発注者)
        SW.WriteLine("</td>  </tr>  <tr class='unnamed2'>     <td align='center'>")
        SW.WriteLine("設　計　者")
        SW.WriteLine("</td>    <td colspan='2'>")
        SW.WriteLine(設計)
        SW.WriteLine("</td>  </tr>  <tr class='unnamed2'>     <td align='center'>")
        SW.WriteLine("監　理　者")
        SW.WriteLine("</td>    <td colspan='2'>")
        SW.WriteLine(監理者)
        SW.WriteLine("</td>  </tr>  <tr class='unnamed2'>     <td align='center'>")
        SW.WriteLine("工事施工者")
        SW.WriteLine("</td>    <td colspan='2'>")
        SW.WriteLine(施工者)
        SW.WriteLine("</td>  </tr>  <tr class='unnamed2'>     <td align='center'>")
        SW.WriteLine("コメント")
        SW.WriteLine("</td>    <td colspan='2'>")
        SW.WriteLine(コメント)
        SW.WriteLine("</td>  </tr></table>")
        SW.Close()
        Return メッセージ
    End Function

    ''' <summary>
    ''' Turns free text into safe cell content. Nothing becomes an empty string, and an empty string
    ''' becomes a full-width space so the cell is never empty. The text is then HTML-encoded before
    ''' the &lt;br&gt; tags are inserted, because encoding afterwards would escape the tags. The
    ''' two-character sequence \n is also treated as a break.
    ''' </summary>
    Public Function HP改行処理(ByVal 文字列 As String) As String
        If IsNothing(文字列) Then 文字列 = ""
        If 文字列 = "" Then 文字列 = "　"
        文字列 = System.Web.HttpUtility.HtmlEncode(文字列)
        文字列 = 文字列.Replace("\n", "<br>")
        文字列 = 文字列.Replace(vbCrLf, "<br>")
        文字列 = 文字列.Replace(vbCr, "<br>")
        文字列 = 文字列.Replace(vbLf, "<br>")
        ' CRLF is replaced before lone CR and LF, so "a" & vbCrLf & "b" becomes "a<br>b" with one
        ' break instead of two.
        Return 文字列
    End Function

    ''' <summary>
    ''' Writes tree.htm for the left frame: a logo, the album title, a cover link, and one row per
    ''' folder. Links target mainFrame, the frame name set by the frameset page.
    ''' </summary>
    Private Function HPツリー出力(ByVal htmフォルダパス As String, ByVal 処理フォルダリスト As List(Of 写真帳要素クラス), ByVal アルバムタイトル As String) As String
        Dim 主色 As String = "#efefef"
        Dim 従色 As String = "#efefef"
        Dim カスタムクラス名 As String = "unnamed2"

        Dim メッセージ As String = "成功"

        Dim FilePath As String = Path.Combine(htmフォルダパス, "tree.htm")
        Dim SW As New StreamWriter(FilePath, False, System.Text.Encoding.GetEncoding(932))

        SW.WriteLine(" <html><head><meta http-equiv='Content-Type' content='text/html; charset=Shift_JIS'>")
        SW.WriteLine(" <title>アルバム一覧</title><style type='text/css'>")
        SW.WriteLine(" <!--")
        SW.WriteLine(" .unnamed1 {")
        SW.WriteLine("   font-size: 18px;")
        SW.WriteLine(" }")
        SW.WriteLine(" .unnamed2 {")
        SW.WriteLine("   font-size: 16px;")
        SW.WriteLine(" }")
        SW.WriteLine(" .unnamed3 {")
        SW.WriteLine("   font-size: 12px;")
        SW.WriteLine(" }")
        SW.WriteLine(" .unnamed4 {")
        SW.WriteLine("   font-size: 10px;")
        SW.WriteLine(" }")
        SW.WriteLine(" .unnamed5 {")
        SW.WriteLine("   font-size: 20px;")
        SW.WriteLine(" }")
        SW.WriteLine(" a { ")
        SW.WriteLine("text-decoration: none;")
        SW.WriteLine("  }")
        SW.WriteLine(" -->")
        SW.WriteLine(" </style></head><body bgcolor='#95b3de' rightmargin=0 marginheight=0 marginwidth=0 link='#0000FF' vlink='#0000FF' alink='#0000FF'>")
        SW.WriteLine("<p></p><p></p><table width='5%' border='1' align='center' cellpadding='5' bgcolor='#FFFFFF'><tr><td><font color='#FFFF00'><a href='https://ralremex.net/' target='_blank'><img src='../pics/" & プラ_ロゴ2 & "' width='135' height='32' border='0'></a></font></td>  </tr></table>")


        SW.WriteLine("<br><div align='center'><table width='95%' bgcolor='#3366CC'><tr><td class='unnamed2' ><font color='#FFFFFF'>")
        SW.WriteLine(System.Web.HttpUtility.HtmlEncode(アルバムタイトル))
        SW.WriteLine("</font></td></tr><tr><td class='unnamed2' align='center'><font color='#FFFFFF'>目次</font></td></tr></table></div>")

        SW.WriteLine(" <div align='center'><table width='95%' border='2' cellspacing='0' bordercolor='#FFFFFF'><tr><td>")
        SW.WriteLine(" <table border='1'  width='100%' cellspacing='0' bgcolor='#E3E3E3'>")
        '閲覧用と印刷用共通（html内には記録しないが）
        SW.WriteLine("<tr><td bgcolor='" & 主色 & "' class='" & カスタムクラス名 & "'>")
        SW.WriteLine("<img src='../pics/" & プラ_本 & "' width='16' height='16'><a href='open.htm' target='mainFrame'>")
        SW.WriteLine("-表紙-")
        SW.WriteLine("</td></tr>")

        For Each foo In 処理フォルダリスト
            SW.WriteLine("<tr><td bgcolor='" & 主色 & "' class='" & カスタムクラス名 & "'>")
            Dim private_KAIDO As String = ""
            ' Indents by two full-width spaces for each level above 0. For example, 階層 2 gives
            ' four spaces and 階層 0 gives none.
            For i = 0 To foo.階層
                If i > 0 Then private_KAIDO = private_KAIDO & "　　"
            Next
            ' Folders without photos are listed as plain text with no link, because their pages
            ' hold nothing. Other folders link to their first viewing page and show the photo
            ' count in brackets.
            Select Case foo.fileフルパスlist.Count
                Case 0
                    SW.WriteLine("　" & private_KAIDO & "<img src='../pics/" & プラ_インデックス & "' width='16' height='16'>")
                    SW.WriteLine(System.Web.HttpUtility.HtmlEncode(foo.オリジナル名))
                Case Else
                    SW.WriteLine("　" & private_KAIDO & "<img src='../pics/" & プラ_インデックス & "' width='16' height='16'><a href='" & foo.出力ID & "001.htm' " & " target='mainFrame'>")
                    SW.WriteLine(System.Web.HttpUtility.HtmlEncode(foo.オリジナル名))
                    SW.WriteLine("　[" & foo.fileフルパスlist.Count & "]</a>")
            End Select
            SW.WriteLine("</td></tr>")
        Next
        SW.WriteLine(" </table></td> </tr></table></div>")
        ' A モジュール宣言用_LcVer of 2 jumps over the notice box to the label. Any other value falls
        ' through and writes it.
        Select Case モジュール宣言用_LcVer
            Case 2
                GoTo フリーソフト版ではありません
            Case Else
                'フリーソフト版なら広告
        End Select
        SW.WriteLine("<br><div align='center'><br><table width='95%' border='1' align='center' bgcolor='#95b3de' class='unnamed3'><tr><td bgcolor='#95b3de'>＜ご注意ください＞<br>現在ページ下部にフリーソフト版の広告を表示しています。広告の非表示を希望される場合は工事写真エクスプローラのヘルプを参照してください。</td></tr></table></div>")
フリーソフト版ではありません:

        SW.WriteLine("</body></html>")
        SW.Close()

        Return メッセージ
    End Function

    ''' <summary>
    ''' Creates the base, html and pics folders; CreateDirectory does nothing when a folder already
    ''' exists. It then copies the six fixed images from the user app folder to the short names held
    ''' in the fields.
    ''' </summary>
    Private Function HP初期処理(ByVal ベースフォルダパス As String) As String
        Dim htmフォルダパス As String = Path.Combine(ベースフォルダパス, "html")
        Dim picsフォルダパス As String = Path.Combine(ベースフォルダパス, "pics")
        IO.Directory.CreateDirectory(ベースフォルダパス)
        IO.Directory.CreateDirectory(htmフォルダパス)
        IO.Directory.CreateDirectory(picsフォルダパス)

        Dim もとのファイル As String = ""
        Dim 最終的なファイル名 As String = ""

        最終的なファイル名 = Path.Combine(picsフォルダパス, プラ_インデックス)
        もとのファイル = Path.Combine(パス取得ユーザーアプリフォルダ(), "インデックス.gif")
        My.Computer.FileSystem.CopyFile(もとのファイル, 最終的なファイル名, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)

        最終的なファイル名 = Path.Combine(picsフォルダパス, プラ_印刷)
        もとのファイル = Path.Combine(パス取得ユーザーアプリフォルダ(), "印刷.gif")
        My.Computer.FileSystem.CopyFile(もとのファイル, 最終的なファイル名, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)

        最終的なファイル名 = Path.Combine(picsフォルダパス, プラ_ロゴ1)
        もとのファイル = Path.Combine(パス取得ユーザーアプリフォルダ(), "ロゴ1.gif")
        My.Computer.FileSystem.CopyFile(もとのファイル, 最終的なファイル名, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)

        最終的なファイル名 = Path.Combine(picsフォルダパス, プラ_ロゴ2)
        もとのファイル = Path.Combine(パス取得ユーザーアプリフォルダ(), "ロゴ2.gif")
        My.Computer.FileSystem.CopyFile(もとのファイル, 最終的なファイル名, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)

        最終的なファイル名 = Path.Combine(picsフォルダパス, プラ_本)
        もとのファイル = Path.Combine(パス取得ユーザーアプリフォルダ(), "本.gif")
        My.Computer.FileSystem.CopyFile(もとのファイル, 最終的なファイル名, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)

        最終的なファイル名 = Path.Combine(picsフォルダパス, プラ_表紙)
        もとのファイル = Path.Combine(パス取得ユーザーアプリフォルダ(), "表紙.gif")
        My.Computer.FileSystem.CopyFile(もとのファイル, 最終的なファイル名, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)

        ' The caller compares this result with "失敗". This method returns the base folder path it
        ' was given.
        Return ベースフォルダパス
    End Function

End Class
