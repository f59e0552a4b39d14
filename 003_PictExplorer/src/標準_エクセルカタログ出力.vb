' Builds Excel picture catalogs from a list of image paths by driving Excel through late-bound
' COM. A template matching the chosen layout is copied into the output folder, and its cleared
' first sheet serves as the pattern that is copied once per page. Each page gets up to 1, 2, 4, 8
' or 16 pictures, which are scaled, re-pasted as JPEG and centred in a slot sized from cell A1.
' Pages accumulate until the configured pages-per-file count or the end of the list, and then the
' workbook is saved under a page-range name and emptied back to the pattern sheet. Once the
' workbook is open, the outer Finally closes Excel, deletes the template copy and releases the COM
' objects, whether the run completes, is cancelled or fails.
Option Explicit On
Option Strict Off

Imports System.Windows.Forms
Imports System.IO
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D
Imports System.Environment

Imports System
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions.Regex

Imports PictExplorer.WebCam

Imports Shell32
Imports System.Drawing.Imaging

Partial Module 標準
    Public Sub XLカタログ出力(仮ファイルパスリスト As List(Of String))

        ' The run refuses to start while any EXCEL process exists, since it ends by force-killing
        ' every EXCEL process. The follow-up question only chooses which advice is shown.
        If 判定起動中かどうか("EXCEL") Then
            MsgBox("プロセスにエクセルの起動を検知しました。" & vbNewLine &
                   "エクセルを開いた状態でこの操作を実行できません。")
            If MsgBox("エクセルを起動中ですか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                MsgBox("エクセルを閉じてから再度、実行してください。")
            Else
                MsgBox("タスクマネージャーでエクセルの起動状態を確認してください。" & vbNewLine & vbNewLine &
                       "※タスクマネージャーは画面下のタスクバーの右クリックから起動できます。")
            End If
            Exit Sub
        End If
        Dim ajustDialog As New 電子納品ダイアログ_エクセルカタログ
        If ajustDialog.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        ' The helper reports failure with the literal string 失敗 rather than an exception.
        Dim BaseFolderPath As String = パス取得ベースフォルダ(文字列フォルダ名取得(設定.Default.dir現在), False)
        If BaseFolderPath = "失敗" Then Exit Sub
        System.IO.Directory.CreateDirectory(BaseFolderPath)
        Dim LcTPSMD図枚数x As Integer
        Dim LcTPSMD選択v As String = ""
        Dim x As Integer = 仮ファイルパスリスト.Count
        Dim 縦横 As Integer
        ' The layout choice selects the template and pictures per page, and the page count is a
        ' ceiling division: 10 files with layout 3 (4 per page) give (10 + 3) \ 4 = 3 pages. Any
        ' other layout value leaves the count at 0.
        Select Case ajustDialog.形式
            Case 1
                LcTPSMD選択v = IO.Path.Combine(パス取得ユーザーアプリフォルダ(), "カタログひな形1.xls")
                LcTPSMD図枚数x = 1
                縦横 = (x + 0) \ 1
            Case 2
                LcTPSMD選択v = IO.Path.Combine(パス取得ユーザーアプリフォルダ(), "カタログひな形2.xls")
                LcTPSMD図枚数x = 2
                縦横 = (x + 1) \ 2
            Case 3
                LcTPSMD選択v = IO.Path.Combine(パス取得ユーザーアプリフォルダ(), "カタログひな形4.xls")
                LcTPSMD図枚数x = 4
                縦横 = (x + 3) \ 4
            Case 4
                LcTPSMD選択v = IO.Path.Combine(パス取得ユーザーアプリフォルダ(), "カタログひな形8.xls")
                LcTPSMD図枚数x = 8
                縦横 = (x + 7) \ 8
            Case 5
                LcTPSMD選択v = IO.Path.Combine(パス取得ユーザーアプリフォルダ(), "カタログひな形16.xls")
                LcTPSMD図枚数x = 16
                縦横 = (x + 15) \ 16
        End Select

        Dim 消去Form As New プログレスフォーム
        消去Form.LB1.Text = "【注意】" & vbNewLine & "エクセルファイルを出力しています。" & vbNewLine & "処理が完了するまでは他の操作をしないでください。"
        消去Form.Show()
        消去Form.TopMost = True
        ' An empty list yields 0 pages, and forcing 1 still produces one page of empty slots. The
        ' maximum of pages + 1 leaves room for the single increment made per page.
        If 縦横 = 0 Then 縦横 = 1
        消去Form.PB1.Maximum = 縦横 + 1
        消去Form.PB1.Value = 0
        消去Form.Refresh()
        Dim ExcelFileName As String
        Dim ExcelFilePath As String
        ExcelFileName = 文字列フォルダ名取得(設定.Default.dir現在) & "_カタログ出力.xls"
        ExcelFilePath = IO.Path.Combine(BaseFolderPath, ExcelFileName)
        ' Excel opens and edits this working copy, never the template itself. The copy is deleted
        ' in the outer Finally after the page-range files have been saved under other names.
        My.Computer.FileSystem.CopyFile(LcTPSMD選択v, ExcelFilePath,
                                    Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs,
                                    Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
        Dim xlapp As Object = CreateObject("Excel.application")
        Dim XlBooks As Object = xlapp.Workbooks
        Dim xlbook As Object = XlBooks.Open(ExcelFilePath)
        Dim xlBasesheets As Object = xlbook.Worksheets
        Dim xlBasesheet As Object = xlBasesheets.Item(1)
        Try
            Dim cellsObj As Object = xlBasesheet.Cells
            ' Only contents are cleared, so the pattern sheet's formatting and layout carry into
            ' every page copy.
            cellsObj.ClearContents()
            Marshal.ReleaseComObject(cellsObj)
            ' The size is read from the selection rather than the range; if A1 is part of a merged
            ' area, Excel selects the whole block. Every slot is sized and centred using these
            ' dimensions.
            Dim targetNamae As Object = xlBasesheet.Range("A1") '指定のセルを選択
            targetNamae.Select()
            Dim Selオブジェクト As Object = xlapp.Selection
            Dim i図横幅 As Integer = Selオブジェクト.Width
            Dim i図高さ As Integer = Selオブジェクト.Height
            Marshal.ReleaseComObject(targetNamae)
            Marshal.ReleaseComObject(Selオブジェクト)
            ' 頁 counts the pages the current output file already holds and is reset to 1 after
            ' each save.
            Dim 頁 As Integer = 1
            Dim LcTPSMDA頁数cr As Integer = 縦横
            For y As Integer = 1 To LcTPSMDA頁数cr
                Try
                    Dim 頁数 As Integer = xlBasesheets.Count
                    Dim 最終シート As Object = xlBasesheets.Item(頁数)
                    ' Appending after the last sheet keeps the pages in order; if that fails, the
                    ' copy goes right after the pattern sheet.
                    xlBasesheet.Copy(After:=最終シート)
                    Marshal.ReleaseComObject(最終シート)
                Catch ex As Exception
                    xlBasesheet.Copy(After:=xlBasesheet)
                End Try
                ' Worksheet.Copy makes the new copy active, so ActiveSheet here and the later
                ' ActiveSheet and Selection calls all refer to the page just created.
                Dim sheet As Object = xlbook.ActiveSheet
                Try
                    sheet.Name = Format(y, "00")
                    消去Form.PB1.Value += 1
                    消去Form.LB1.Text = "【注意】" & vbNewLine & "エクセルファイルを出力しています。" & vbNewLine & "処理が完了するまでは他の操作をしないでください。" & vbNewLine & vbNewLine & ExcelFileName
                    消去Form.Refresh()
                    For i As Integer = 1 To LcTPSMD図枚数x
                        ' The slot index runs across pages: on page 2 with 4 per page, slot 3
                        ' takes item 7 (list index 6). Slots past the end of the list stay empty.
                        Dim LcTPSMDA取得v As Integer = (y - 1) * LcTPSMD図枚数x + i
                        If LcTPSMDA取得v <= x Then
                            Dim LcTPSMDB取得v As String = 仮ファイルパスリスト(LcTPSMDA取得v - 1)
                            Dim ファイル存在v As String = IO.Path.Combine(パス取得ユーザーアプリフォルダ(), "ノーファイル.jpg")
                            Dim エラーファイル存在v As String = IO.Path.Combine(パス取得ユーザーアプリフォルダ(), "だめファイル.jpg")
                            ' Slots sit on every other row, filling column A top to bottom, then
                            ' C, E and G. With 4 per page the order is A1, A3, C1, C3, and only
                            ' the slot's top-left position is used.
                            Dim rng As Object = sheet.Range("A1")
                            Dim limit As Integer = ajustDialog.形式
                            Select Case limit
                                Case 1
                                    Select Case i
                                        Case 1
                                            rng = sheet.Range("A1")
                                        Case Else
                                    End Select
                                Case 2
                                    Select Case i
                                        Case 1
                                            rng = sheet.Range("A1")
                                        Case 2
                                            rng = sheet.Range("A3")
                                    End Select
                                Case 3
                                    Select Case i
                                        Case 1
                                            rng = sheet.Range("A1")
                                        Case 2
                                            rng = sheet.Range("A3")
                                        Case 3
                                            rng = sheet.Range("C1")
                                        Case 4
                                            rng = sheet.Range("C3")
                                    End Select
                                Case 4
                                    Select Case i
                                        Case 1
                                            rng = sheet.Range("A1")
                                        Case 2
                                            rng = sheet.Range("A3")
                                        Case 3
                                            rng = sheet.Range("A5")
                                        Case 4
                                            rng = sheet.Range("A7")
                                        Case 5
                                            rng = sheet.Range("C1")
                                        Case 6
                                            rng = sheet.Range("C3")
                                        Case 7
                                            rng = sheet.Range("C5")
                                        Case 8
                                            rng = sheet.Range("C7")
                                    End Select
                                Case 5
                                    Select Case i
                                        Case 1
                                            rng = sheet.Range("A1")
                                        Case 2
                                            rng = sheet.Range("A3")
                                        Case 3
                                            rng = sheet.Range("A5")
                                        Case 4
                                            rng = sheet.Range("A7")
                                        Case 5
                                            rng = sheet.Range("C1")
                                        Case 6
                                            rng = sheet.Range("C3")
                                        Case 7
                                            rng = sheet.Range("C5")
                                        Case 8
                                            rng = sheet.Range("C7")
                                        Case 9
                                            rng = sheet.Range("E1")
                                        Case 10
                                            rng = sheet.Range("E3")
                                        Case 11
                                            rng = sheet.Range("E5")
                                        Case 12
                                            rng = sheet.Range("E7")
                                        Case 13
                                            rng = sheet.Range("G1")
                                        Case 14
                                            rng = sheet.Range("G3")
                                        Case 15
                                            rng = sheet.Range("G5")
                                        Case 16
                                            rng = sheet.Range("G7")
                                    End Select
                            End Select
                            Dim xy選択vTop As Integer = rng.Top
                            Dim xy選択vLeft As Integer = rng.Left
                            Marshal.ReleaseComObject(rng)
                            ' Unless this value is 2, every slot on pages after the first receives
                            ' the だめファイル.jpg image instead of the listed file.
                            Select Case モジュール宣言用_LcVer
                                Case 2
                                Case Else
                                    If y <> 1 Then LcTPSMDB取得v = エラーファイル存在v
                            End Select
                            Dim mz選択v As String = LcTPSMDB取得v & My.Resources.図形の拡張子
                            Dim zm選択V2 As String = Path.Combine(パス取得ユーザーアプリフォルダ(), My.Resources.XL図形埋込の仮ファイル名)
                            Dim 選択Dを選択 As String
                            ' When the path plus the resource extension exists, HP用XL用図形保存 writes
                            ' to a shared temporary path, which is used only if the helper returns
                            ' 成功. Otherwise the listed path is inserted directly.
                            If File.Exists(mz選択v) Then
                                If HP用XL用図形保存(LcTPSMDB取得v, zm選択V2) = "成功" Then
                                    選択Dを選択 = zm選択V2
                                Else
                                    選択Dを選択 = LcTPSMDB取得v
                                End If
                            Else
                                選択Dを選択 = LcTPSMDB取得v
                            End If
                            Dim data選択 As Object = xlbook.ActiveSheet
                            ' A missing file or a failed insert falls back to the ノーファイル.jpg
                            ' placeholder, so each listed slot ends with a selected picture.
                            If File.Exists(選択Dを選択) Then
                                Try
                                    data選択.Pictures.Insert(選択Dを選択).Select()
                                Catch e As Exception
                                    data選択.Pictures.Insert(ファイル存在v).Select()
                                End Try
                            Else
                                data選択.Pictures.Insert(ファイル存在v).Select()
                            End If
                            Marshal.ReleaseComObject(data選択)
                            ' The picture is resized relative to the slot before the re-paste.
                            ' Setting 7 gives 20% and 6 gives 50%, while 5 keeps the inserted
                            ' size. Any other value multiplies the slot size, so 2 turns a 200×150
                            ' slot into 400×300.
                            Select Case 設定.Default.エクセル画質
                                Case 7
                                    Dim g図高さ As Integer = CInt(i図高さ * 0.2)
                                    Dim g図横幅 As Integer = CInt(i図横幅 * 0.2)
                                    xlapp.Selection.ShapeRange.Height = g図高さ
                                    xlapp.Selection.ShapeRange.Width = g図横幅
                                Case 6 '5０％
                                    Dim g図高さ As Integer = CInt(i図高さ * 0.5)
                                    Dim g図横幅 As Integer = CInt(i図横幅 * 0.5)
                                    xlapp.Selection.ShapeRange.Height = g図高さ
                                    xlapp.Selection.ShapeRange.Width = g図横幅
                                Case 5 '100%
                                Case Else
                                    Dim g図高さ As Integer = i図高さ * 設定.Default.エクセル画質
                                    Dim g図横幅 As Integer = i図横幅 * 設定.Default.エクセル画質
                                    xlapp.Selection.ShapeRange.Height = g図高さ
                                    xlapp.Selection.ShapeRange.Width = g図横幅
                            End Select
                            ' Cutting and pasting back as 図 (JPEG) replaces the inserted picture
                            ' with a JPEG picture, and that pasted picture becomes the selection
                            ' sized below.
                            xlapp.Selection.Cut()
                            Dim data図Paste As Object = xlapp.ActiveSheet
                            data図Paste.PasteSpecial(Format:="図 (JPEG)", Link:=False, DisplayAsIcon:=False)
                            Marshal.ReleaseComObject(data図Paste)
                            ' The height is fitted to the slot first, and the width is only capped
                            ' afterwards.
                            xlapp.Selection.ShapeRange.Height = i図高さ
                            If xlapp.Selection.ShapeRange.Width > i図横幅 Then
                                xlapp.Selection.ShapeRange.Width = i図横幅
                            End If
                            Dim rng幅 As Integer = xlapp.Selection.ShapeRange.Width
                            Dim rng高さ As Integer = xlapp.Selection.ShapeRange.Height
                            ' This centres the picture in the slot. A slot 200 wide holding a
                            ' picture 150 wide moves the left edge 25 points right. A picture as
                            ' wide as the slot keeps its pasted left edge, while the top is always
                            ' shifted by half the height difference.
                            Dim g_横i_幅差分 As Integer = i図横幅 - rng幅
                            Dim g_高さ差分 As Integer = i図高さ - rng高さ
                            If g_横i_幅差分 > 0 Then
                                xlapp.Selection.left = xy選択vLeft + (g_横i_幅差分 / 2)
                            End If
                            xlapp.Selection.top = xy選択vTop + (g_高さ差分 / 2)
                        End If

                        Dim data選択2 As Object = sheet.Range("A1")
                        data選択2.Select()
                        Marshal.ReleaseComObject(data選択2)
                        ' DoEvents lets pending UI events run so a cancel can set モジュール宣言用_処理中断.
                        ' Exit Sub still runs both Finally blocks, but it skips the final Excel
                        ' kill and folder opening, and files saved so far stay on disk.
                        Application.DoEvents()
                        If モジュール宣言用_処理中断 Then
                            MsgBox("キャンセルボタンが押されましたので" & vbNewLine & "出力を終了します。" & vbNewLine & "出力途中のファイルは、手動で削除してください。")
                            消去Form.Close()
                            Exit Sub
                        End If
                    Next

                    Dim zum2 As Object = xlapp.ActiveWindow
                    zum2.Zoom = 45
                    Marshal.ReleaseComObject(zum2)
                    Application.DoEvents()
                    If モジュール宣言用_処理中断 Then
                        MsgBox("キャンセルボタンが押されましたので" & vbNewLine & "出力を終了します。" & vbNewLine & "出力途中のファイルは、手動で削除してください。")
                        消去Form.Close()
                        Exit Sub
                    End If

                    ' 頁2 is the first page number in the current file. With y = 12 and 頁 = 2 it is
                    ' 11, giving a name such as <folder>-11頁～12頁.xls.
                    Dim 頁2 As Integer = y - 頁 + 1
                    ExcelFileName = 文字列フォルダ名取得(設定.Default.dir現在) & "-" & Format(頁2, "00") & "頁～" & Format(y, "00") & "頁.xls"
                    ExcelFileName = ExcelFileName.Replace("[", "［").Replace("]", "］")
                    ExcelFilePath = IO.Path.Combine(BaseFolderPath, ExcelFileName)
                    ' A file is saved when it reaches the configured page count or at the last
                    ' page. With 5 per file and 12 pages, saves occur at y = 5, 10 and 12. A
                    ' setting below 1 never matches, so all pages go into one file.
                    If 設定.Default.新エクセルカタログ頁数 = 頁 Or y = 縦横 Then
                        ' The pattern sheet is hidden and the first page copy (sheet 2) is
                        ' activated, so the blank pattern is not the active sheet in the saved
                        ' file.
                        xlBasesheet.Visible = False

                        Dim 仮シート As Object = xlBasesheets.Item(2)
                        仮シート.Select()
                        仮シート.Activate()
                        Marshal.ReleaseComObject(仮シート)

                        ' Turning alerts off lets SaveAs overwrite an existing file of the same
                        ' name and lets sheets be deleted without prompts. After SaveAs, the open
                        ' workbook refers to the new file.
                        xlapp.DisplayAlerts = False
                        xlbook.SaveAs(ExcelFilePath)
                        xlBasesheet.Visible = True
                        ' Deleting every sheet except the pattern leaves the workbook ready for
                        ' the next batch.
                        For Each TS As Object In xlBasesheets
                            If TS.Name <> xlBasesheet.Name Then
                                TS.Delete()
                            End If
                            Marshal.ReleaseComObject(TS)
                        Next
                        xlapp.DisplayAlerts = True
                        頁 = 1
                    Else
                        頁 += 1
                    End If
                Catch ex As Exception
                    ' A failure on any page shows one message and leaves the procedure. The sheet
                    ' is still released, and the outer Finally closes Excel.
                    MsgBox("出力途中にエラーが発生しました")
                    Exit Sub
                Finally
                    Marshal.ReleaseComObject(sheet)
                End Try
            Next
            xlapp.ScreenUpdating = True
        Catch ex As Exception
            MsgBox("出力途中にエラーが発生しました")
            Exit Sub
        Finally
            ' Closing without saving discards only unsaved changes, because every completed batch
            ' was already written by SaveAs.
            xlbook.Close(False)
            xlapp.Quit()
            消去Form.Close()
            Try
                ' The working-copy name is rebuilt because both variables were reused for the
                ' page-range files.
                ExcelFileName = 文字列フォルダ名取得(設定.Default.dir現在) & "_カタログ出力.xls"
                ExcelFilePath = IO.Path.Combine(BaseFolderPath, ExcelFileName)
                File.Delete(ExcelFilePath)
            Catch ex As Exception
                MsgBox("出力途中にエラーが発生しました")
            End Try
            Marshal.ReleaseComObject(xlBasesheet)
            Marshal.ReleaseComObject(xlBasesheets)
            Marshal.ReleaseComObject(xlbook)
            Marshal.ReleaseComObject(XlBooks)
            Marshal.ReleaseComObject(xlapp)
        End Try
        ' This block is reached only after the page loop finishes, since every cancel and error
        ' path above exits the procedure. The output folder is opened even if killing EXCEL fails.
        Try
            消去Form = New プログレスフォーム
            消去Form.Tx1.Text = "エクセルを終了しています。。。"
            消去Form.Show()
            消去Form.TopMost = True
            消去Form.PB1.Maximum = 2
            消去Form.PB1.Value = 1
            消去Form.Refresh()
            起動中のプロセスを強制終了("EXCEL")
            消去Form.PB1.Value = 2
            消去Form.Refresh()
        Catch ex As Exception
        Finally
            消去Form.Close()
            消去Form.Dispose()
            デスクトップで開く(BaseFolderPath)
        End Try
    End Sub

End Module
