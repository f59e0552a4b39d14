' Writes photo albums, image catalogs and an album cover out as Excel workbooks through ClosedXML,
' each time by copying a template workbook into an output base folder, opening that copy and
' filling it. 全体出力 shows a dialog and then runs 各ページ出力 once per album element, reacting to the
' string status it returns; カタログ出力 does the same page work for a flat list of image paths, and
' 表紙エクセル出力 fills the cover. Both page writers clone a blank master sheet once per page, place
' pictures and text into fixed cells, and save batches of pages as separate files, deleting the
' clones and keeping the master between batches. Cancellation is polled through the shared flag
' モジュール宣言用_処理中断 after each slot and each page.
Imports System.IO
Imports ClosedXML.Excel


''' <summary>
''' Holds no fields; every method works only from its arguments, the 設定.Default settings and shared
''' module values, so the methods do not depend on being called in any particular order.
''' </summary>
Public Class 新エクセル出力クラス

    ''' <summary>
    ''' Entry point for album output: it returns early, before anything is written to disk, when the
    ''' dialog is not confirmed or when the base folder lookup fails.
    ''' </summary>
    Sub 全体出力(ByVal 出力用フォルダ要素リスト As List(Of 写真帳要素クラス), キングファイル As アルバム型)
        Dim ダイア As New 電子納品ダイアログエクセル2(出力用フォルダ要素リスト, キングファイル)
        Dim x As DialogResult = ダイア.ShowDialog()
        If x <> DialogResult.OK Then Exit Sub

        'ベースフォルダの設定
        Dim ベースフォルダパス As String = パス取得ベースフォルダ(キングファイル.プロパ_アルバムタイトル, False)
        ' パス取得ベースフォルダ signals failure with the literal string "失敗" rather than an exception, so
        ' this comparison must match that text exactly.
        If ベースフォルダパス = "失敗" Then Exit Sub
        System.IO.Directory.CreateDirectory(ベースフォルダパス)

        ' Each element becomes its own workbook, or series of workbooks, and the loop reacts to
        ' the status string that 各ページ出力 returns.
        For Each フォルダ要素 As 写真帳要素クラス In 出力用フォルダ要素リスト
            Dim 戻り値 As String = 各ページ出力(ベースフォルダパス, フォルダ要素)
            Select Case 戻り値
                Case "成功"
                    Continue For
                ' A cancel inside 各ページ出力 stops the whole run, not just the current element; files
                ' already saved stay in the folder, which is passed to デスクトップで開く.
                Case "キャンセルボタン"
                    デスクトップで開く(ベースフォルダパス)
                    Exit Sub
                ' Any other status, including "失敗" from a missing template, lands here: the text
                ' is shown, then the user decides whether to go on with the next element.
                Case Else
                    MsgBox(戻り値)
                    Dim s As MsgBoxResult = MsgBox("不明のエラーを検知しましたが、出力を継続しますか？", MsgBoxStyle.YesNo)
                    ' Declining calls 起動中のプロセスを強制終了 with "EXCEL" before leaving.
                    If s = MsgBoxResult.No Then
                        起動中のプロセスを強制終了("EXCEL")
                        Exit Sub
                    End If
            End Select
        Next
        If 出力用フォルダ要素リスト.Count > 1 Then
        End If
        デスクトップで開く(ベースフォルダパス)
    End Sub

    ''' <summary>
    ''' Writes one album element into one or more workbooks and returns "成功", "失敗" (template
    ''' missing) or "キャンセルボタン" (cancel flag seen); the Select Case in 全体出力 depends on these exact
    ''' strings.
    ''' </summary>
    Function 各ページ出力(ByVal 引数ベースフォルダパス As String, 引数写真帳要素 As 写真帳要素クラス) As String

        Dim 戻り値 As String = "成功"
        ' ASCII square brackets are swapped for full-width ones before the name is used in a file
        ' name.
        Dim オリジナル名 As String = 引数写真帳要素.オリジナル名
        オリジナル名 = オリジナル名.Replace("[", "［").Replace("]", "］")
        Dim 頁数 As Integer
        Dim バージョン情報 As String = 文字列バージョン情報()
        Dim 雛形ファイルパス新 As String = パス取得エクセル書式ファイルフルパス新()

        'プログレスフォーム
        Dim プログレス As New プログレスフォーム
        プログレス.LB1.Text = "【注意】" & vbNewLine &
                             "エクセルファイルを出力しています。" & vbNewLine &
                             "処理が完了するまでは他の操作をしないでください。"
        プログレス.Show()
        プログレス.TopMost = True
        ' Ceiling division by the number of photos per page: 7 photos give (7+2)\3 = 3 pages at
        ' three per page and (7+5)\6 = 2 pages at six per page.
        Dim 頁数3枚 As Integer = (引数写真帳要素.fileフルパスlist().Count + 2) \ 3
        Dim 頁数6枚 As Integer = (引数写真帳要素.fileフルパスlist().Count + 5) \ 6
        ' Setting 1 is the three-photo portrait layout and 2 and 3 are the six-photo landscape
        ' layouts; any other value leaves 頁数 at 0.
        Select Case 設定.Default.エクセルシート設定
            Case 1
                頁数 = 頁数3枚
            Case 2, 3
                頁数 = 頁数6枚
        End Select
        ' An element with no photos, or an unknown layout setting, still produces one page, so the
        ' loop and the progress maximum never work with zero.
        If 頁数 = 0 Then 頁数 = 1
        プログレス.PB1.Maximum = 頁数 + 1
        プログレス.PB1.Value = 0
        プログレス.Refresh()

        'ファイル名の設定
        Dim エクセルファイル名 As String = 引数写真帳要素.出力ID & "-" & オリジナル名.Trim("　"c) & ".xlsx"
        ' This first path is both where the template copy lands and the name the first batch is
        ' later saved under, so the copy is overwritten by real output.
        Dim エクセルファイルフルパス As String = Path.Combine(引数ベースフォルダパス, エクセルファイル名)

        'ひな形としての型エクセルファイルの存在チェック
        If 判定Exists(雛形ファイルパス新) <> 1 Then
            必要ファイルをコピー実行()
            ' 判定Exists returning 1 is taken as present; when absent, 必要ファイルをコピー実行 is tried, and if
            ' the template is still absent the method gives up with "失敗", closing the progress
            ' form first so it does not stay on screen.
            If 判定Exists(雛形ファイルパス新) <> 1 Then
                必要ファイルをコピー実行()
                MsgBox("必要なファイルがみつかりませんでした")
                戻り値 = "失敗"
                プログレス.Close()
                Return 戻り値
            End If
        End If

        'ひな型コピー
        My.Computer.FileSystem.CopyFile(
                        雛形ファイルパス新, エクセルファイルフルパス,
                        FileIO.UIOption.OnlyErrorDialogs, FileIO.UICancelOption.DoNothing)

        ' The workbook is read from the fresh copy, and everything below edits it in memory until
        ' SaveAs.
        Using wb As New XLWorkbook(エクセルファイルフルパス)
            ' Sheet "000" is the blank master page: it is cloned for every page and is the only
            ' sheet kept between saved batches.
            Dim 前ページ As IXLWorksheet = wb.Worksheet("000")

            ' Print area, orientation and paper are set on the master before any clone is made
            ' from it, and FitToPages(1, 1) shrinks the area to one printed sheet; the cell
            ' assignments that follow empty every slot's number, title, comment and picture-anchor
            ' cell so each clone starts blank.
            Select Case 設定.Default.エクセルシート設定
                Case 1
                    前ページ.PageSetup.PrintAreas.Add("$A$1:$F$17")
                    前ページ.PageSetup.PageOrientation = XLPageOrientation.Portrait
                    前ページ.PageSetup.PaperSize = XLPaperSize.A4Paper
                Case 2
                    前ページ.PageSetup.PrintAreas.Add("$A$1:$N$17")
                    前ページ.PageSetup.PageOrientation = XLPageOrientation.Landscape
                    前ページ.PageSetup.PaperSize = XLPaperSize.A4Paper
                Case 3
                    前ページ.PageSetup.PrintAreas.Add("$A$1:$N$17")
                    前ページ.PageSetup.PageOrientation = XLPageOrientation.Landscape
                    前ページ.PageSetup.PaperSize = XLPaperSize.A3Paper
            End Select
            前ページ.PageSetup.FitToPages(1, 1)
            前ページ.PageSetup.CenterHorizontally = True
            前ページ.PageSetup.CenterVertically = True

            前ページ.Cell("A2").Value = ""
            前ページ.Cell("A8").Value = ""
            前ページ.Cell("A14").Value = ""
            前ページ.Cell("N2").Value = ""
            前ページ.Cell("N8").Value = ""
            前ページ.Cell("N14").Value = ""

            前ページ.Cell("D1").Value = ""
            前ページ.Cell("D7").Value = ""
            前ページ.Cell("D13").Value = ""

            前ページ.Cell("D2").Value = ""
            前ページ.Cell("D8").Value = ""
            前ページ.Cell("D14").Value = ""

            前ページ.Cell("D4").Value = ""
            前ページ.Cell("D10").Value = ""
            前ページ.Cell("D16").Value = ""

            前ページ.Cell("K1").Value = ""
            前ページ.Cell("K7").Value = ""
            前ページ.Cell("K13").Value = ""

            前ページ.Cell("K2").Value = ""
            前ページ.Cell("K8").Value = ""
            前ページ.Cell("K14").Value = ""

            前ページ.Cell("K4").Value = ""
            前ページ.Cell("K10").Value = ""
            前ページ.Cell("K16").Value = ""

            ' 起算頁 counts the pages in the batch being built (1 means the first page of a new
            ' file), while ファイル頁 numbers the saved files for the _No suffix.
            Dim 起算頁 As Integer = 1
            Dim ファイル頁 As Integer = 1

            ' Set for each page from the layout setting; it stays 0 for an unknown setting, in
            ' which case the slot loop does not run.
            Dim 一頁あたり枚数 As Integer
            For 執筆頁 As Integer = 1 To 頁数
                ' Page 3 becomes sheet "03", so clone names never match the master's "000".
                Dim 新シート名 As String = Format(執筆頁, "00")
                前ページ.CopyTo(新シート名)
                Dim 執筆ページ As IXLWorksheet = wb.Worksheet(新シート名)

                'プログレスバー表示
                プログレス.PB1.Value += 1
                プログレス.LB1.Text = "【注意】" & vbNewLine &
                                      "エクセルファイルを出力しています。" & vbNewLine &
                                      "処理が完了するまでは他の操作をしないでください。" & vbNewLine &
                                      vbNewLine & エクセルファイル名

                プログレス.Refresh()

                Select Case 設定.Default.エクセルシート設定
                    Case 1
                        一頁あたり枚数 = 3
                    Case 2, 3
                        一頁あたり枚数 = 6
                End Select

                For 枚目 As Integer = 1 To 一頁あたり枚数
                    ' Global photo index, 1-based: on page 2 of the six-photo layout, slot 3 is
                    ' photo (2-1)*6+3 = 9; slots past the last photo are left empty on the final
                    ' page.
                    Dim 番号 As Integer = (執筆頁 - 1) * 一頁あたり枚数 + 枚目
                    If 番号 <= 引数写真帳要素.fileフルパスlist().Count Then
                        Dim 図形ファイルパス As String = 引数写真帳要素.fileフルパスlist()(番号 - 1)
                        Dim ノーファイル画像パス As String = Path.Combine(パス取得ユーザーアプリフォルダ(), "ノーファイル.jpg")
                        Dim だめファイル画像パス As String = Path.Combine(パス取得ユーザーアプリフォルダ(), "だめファイル.jpg")

                        ' The file property object supplies the stored title, comment and rotation
                        ' amount; 読込 is called with an empty string.
                        Dim ファイルプロパティ As New ファイルプロパティクラス(図形ファイルパス)
                        ファイルプロパティ.読込("")

                        ' Title and comment are the element's auto-appended text for this file
                        ' followed by the stored property text.
                        Dim TTL As String = 引数写真帳要素.自動追記タイトル文字列(図形ファイルパス) & ファイルプロパティ.ttl
                        Dim CMT As String = 引数写真帳要素.自動追記コメント文字列(図形ファイルパス) & ファイルプロパティ.cmt
                        ' Unless モジュール宣言用_LcVer is 2, a marker line is appended to every comment.
                        Select Case モジュール宣言用_LcVer
                            Case 2
                            Case Else
                                CMT = CMT & vbCrLf & vbCrLf & "<<PictExplore/無料版>>"
                        End Select

                        ' Same number as 番号, written as "№ 9" for the example above.
                        Dim no As String = "№ " & CStr(((執筆頁 - 1) * 一頁あたり枚数 + 枚目))
                        Dim 図形用範囲 As IXLRange
                        Dim ttl用範囲 As IXLRange
                        Dim cmt用範囲 As IXLRange
                        Dim 図形用セル左 As IXLCell
                        Dim 図形用セル右 As IXLCell

                        ' Slots 1 to 3 fill the left block in column D and slots 4 to 6 the right
                        ' block in column K, each in a six-row band starting at row 1, 7 or 13
                        ' with number, title and comment in the band's rows 1, 2 and 4; a wide
                        ' image anchors at column A or N, a tall one at B or M.
                        Select Case 枚目
                            Case 1
                                図形用範囲 = 執筆ページ.Range("D1")
                                ttl用範囲 = 執筆ページ.Range("D2")
                                cmt用範囲 = 執筆ページ.Range("D4")
                                図形用セル左 = 執筆ページ.Cell("A2")
                                図形用セル右 = 執筆ページ.Cell("B2")
                            Case 2
                                図形用範囲 = 執筆ページ.Range("D7")
                                ttl用範囲 = 執筆ページ.Range("D8")
                                cmt用範囲 = 執筆ページ.Range("D10")
                                図形用セル左 = 執筆ページ.Cell("A8")
                                図形用セル右 = 執筆ページ.Cell("B8")
                            Case 3
                                図形用範囲 = 執筆ページ.Range("D13")
                                ttl用範囲 = 執筆ページ.Range("D14")
                                cmt用範囲 = 執筆ページ.Range("D16")
                                図形用セル左 = 執筆ページ.Cell("A14")
                                図形用セル右 = 執筆ページ.Cell("B14")

                            Case 4
                                図形用範囲 = 執筆ページ.Range("K1")
                                ttl用範囲 = 執筆ページ.Range("K2")
                                cmt用範囲 = 執筆ページ.Range("K4")
                                図形用セル左 = 執筆ページ.Cell("N2")
                                図形用セル右 = 執筆ページ.Cell("M2")
                            Case 5
                                図形用範囲 = 執筆ページ.Range("K7")
                                ttl用範囲 = 執筆ページ.Range("K8")
                                cmt用範囲 = 執筆ページ.Range("K10")
                                図形用セル左 = 執筆ページ.Cell("N8")
                                図形用セル右 = 執筆ページ.Cell("M8")
                            Case Else
                                図形用範囲 = 執筆ページ.Range("K13")
                                ttl用範囲 = 執筆ページ.Range("K14")
                                cmt用範囲 = 執筆ページ.Range("K16")
                                図形用セル左 = 執筆ページ.Cell("N14")
                                図形用セル右 = 執筆ページ.Cell("M14")
                        End Select

                        ' The running number is written only when the setting asks for it; title
                        ' and comment are always written, each prefixed with an apostrophe.
                        If 設定.Default.エクセル通し番号を出力する = True Then 図形用範囲.Value = "'" & no
                        ttl用範囲.Value = "'" & TTL
                        cmt用範囲.Value = "'" & CMT

                        ' A file with the resource extension appended to the photo path marks a
                        ' picture with a companion file; HP用XL用図形保存 renders it to the temporary
                        ' file, and any result other than "成功" falls back to the original photo.
                        Dim 図形拡張ファイルパス As String = 図形ファイルパス & My.Resources.図形の拡張子
                        ' Every slot reuses this one temporary path, so it is rewritten for each
                        ' picture that needs rendering or rotation.
                        Dim 図形保存ファイルパス As String = Path.Combine(パス取得ユーザーアプリフォルダ(), My.Resources.XL図形埋込の仮ファイル名)

                        Dim 今回の貼付図形ファイルパス As String
                        If File.Exists(図形拡張ファイルパス) Then
                            If HP用XL用図形保存(図形ファイルパス, 図形保存ファイルパス) = "成功" Then
                                今回の貼付図形ファイルパス = 図形保存ファイルパス
                            Else
                                今回の貼付図形ファイルパス = 図形ファイルパス
                            End If
                        Else
                            今回の貼付図形ファイルパス = 図形ファイルパス
                            ' Rotation applies only to photos without a companion file, only when
                            ' the auto-rotate setting is on and the stored rotation is non-zero;
                            ' on failure the original photo is used.
                            If 設定.Default.自動回転 = True Then
                                If ファイルプロパティ.回転量 <> 0 Then
                                    If HPXLPDF用自動回転イメージ保存(図形ファイルパス, 図形保存ファイルパス, ファイルプロパティ.回転量) = "成功" Then
                                        今回の貼付図形ファイルパス = 図形保存ファイルパス
                                    End If
                                End If
                            End If
                        End If

                        ' A missing file, whether the original photo or a temporary file that was
                        ' not produced, is replaced by the ノーファイル placeholder image from the user
                        ' app folder.
                        If Not File.Exists(今回の貼付図形ファイルパス) Then 今回の貼付図形ファイルパス = ノーファイル画像パス

                        Try
                            Dim 画像 As Drawings.IXLPicture = 執筆ページ.AddPicture(今回の貼付図形ファイルパス)
                            Dim 幅 As Single = 画像.Height
                            Dim 高さ As Single = 画像.Width

                            ' The frame height and width settings are multiplied by this factor to
                            ' get the sizes the picture is scaled against.
                            Dim エクセルに設定する用の単位変換値 As Single = 37.813885F
                            Dim 半分高さ As Single = エクセルに設定する用の単位変換値 * 設定.Default.新エクセル写真帳枠高
                            Dim 半分幅 As Single = エクセルに設定する用の単位変換値 * 設定.Default.新エクセル写真帳枠幅

                            Dim 比1 As Single = 1.0F
                            ' The paste ratio setting is a percentage: 80 gives 0.8.
                            Dim 比2 As Single = 設定.Default.新エクセル貼付比率 / 100

                            ' Wide images are fitted to the frame width at the slot's left-hand
                            ' anchor, tall or square ones to the frame height at the right-hand
                            ' anchor; with a frame width setting of 10 (378.13885) a 3000-wide
                            ' image scales by about 0.126, and a ratio of 80 makes the final
                            ' factor about 0.101.
                            If 画像.Height < 画像.Width Then
                                比1 = 半分幅 / 画像.Width
                                画像.MoveTo(図形用セル左)
                            Else
                                比1 = 半分高さ / 画像.Height
                                画像.MoveTo(図形用セル右)
                            End If
                            画像.Scale(比1 * 比2)
                        Catch ex As Exception
                            メッセージ_エクセル出力メモリエラー()
                            ' A failure while adding or scaling one picture shows the memory-error
                            ' message and moves on to the next slot, skipping that slot's cancel
                            ' check.
                            Continue For
                        End Try
                    End If


                    ' The cancel flag is checked after every slot; returning here leaves the
                    ' current batch unsaved, while files from earlier batches remain in the
                    ' folder.
                    If モジュール宣言用_処理中断 = True Then
                        MsgBox("キャンセルボタンが押されましたので" & vbCrLf &
                        "出力を終了します。" & vbCrLf &
                        "出力途中のファイルは、手動で削除してください。")
                        プログレス.Close()
                        戻り値 = "キャンセルボタン"
                        Return 戻り値
                    End If

                    執筆ページ.SheetView.ZoomScale = 50
                    執筆ページ.Cell("A1").SetActive()
                Next '枚目

                ' DoEvents lets pending window messages run before the flag is read again, so a
                ' change made by UI code while the page was being built can be seen here.
                Application.DoEvents()
                If モジュール宣言用_処理中断 = True Then
                    MsgBox("キャンセルボタンが押されましたので" & vbCrLf &
                    "出力を終了します。" & vbCrLf &
                    "出力途中のファイルは、手動で削除してください。")
                    プログレス.Close()
                    戻り値 = "キャンセルボタン"
                    Return 戻り値
                End If

                Dim 現在までの枚数 As Integer = 執筆頁 - 起算頁 + 1

                ' The first file keeps the plain name; later ones get _No2, _No3 and so on.
                If ファイル頁 = 1 Then
                    エクセルファイル名 = 引数写真帳要素.出力ID & "-" & オリジナル名.Trim("　"c) & ".xlsx"
                Else
                    エクセルファイル名 = 引数写真帳要素.出力ID & "-" & オリジナル名.Trim("　"c) & "_No" & ファイル頁 & ".xlsx"
                End If
                エクセルファイル名 = エクセルファイル名.Replace("[", "［").Replace("]", "］")
                エクセルファイルフルパス = Path.Combine(引数ベースフォルダパス, エクセルファイル名)

                ' A batch is saved once it holds エクセル出力頁数 pages or at the last page: with a
                ' setting of 10 and 25 pages, files are written after pages 10, 20 and 25, named
                ' plain, _No2 and _No3.
                If 設定.Default.エクセル出力頁数 = 起算頁 Or 執筆頁 = 頁数 Then
                    前ページ.Visibility = XLWorksheetVisibility.VeryHidden
                    ' The master is very hidden only for the save, so each file carries it without
                    ' showing it; Hide().Unhide() then makes it visible again before the next
                    ' batch is cloned from it.
                    wb.SaveAs(エクセルファイルフルパス)
                    ファイル頁 = ファイル頁 + 1
                    前ページ.Hide().Unhide()
                    ' Walking backwards keeps the remaining indexes valid while sheets are
                    ' removed; every clone goes and only the master stays.
                    For i As Integer = wb.Worksheets.Count - 1 To 0 Step -1
                        Dim worksheet As IXLWorksheet = wb.Worksheets(i)
                        If worksheet.Name <> 前ページ.Name Then
                            worksheet.Delete()
                        End If
                    Next
                    起算頁 = 1
                Else
                    起算頁 = 起算頁 + 1
                End If
            Next '執筆頁
        End Using
        プログレス.Close()

        デスクトップで開く(引数ベースフォルダパス)

        ' The status is echoed to the console before it is returned to 全体出力.
        Console.WriteLine("各ページ出力　の結果")
        Console.WriteLine(戻り値)
        Return 戻り値
    End Function


    ''' <summary>
    ''' Writes a flat list of image paths as a catalog; the dialog's 形式 (1 to 5) picks a template
    ''' with 1, 2, 4, 8 or 16 images per page, and cancellation simply ends the Sub because no
    ''' caller waits for a status.
    ''' </summary>
    Sub カタログ出力(ByVal 仮ファイルパスリスト As List(Of String))
        Dim ダイア As New 電子納品ダイアログ_エクセルカタログ2
        Dim x As DialogResult = ダイア.ShowDialog()

        If x <> DialogResult.OK Then Exit Sub

        'ベースフォルダの設定
        Dim ベースフォルダパス As String = パス取得ベースフォルダ(文字列フォルダ名取得(設定.Default.dir現在), False)
        ' The output folder is named after the current directory setting via 文字列フォルダ名取得, and the
        ' same "失敗" sentinel ends the Sub.
        If ベースフォルダパス = "失敗" Then Exit Sub
        System.IO.Directory.CreateDirectory(ベースフォルダパス)


        'ひな形パス設定
        Dim 雛形ファイルパス新 As String = ""
        Dim ファイル総数 As Integer = 仮ファイルパスリスト.Count
        Dim 総ファイル頁数 As Integer
        Dim 一頁画像枚数 As Integer
        ' Page count is ceiling division by the images per page: 10 images in 形式 3 give (10+3)\4 =
        ' 3 pages, the last holding two.
        Select Case ダイア.形式
            Case 1
                雛形ファイルパス新 = Path.Combine(パス取得ユーザーアプリフォルダ(), "カタログひな形1新.xlsx")
                一頁画像枚数 = 1
                総ファイル頁数 = (ファイル総数 + 0) \ 1
            Case 2
                雛形ファイルパス新 = Path.Combine(パス取得ユーザーアプリフォルダ(), "カタログひな形2新.xlsx")
                総ファイル頁数 = (ファイル総数 + 1) \ 2
                一頁画像枚数 = 2
            Case 3
                雛形ファイルパス新 = Path.Combine(パス取得ユーザーアプリフォルダ(), "カタログひな形4新.xlsx")
                総ファイル頁数 = (ファイル総数 + 3) \ 4
                一頁画像枚数 = 4
            Case 4
                雛形ファイルパス新 = Path.Combine(パス取得ユーザーアプリフォルダ(), "カタログひな形8新.xlsx")
                総ファイル頁数 = (ファイル総数 + 7) \ 8
                一頁画像枚数 = 8
            Case 5
                雛形ファイルパス新 = Path.Combine(パス取得ユーザーアプリフォルダ(), "カタログひな形16新.xlsx")
                総ファイル頁数 = (ファイル総数 + 15) \ 16
                一頁画像枚数 = 16
        End Select

        'プログレスフォーム
        Dim プログレス As New プログレスフォーム
        プログレス.LB1.Text = "【注意】" & vbNewLine &
                             "エクセルファイルを出力しています。" & vbNewLine &
                             "処理が完了するまでは他の操作をしないでください。"
        プログレス.Show()
        プログレス.TopMost = True

        ' An empty list still yields one blank page.
        If 総ファイル頁数 = 0 Then 総ファイル頁数 = 1
        プログレス.PB1.Maximum = 総ファイル頁数 + 1
        プログレス.PB1.Value = 0
        プログレス.Refresh()

        'ファイル名の設定
        Dim エクセルファイル名 As String = 文字列フォルダ名取得(設定.Default.dir現在) & "_カタログ出力.xlsx"
        ' This copy of the template is only a working file: batches are saved under page-range
        ' names, and the copy is deleted after the loop.
        Dim エクセルファイルフルパス As String = Path.Combine(ベースフォルダパス, エクセルファイル名)

        'ひな型コピー
        My.Computer.FileSystem.CopyFile(雛形ファイルパス新, エクセルファイルフルパス,
                        FileIO.UIOption.OnlyErrorDialogs, FileIO.UICancelOption.DoNothing)

        Using wb As XLWorkbook = New XLWorkbook(エクセルファイルフルパス)
            ' The first sheet of the catalog template is the master that every page is cloned
            ' from.
            Dim 前ページ As IXLWorksheet = wb.Worksheets(0)
            前ページ.PageSetup.FitToPages(1, 1)
            前ページ.PageSetup.CenterHorizontally = True
            前ページ.PageSetup.CenterVertically = True

            '全てのセルから文字を消す
            For Each cell In 前ページ.Cells()
                ' Every non-empty cell of the master is cleared, so clones carry the layout but
                ' none of the template's text.
                If cell.Value <> "" Then
                    cell.Value = ""
                End If
            Next

            ' 累積頁 counts the pages in the current batch, the same role 起算頁 plays in 各ページ出力.
            Dim 累積頁 As Integer = 1
            For 執筆頁 As Integer = 1 To 総ファイル頁数
                Dim 新シート名 As String = Format(執筆頁, "00")
                前ページ.CopyTo(新シート名)
                Dim 執筆ページ As IXLWorksheet = wb.Worksheet(新シート名)

                'プログレスバー表示
                プログレス.PB1.Value += 1
                プログレス.LB1.Text = "【注意】" & vbNewLine &
                                      "エクセルファイルを出力しています。" & vbNewLine &
                                      "処理が完了するまでは他の操作をしないでください。" & vbNewLine &
                                      vbNewLine & エクセルファイル名
                プログレス.Refresh()


                For 枚目 As Integer = 1 To 一頁画像枚数
                    Dim 番号 As Integer = (執筆頁 - 1) * 一頁画像枚数 + 枚目
                    If 番号 <= ファイル総数 Then
                        Dim 図形ファイルパス As String = 仮ファイルパスリスト(番号 - 1)
                        Dim ノーファイル画像パス As String = Path.Combine(パス取得ユーザーアプリフォルダ(), "ノーファイル.jpg")
                        Dim だめファイル画像パス As String = Path.Combine(パス取得ユーザーアプリフォルダ(), "だめファイル.jpg")

                        Dim 図形用セル As IXLCell = 執筆ページ.Cell("A1")

                        Dim エクセルに設定する用の単位変換値 As Single = 37.813885F
                        Dim 二分の一高さ As Single = エクセルに設定する用の単位変換値 * 設定.Default.新エクセル写真帳枠高
                        Dim 二分の一幅 As Single = エクセルに設定する用の単位変換値 * 設定.Default.新エクセル写真帳枠幅

                        ' Each format takes its frame size from its own height and width settings
                        ' and picks the slot's anchor cell: slots fill columns A, C, E and G top
                        ' to bottom at rows 1, 3, 5 and 7, so in 形式 5 slot 6 lands at C3.
                        Select Case ダイア.形式
                            Case 1
                                二分の一高さ = エクセルに設定する用の単位変換値 * 設定.Default.新エクセルカタログ高1
                                二分の一幅 = エクセルに設定する用の単位変換値 * 設定.Default.新エクセルカタログ幅1
                                Select Case 枚目
                                    Case 1
                                        図形用セル = 執筆ページ.Cell("A1")
                                End Select
                            Case 2
                                二分の一高さ = エクセルに設定する用の単位変換値 * 設定.Default.新エクセルカタログ高2
                                二分の一幅 = エクセルに設定する用の単位変換値 * 設定.Default.新エクセルカタログ幅2
                                Select Case 枚目
                                    Case 1
                                        図形用セル = 執筆ページ.Cell("A1")
                                    Case 2
                                        図形用セル = 執筆ページ.Cell("A3")
                                End Select
                            Case 3
                                二分の一高さ = エクセルに設定する用の単位変換値 * 設定.Default.新エクセルカタログ高4
                                二分の一幅 = エクセルに設定する用の単位変換値 * 設定.Default.新エクセルカタログ幅4
                                Select Case 枚目
                                    Case 1
                                        図形用セル = 執筆ページ.Cell("A1")
                                    Case 2
                                        図形用セル = 執筆ページ.Cell("A3")
                                    Case 3
                                        図形用セル = 執筆ページ.Cell("C1")
                                    Case 4
                                        図形用セル = 執筆ページ.Cell("C3")
                                End Select
                            Case 4
                                二分の一高さ = エクセルに設定する用の単位変換値 * 設定.Default.新エクセルカタログ高8
                                二分の一幅 = エクセルに設定する用の単位変換値 * 設定.Default.新エクセルカタログ幅8
                                Select Case 枚目
                                    Case 1
                                        図形用セル = 執筆ページ.Cell("A1")
                                    Case 2
                                        図形用セル = 執筆ページ.Cell("A3")
                                    Case 3
                                        図形用セル = 執筆ページ.Cell("A5")
                                    Case 4
                                        図形用セル = 執筆ページ.Cell("A7")
                                    Case 5
                                        図形用セル = 執筆ページ.Cell("C1")
                                    Case 6
                                        図形用セル = 執筆ページ.Cell("C3")
                                    Case 7
                                        図形用セル = 執筆ページ.Cell("C5")
                                    Case 8
                                        図形用セル = 執筆ページ.Cell("C7")
                                End Select
                            Case 5
                                二分の一高さ = エクセルに設定する用の単位変換値 * 設定.Default.新エクセルカタログ高16
                                二分の一幅 = エクセルに設定する用の単位変換値 * 設定.Default.新エクセルカタログ幅16
                                Select Case 枚目
                                    Case 1
                                        図形用セル = 執筆ページ.Cell("A1")
                                    Case 2
                                        図形用セル = 執筆ページ.Cell("A3")
                                    Case 3
                                        図形用セル = 執筆ページ.Cell("A5")
                                    Case 4
                                        図形用セル = 執筆ページ.Cell("A7")
                                    Case 5
                                        図形用セル = 執筆ページ.Cell("C1")
                                    Case 6
                                        図形用セル = 執筆ページ.Cell("C3")
                                    Case 7
                                        図形用セル = 執筆ページ.Cell("C5")
                                    Case 8
                                        図形用セル = 執筆ページ.Cell("C7")
                                    Case 9
                                        図形用セル = 執筆ページ.Cell("E1")
                                    Case 10
                                        図形用セル = 執筆ページ.Cell("E3")
                                    Case 11
                                        図形用セル = 執筆ページ.Cell("E5")
                                    Case 12
                                        図形用セル = 執筆ページ.Cell("E7")
                                    Case 13
                                        図形用セル = 執筆ページ.Cell("G1")
                                    Case 14
                                        図形用セル = 執筆ページ.Cell("G3")
                                    Case 15
                                        図形用セル = 執筆ページ.Cell("G5")
                                    Case 16
                                        図形用セル = 執筆ページ.Cell("G7")
                                End Select
                        End Select

                        Dim 図形拡張ファイルパス As String = 図形ファイルパス & My.Resources.図形の拡張子
                        Dim 図形保存ファイルパス As String =
                            Path.Combine(パス取得ユーザーアプリフォルダ(), My.Resources.XL図形埋込の仮ファイル名)

                        Dim 今回の貼付図形ファイルパス As String
                        ' Same companion-file and auto-rotate choice as in 各ページ出力, writing to the
                        ' same shared temporary path.
                        If File.Exists(図形拡張ファイルパス) Then
                            If HP用XL用図形保存(図形ファイルパス, 図形保存ファイルパス) = "成功" Then
                                今回の貼付図形ファイルパス = 図形保存ファイルパス
                            Else
                                今回の貼付図形ファイルパス = 図形ファイルパス
                            End If
                        Else
                            今回の貼付図形ファイルパス = 図形ファイルパス
                            If 設定.Default.自動回転 = True Then
                                Dim ファイルプロパティ As New ファイルプロパティクラス(図形ファイルパス)
                                If ファイルプロパティ.回転量 <> 0 Then
                                    If HPXLPDF用自動回転イメージ保存(図形ファイルパス, 図形保存ファイルパス, ファイルプロパティ.回転量) = "成功" Then
                                        今回の貼付図形ファイルパス = 図形保存ファイルパス
                                    End If
                                End If
                            End If
                        End If

                        If Not File.Exists(今回の貼付図形ファイルパス) Then 今回の貼付図形ファイルパス = ノーファイル画像パス

                        Try
                            Dim 画像 As Drawings.IXLPicture = 執筆ページ.AddPicture(今回の貼付図形ファイルパス)
                            Dim 幅 As Single = 画像.Height
                            Dim 高さ As Single = 画像.Width

                            Dim 比1 As Single = 1.0F
                            Dim 比2 As Single = 設定.Default.新エクセルカタログ比率 / 100

                            ' Fit inside the frame: if the frame is relatively taller than the
                            ' image, width limits the scale, otherwise height; a frame 300 high by
                            ' 400 wide (0.75) and an image 1000 by 2000 (0.5) give 400/2000 = 0.2,
                            ' so the picture becomes 200 by 400 before the catalog ratio is
                            ' applied.
                            If (二分の一高さ / 二分の一幅) > (画像.Height / 画像.Width) Then
                                比1 = 二分の一幅 / 画像.Width
                            Else
                                比1 = 二分の一高さ / 画像.Height
                            End If
                            画像.MoveTo(図形用セル)
                            画像.Scale(比1 * 比2)
                        Catch ex As Exception
                            メッセージ_エクセル出力メモリエラー()
                            ' A failure with one picture is reported and the loop moves on to the
                            ' next slot.
                            Continue For
                        End Try
                    End If

                    ' Cancel ends the Sub; the working copy and any pages not yet saved are left
                    ' as they are.
                    If モジュール宣言用_処理中断 = True Then
                        MsgBox("キャンセルボタンが押されましたので" & vbCrLf &
                        "出力を終了します。" & vbCrLf &
                        "出力途中のファイルは、手動で削除してください。")
                        プログレス.Close()
                        Exit Sub
                    End If
                    執筆ページ.SheetView.ZoomScale = 50
                    執筆ページ.Cell("A1").SetActive()
                Next '枚目

                Application.DoEvents()
                If モジュール宣言用_処理中断 = True Then
                    MsgBox("キャンセルボタンが押されましたので" & vbCrLf &
                        "出力を終了します。" & vbCrLf &
                        "出力途中のファイルは、手動で削除してください。")
                    プログレス.Close()
                    Exit Sub
                End If


                'ここから分割保存(一定頁数ごとに)
                Dim 現在までの枚数 As Integer = 執筆頁 - 累積頁 + 1

                エクセルファイル名 = 文字列フォルダ名取得(設定.Default.dir現在) & "-" & Format(現在までの枚数, "00") & "頁～" & Format(執筆頁, "00") & "頁.xlsx"
                エクセルファイル名 = エクセルファイル名.Replace("[", "［").Replace("]", "］")
                エクセルファイルフルパス = Path.Combine(ベースフォルダパス, エクセルファイル名)

                ' Saved names carry the page range because 執筆頁 - 累積頁 + 1 is the batch's first
                ' page: with a batch size of 5, pages 1 to 5 are saved as "-01頁～05頁" and pages 6
                ' to 10 as "-06頁～10頁".
                If 設定.Default.新エクセルカタログ頁数 = 累積頁 Or 執筆頁 = 総ファイル頁数 Then
                    前ページ.Visibility = XLWorksheetVisibility.VeryHidden
                    ' As in 各ページ出力, the master is very hidden only while saving, and all clones
                    ' are removed afterwards.
                    wb.SaveAs(エクセルファイルフルパス)
                    前ページ.Hide().Unhide()

                    For i As Integer = wb.Worksheets.Count - 1 To 0 Step -1
                        Dim worksheet As IXLWorksheet = wb.Worksheets(i)
                        If worksheet.Name <> 前ページ.Name Then
                            worksheet.Delete()
                        End If
                    Next
                    累積頁 = 1
                Else
                    累積頁 = 累積頁 + 1
                End If
            Next '執筆頁


            プログレス.Close()
            デスクトップで開く(ベースフォルダパス)

            '一応一時保存は削除しとく
            Try
                エクセルファイル名 = 文字列フォルダ名取得(設定.Default.dir現在) & "_カタログ出力.xlsx"
                エクセルファイルフルパス = Path.Combine(ベースフォルダパス, エクセルファイル名)
                ' Removes the working copy made from the template, which no save overwrote since
                ' every save used a page-range name; a failure only shows a message.
                System.IO.File.Delete(エクセルファイルフルパス)
            Catch ex As Exception
                MsgBox("出力途中にエラーが発生しました")
            End Try
        End Using
    End Sub


    ''' <summary>
    ''' Asks first, then copies the cover template to 表紙出力.xlsx in the base folder and writes the
    ''' album's cover fields as text into fixed cells of the workbook's second sheet.
    ''' </summary>
    Friend Sub 表紙エクセル出力(プラ_アルバム型 As アルバム型)

        Dim 回答 As MsgBoxResult = MsgBox("表紙をエクセルで表示しますか？", MsgBoxStyle.YesNo)
        If 回答 = MsgBoxResult.No Then Exit Sub

        Dim ベースフォルダパス As String = パス取得ベースフォルダ(文字列フォルダ名取得(設定.Default.dir現在), False)
        If ベースフォルダパス = "失敗" Then Exit Sub
        System.IO.Directory.CreateDirectory(ベースフォルダパス)

        Dim エクセルファイル名 As String = "表紙出力.xlsx"
        Dim エクセルファイルフルパス As String = Path.Combine(ベースフォルダパス, エクセルファイル名)

        Dim 雛形表紙ファイルパス新 As String = Path.Combine(パス取得ユーザーアプリフォルダ(), "写真帳表紙新.xlsx")

        'ひな型コピー
        My.Computer.FileSystem.CopyFile(雛形表紙ファイルパス新, エクセルファイルフルパス,
                        FileIO.UIOption.OnlyErrorDialogs, FileIO.UICancelOption.DoNothing)

        Using wb As New XLWorkbook(エクセルファイルフルパス)
            ' Sheets are taken by position, so the template's sheet order matters.
            Dim 表紙ページ As IXLWorksheet = wb.Worksheets(0)
            Dim 説明ページ As IXLWorksheet = wb.Worksheets(1)

            Dim みどり説明用範囲 As IXLCell

            Dim 表紙用範囲3 As IXLCell = 説明ページ.Cell("C2")
            Dim 表紙用範囲4 As IXLCell = 説明ページ.Cell("C4")
            Dim 表紙用範囲5 As IXLCell = 説明ページ.Cell("C5")
            Dim 表紙用範囲6 As IXLCell = 説明ページ.Cell("C6")

            ' Variable numbers do not follow the field numbers: D7 receives 表紙4着工 and D8 receives
            ' 表紙5竣工.
            Dim 表紙用範囲2 As IXLCell = 説明ページ.Cell("D7")
            Dim 表紙用範囲1 As IXLCell = 説明ページ.Cell("D8")

            Dim 表紙用範囲7 As IXLCell = 説明ページ.Cell("C10")
            Dim 表紙用範囲8 As IXLCell = 説明ページ.Cell("C11")
            Dim 表紙用範囲9 As IXLCell = 説明ページ.Cell("C12")
            Dim 表紙用範囲10 As IXLCell = 説明ページ.Cell("C13")

            Dim 表紙用範囲11 As IXLCell = 説明ページ.Cell("C14")

            みどり説明用範囲 = 表紙ページ.Cell("B8")
            表紙用範囲3.Value = "'" & プラ_アルバム型.パブ_表紙型.表紙0タイトル
            表紙用範囲4.Value = "'" & プラ_アルバム型.パブ_表紙型.表紙1工事番号
            表紙用範囲5.Value = "'" & プラ_アルバム型.パブ_表紙型.表紙2工事名称
            表紙用範囲6.Value = "'" & プラ_アルバム型.パブ_表紙型.表紙3工事箇所
            表紙用範囲2.Value = "'" & プラ_アルバム型.パブ_表紙型.表紙4着工
            表紙用範囲1.Value = "'" & プラ_アルバム型.パブ_表紙型.表紙5竣工

            表紙用範囲7.Value = "'" & プラ_アルバム型.パブ_表紙型.表紙6発注者
            表紙用範囲8.Value = "'" & プラ_アルバム型.パブ_表紙型.表紙7設計者
            表紙用範囲9.Value = "'" & プラ_アルバム型.パブ_表紙型.表紙8監理者
            表紙用範囲10.Value = "'" & プラ_アルバム型.パブ_表紙型.表紙9施工者

            表紙用範囲11.Value = "'" & プラ_アルバム型.パブ_表紙型.表紙10コメント

            ' The result is saved over the same copied file it was loaded from.
            wb.SaveAs(エクセルファイルフルパス)
        End Using
        デスクトップで開く(ベースフォルダパス)
    End Sub
End Class
